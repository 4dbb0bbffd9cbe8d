Option Strict Off
Option Explicit On

Namespace DAL.TLStageActionsTableAdapters

    ''' <summary>
    ''' Table adapter of tblStageActions, the actions of a lifecycle stage.
    ''' </summary>
    <System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.ComponentModel.ToolboxItem(True), _
     System.ComponentModel.DataObjectAttribute(True), _
     System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
    Public Class tblStageActionsTableAdapter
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
            tableMapping.DataSetTable = "tblStageActions"
            tableMapping.ColumnMappings.Add("Action_ID", "Action_ID")
            tableMapping.ColumnMappings.Add("Action_Name", "Action_Name")
            tableMapping.ColumnMappings.Add("Action_Stage_ID", "Action_Stage_ID")
            tableMapping.ColumnMappings.Add("Action_Mandatory", "Action_Mandatory")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New System.Data.OleDb.OleDbCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [tblStageActions] WHERE ([Action_ID] = ?)"
            Me._adapter.DeleteCommand.CommandType = System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Action_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Action_ID", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.InsertCommand = New System.Data.OleDb.OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [tblStageActions] ([Action_Name], [Action_Stage_ID], [Action_Mandato" & _
                "ry]) VALUES (?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Action_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Action_Name", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Action_Stage_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Action_Stage_ID", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Action_Mandatory", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Action_Mandatory", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand = New System.Data.OleDb.OleDbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [tblStageActions] SET [Action_Name] = ?, [Action_Stage_ID] = ?, [Action_M" & _
                "andatory] = ? WHERE ([Action_ID] = ?)"
            Me._adapter.UpdateCommand.CommandType = System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Action_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Action_Name", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Action_Stage_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Action_Stage_ID", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Action_Mandatory", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Action_Mandatory", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Action_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Action_ID", System.Data.DataRowVersion.Original, False, Nothing))
        End Sub

        Private Sub InitConnection()
            Me._connection = New System.Data.OleDb.OleDbConnection()
        End Sub

        Private Sub InitCommandCollection()
            Me._commandCollection = New System.Data.OleDb.OleDbCommand(1) {}
            Me._commandCollection(0) = New System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT Action_ID, Action_Name, Action_Stage_ID, Action_Mandatory FROM tblStageAc" & _
                "tions"
            Me._commandCollection(0).CommandType = System.Data.CommandType.Text
            Me._commandCollection(1) = New System.Data.OleDb.OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT Action_ID, Action_Name, Action_Stage_ID, Action_Mandatory FROM tblStageAc" & _
                "tions WHERE (Action_Stage_ID = ?)"
            Me._commandCollection(1).CommandType = System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New System.Data.OleDb.OleDbParameter("Action_Stage_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Action_Stage_ID", System.Data.DataRowVersion.Current, False, Nothing))
        End Sub

        Public Overridable Function GetByStageID(ByVal Action_Stage_ID As Long) As TLStageActions.tblStageActionsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(Action_Stage_ID, Long)
            Dim dataTable As TLStageActions.tblStageActionsDataTable = New TLStageActions.tblStageActionsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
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
