Namespace DAL.TLAuditEventsTableAdapters
    
    '''<summary>
    '''Reads and writes tblAuditEvents. Each query's WHERE follows its name; values go in as positional
    '''OleDb parameters.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class tblAuditEventsTableAdapter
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
            tableMapping.DataSetTable = "tblAuditEvents"
            tableMapping.ColumnMappings.Add("AuditEvent_ID", "AuditEvent_ID")
            tableMapping.ColumnMappings.Add("AuditEvent_DateTime", "AuditEvent_DateTime")
            tableMapping.ColumnMappings.Add("AuditEvent_Source", "AuditEvent_Source")
            tableMapping.ColumnMappings.Add("AuditEvent_Category", "AuditEvent_Category")
            tableMapping.ColumnMappings.Add("AuditEvent_Type", "AuditEvent_Type")
            tableMapping.ColumnMappings.Add("AuditEvent_User_ID", "AuditEvent_User_ID")
            tableMapping.ColumnMappings.Add("AuditEvent_Details", "AuditEvent_Details")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [tblAuditEvents] WHERE (([AuditEvent_ID] = ?))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_AuditEvent_ID", Global.System.Data.OleDb.OleDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "AuditEvent_ID", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [tblAuditEvents] ([AuditEvent_DateTime], [AuditEvent_Source], [Audit"& _ 
                "Event_Category], [AuditEvent_Type], [AuditEvent_User_ID], [AuditEvent_Details]) "& _ 
                "VALUES (?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("AuditEvent_DateTime", Global.System.Data.OleDb.OleDbType.DBTimeStamp, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "AuditEvent_DateTime", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("AuditEvent_Source", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "AuditEvent_Source", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("AuditEvent_Category", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "AuditEvent_Category", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("AuditEvent_Type", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "AuditEvent_Type", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("AuditEvent_User_ID", Global.System.Data.OleDb.OleDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "AuditEvent_User_ID", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("AuditEvent_Details", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "AuditEvent_Details", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [tblAuditEvents] SET [AuditEvent_DateTime] = ?, [AuditEvent_Source] = ?, "& _ 
                "[AuditEvent_Category] = ?, [AuditEvent_Type] = ?, [AuditEvent_User_ID] = ?, [Aud"& _ 
                "itEvent_Details] = ? WHERE (([AuditEvent_ID] = ?))"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("AuditEvent_DateTime", Global.System.Data.OleDb.OleDbType.DBTimeStamp, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "AuditEvent_DateTime", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("AuditEvent_Source", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "AuditEvent_Source", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("AuditEvent_Category", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "AuditEvent_Category", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("AuditEvent_Type", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "AuditEvent_Type", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("AuditEvent_User_ID", Global.System.Data.OleDb.OleDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "AuditEvent_User_ID", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("AuditEvent_Details", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "AuditEvent_Details", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_AuditEvent_ID", Global.System.Data.OleDb.OleDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "AuditEvent_ID", Global.System.Data.DataRowVersion.Original, false, Nothing))
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(3) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT AuditEvent_ID, AuditEvent_DateTime, AuditEvent_Source, AuditEvent_Categor"& _ 
                "y, AuditEvent_Type, AuditEvent_User_ID, AuditEvent_Details FROM tblAuditEvents"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT AuditEvent_ID, AuditEvent_DateTime, AuditEvent_Source, AuditEvent_Categor"& _ 
                "y, AuditEvent_Type, AuditEvent_User_ID, AuditEvent_Details FROM tblAuditEvents W"& _ 
                "HERE (AuditEvent_User_ID = ?)"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("AuditEvent_User_ID", Global.System.Data.OleDb.OleDbType.BigInt, 8, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "AuditEvent_User_ID", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(2) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT AuditEvent_ID, AuditEvent_DateTime, AuditEvent_Source, AuditEvent_Categor"& _ 
                "y, AuditEvent_Type, AuditEvent_User_ID, AuditEvent_Details FROM tblAuditEvents W"& _ 
                "HERE (AuditEvent_DateTime >= ?) AND (AuditEvent_DateTime <= ?)"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("dtStart", Global.System.Data.OleDb.OleDbType.DBTimeStamp, 16, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "AuditEvent_DateTime", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("dtEnd", Global.System.Data.OleDb.OleDbType.DBTimeStamp, 16, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "AuditEvent_DateTime", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(3) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(3).Connection = Me.Connection
            Me._commandCollection(3).CommandText = "SELECT AuditEvent_ID, AuditEvent_DateTime, AuditEvent_Source, AuditEvent_Categor"& _ 
                "y, AuditEvent_Type, AuditEvent_User_ID, AuditEvent_Details FROM tblAuditEvents W"& _ 
                "HERE (AuditEvent_Type = ?)"
            Me._commandCollection(3).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("AuditEvent_Type", Global.System.Data.OleDb.OleDbType.VarWChar, 255, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "AuditEvent_Type", Global.System.Data.DataRowVersion.Current, false, Nothing))
        End Sub
        
        Public Overloads Overridable Function GetData() As TLAuditEvents.tblAuditEventsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As TLAuditEvents.tblAuditEventsDataTable = New TLAuditEvents.tblAuditEventsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function GetEventsByUserID(ByVal AuditEvent_User_ID As Long) As TLAuditEvents.tblAuditEventsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(AuditEvent_User_ID,Long)
            Dim dataTable As TLAuditEvents.tblAuditEventsDataTable = New TLAuditEvents.tblAuditEventsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function GetEventsByDateRange(ByVal dtStart As Date, ByVal dtEnd As Date) As TLAuditEvents.tblAuditEventsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(dtStart,Date)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(dtEnd,Date)
            Dim dataTable As TLAuditEvents.tblAuditEventsDataTable = New TLAuditEvents.tblAuditEventsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function GetEventsByType(ByVal AuditEvent_Type As String) As TLAuditEvents.tblAuditEventsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(3)
            If (AuditEvent_Type Is Nothing) Then
                Throw New Global.System.ArgumentNullException("AuditEvent_Type")
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(AuditEvent_Type,String)
            End If
            Dim dataTable As TLAuditEvents.tblAuditEventsDataTable = New TLAuditEvents.tblAuditEventsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function Insert(ByVal AuditEvent_DateTime As Date, ByVal AuditEvent_Source As String, ByVal AuditEvent_Category As String, ByVal AuditEvent_Type As String, ByVal AuditEvent_User_ID As Long, ByVal AuditEvent_Details As String) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(AuditEvent_DateTime,Date)
            If (AuditEvent_Source Is Nothing) Then
                Throw New Global.System.ArgumentNullException("AuditEvent_Source")
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(AuditEvent_Source,String)
            End If
            If (AuditEvent_Category Is Nothing) Then
                Throw New Global.System.ArgumentNullException("AuditEvent_Category")
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(AuditEvent_Category,String)
            End If
            If (AuditEvent_Type Is Nothing) Then
                Throw New Global.System.ArgumentNullException("AuditEvent_Type")
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(AuditEvent_Type,String)
            End If
            Me.Adapter.InsertCommand.Parameters(4).Value = CType(AuditEvent_User_ID,Long)
            If (AuditEvent_Details Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(AuditEvent_Details,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = Me.Adapter.InsertCommand.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
            Return returnValue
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
