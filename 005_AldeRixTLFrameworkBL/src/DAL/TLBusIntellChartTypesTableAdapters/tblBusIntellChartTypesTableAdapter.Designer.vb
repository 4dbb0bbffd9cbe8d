Namespace DAL.TLBusIntellChartTypesTableAdapters
    
    '''<summary>
    '''Reads and writes tblBusIntellChartTypes. Each query's WHERE follows its name; values go in as positional
    '''OleDb parameters.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class tblBusIntellChartTypesTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Protected m_dbtype As AldeRix.TLDBUtils.Enumerations.TLDBTYPE
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Private ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.OleDb.OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As Global.System.Data.OleDb.OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "tblBusIntellChartTypes"
            tableMapping.ColumnMappings.Add("Chart_Type_ID", "Chart_Type_ID")
            tableMapping.ColumnMappings.Add("Chart_Type_Name", "Chart_Type_Name")
            tableMapping.ColumnMappings.Add("Chart_Type_Value_ID", "Chart_Type_Value_ID")
            tableMapping.ColumnMappings.Add("Chart_Type_Image_URL", "Chart_Type_Image_URL")
            tableMapping.ColumnMappings.Add("Chart_Type_Name_ID", "Chart_Type_Name_ID")
            tableMapping.ColumnMappings.Add("Chart_Type_Description", "Chart_Type_Description")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [tblBusIntellChartTypes] WHERE (([Chart_Type_ID] = ?))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_Chart_Type_ID", Global.System.Data.OleDb.OleDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Chart_Type_ID", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [tblBusIntellChartTypes] ([Chart_Type_Name], [Chart_Type_Value_ID], "& _ 
                "[Chart_Type_Image_URL], [Chart_Type_Name_ID], [Chart_Type_Description]) VALUES ("& _ 
                "?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Chart_Type_Name", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Chart_Type_Name", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Chart_Type_Value_ID", Global.System.Data.OleDb.OleDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Chart_Type_Value_ID", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Chart_Type_Image_URL", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Chart_Type_Image_URL", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Chart_Type_Name_ID", Global.System.Data.OleDb.OleDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Chart_Type_Name_ID", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Chart_Type_Description", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Chart_Type_Description", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [tblBusIntellChartTypes] SET [Chart_Type_Name] = ?, [Chart_Type_Value_ID]"& _ 
                " = ?, [Chart_Type_Image_URL] = ?, [Chart_Type_Name_ID] = ?, [Chart_Type_Descript"& _ 
                "ion] = ? WHERE (([Chart_Type_ID] = ?))"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Chart_Type_Name", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Chart_Type_Name", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Chart_Type_Value_ID", Global.System.Data.OleDb.OleDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Chart_Type_Value_ID", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Chart_Type_Image_URL", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Chart_Type_Image_URL", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Chart_Type_Name_ID", Global.System.Data.OleDb.OleDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Chart_Type_Name_ID", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Chart_Type_Description", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Chart_Type_Description", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_Chart_Type_ID", Global.System.Data.OleDb.OleDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Chart_Type_ID", Global.System.Data.DataRowVersion.Original, false, Nothing))
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(3) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT Chart_Type_ID, Chart_Type_Name, Chart_Type_Value_ID, Chart_Type_Image_URL"& _ 
                ", Chart_Type_Name_ID, Chart_Type_Description FROM tblBusIntellChartTypes"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT Chart_Type_ID, Chart_Type_Name, Chart_Type_Value_ID, Chart_Type_Image_URL"& _ 
                ", Chart_Type_Name_ID, Chart_Type_Description FROM tblBusIntellChartTypes WHERE ("& _ 
                "Chart_Type_Name_ID = ?)"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Chart_Type_Name_ID", Global.System.Data.OleDb.OleDbType.BigInt, 8, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Chart_Type_Name_ID", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(2) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT Chart_Type_ID, Chart_Type_Name, Chart_Type_Value_ID, Chart_Type_Image_URL"& _ 
                ", Chart_Type_Name_ID, Chart_Type_Description FROM tblBusIntellChartTypes WHERE ("& _ 
                "Chart_Type_Value_ID = ?)"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Chart_Type_Value_ID", Global.System.Data.OleDb.OleDbType.BigInt, 8, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Chart_Type_Value_ID", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(3) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(3).Connection = Me.Connection
            Me._commandCollection(3).CommandText = "SELECT Chart_Type_ID, Chart_Type_Name, Chart_Type_Value_ID, Chart_Type_Image_URL"& _ 
                ", Chart_Type_Name_ID, Chart_Type_Description FROM tblBusIntellChartTypes WHERE ("& _ 
                "Chart_Type_Name_ID = ?)"
            Me._commandCollection(3).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Chart_Type_Name_ID", Global.System.Data.OleDb.OleDbType.BigInt, 8, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Chart_Type_Name_ID", Global.System.Data.DataRowVersion.Current, false, Nothing))
        End Sub
        
        Public Overloads Overridable Function GetChartNameByChartTypeNameID(ByVal Chart_Type_Name_ID As Long) As TLBusIntellChartTypes.tblBusIntellChartTypesDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(Chart_Type_Name_ID,Long)
            Dim dataTable As TLBusIntellChartTypes.tblBusIntellChartTypesDataTable = New TLBusIntellChartTypes.tblBusIntellChartTypesDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function GetChartTypesByChartTypeValues(ByVal Chart_Type_Value_ID As Long) As TLBusIntellChartTypes.tblBusIntellChartTypesDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(Chart_Type_Value_ID,Long)
            Dim dataTable As TLBusIntellChartTypes.tblBusIntellChartTypesDataTable = New TLBusIntellChartTypes.tblBusIntellChartTypesDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function GetChartByChartTypeNameID(ByVal Chart_Type_Name_ID As Long) As TLBusIntellChartTypes.tblBusIntellChartTypesDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(3)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(Chart_Type_Name_ID,Long)
            Dim dataTable As TLBusIntellChartTypes.tblBusIntellChartTypesDataTable = New TLBusIntellChartTypes.tblBusIntellChartTypesDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Property SQLTransaction() As Global.System.Data.OleDb.OleDbTransaction
            Get
                Return Me.Adapter.InsertCommand.Transaction
            End Get
            Set
                If (value Is Nothing) Then
                    
                Else
                    If ((Me._adapter Is Nothing)  _
                                Or (Me._commandCollection Is Nothing)) Then
                        Me.InitAdapter
                        If (Me.m_dbtype = AldeRix.TLDBUtils.Enumerations.TLDBTYPE.FIREBIRD) Then
                            AldeRix.TLDBUtils.DAL.DALUtils.PrepareSQLForFirebird(Me._adapter, Me.CommandCollection)
                        End If
                    End If
                    Me.Connection = value.Connection
                    Me._adapter.AcceptChangesDuringUpdate = false
                    Dim cmd As Global.System.Data.OleDb.OleDbCommand
                    For Each cmd In Me._commandCollection
                        cmd.Transaction = value
                    Next
                    Me._adapter.InsertCommand.Transaction = value
                    Me._adapter.UpdateCommand.Transaction = value
                    Me._adapter.DeleteCommand.Transaction = value
                End If
            End Set
        End Property
    End Class
End Namespace
