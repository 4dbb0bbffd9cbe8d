Option Strict Off
Option Explicit On

Namespace DAL.TLReportsTableAdapters

    ''' <summary>
    ''' Table adapter of tblReports, the reports saved for a workshop.
    ''' </summary>
    <System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.ComponentModel.ToolboxItem(True), _
     System.ComponentModel.DataObjectAttribute(True), _
     System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
    Public Class tblReportsTableAdapter
        Inherits System.ComponentModel.Component

        Private WithEvents _adapter As System.Data.OleDb.OleDbDataAdapter

        Private _connection As System.Data.OleDb.OleDbConnection

        Private _commandCollection() As System.Data.OleDb.OleDbCommand

        Private _clearBeforeFill As Boolean
        Protected m_dbtype As AldeRix.TLDBUtils.Enumerations.TLDBTYPE

        Public Sub New()
            MyBase.New()
            Me.ClearBeforeFill = True
        End Sub

        Private ReadOnly Property Adapter() As System.Data.OleDb.OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter()
                End If
                Return Me._adapter
            End Get
        End Property

        Friend Property Connection() As System.Data.OleDb.OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection()
                End If
                Return Me._connection
            End Get
            Set(ByVal value As System.Data.OleDb.OleDbConnection)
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
                        CType(Me.CommandCollection(i), System.Data.OleDb.OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property

        Protected ReadOnly Property CommandCollection() As System.Data.OleDb.OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection()
                End If
                Return Me._commandCollection
            End Get
        End Property

        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set(ByVal value As Boolean)
                Me._clearBeforeFill = value
            End Set
        End Property

        Private Sub InitAdapter()
            Me._adapter = New System.Data.OleDb.OleDbDataAdapter()
            Dim tableMapping As System.Data.Common.DataTableMapping = New System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "tblReports"
            tableMapping.ColumnMappings.Add("Report_ID", "Report_ID")
            tableMapping.ColumnMappings.Add("Workshop_ID", "Workshop_ID")
            tableMapping.ColumnMappings.Add("Report_Name", "Report_Name")
            tableMapping.ColumnMappings.Add("Report_SQL", "Report_SQL")
            tableMapping.ColumnMappings.Add("Report_BuilderArray", "Report_BuilderArray")
            tableMapping.ColumnMappings.Add("Report_XML", "Report_XML")
            tableMapping.ColumnMappings.Add("Report_Dataset", "Report_Dataset")
            tableMapping.ColumnMappings.Add("Report_FilterArray", "Report_FilterArray")
            tableMapping.ColumnMappings.Add("Report_PluginID", "Report_PluginID")
            tableMapping.ColumnMappings.Add("Report_MainTable", "Report_MainTable")
            tableMapping.ColumnMappings.Add("Report_Global", "Report_Global")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New System.Data.OleDb.OleDbCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [tblReports] WHERE ([Report_ID] = ?)"
            Me._adapter.DeleteCommand.CommandType = System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Report_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Report_ID", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.InsertCommand = New System.Data.OleDb.OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [tblReports] ([Workshop_ID], [Report_Name], [Report_SQL], [Report_Bu" & _
                "ilderArray], [Report_XML], [Report_Dataset], [Report_FilterArray], [Report_Plugi" & _
                "nID], [Report_MainTable], [Report_Global]) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Workshop_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Workshop_ID", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Report_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Report_Name", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Report_SQL", System.Data.OleDb.OleDbType.LongVarWChar, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Report_SQL", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Report_BuilderArray", System.Data.OleDb.OleDbType.LongVarWChar, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Report_BuilderArray", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Report_XML", System.Data.OleDb.OleDbType.LongVarWChar, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Report_XML", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Report_Dataset", System.Data.OleDb.OleDbType.LongVarWChar, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Report_Dataset", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Report_FilterArray", System.Data.OleDb.OleDbType.LongVarWChar, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Report_FilterArray", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Report_PluginID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Report_PluginID", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Report_MainTable", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Report_MainTable", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Report_Global", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Report_Global", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand = New System.Data.OleDb.OleDbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [tblReports] SET [Workshop_ID] = ?, [Report_Name] = ?, [Report_SQL] = ?, " & _
                "[Report_BuilderArray] = ?, [Report_XML] = ?, [Report_Dataset] = ?, [Report_Filte" & _
                "rArray] = ?, [Report_PluginID] = ?, [Report_MainTable] = ?, [Report_Global] = ? " & _
                "WHERE ([Report_ID] = ?)"
            Me._adapter.UpdateCommand.CommandType = System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Workshop_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Workshop_ID", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Report_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Report_Name", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Report_SQL", System.Data.OleDb.OleDbType.LongVarWChar, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Report_SQL", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Report_BuilderArray", System.Data.OleDb.OleDbType.LongVarWChar, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Report_BuilderArray", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Report_XML", System.Data.OleDb.OleDbType.LongVarWChar, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Report_XML", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Report_Dataset", System.Data.OleDb.OleDbType.LongVarWChar, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Report_Dataset", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Report_FilterArray", System.Data.OleDb.OleDbType.LongVarWChar, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Report_FilterArray", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Report_PluginID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Report_PluginID", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Report_MainTable", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Report_MainTable", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Report_Global", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Report_Global", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Report_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Report_ID", System.Data.DataRowVersion.Original, False, Nothing))
        End Sub

        Private Sub InitConnection()
            Me._connection = New System.Data.OleDb.OleDbConnection()
        End Sub

        Private Sub InitCommandCollection()
            Me._commandCollection = New System.Data.OleDb.OleDbCommand(2) {}
            Me._commandCollection(0) = New System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT Report_ID, Workshop_ID, Report_Name, Report_SQL, Report_BuilderArray, Rep" & _
                "ort_XML, Report_Dataset, Report_FilterArray, Report_PluginID, Report_MainTable, " & _
                "Report_Global FROM tblReports"
            Me._commandCollection(0).CommandType = System.Data.CommandType.Text
            Me._commandCollection(1) = New System.Data.OleDb.OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT Report_ID, Workshop_ID, Report_Name, Report_SQL, Report_BuilderArray, Rep" & _
                "ort_XML, Report_Dataset, Report_FilterArray, Report_PluginID, Report_MainTable, " & _
                "Report_Global FROM tblReports WHERE (Workshop_ID = ?)"
            Me._commandCollection(1).CommandType = System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New System.Data.OleDb.OleDbParameter("Workshop_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Workshop_ID", System.Data.DataRowVersion.Current, False, Nothing))
            Me._commandCollection(2) = New System.Data.OleDb.OleDbCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT Report_ID, Workshop_ID, Report_Name, Report_SQL, Report_BuilderArray, Rep" & _
                "ort_XML, Report_Dataset, Report_FilterArray, Report_PluginID, Report_MainTable, " & _
                "Report_Global FROM tblReports WHERE (Report_ID = ?)"
            Me._commandCollection(2).CommandType = System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New System.Data.OleDb.OleDbParameter("Report_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Report_ID", System.Data.DataRowVersion.Current, False, Nothing))
        End Sub

        Public Overridable Function GetData(ByVal Workshop_ID As Long) As TLReports.tblReportsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(Workshop_ID, Long)
            Dim dataTable As TLReports.tblReportsDataTable = New TLReports.tblReportsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overridable Function GetByReport_ID(ByVal Report_ID As Long) As TLReports.tblReportsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(Report_ID, Long)
            Dim dataTable As TLReports.tblReportsDataTable = New TLReports.tblReportsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As TLReports.tblReportsDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

        Public Overloads Overridable Function Insert(ByVal Workshop_ID As Long, ByVal Report_Name As String, ByVal Report_SQL As String, ByVal Report_BuilderArray As String, ByVal Report_XML As String, ByVal Report_Dataset As String, ByVal Report_FilterArray As String, ByVal Report_PluginID As Long, ByVal Report_MainTable As String, ByVal Report_Global As System.Nullable(Of Integer)) As Integer
            Me.SetReportValues(Me.Adapter.InsertCommand, Workshop_ID, Report_Name, Report_SQL, Report_BuilderArray, Report_XML, Report_Dataset, Report_FilterArray, Report_PluginID, Report_MainTable, Report_Global)
            Return Me.ExecuteAdapterCommand(Me.Adapter.InsertCommand)
        End Function

        Public Overloads Overridable Function Update(ByVal Workshop_ID As Long, ByVal Report_Name As String, ByVal Report_SQL As String, ByVal Report_BuilderArray As String, ByVal Report_XML As String, ByVal Report_Dataset As String, ByVal Report_FilterArray As String, ByVal Report_PluginID As Long, ByVal Report_MainTable As String, ByVal Report_Global As System.Nullable(Of Integer), ByVal Original_Report_ID As Long) As Integer
            Me.SetReportValues(Me.Adapter.UpdateCommand, Workshop_ID, Report_Name, Report_SQL, Report_BuilderArray, Report_XML, Report_Dataset, Report_FilterArray, Report_PluginID, Report_MainTable, Report_Global)
            Me.Adapter.UpdateCommand.Parameters(10).Value = CType(Original_Report_ID, Long)
            Return Me.ExecuteAdapterCommand(Me.Adapter.UpdateCommand)
        End Function

        Public Overloads Overridable Function Delete(ByVal Original_Report_ID As Long) As Integer
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_Report_ID, Long)
            Return Me.ExecuteAdapterCommand(Me.Adapter.DeleteCommand)
        End Function

        ''' <summary>
        ''' Fills the ten column placeholders shared by the insert and update commands, in column
        ''' order. Nothing in the nullable columns is stored as NULL.
        ''' </summary>
        Private Sub SetReportValues(ByVal command As System.Data.OleDb.OleDbCommand, ByVal Workshop_ID As Long, ByVal Report_Name As String, ByVal Report_SQL As String, ByVal Report_BuilderArray As String, ByVal Report_XML As String, ByVal Report_Dataset As String, ByVal Report_FilterArray As String, ByVal Report_PluginID As Long, ByVal Report_MainTable As String, ByVal Report_Global As System.Nullable(Of Integer))
            command.Parameters(0).Value = CType(Workshop_ID, Long)
            command.Parameters(1).Value = Report_Name
            command.Parameters(2).Value = Report_SQL
            command.Parameters(3).Value = Report_BuilderArray
            command.Parameters(4).Value = Report_XML
            command.Parameters(5).Value = Report_Dataset
            command.Parameters(6).Value = Report_FilterArray
            command.Parameters(7).Value = CType(Report_PluginID, Long)
            If (Report_MainTable Is Nothing) Then
                command.Parameters(8).Value = System.DBNull.Value
            Else
                command.Parameters(8).Value = Report_MainTable
            End If
            If (Report_Global.HasValue = True) Then
                command.Parameters(9).Value = CType(Report_Global.Value, Integer)
            Else
                command.Parameters(9).Value = System.DBNull.Value
            End If
        End Sub

        Private Function ExecuteAdapterCommand(ByVal command As System.Data.OleDb.OleDbCommand) As Integer
            Dim previousConnectionState As System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And System.Data.ConnectionState.Open) _
                        <> System.Data.ConnectionState.Open) Then
                command.Connection.Open()
            End If
            Try
                Return command.ExecuteNonQuery
            Finally
                If (previousConnectionState = System.Data.ConnectionState.Closed) Then
                    command.Connection.Close()
                End If
            End Try
        End Function

        Public Property SQLTransaction() As System.Data.OleDb.OleDbTransaction
            Get
                Return Me.Adapter.InsertCommand.Transaction
            End Get
            Set(ByVal value As System.Data.OleDb.OleDbTransaction)
                If (value Is Nothing) Then

                Else
                    If (Me._adapter Is Nothing) Or (Me._commandCollection Is Nothing) Then
                        Me.InitAdapter()
                        If Me.m_dbtype = AldeRix.TLDBUtils.Enumerations.TLDBTYPE.FIREBIRD Then
                            AldeRix.TLDBUtils.DAL.DALUtils.PrepareSQLForFirebird(Me._adapter, Me.CommandCollection)
                        End If
                    End If
                    Me.Connection = value.Connection
                    Me._adapter.AcceptChangesDuringUpdate = False
                    For Each cmd As System.Data.OleDb.OleDbCommand In Me._commandCollection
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
