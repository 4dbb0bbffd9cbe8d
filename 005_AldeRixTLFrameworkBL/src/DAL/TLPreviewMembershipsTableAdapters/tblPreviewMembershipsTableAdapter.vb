Option Strict Off
Option Explicit On

Namespace DAL.TLPreviewMembershipsTableAdapters

    ''' <summary>
    ''' Table adapter of tblPreviewMemberships, the groups a user takes part in while previewing a
    ''' workshop.
    ''' </summary>
    <System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.ComponentModel.ToolboxItem(True), _
     System.ComponentModel.DataObjectAttribute(True), _
     System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
    Public Class tblPreviewMembershipsTableAdapter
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
            tableMapping.DataSetTable = "tblPreviewMemberships"
            tableMapping.ColumnMappings.Add("PreviewMemberships_ID", "PreviewMemberships_ID")
            tableMapping.ColumnMappings.Add("User_id", "User_id")
            tableMapping.ColumnMappings.Add("Group_ID", "Group_id")
            tableMapping.ColumnMappings.Add("Workshop_ID", "Workshop_id")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New System.Data.OleDb.OleDbCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [tblPreviewMemberships] WHERE ([PreviewMemberships_ID] = ?)"
            Me._adapter.DeleteCommand.CommandType = System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PreviewMemberships_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "PreviewMemberships_ID", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.InsertCommand = New System.Data.OleDb.OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [tblPreviewMemberships] ([User_id], [Group_ID], [Workshop_ID]) VALUE" & _
                "S (?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("User_id", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "User_id", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Group_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Group_id", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Workshop_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Workshop_id", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand = New System.Data.OleDb.OleDbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [tblPreviewMemberships] SET [User_id] = ?, [Group_ID] = ?, [Workshop_ID] " & _
                "= ? WHERE ([PreviewMemberships_ID] = ?)"
            Me._adapter.UpdateCommand.CommandType = System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("User_id", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "User_id", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Group_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Group_id", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Workshop_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Workshop_id", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PreviewMemberships_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "PreviewMemberships_ID", System.Data.DataRowVersion.Original, False, Nothing))
        End Sub

        Private Sub InitConnection()
            Me._connection = New System.Data.OleDb.OleDbConnection()
        End Sub

        Private Sub InitCommandCollection()
            Me._commandCollection = New System.Data.OleDb.OleDbCommand(5) {}
            Me._commandCollection(0) = New System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT PreviewMemberships_ID, User_id, Group_ID, Workshop_ID FROM tblPreviewMemb" & _
                "erships"
            Me._commandCollection(0).CommandType = System.Data.CommandType.Text
            Me._commandCollection(1) = New System.Data.OleDb.OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT PreviewMemberships_ID, User_id, Group_ID, Workshop_ID FROM tblPreviewMemb" & _
                "erships WHERE (Workshop_ID = ?)"
            Me._commandCollection(1).CommandType = System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New System.Data.OleDb.OleDbParameter("Workshop_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Workshop_id", System.Data.DataRowVersion.Current, False, Nothing))
            Me._commandCollection(2) = New System.Data.OleDb.OleDbCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT PreviewMemberships_ID, User_id, Group_ID, Workshop_ID FROM tblPreviewMemb" & _
                "erships WHERE (Group_ID = ?)"
            Me._commandCollection(2).CommandType = System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New System.Data.OleDb.OleDbParameter("Group_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Group_id", System.Data.DataRowVersion.Current, False, Nothing))
            Me._commandCollection(3) = New System.Data.OleDb.OleDbCommand()
            Me._commandCollection(3).Connection = Me.Connection
            Me._commandCollection(3).CommandText = "SELECT PreviewMemberships_ID, User_id, Group_ID, Workshop_ID FROM tblPreviewMemb" & _
                "erships WHERE (User_id = ?)"
            Me._commandCollection(3).CommandType = System.Data.CommandType.Text
            Me._commandCollection(3).Parameters.Add(New System.Data.OleDb.OleDbParameter("User_id", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "User_id", System.Data.DataRowVersion.Current, False, Nothing))
            Me._commandCollection(4) = New System.Data.OleDb.OleDbCommand()
            Me._commandCollection(4).Connection = Me.Connection
            Me._commandCollection(4).CommandText = "SELECT PreviewMemberships_ID, User_id, Group_ID, Workshop_ID FROM tblPreviewMemb" & _
                "erships WHERE (User_id = ?) AND (Group_ID = ?)"
            Me._commandCollection(4).CommandType = System.Data.CommandType.Text
            Me._commandCollection(4).Parameters.Add(New System.Data.OleDb.OleDbParameter("User_id", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "User_id", System.Data.DataRowVersion.Current, False, Nothing))
            Me._commandCollection(4).Parameters.Add(New System.Data.OleDb.OleDbParameter("Group_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Group_id", System.Data.DataRowVersion.Current, False, Nothing))
            ' A Workshop_ID of Nothing sends DBNull and flag 1, so it matches the rows saved without a
            ' workshop.
            Me._commandCollection(5) = New System.Data.OleDb.OleDbCommand()
            Me._commandCollection(5).Connection = Me.Connection
            Me._commandCollection(5).CommandText = "SELECT PreviewMemberships_ID, User_id, Group_ID, Workshop_ID FROM tblPreviewMemb" & _
                "erships WHERE (User_id = ?) AND ((Workshop_ID = ?) OR (? = 1 AND Workshop_ID IS " & _
                "NULL))"
            Me._commandCollection(5).CommandType = System.Data.CommandType.Text
            Me._commandCollection(5).Parameters.Add(New System.Data.OleDb.OleDbParameter("User_id", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "User_id", System.Data.DataRowVersion.Current, False, Nothing))
            Me._commandCollection(5).Parameters.Add(New System.Data.OleDb.OleDbParameter("Workshop_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Workshop_id", System.Data.DataRowVersion.Current, False, Nothing))
            Me._commandCollection(5).Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_Workshop_ID", System.Data.OleDb.OleDbType.[Integer], 4, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Workshop_id", System.Data.DataRowVersion.Current, True, Nothing))
        End Sub

        Public Overridable Function GetByWorkshopID(ByVal Workshop_ID As Long) As TLPreviewMemberships.tblPreviewMembershipsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(Workshop_ID, Long)
            Dim dataTable As TLPreviewMemberships.tblPreviewMembershipsDataTable = New TLPreviewMemberships.tblPreviewMembershipsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overridable Function GetByGroupID(ByVal Group_ID As Long) As TLPreviewMemberships.tblPreviewMembershipsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(Group_ID, Long)
            Dim dataTable As TLPreviewMemberships.tblPreviewMembershipsDataTable = New TLPreviewMemberships.tblPreviewMembershipsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overridable Function GetByUserID(ByVal User_id As Long) As TLPreviewMemberships.tblPreviewMembershipsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(3)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(User_id, Long)
            Dim dataTable As TLPreviewMemberships.tblPreviewMembershipsDataTable = New TLPreviewMemberships.tblPreviewMembershipsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overridable Function GetByUserIDGroupID(ByVal User_id As Long, ByVal Group_ID As Long) As TLPreviewMemberships.tblPreviewMembershipsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(4)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(User_id, Long)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(Group_ID, Long)
            Dim dataTable As TLPreviewMemberships.tblPreviewMembershipsDataTable = New TLPreviewMemberships.tblPreviewMembershipsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overridable Function GetByUserIDWorkshopID(ByVal User_id As Long, ByVal Workshop_ID As System.Nullable(Of Long)) As TLPreviewMemberships.tblPreviewMembershipsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(5)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(User_id, Long)
            ' Workshop 0 is saved as null, so 0 finds the rows saved as null.
            If (Workshop_ID.HasValue = True) AndAlso Workshop_ID.Value <> 0 Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(Workshop_ID.Value, Long)
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(0, Object)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = System.DBNull.Value
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(1, Object)
            End If
            Dim dataTable As TLPreviewMemberships.tblPreviewMembershipsDataTable = New TLPreviewMemberships.tblPreviewMembershipsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As TLPreviewMemberships.tblPreviewMembershipsDataTable) As Integer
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

    End Class
End Namespace
