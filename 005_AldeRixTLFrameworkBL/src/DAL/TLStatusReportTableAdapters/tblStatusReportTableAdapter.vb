Option Strict Off
Option Explicit On

Namespace DAL.TLStatusReportTableAdapters

    ''' <summary>
    ''' Table adapter of tblStatusReport, the status reports a user scheduled for a workshop.
    ''' </summary>
    <System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.ComponentModel.ToolboxItem(True), _
     System.ComponentModel.DataObjectAttribute(True), _
     System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
    Public Class tblStatusReportTableAdapter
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
            tableMapping.DataSetTable = "tblStatusReport"
            tableMapping.ColumnMappings.Add("StatusReport_ID", "StatusReport_ID")
            tableMapping.ColumnMappings.Add("User_ID", "User_ID")
            tableMapping.ColumnMappings.Add("Workshop_ID", "Workshop_ID")
            tableMapping.ColumnMappings.Add("ReportParams", "ReportParams")
            tableMapping.ColumnMappings.Add("LastExec", "LastExec")
            tableMapping.ColumnMappings.Add("ExecType", "ExecType")
            tableMapping.ColumnMappings.Add("DayOfWeek", "DayOfWeek")
            tableMapping.ColumnMappings.Add("GUID", "GUID")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New System.Data.OleDb.OleDbCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [tblStatusReport] WHERE ([StatusReport_ID] = ?)"
            Me._adapter.DeleteCommand.CommandType = System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StatusReport_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "StatusReport_ID", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.InsertCommand = New System.Data.OleDb.OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [tblStatusReport] ([User_ID], [Workshop_ID], [ReportParams], [LastEx" & _
                "ec], [ExecType], [DayOfWeek], [GUID]) VALUES (?, ?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("User_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "User_ID", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Workshop_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Workshop_ID", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("ReportParams", System.Data.OleDb.OleDbType.LongVarBinary, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ReportParams", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("LastExec", System.Data.OleDb.OleDbType.DBTimeStamp, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "LastExec", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("ExecType", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ExecType", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("DayOfWeek", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "DayOfWeek", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("GUID", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "GUID", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand = New System.Data.OleDb.OleDbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [tblStatusReport] SET [User_ID] = ?, [Workshop_ID] = ?, [ReportParams] = " & _
                "?, [LastExec] = ?, [ExecType] = ?, [DayOfWeek] = ?, [GUID] = ? WHERE ([StatusRep" & _
                "ort_ID] = ?)"
            Me._adapter.UpdateCommand.CommandType = System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("User_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "User_ID", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Workshop_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Workshop_ID", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("ReportParams", System.Data.OleDb.OleDbType.LongVarBinary, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ReportParams", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("LastExec", System.Data.OleDb.OleDbType.DBTimeStamp, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "LastExec", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("ExecType", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ExecType", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("DayOfWeek", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "DayOfWeek", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("GUID", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "GUID", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StatusReport_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "StatusReport_ID", System.Data.DataRowVersion.Original, False, Nothing))
        End Sub

        Private Sub InitConnection()
            Me._connection = New System.Data.OleDb.OleDbConnection()
        End Sub

        Private Sub InitCommandCollection()
            Me._commandCollection = New System.Data.OleDb.OleDbCommand(0) {}
            Me._commandCollection(0) = New System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT StatusReport_ID, User_ID, Workshop_ID, ReportParams, LastExec, ExecType, " & _
                "DayOfWeek, GUID FROM tblStatusReport"
            Me._commandCollection(0).CommandType = System.Data.CommandType.Text
        End Sub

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
