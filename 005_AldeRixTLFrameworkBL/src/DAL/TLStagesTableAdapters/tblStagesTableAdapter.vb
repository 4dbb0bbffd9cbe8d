Option Strict Off
Option Explicit On

Namespace DAL.TLStagesTableAdapters

    ''' <summary>
    ''' Table adapter of tblStages, the stages of a lifecycle. Stages are ordered by
    ''' Stage_Sequence_Number within their lifecycle.
    ''' </summary>
    <System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.ComponentModel.ToolboxItem(True), _
     System.ComponentModel.DataObjectAttribute(True), _
     System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
    Public Class tblStagesTableAdapter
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
            tableMapping.DataSetTable = "tblStages"
            tableMapping.ColumnMappings.Add("Stage_ID", "Stage_ID")
            tableMapping.ColumnMappings.Add("Stage_Name", "Stage_Name")
            tableMapping.ColumnMappings.Add("Stage_Description", "Stage_Description")
            tableMapping.ColumnMappings.Add("Stage_Sequence_Number", "Stage_Sequence_Number")
            tableMapping.ColumnMappings.Add("Stage_Proc_Received", "Stage_Proc_Received")
            tableMapping.ColumnMappings.Add("Stage_Proc_Approved", "Stage_Proc_Approved")
            tableMapping.ColumnMappings.Add("Stage_Proc_Declined", "Stage_Proc_Declined")
            tableMapping.ColumnMappings.Add("Stage_Rule_ID", "Stage_Rule_ID")
            tableMapping.ColumnMappings.Add("Stage_Expected_Length", "Stage_Expected_Length")
            tableMapping.ColumnMappings.Add("LifeCycle_ID", "LifeCycle_ID")
            tableMapping.ColumnMappings.Add("Stage_Owner_Type", "Stage_Owner_Type")
            tableMapping.ColumnMappings.Add("Stage_Owner_ID", "Stage_Owner_ID")
            tableMapping.ColumnMappings.Add("Stage_Workshop_ID", "Stage_Workshop_ID")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New System.Data.OleDb.OleDbCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [tblStages] WHERE ([Stage_ID] = ?)"
            Me._adapter.DeleteCommand.CommandType = System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Stage_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Stage_ID", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.InsertCommand = New System.Data.OleDb.OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [tblStages] ([Stage_Name], [Stage_Description], [Stage_Sequence_Numb" & _
                "er], [Stage_Proc_Received], [Stage_Proc_Approved], [Stage_Proc_Declined], [Stage" & _
                "_Rule_ID], [Stage_Expected_Length], [LifeCycle_ID], [Stage_Owner_Type], [Stage_O" & _
                "wner_ID], [Stage_Workshop_ID]) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Stage_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Stage_Name", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Stage_Description", System.Data.OleDb.OleDbType.LongVarWChar, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Stage_Description", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Stage_Sequence_Number", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Stage_Sequence_Number", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Stage_Proc_Received", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Stage_Proc_Received", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Stage_Proc_Approved", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Stage_Proc_Approved", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Stage_Proc_Declined", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Stage_Proc_Declined", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Stage_Rule_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Stage_Rule_ID", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Stage_Expected_Length", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Stage_Expected_Length", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("LifeCycle_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "LifeCycle_ID", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Stage_Owner_Type", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Stage_Owner_Type", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Stage_Owner_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Stage_Owner_ID", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Stage_Workshop_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Stage_Workshop_ID", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand = New System.Data.OleDb.OleDbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [tblStages] SET [Stage_Name] = ?, [Stage_Description] = ?, [Stage_Sequenc" & _
                "e_Number] = ?, [Stage_Proc_Received] = ?, [Stage_Proc_Approved] = ?, [Stage_Proc" & _
                "_Declined] = ?, [Stage_Rule_ID] = ?, [Stage_Expected_Length] = ?, [LifeCycle_ID]" & _
                " = ?, [Stage_Owner_Type] = ?, [Stage_Owner_ID] = ?, [Stage_Workshop_ID] = ? WHER" & _
                "E ([Stage_ID] = ?)"
            Me._adapter.UpdateCommand.CommandType = System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Stage_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Stage_Name", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Stage_Description", System.Data.OleDb.OleDbType.LongVarWChar, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Stage_Description", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Stage_Sequence_Number", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Stage_Sequence_Number", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Stage_Proc_Received", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Stage_Proc_Received", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Stage_Proc_Approved", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Stage_Proc_Approved", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Stage_Proc_Declined", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Stage_Proc_Declined", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Stage_Rule_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Stage_Rule_ID", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Stage_Expected_Length", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Stage_Expected_Length", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("LifeCycle_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "LifeCycle_ID", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Stage_Owner_Type", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Stage_Owner_Type", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Stage_Owner_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Stage_Owner_ID", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Stage_Workshop_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Stage_Workshop_ID", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Stage_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Stage_ID", System.Data.DataRowVersion.Original, False, Nothing))
        End Sub

        Private Sub InitConnection()
            Me._connection = New System.Data.OleDb.OleDbConnection()
        End Sub

        Private Sub InitCommandCollection()
            Me._commandCollection = New System.Data.OleDb.OleDbCommand(7) {}
            Me._commandCollection(0) = New System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT Stage_ID, Stage_Name, Stage_Description, Stage_Sequence_Number, Stage_Pro" & _
                "c_Received, Stage_Proc_Approved, Stage_Proc_Declined, Stage_Rule_ID, Stage_Expec" & _
                "ted_Length, LifeCycle_ID, Stage_Owner_Type, Stage_Owner_ID, Stage_Workshop_ID FR" & _
                "OM tblStages"
            Me._commandCollection(0).CommandType = System.Data.CommandType.Text
            Me._commandCollection(1) = New System.Data.OleDb.OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT Stage_ID, Stage_Name, Stage_Description, Stage_Sequence_Number, Stage_Pro" & _
                "c_Received, Stage_Proc_Approved, Stage_Proc_Declined, Stage_Rule_ID, Stage_Expec" & _
                "ted_Length, LifeCycle_ID, Stage_Owner_Type, Stage_Owner_ID, Stage_Workshop_ID FR" & _
                "OM tblStages WHERE (Stage_ID = ?)"
            Me._commandCollection(1).CommandType = System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New System.Data.OleDb.OleDbParameter("Stage_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Stage_ID", System.Data.DataRowVersion.Current, False, Nothing))
            Me._commandCollection(2) = New System.Data.OleDb.OleDbCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT Stage_ID, Stage_Name, Stage_Description, Stage_Sequence_Number, Stage_Pro" & _
                "c_Received, Stage_Proc_Approved, Stage_Proc_Declined, Stage_Rule_ID, Stage_Expec" & _
                "ted_Length, LifeCycle_ID, Stage_Owner_Type, Stage_Owner_ID, Stage_Workshop_ID FR" & _
                "OM tblStages WHERE (LifeCycle_ID = ?) ORDER BY Stage_Sequence_Number"
            Me._commandCollection(2).CommandType = System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New System.Data.OleDb.OleDbParameter("LifeCycle_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "LifeCycle_ID", System.Data.DataRowVersion.Current, False, Nothing))
            ' The stage with the lowest sequence number of the lifecycle; both placeholders take the
            ' lifecycle ID.
            Me._commandCollection(3) = New System.Data.OleDb.OleDbCommand()
            Me._commandCollection(3).Connection = Me.Connection
            Me._commandCollection(3).CommandText = "SELECT Stage_ID, Stage_Name, Stage_Description, Stage_Sequence_Number, Stage_Pro" & _
                "c_Received, Stage_Proc_Approved, Stage_Proc_Declined, Stage_Rule_ID, Stage_Expec" & _
                "ted_Length, LifeCycle_ID, Stage_Owner_Type, Stage_Owner_ID, Stage_Workshop_ID FR" & _
                "OM tblStages WHERE (LifeCycle_ID = ?) AND (Stage_Sequence_Number = (SELECT MIN(S" & _
                "tage_Sequence_Number) FROM tblStages WHERE LifeCycle_ID = ?))"
            Me._commandCollection(3).CommandType = System.Data.CommandType.Text
            Me._commandCollection(3).Parameters.Add(New System.Data.OleDb.OleDbParameter("LifeCycle_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "LifeCycle_ID", System.Data.DataRowVersion.Current, False, Nothing))
            Me._commandCollection(3).Parameters.Add(New System.Data.OleDb.OleDbParameter("LifeCycle_ID1", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "LifeCycle_ID", System.Data.DataRowVersion.Current, False, Nothing))
            Me._commandCollection(4) = New System.Data.OleDb.OleDbCommand()
            Me._commandCollection(4).Connection = Me.Connection
            Me._commandCollection(4).CommandText = "SELECT Stage_ID, Stage_Name, Stage_Description, Stage_Sequence_Number, Stage_Pro" & _
                "c_Received, Stage_Proc_Approved, Stage_Proc_Declined, Stage_Rule_ID, Stage_Expec" & _
                "ted_Length, LifeCycle_ID, Stage_Owner_Type, Stage_Owner_ID, Stage_Workshop_ID FR" & _
                "OM tblStages WHERE (Stage_Sequence_Number = ?) AND (LifeCycle_ID = ?)"
            Me._commandCollection(4).CommandType = System.Data.CommandType.Text
            Me._commandCollection(4).Parameters.Add(New System.Data.OleDb.OleDbParameter("Stage_Sequence_Number", System.Data.OleDb.OleDbType.[Integer], 4, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Stage_Sequence_Number", System.Data.DataRowVersion.Current, False, Nothing))
            Me._commandCollection(4).Parameters.Add(New System.Data.OleDb.OleDbParameter("LifeCycle_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "LifeCycle_ID", System.Data.DataRowVersion.Current, False, Nothing))
            Me._commandCollection(5) = New System.Data.OleDb.OleDbCommand()
            Me._commandCollection(5).Connection = Me.Connection
            Me._commandCollection(5).CommandText = "SELECT MAX(Stage_Sequence_Number) FROM tblStages WHERE (LifeCycle_ID = ?)"
            Me._commandCollection(5).CommandType = System.Data.CommandType.Text
            Me._commandCollection(5).Parameters.Add(New System.Data.OleDb.OleDbParameter("LifeCycle_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "LifeCycle_ID", System.Data.DataRowVersion.Current, False, Nothing))
            Me._commandCollection(6) = New System.Data.OleDb.OleDbCommand()
            Me._commandCollection(6).Connection = Me.Connection
            Me._commandCollection(6).CommandText = "DELETE FROM tblStages WHERE (Stage_ID = ?)"
            Me._commandCollection(6).CommandType = System.Data.CommandType.Text
            Me._commandCollection(6).Parameters.Add(New System.Data.OleDb.OleDbParameter("Stage_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Stage_ID", System.Data.DataRowVersion.Current, False, Nothing))
            Me._commandCollection(7) = New System.Data.OleDb.OleDbCommand()
            Me._commandCollection(7).Connection = Me.Connection
            Me._commandCollection(7).CommandText = "DELETE FROM tblStages WHERE (LifeCycle_ID = ?)"
            Me._commandCollection(7).CommandType = System.Data.CommandType.Text
            Me._commandCollection(7).Parameters.Add(New System.Data.OleDb.OleDbParameter("Lifecycle_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "LifeCycle_ID", System.Data.DataRowVersion.Current, False, Nothing))
        End Sub

        Public Overridable Function GetByID(ByVal Stage_ID As Long) As TLStages.tblStagesDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(Stage_ID, Long)
            Dim dataTable As TLStages.tblStagesDataTable = New TLStages.tblStagesDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overridable Function GetByLifecycleID(ByVal LifeCycle_ID As Long) As TLStages.tblStagesDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(LifeCycle_ID, Long)
            Dim dataTable As TLStages.tblStagesDataTable = New TLStages.tblStagesDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overridable Function GetFirstStageByLifecycleID(ByVal LifeCycle_ID As Long) As TLStages.tblStagesDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(3)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(LifeCycle_ID, Long)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(LifeCycle_ID, Long)
            Dim dataTable As TLStages.tblStagesDataTable = New TLStages.tblStagesDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overridable Function GetByStageSequenceNumberLifecycleID(ByVal Stage_Sequence_Number As Integer, ByVal LifeCycle_ID As Long) As TLStages.tblStagesDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(4)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(Stage_Sequence_Number, Integer)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(LifeCycle_ID, Long)
            Dim dataTable As TLStages.tblStagesDataTable = New TLStages.tblStagesDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        ''' <summary>
        ''' Highest sequence number of the lifecycle, or Nothing when it has no stages.
        ''' </summary>
        Public Overridable Function GetMaxSequenceByLifecycleID(ByVal LifeCycle_ID As Long) As System.Nullable(Of Integer)
            Dim command As System.Data.OleDb.OleDbCommand = Me.CommandCollection(5)
            command.Parameters(0).Value = CType(LifeCycle_ID, Long)
            Dim previousConnectionState As System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And System.Data.ConnectionState.Open) _
                        <> System.Data.ConnectionState.Open) Then
                command.Connection.Open()
            End If
            Dim returnValue As Object
            Try
                returnValue = command.ExecuteScalar
            Finally
                If (previousConnectionState = System.Data.ConnectionState.Closed) Then
                    command.Connection.Close()
                End If
            End Try
            If ((returnValue Is Nothing) _
                        OrElse (returnValue.GetType Is GetType(System.DBNull))) Then
                Return New System.Nullable(Of Integer)()
            Else
                Return New System.Nullable(Of Integer)(CType(returnValue, Integer))
            End If
        End Function

        Public Overridable Function DeleteByStageID(ByVal Stage_ID As Long) As Integer
            Dim command As System.Data.OleDb.OleDbCommand = Me.CommandCollection(6)
            command.Parameters(0).Value = CType(Stage_ID, Long)
            Dim previousConnectionState As System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And System.Data.ConnectionState.Open) _
                        <> System.Data.ConnectionState.Open) Then
                command.Connection.Open()
            End If
            Dim returnValue As Integer
            Try
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = System.Data.ConnectionState.Closed) Then
                    command.Connection.Close()
                End If
            End Try
            Return returnValue
        End Function

        Public Overridable Function DeleteByLifecycleID(ByVal Lifecycle_ID As Long) As Integer
            Dim command As System.Data.OleDb.OleDbCommand = Me.CommandCollection(7)
            command.Parameters(0).Value = CType(Lifecycle_ID, Long)
            Dim previousConnectionState As System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And System.Data.ConnectionState.Open) _
                        <> System.Data.ConnectionState.Open) Then
                command.Connection.Open()
            End If
            Dim returnValue As Integer
            Try
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = System.Data.ConnectionState.Closed) Then
                    command.Connection.Close()
                End If
            End Try
            Return returnValue
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As TLStages.tblStagesDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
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

        ''' <summary>
        ''' After an insert, reads the key the database gave the row into Stage_ID, so callers can
        ''' return the new ID.
        ''' </summary>
        Private Sub OnRowUpdated(ByVal sender As Object, ByVal args As System.Data.OleDb.OleDbRowUpdatedEventArgs) Handles _adapter.RowUpdated
            Dim sqlget As System.Data.OleDb.OleDbCommand = Nothing
            If (Me.m_dbtype = AldeRix.TLDBUtils.Enumerations.TLDBTYPE.SQLSERVER) Or (Me.m_dbtype = AldeRix.TLDBUtils.Enumerations.TLDBTYPE.ACCESS) Then
                sqlget = New System.Data.OleDb.OleDbCommand("SELECT @@IDENTITY", Me.Connection)
            ElseIf Me.m_dbtype = AldeRix.TLDBUtils.Enumerations.TLDBTYPE.FIREBIRD Then
                sqlget = New System.Data.OleDb.OleDbCommand("select gen_id(tblStages_GEN,0) from rdb$database", Me.Connection)
            End If
            If Not IsNothing(sqlget) Then
                sqlget.Transaction = Me.SQLTransaction
                If args.StatementType = System.Data.StatementType.Insert Then
                    args.Row.Item("Stage_ID") = CLng(sqlget.ExecuteScalar())
                End If
            End If
        End Sub

    End Class
End Namespace
