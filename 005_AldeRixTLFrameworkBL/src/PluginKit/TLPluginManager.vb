Imports AldeRix.TLUpgradeManager
Imports AldeRix.TLFrameworkBL.BLL
Imports AldeRix.TLFrameworkBL.DAL
Imports AldeRix.TLPluginAuthorization
Imports AldeRix.TLPluginUtils.PluginKit
Imports AldeRix.TLPluginUtils
Imports AldeRix.TLPluginUtils.Enumerations
Imports AldeRix.TLFrameworkBL.Exceptions
Imports System.Web.UI.WebControls
Imports Telerik.WebControls

Namespace PluginKit
    Public Class TLPluginManager


        ''' <summary>
        ''' Connection settings and identity copied from the framework passed to the constructor.
        ''' tlFrameWork rebuilds a framework object from these four values. The schema methods pass
        ''' m_connStr and m_dbtype straight to TLSqlGenerator, which works on its own connection
        ''' rather than on tlconn.
        ''' </summary>
        Private m_connStr As String
        Private m_dbtype As TLDBUtils.Enumerations.TLDBTYPE
        Private m_workshopId As Long
        Private m_UserId As Long
        Private m_tlFrameWork As TLFrameWorkBL


        ''' <summary>
        ''' Builds a new TLFrameWorkBL on every read, so two reads never share a connection or a
        ''' transaction. Methods that must call Connect, GetTransaction and Disconnect on one object
        ''' capture it once, through With Me.tlFrameWork or a local such as tlFW. Separate reads
        ''' inside one method each start from a fresh object.
        ''' </summary>
        Friend ReadOnly Property tlFrameWork() As TLFrameWorkBL
            Get
                Return New TLFrameWorkBL(m_connStr, m_dbtype, m_workshopId, m_UserId)
            End Get
        End Property

        ''' <summary>
        ''' Both identity properties answer from a freshly built framework object. They therefore
        ''' reflect the workshop and user IDs stored at construction.
        ''' </summary>
        Public ReadOnly Property IsGuestLogon() As Boolean
            Get
                Return tlFrameWork.IsGuestLogon
            End Get
        End Property

        Public ReadOnly Property CurrentUserID() As Long
            Get
                Return tlFrameWork.UserID
            End Get
        End Property

        ''' <summary>
        ''' Keeps only the connection string, server type, workshop ID and user ID of the given
        ''' framework, not the object itself. It also starts an empty transaction list, which
        ''' SaveRow and SaveRows index into when they receive an optional TLPluginTransaction.
        ''' </summary>
        Public Sub New(ByVal aPluginDef As TLPluginDef, ByVal _tlFramework As TLFrameWorkBL)
            m_connStr = _tlFramework.tlconn.ConnectionString
            m_dbtype = _tlFramework.tlconn.DatabaseServerType
            m_workshopId = _tlFramework.WorkshopID
            m_UserId = _tlFramework.UserID
            _plugin = aPluginDef
            _transactions = New List(Of System.Data.OleDb.OleDbTransaction)
        End Sub

        ''' <summary>
        ''' Definition of the plug-in this manager serves. Its PluginName drives the table prefix
        ''' from GetPrefix, the object-ID lookups and the permission checks. Its PluginXmlDef
        ''' supplies the workshop table name and the row-ID field name.
        ''' </summary>
        Private _plugin As TLPluginDef
        Public ReadOnly Property PluginDef() As TLPluginDef
            Get
                Return _plugin
            End Get
        End Property

        ''' <summary>
        ''' Walks from record to attachment to container: first the plug-in's object ID, then the
        ''' attachment of RecordID whose object table is null (empty VPTableName), then that
        ''' attachment's container. Returns Nothing when no container is found; GetCntIDByAttID
        ''' gives 0 for attachment 0. Otherwise it returns a DataSet holding the container's
        ''' attachment list, which is empty when the framework returns no table.
        ''' </summary>
        Public Function GetAttachedFiles(ByVal RecordID As Long) As DataSet
            Dim cnt_id As Long
            Dim att_id As Long
            Dim po_id As Long
            ' Each call below reads tlFrameWork again, so each one works on a separate framework
            ' object built from the same settings.
            po_id = GetObjID(tlFrameWork, PluginDef.PluginName)
            att_id = GetAttID(tlFrameWork, RecordID, po_id, True, "")
            cnt_id = GetCntIDByAttID(tlFrameWork, att_id)
            If cnt_id = 0 Then
                Return Nothing
            Else
                Dim ds As New DataSet
                Dim dt As DataTable
                dt = tlFrameWork.GetAttachmentList(cnt_id)
                If dt IsNot Nothing Then ds.Tables.Add(dt)
                Return ds
            End If
        End Function

        ''' <summary>
        ''' Works only for the plug-in named TLFILECABINET, compared without regard to case, and
        ''' returns 0 for any other plug-in. It first saves a workshop-table row holding the file
        ''' name. It then saves a TLFI row that points back to it through File_ID, with version 1
        ''' and today's date, and returns the row ID of that second save.
        ''' </summary>
        Public Function AddFileAttachment(ByVal FileName As String, ByVal FileDescription As String, ByVal FileType As String, ByVal FileContent() As Byte) As Long
            If Not String.Equals(PluginDef.PluginName.ToUpper, "TLFILECABINET") Then
                Return 0
            End If
            Dim dt As DataTable
            Dim dr As DataRow
            Dim fi_id As Long
            Dim FileSize As Integer
            Dim Version As Integer = 1
            ' RecordId -1 is not positive, so the read stays limited to the current workshop and
            ' filters on ID = -1. The result serves as a row template carrying the table's
            ' columns.
            dt = SimpleReadWorkshopTable(-1, True)
            Dim fi_info As DataRow
            dr = dt.Rows.Add()
            ' Rows.Add() appended a blank row. Taking Rows(0) as that row holds only when the read
            ' above returned no rows.
            dr = dt.Rows(0)
            FileSize = FileContent.Length
            dr("File_Name") = FileName

            ' No container GUID is passed, so SaveRow skips the container list and only inserts
            ' the row. The file name doubles as attachment info, and the returned row ID becomes
            ' the File_ID of the TLFI row.
            fi_id = SaveRow(dr, False, FileName)
            ' Same ID -1 read on TLFI, giving an empty table shaped like TLFI for the content row.
            Dim dt_fi As DataTable = SimpleRead("TLFI", PluginDef.PluginName, "FileInfo_ID", -1, True, Nothing)
            fi_info = dt_fi.Rows.Add()
            ' SaveRow builds its adapter SQL from this name after adding the plug-in prefix, so
            ' the name must be the unprefixed table name.
            fi_info.Table.TableName = "TLFI"
            fi_info("File_ID") = fi_id
            fi_info("File_Desc") = FileDescription
            fi_info("File_Version") = Version
            fi_info("File_Content") = FileContent
            fi_info("File_CType") = FileType
            fi_info("File_Date") = Date.Today
            'updating FI table
            Return SaveRow(fi_info, False)

        End Function


        ''' <summary>
        ''' State shared between a save and OnPluginRowUpdated. SaveRow and SaveRows set
        ''' RowIdFieldName from the schema before calling Update, and SaveRow also sets
        ''' RowIdTableName to the prefixed table name. The handler reads both while the adapter
        ''' runs, so they always describe the most recent save on this instance.
        ''' </summary>
        Private RowIdFieldName As String
        Private RowIdTableName As String

        ''' <summary>
        ''' RowUpdated handler attached by SaveRow and SaveRows. After each inserted row it reads
        ''' the key the database just generated and writes it into the row's ID column, so the
        ''' caller can read the new ID from the DataRow. Updates and deletes, a missing ID column,
        ''' server types other than MS SQL and Firebird, and any failure of the query all leave the
        ''' row unchanged.
        ''' </summary>
        Private Sub OnPluginRowUpdated(ByVal sender As Object, ByVal args As System.Data.OleDb.OleDbRowUpdatedEventArgs)
            If args.StatementType <> StatementType.Insert Then Exit Sub
            If String.IsNullOrWhiteSpace(RowIdFieldName) Then
                Exit Sub
            End If
            Dim connection As System.Data.OleDb.OleDbConnection
            Dim cmd As System.Data.OleDb.OleDbCommand

            Dim Item As Long = 0
            cmd = Nothing
            With Me.tlFrameWork
                ' The query must run on the adapter's own connection, which holds the insert that
                ' has not been committed yet.
                connection = args.Command.Connection
                ' The server type is read from a fresh framework object, which carries the same
                ' type as m_dbtype.
                If .tlconn.DatabaseServerType = TLDBUtils.Enumerations.TLDBTYPE.dbtMSSql Then
                    ' @@IDENTITY returns the last identity value created in this session, here the
                    ' row just inserted.
                    cmd = New System.Data.OleDb.OleDbCommand("SELECT @@IDENTITY", connection)

                ElseIf .tlconn.DatabaseServerType = TLDBUtils.Enumerations.TLDBTYPE.dbtFirebird Then
                    ' gen_id with step 0 reads the generator's current value without advancing it.
                    ' The generator name is the prefixed table name with a _GEN suffix, so a table
                    ' T1 reads T1_GEN.
                    cmd = New System.Data.OleDb.OleDbCommand("select gen_id(" & Trim(RowIdTableName) & "_GEN,0) from rdb$database", connection)
                End If
                If Not IsNothing(cmd) Then
                    ' OleDb requires a command on a connection with a pending local transaction to
                    ' carry that transaction, otherwise ExecuteScalar throws.
                    cmd.Transaction = args.Command.Transaction
                    Try
                        Item = CLng(cmd.ExecuteScalar())
                        ' Errors are swallowed, which leaves the ID column as the adapter left it.
                        ' For rows whose non-positive ID was cleared before the update, that is
                        ' DBNull.
                        args.Row.Item(RowIdFieldName) = Item
                    Catch
                    End Try
                End If
            End With

        End Sub

        ''' <summary>
        ''' Profile and grid settings are stored per plug-in. Each of these wrappers passes this
        ''' plug-in's object ID, looked up by name on every call. The exceptions are GetUserProfile
        ''' and ChangeUserProfile, which address a profile only by its ID.
        ''' </summary>
        Public Function GetAllUserProfiles() As String
            Return tlFrameWork.GetAllUserProfiles(GetOwnPluginID)
        End Function

        Public Sub SetUserProfile(ByVal val As Long)
            tlFrameWork.SetUserProfile(val, GetOwnPluginID)
        End Sub

        Public Function GetUserProfile(ByVal PID As Long) As TLUserProfile
            Return tlFrameWork.GetUserProfile(PID)
        End Function

        Public Function GetUserCurrentProfile() As TLUserProfile
            Return tlFrameWork.GetUserCurrentProfile(GetOwnPluginID)
        End Function

        Public Function GetUserCurrentProfileID() As Long
            Return tlFrameWork.GetUserCurrentProfileID(GetOwnPluginID)
        End Function

        Public Function GetUserGrid() As String
            Return tlFrameWork.GetUserGrid(GetOwnPluginID)
        End Function

        Public Sub SetUserGrid(ByVal grid As String)
            tlFrameWork.SetUserGrid(GetOwnPluginID, grid)
        End Sub

        Public Sub AddUserProfile(ByVal name As String, ByVal userfont As TLFont, ByVal folderfont As TLFont, ByVal categoryfont As TLFont, ByVal normalfont As TLFont, ByVal unviewedfont As TLFont, ByVal overduefont As TLFont)
            tlFrameWork.AddUserProfile(GetOwnPluginID, name, userfont, folderfont, categoryfont, normalfont, unviewedfont, overduefont)
        End Sub

        Public Sub ChangeUserProfile(ByVal PID As Long, ByVal name As String, ByVal userfont As TLFont, ByVal folderfont As TLFont, ByVal categoryfont As TLFont, ByVal normalfont As TLFont, ByVal unviewedfont As TLFont, ByVal overduefont As TLFont)
            tlFrameWork.ChangeUserProfile(PID, name, userfont, folderfont, categoryfont, normalfont, unviewedfont, overduefont)
        End Sub

        Public Sub DeleteUserProfile(ByVal PID As Long)
            tlFrameWork.DeleteUserProfile(PID, GetOwnPluginID)
        End Sub

        ''' <summary>
        ''' Picks the column whose value the database generates. On MS SQL this is the first
        ''' auto-increment (identity) column reported by FillSchema; on other servers it is the
        ''' first primary-key column, because that path reads a generator rather than an identity.
        ''' Returns Nothing when neither exists, and callers then skip ID clearing and write-back.
        ''' </summary>
        Private Function GetRowIDFieldName(ByVal dt As DataTable) As String
            If tlFrameWork.tlconn.DatabaseServerType = TLDBUtils.Enumerations.TLDBTYPE.dbtMSSql Then
                'find identity column
                Dim dc As Data.DataColumn
                For Each dc In dt.Columns
                    If dc.AutoIncrement Then Return dc.ColumnName
                Next
            Else
                If dt.PrimaryKey Is Nothing OrElse dt.PrimaryKey.Length = 0 Then Return Nothing
                Return dt.PrimaryKey(0).ColumnName
            End If

            Return Nothing
        End Function

        ''' <summary>
        ''' Resolves the object ID by name first. An unknown name gives ID 0, which answers False
        ''' without asking the workshop.
        ''' </summary>
        Public Function IsPluginInWorkshop(ByVal ObjectName As String) As Boolean
            With Me.tlFrameWork
                Dim objectID As Long
                objectID = .GetObjectIDByName(ObjectName)
                If objectID = 0 Then Return False
                Return .IsPluginInWorkshop(objectID)
            End With
        End Function
        ''' <summary>
        ''' Saves one row through SaveRow, with record-ID handling turned on only for tables the
        ''' plug-in manages. For other tables the container data is dropped, so no main container is
        ''' created. Returns 0 without saving when the plug-in definition or its XML definition is
        ''' missing.
        ''' </summary>
        Public Function SaveRowCnt(ByVal cntGuid As String, ByVal PluginData As System.Data.DataRow, ByVal CntData As TLPluginUtils.ContainerData, Optional ByVal Attachment_Info As String = Nothing) As Long
            If PluginDef Is Nothing Then Return 0
            If PluginDef.PluginXmlDef Is Nothing Then Return 0
            ' IsTableManaged receives the unprefixed name, because SaveRow has not renamed the
            ' table yet.
            Dim bSetRecordID As Boolean = PluginDef.IsTableManaged(PluginData.Table.TableName)
            If Not bSetRecordID Then CntData = Nothing
            Return SaveRow(cntGuid, PluginData, bSetRecordID, Attachment_Info, CntData)
        End Function

        ''' <summary>
        ''' Overload with no container GUID, so no container-list update and no container creation
        ''' take place.
        ''' </summary>
        Public Function SaveRow(ByVal PluginData As System.Data.DataRow, ByVal bSetRecordID As Boolean, Optional ByVal Attachment_Info As String = Nothing) As Long
            Return SaveRow(Nothing, PluginData, bSetRecordID, Attachment_Info)
        End Function
        ''' <summary>
        ''' Writes every pending change of PluginData's whole table, not just PluginData, to the
        ''' prefixed plug-in table in one transaction. It returns the ID of the first added or
        ''' modified row, or 0 if none can be read. Along the way it clears placeholder IDs, checks
        ''' edit permission on the owning container and refreshes database-plugin lookup data. When
        ''' a container GUID is given, it also reports status and attachment info into the
        ''' application-wide container list and may create a main container in the same transaction.
        ''' </summary>
        Public Function SaveRow(ByVal cntGuid As String, ByVal PluginData As System.Data.DataRow, ByVal bSetRecordID As Boolean, _
                                Optional ByVal Attachment_Info As String = Nothing, _
                                Optional ByVal CntData As TLPluginUtils.ContainerData = Nothing _
                                , Optional ByVal _tr As TLPluginTransaction = Nothing _
                                ) As Long
            Dim cntList As TLActiveContainerList
            Dim conn As System.Data.OleDb.OleDbConnection

            Dim tableName As String

            Dim SaveTransaction As System.Data.OleDb.OleDbTransaction = Nothing
            ' Cleared first so that a field name left over from an earlier save cannot reach
            ' OnPluginRowUpdated.
            RowIdFieldName = Nothing
            Dim RowID As Long = 0
            ' One framework object is captured so that Connect, GetTransaction, Commit and
            ' Disconnect all act on the same connection.
            Dim tlFW As TLFrameWorkBL = Me.tlFrameWork
            With tlFW
                tableName = PluginData.Table.TableName

                ' The table is renamed in place to its prefixed physical name, so the adapter and
                ' the command builder target the real table. The Finally block restores the
                ' caller's name even when the save fails.
                PluginData.Table.TableName = .GetPrefix(_plugin.PluginName) & PluginData.Table.TableName
                conn = Nothing
                ' Both branches connect the same way. With a plug-in transaction the connection is
                ' left open at the end, because Disconnect runs only when _tr is Nothing.
                If _tr Is Nothing Then
                    .tlconn.Connect()
                    conn = .tlconn.Connection
                Else
                    SaveTransaction = _transactions.Item(_tr.ID)
                    .tlconn.Connect()
                    conn = .tlconn.Connection
                End If
                ' When no connection is available, nothing is saved and 0 is returned without an
                ' error.
                If Not conn Is Nothing Then
                    RowID = 0
                    ' The container list lives in ASP.NET application state shared by all
                    ' requests. A missing entry is replaced by a new list, which the Finally block
                    ' stores back.
                    cntList = System.Web.HttpContext.Current.Application.Get("TLActiveContainerList")
                    If cntList Is Nothing Then cntList = New TLActiveContainerList()
                    Try

                        Dim daDatabase As System.Data.OleDb.OleDbDataAdapter = New System.Data.OleDb.OleDbDataAdapter("Select * from " & PluginData.Table.TableName, conn)
                        ' Every statement of the save runs under this transaction: the schema
                        ' read, the permission check, the update and container creation. They
                        ' therefore commit or roll back together.
                        Dim tran As System.Data.OleDb.OleDbTransaction = .tlconn.GetTransaction().Transaction
                        Try
                            ' The command builder derives INSERT, UPDATE and DELETE commands for
                            ' the adapter from the SELECT, and it has to exist before Update is
                            ' called.
                            Dim objCommandBuilder As New System.Data.OleDb.OleDbCommandBuilder(daDatabase)
                            Dim dtDatabaseSchema As New DataTable
                            daDatabase.SelectCommand.Transaction = tran
                            ' FillSchema reads only column metadata such as keys and
                            ' auto-increment flags, with no data rows; that metadata is what
                            ' GetRowIDFieldName needs.
                            daDatabase.FillSchema(dtDatabaseSchema, SchemaType.Source)
                            RowIdFieldName = GetRowIDFieldName(dtDatabaseSchema)
                            RowIdTableName = PluginData.Table.TableName
                            Dim tlPlugin As String = PluginDef.PluginName
                            Dim obj_id As Long = 0
                            Dim AttachmentID As Long = 0
                            Dim VirtualTableName As String = ""
                            Dim container_id As Long = 0
                            Dim att_id As Long = 0

                            Dim row As DataRow
                            ' IDs of zero or below mark new rows. They are set to DBNull so the
                            ' insert leaves the value to the database. For example, Row_ID = -1
                            ' becomes DBNull and OnPluginRowUpdated later fills in the generated
                            ' number. Deleted rows are skipped because their current values cannot
                            ' be read or written.
                            For Each row In PluginData.Table.Rows
                                If row.RowState = DataRowState.Deleted OrElse RowIdFieldName Is Nothing Then
                                Else
                                    If Not IsDBNull(row(RowIdFieldName)) Then
                                        If CLng(row(RowIdFieldName).ToString()) <= 0 Then
                                            row(RowIdFieldName) = DBNull.Value
                                        End If
                                    End If
                                End If
                            Next

                            ' The container permission check runs for the plug-in's workshop
                            ' table, or when record IDs are requested. The parent record ID comes
                            ' from PluginData itself, so a new row whose placeholder was just
                            ' cleared gives ParentRecordID 0.
                            If SameText(tableName, PluginDef.PluginXmlDef.WorkshopTableName) Or bSetRecordID Then
                                Dim ParentRecordID As Long = 0
                                If Not IsDBNull(PluginData.Item(RowIdFieldName)) Then
                                    ParentRecordID = CLng(PluginData.Item(RowIdFieldName))
                                End If
                                Dim TableName_virt As String = PluginData.Table.TableName
                                Dim Dot As Integer
                                ' For TLDatabasePlugin, the virtual table name is the part after
                                ' the plug-in name and one separator character. For example,
                                ' P_TLDatabasePlugin_tbl7 gives Dot 2 and Substring(2 + 16 + 1) =
                                ' tbl7. If the name starts with the plug-in name or lacks it (Dot
                                ' 0 or -1), VirtualTableName stays empty. Other plug-ins use the
                                ' full prefixed name.
                                If String.Compare(tlPlugin, "TLDatabasePlugin", True) = 0 Then
                                    Dot = TableName_virt.IndexOf(tlPlugin)
                                    If Dot > 0 Then
                                        VirtualTableName = TableName_virt.Substring(Dot + tlPlugin.Length + 1)
                                    End If
                                Else
                                    VirtualTableName = PluginData.Table.TableName
                                End If
                                ' Record to attachment to container, as in GetAttachedFiles but
                                ' matched on the virtual table name. att_id is kept for the
                                ' UpdateAttachment call after the save.
                                obj_id = GetObjID(tlFW, tlPlugin)
                                att_id = GetAttID(tlFW, ParentRecordID, obj_id, True, VirtualTableName)
                                container_id = GetCntIDByAttID(tlFW, att_id)
                                If container_id > 0 Then

                                    ' A missing edit permission throws inside the transaction. The
                                    ' Catch below then rolls back and marks the container as
                                    ' failed.
                                    Dim tblContainerPermissionBL As New TBLContainerPermissionsBL(.tlconn.GetTransaction().Transaction, .tlconn.DatabaseServerType)

                                    ' Retrieve user permissions
                                    If Not tblContainerPermissionBL.HasContainerPermission(.UserID, container_id, "CanEditContainer") Then
                                        Throw New EOpPluginException("You have no permission to save row")
                                    End If
                                    'update lookup if DBPlugin record saves

                                    If String.Compare(tlPlugin, "TLDatabasePlugin", True) = 0 Then
                                        ' Passes the unprefixed table name and the row's Row_ID
                                        ' column, which must hold a value convertible to Long at
                                        ' this point.
                                        .InsertDBLookupData(container_id, tableName, CLng(PluginData("Row_ID")))
                                    End If

                                End If
                            End If

                            ' Attached just before Update, so generated keys are written back into
                            ' rows as they are inserted.
                            AddHandler daDatabase.RowUpdated, AddressOf OnPluginRowUpdated
                            Dim row_res As Integer = 0
                            Dim resRow As DataRow = Nothing
                            Dim i As Integer = 0
                            ' Remembers the first added or modified row, the one whose ID the
                            ' method returns.
                            For i = 0 To PluginData.Table.Rows.Count - 1
                                row = PluginData.Table.Rows.Item(i)

                                If row.RowState = DataRowState.Added OrElse row.RowState = DataRowState.Modified Then
                                    row_res = i
                                    resRow = row
                                    Exit For
                                End If
                            Next
                            ' Update sends all changes of the table. After it succeeds the rows
                            ' are accepted, and deleted rows leave the collection.
                            daDatabase.Update(PluginData.Table)
                            ' The position is looked up again from the row reference because
                            ' removed deleted rows shift indexes. For example, rows [Deleted,
                            ' Added] give row_res 1 before Update and 0 after.
                            If resRow IsNot Nothing Then row_res = PluginData.Table.Rows.IndexOf(resRow)


                            ' Errors while reading the ID, such as no rows or no ID column, are
                            ' ignored and leave RowID at 0.
                            Try

                                RowID = 0

                                If Not IsDBNull(PluginData.Table.Rows(row_res).Item(RowIdFieldName)) Then
                                    RowID = CLng(PluginData.Table.Rows(row_res).Item(RowIdFieldName))
                                End If
                            Catch ex As Exception
                            End Try

                            ' Container reporting happens only when a GUID was given; cntList
                            ' cannot be Nothing here because it was created above when absent.
                            If Not cntList Is Nothing AndAlso Not cntGuid Is Nothing Then
                                ' Without explicit attachment info, a summary is built from the
                                ' row's first three values that are neither numeric, nor dates,
                                ' nor from array columns, joined by "; ". The test looks at each
                                ' value, so a text column holding 42 is skipped too. For example,
                                ' Name=Room 1, Floor=2, Code=R1, Note=x gives "Room 1; R1; x".
                                If Attachment_Info Is Nothing Then
                                    Dim ii As Integer = 0
                                    Dim col As DataColumn
                                    For Each col In dtDatabaseSchema.Columns
                                        If Not (IsNumeric(PluginData(col.Caption)) Or _
                                            IsDate(PluginData(col.Caption)) Or _
                                            PluginData.Table.Columns(col.Caption).DataType.IsArray _
                                            ) Then
                                            If ii = 0 Then
                                                Attachment_Info = PluginData(col.Caption).ToString()
                                            Else
                                                Attachment_Info &= "; " & PluginData(col.Caption).ToString()
                                            End If
                                            ii += 1
                                        End If
                                        If ii > 2 Then Exit For
                                    Next

                                End If
                                ' The status is set to success before the commit. If the commit
                                ' throws, the Catch below overwrites it with cnsSaveError.
                                cntList.SetCntPluginData(cntGuid, Attachment_Info)
                                cntList.SetCntStatus(cntGuid, TLCntStatus.cnsSaveSuccess, Nothing)
                                ' att_id is non-zero only when the permission block above found an
                                ' attachment.
                                .UpdateAttachment(.tlconn, att_id)
                                If bSetRecordID Then
                                    ' The record ID is stored together with the prefixed table
                                    ' name.
                                    cntList.SetCntRecordID(cntGuid, RowID, RowIdTableName)
                                    If Not CntData Is Nothing Then
                                        ' A main container is created only when none is already on
                                        ' its way: either there is no info for the GUID yet, or
                                        ' its status is not cnsSaveSent. It runs on the same
                                        ' transaction, so it is rolled back together with the row
                                        ' on failure.
                                        If cntList.GetCntInfo(cntGuid) Is Nothing OrElse cntList.GetCntInfo(cntGuid).CStatus <> TLCntStatus.cnsSaveSent Then
                                            'NOW CREATE MAIN CONTAINER ROW using dataset plug data, attachment info, cnt data (use typed def to access xml details and set domain perms)

                                            CreateContainerFromData(tran, RowID, Attachment_Info, PluginData.Table.TableName, CntData)
                                        End If
                                    End If

                                End If
                            End If
                            tran.Commit()

                        Catch ex As Exception
                            ' Rolls back, sets the error status for the GUID, then rethrows, so
                            ' the caller still receives the original exception.
                            tran.Rollback()
                            If Not cntGuid Is Nothing Then
                                cntList.SetCntStatus(cntGuid, TLCntStatus.cnsSaveError, ex)
                            End If
                            Throw
                        End Try
                    Finally
                        ' With a plug-in transaction the connection stays open for later work
                        ' under that transaction.
                        If _tr Is Nothing Then .tlconn.Disconnect()
                        PluginData.Table.TableName = tableName
                        If Not cntList Is Nothing Then System.Web.HttpContext.Current.Application.Set("TLActiveContainerList", cntList)
                    End Try
                End If
            End With
            Return RowID
        End Function
        ''' <summary>
        ''' Counterpart of SaveRow for a whole table. It applies the same prefix rename, schema
        ''' read, placeholder-ID clearing and generated-key write-back, then runs one Update and one
        ''' commit. It does no permission check, container reporting or lookup update and returns
        ''' nothing; new IDs can be read from the rows afterwards.
        ''' </summary>
        Public Sub SaveRows(ByVal PluginData As DataTable, Optional ByVal _tr As TLPluginTransaction = Nothing)

            Dim conn As System.Data.OleDb.OleDbConnection
            Dim tableName As String
            Dim SaveTransaction As System.Data.OleDb.OleDbTransaction = Nothing
            Dim tlFW As TLFrameWorkBL = Me.tlFrameWork
            RowIdFieldName = Nothing
            tableName = PluginData.TableName

            ' Renamed to the physical table for the adapter, and restored in Finally.
            PluginData.TableName = tlFW.GetPrefix(_plugin.PluginName) & PluginData.TableName
            conn = Nothing
            If _tr Is Nothing Then
                tlFW.tlconn.Connect()
                conn = tlFW.tlconn.Connection
            Else
                SaveTransaction = _transactions.Item(_tr.ID)
                tlFW.tlconn.Connect()
                conn = tlFW.tlconn.Connection
            End If
            If Not conn Is Nothing Then
                Try

                    Dim daDatabase As System.Data.OleDb.OleDbDataAdapter = New System.Data.OleDb.OleDbDataAdapter("Select * from " & PluginData.TableName, conn)
                    Dim tran As System.Data.OleDb.OleDbTransaction = tlFW.tlconn.GetTransaction().Transaction
                    Try
                        Dim objCommandBuilder As New System.Data.OleDb.OleDbCommandBuilder(daDatabase)
                        Dim dtDatabaseSchema As New DataTable
                        daDatabase.SelectCommand.Transaction = tran
                        daDatabase.FillSchema(dtDatabaseSchema, SchemaType.Source)
                        RowIdFieldName = GetRowIDFieldName(dtDatabaseSchema)

                        Dim row As DataRow
                        For Each row In PluginData.Rows
                            If row.RowState = DataRowState.Deleted OrElse RowIdFieldName Is Nothing Then
                            Else
                                If Not IsDBNull(row(RowIdFieldName)) Then
                                    If CLng(row(RowIdFieldName).ToString()) <= 0 Then
                                        row(RowIdFieldName) = DBNull.Value
                                    End If
                                End If
                            End If
                        Next

                        AddHandler daDatabase.RowUpdated, AddressOf OnPluginRowUpdated

                        ' Rows inserted here get their generated IDs from OnPluginRowUpdated
                        ' before the commit.
                        daDatabase.Update(PluginData)

                        tran.Commit()

                    Catch ex As Exception
                        tran.Rollback()
                        Throw
                    End Try
                Finally
                    If _tr Is Nothing Then tlFW.tlconn.Disconnect()
                    PluginData.TableName = tableName
                End Try
            End If

        End Sub

        ''' <summary>
        ''' Marks a container as failed in the application-wide list, creating the list if it does
        ''' not exist yet. This lets a caller outside SaveRow report an error the same way SaveRow's
        ''' Catch does.
        ''' </summary>
        Public Sub SetContainerError(ByVal cntGUID As String, ByVal err As Exception)
            Dim cntList As TLActiveContainerList
            cntList = System.Web.HttpContext.Current.Application.Get("TLActiveContainerList")
            If cntList Is Nothing Then cntList = New TLActiveContainerList()
            cntList.SetCntStatus(cntGUID, TLCntStatus.cnsSaveError, err)
            System.Web.HttpContext.Current.Application.Set("TLActiveContainerList", cntList)
        End Sub


        ''' <summary>
        ''' Removes all lookup entries stored for the current workshop and user. Afterwards
        ''' GetCurLookupTableID returns 0 and GetCurLookupValues returns Nothing.
        ''' </summary>
        Public Sub ClearDBLookup()
            With Me.tlFrameWork
                .tlconn.Connect()
                Try
                    Dim tbl_lookup As New TBLDBLookup(.tlconn.GetTransaction().Transaction, .tlconn.DatabaseServerType)
                    tbl_lookup.DeleteByWUID(.WorkshopID, .UserID)
                Finally
                    .tlconn.Disconnect()
                End Try
            End With
        End Sub

        Public Function GetLookupForms(ByVal fieldID As Long, ByVal ParentTableID As Long) As DataTable
            With Me.tlFrameWork
                Return .GetLookupTables(fieldID, ParentTableID)
            End With
        End Function

        ''' <summary>
        ''' Returns the table ID of the first lookup entry for the current workshop and user, or 0
        ''' when there is none. The Return inside Try still runs the Finally block, so the
        ''' connection is closed either way.
        ''' </summary>
        Public Function GetCurLookupTableID() As Long
            With Me.tlFrameWork
                .tlconn.Connect()
                Try
                    Dim tbl_lookup As New TBLDBLookup(.tlconn.GetTransaction().Transaction, .tlconn.DatabaseServerType)
                    Dim dt_lookup As TLDBLookup.tblDBLookupDataTable
                    dt_lookup = tbl_lookup.GetByWUID(.WorkshopID, .UserID)
                    If dt_lookup.Count = 0 Then Return 0
                    Return dt_lookup(0).Lookup_DBTable_ID
                Finally
                    .tlconn.Disconnect()
                End Try
            End With
        End Function

        ''' <summary>
        ''' Works in two steps. It first checks that the current workshop and user have a lookup
        ''' entry and returns Nothing if not. After disconnecting, GetCurLookupTableID reads the
        ''' entry again on a fresh framework object, and FillLookupValues loads that table's values
        ''' into a new DataTable. LookupColName is passed by reference to FillLookupValues, which
        ''' may set it.
        ''' </summary>
        Public Function GetCurLookupValues(ByRef LookupColName As String) As DataTable
            With Me.tlFrameWork
                Dim l_dt As DataTable
                .tlconn.Connect()
                Try
                    Dim tbl_lookup As New TBLDBLookup(.tlconn.GetTransaction().Transaction, .tlconn.DatabaseServerType)
                    Dim dt_lookup As TLDBLookup.tblDBLookupDataTable
                    dt_lookup = tbl_lookup.GetByWUID(.WorkshopID, .UserID)
                    If dt_lookup.Count = 0 Then Return Nothing

                Finally
                    .tlconn.Disconnect()
                End Try
                l_dt = New DataTable
                Dim local_tableId As Long = GetCurLookupTableID()
                .FillLookupValues(l_dt, local_tableId, LookupColName)
                Return l_dt
            End With
        End Function

        ''' <summary>
        ''' Records that the current workshop and user looked up row rowID of table tableID from row
        ''' req_Row_ID of form table req_table_ID. The requesting record is resolved to its
        ''' attachment's container ID, which is stored in Lookup_Req_Table_ID. Nothing is added when
        ''' the requesting record has no attachment or when an entry for the same IDs already
        ''' exists, which keeps duplicates out.
        ''' </summary>
        Public Sub AddDBLookup(ByVal req_table_ID As Long, ByVal req_Row_ID As Long, ByVal tableID As Long, ByVal rowID As Long)
            Dim lookup_att_id As Long
            With Me.tlFrameWork
                .tlconn.Connect()
                Try
                    Dim tblAttachments As New TBLAttachmentsBL(.tlconn.GetTransaction().Transaction, .tlconn.DatabaseServerType)
                    Dim dt_attach As TLAttachments.tblAttachmentsDataTable
                    ' Form tables are named tbl followed by their numeric ID; req_table_ID 12
                    ' gives tbl12.
                    dt_attach = tblAttachments.GetByObjectTable(req_Row_ID, "tbl" & req_table_ID)
                    ' Exit Sub inside Try still runs Finally and disconnects.
                    If dt_attach.Count = 0 Then Exit Sub
                    lookup_att_id = dt_attach.Item(0).Attachment_Container_ID

                    Dim tbl_lookup As New TBLDBLookup(.tlconn.GetTransaction().Transaction, .tlconn.DatabaseServerType)
                    Dim dt_lookup As TLDBLookup.tblDBLookupDataTable
                    dt_lookup = tbl_lookup.GetByIDs(.WorkshopID, .UserID, tableID, rowID, req_table_ID)
                    If dt_lookup.Count = 0 Then
                        dt_lookup = New TLDBLookup.tblDBLookupDataTable
                        Dim dr_lookup As TLDBLookup.tblDBLookupRow
                        dr_lookup = dt_lookup.NewtblDBLookupRow
                        dr_lookup.Lookup_Workshop_ID = .WorkshopID
                        dr_lookup.Lookup_User_ID = .UserID
                        dr_lookup.Lookup_DBTable_ID = tableID
                        dr_lookup.Lookup_Req_Table_ID = lookup_att_id
                        dr_lookup.Lookup_Row_ID = rowID
                        dt_lookup.AddtblDBLookupRow(dr_lookup)
                        tbl_lookup.Update(dt_lookup)
                    End If

                Finally
                    .tlconn.Disconnect()
                End Try
            End With

        End Sub


        'gets container id by attachment id
        Public Function GetCntIDByAttID(ByVal tld As TLFrameWorkBL, ByVal AttachmentID As Long) As Long
            ' Attachment ID 0 means no attachment was found, so 0 is returned without a query.
            ' Otherwise the lookup runs on whatever transaction tld's connection currently
            ' provides.
            If AttachmentID = 0 Then Return 0
            Dim o_tblContainers As New TBLContainersBL(tld.tlconn.GetTransaction().Transaction, tld.tlconn.DatabaseServerType)
            Return o_tblContainers.GetContainerIDByAttachmentID(AttachmentID)
        End Function

        ''' <summary>
        ''' Object ID of the named plug-in, read through tld's current transaction.
        ''' </summary>
        Private Function GetObjID(ByVal tld As TLFrameWorkBL, ByVal ObjectName As String) As Long
            Dim tblObj As New TBLObjectsBL(tld.tlconn.GetTransaction().Transaction, tld.tlconn.DatabaseServerType)
            'get object id
            Return tblObj.GetObjectID(ObjectName, False)

        End Function
#Region "Container Processing"


        ''' <summary>
        ''' Returns the first attachment of RecordID for ObjectId whose type flag equals
        ''' AttachmentType and whose object table fits VPTableName. With an empty VPTableName only
        ''' attachments without an object table match; otherwise the table names must be equal
        ''' ignoring case. Returns 0 when nothing matches. For example, VPTableName tbl7 matches an
        ''' attachment table TBL7 but not a null one.
        ''' </summary>
        Public Function GetAttID(ByVal TLD As TLFrameWorkBL, ByVal RecordID As Long, ByVal ObjectId As Long, Optional ByVal AttachmentType As Boolean = True, Optional ByVal VPTableName As String = "") As Long
            Dim att_id As Long = 0

            Dim tblAttachments As New TBLAttachmentsBL(TLD.tlconn.GetTransaction().Transaction, TLD.tlconn.DatabaseServerType)
            Dim dt_attach As TLAttachments.tblAttachmentsDataTable
            dt_attach = tblAttachments.GetAttachmentByRecordID(ObjectId, RecordID)
            Dim dr_attach As TLAttachments.tblAttachmentsRow
            For Each dr_attach In dt_attach.Rows
                If dr_attach.Attachment_Type_Flag = AttachmentType Then
                    If VPTableName = "" Then
                        If dr_attach.IsAttachment_Object_TableNull Then
                            att_id = dr_attach.Attachment_ID
                            Exit For
                        End If
                    Else
                        If Not dr_attach.IsAttachment_Object_TableNull Then
                            If dr_attach.Attachment_Object_Table.ToUpper = VPTableName.ToUpper Then
                                att_id = dr_attach.Attachment_ID
                                Exit For
                            End If
                        End If
                    End If
                End If
            Next
            Return att_id

        End Function

#End Region
#Region " Database Plug-in"

        ''' <summary>
        ''' With the default InRecycleBin True, nothing is deleted and True is returned; only False
        ''' issues a physical delete. IDs of zero or below return False. The delete targets the
        ''' prefixed table, and any database error rolls back the transaction and is rethrown.
        ''' </summary>
        Public Function DeleteRow(ByVal TableName As String, ByVal IdFieldName As String, ByVal ID As Long, Optional ByVal InRecycleBin As Boolean = True) As Boolean
            If InRecycleBin Then Return True

            Dim res As Boolean = False
            If ID <= 0 Then Return False 'GUI layer should prevent to delete row with invalid ID
            Dim vTable As String
            With Me.tlFrameWork
                Dim conn As System.Data.OleDb.OleDbConnection
                Dim cmd As System.Data.OleDb.OleDbCommand
                .tlconn.Connect()
                Dim tran As System.Data.OleDb.OleDbTransaction = .tlconn.GetTransaction().Transaction
                Try

                    conn = .tlconn.Connection
                    vTable = .GetPrefix(_plugin.PluginName) & TableName

                    cmd = New System.Data.OleDb.OleDbCommand
                    cmd.Connection = conn
                    cmd.Transaction = tran
                    ' The statement is built as text; ID is a Long and renders as digits, so table
                    ' T with field Row_ID and ID 15 gives delete from T where Row_ID=15.
                    cmd.CommandText = "delete from " & vTable & " where " & IdFieldName & "=" & ID

                    Try
                        cmd.ExecuteNonQuery()
                        res = True
                    Catch ex As Exception
                        res = False
                        Throw
                    End Try

                Catch ex2 As Exception
                    'RollBack transaction
                    tran.Rollback()
                    Throw ex2
                Finally
                    .tlconn.Disconnect()
                End Try
            End With
            Return res
        End Function

#End Region

        ''' <summary>
        ''' Reads the plug-in's workshop table by its row-ID field. A positive RecordId lifts the
        ''' workshop restriction, so a record can be read by ID from any workshop. RecordId 0 reads
        ''' the current workshop, or all workshops when OnlyCurrentWorkshop is False.
        ''' </summary>
        Public Function SimpleReadWorkshopTable(Optional ByVal RecordId As Long = 0, Optional ByVal OnlyCurrentWorkshop As Boolean = True) As DataTable
            If RecordId > 0 Then OnlyCurrentWorkshop = False
            Return SimpleRead(_plugin.PluginXmlDef.WorkshopTableName, _plugin.PluginName, _plugin.PluginXmlDef.RowIDFieldName, RecordId, OnlyCurrentWorkshop)
        End Function
#Region "data selectors"
        'Function to get plug-in DB table data, use IDFieldName if RecordId has been defined ONLY!!! for main container table
        'This function loads MAIN table ONLY
        Public Function SimpleRead(ByVal TableName As String, ByVal PluginName As String, Optional ByVal IDFieldName As String = "", _
                                   Optional ByVal RecordId As Long = 0, Optional ByVal OnlyCurrentWorkshop As Boolean = True, _
                                    Optional ByVal dataFilter As TLTableConditionList = Nothing) As DataTable
            ' UseDataFilter ends up as the OnlyActive argument of DoSimpleRead, which limits
            ' results to active containers. It starts True and is turned off in three cases: for
            ' TLRecycleBin, for reads by ID on the main table's key, and when the first filter
            ' condition is on IDFieldName.
            Dim UseDataFilter As Boolean = True

            If PluginName = "TLRecycleBin" Then
                UseDataFilter = False 'we must not join TLContainers for TLRecycleBin plugin
            End If

            ' A positive RecordId with an IDFieldName equal, ignoring case, to the key of the
            ' plug-in table means a direct read of one main-table record, so no active-status
            ' filter is applied.
            If RecordId > 0 AndAlso Not String.IsNullOrWhiteSpace(IDFieldName) AndAlso Not String.IsNullOrWhiteSpace(PluginName) Then
                'Check - may be given table is a MAIN plug-in table
                Dim plTable As TLTableDef = _plugin.PluginTableDef.FindByFullName(tlFrameWork.GetPrefix(PluginName) & TableName)
                If Not plTable Is Nothing Then
                    Dim fnm As String = GetIDFieldName(plTable)
                    If String.Equals(fnm.ToUpper, IDFieldName.ToUpper) Then
                        UseDataFilter = False
                        'Else: the table is child table of the plug-in and condition is empty, so we can use Permission JOIN with TLContainers
                    End If
                End If
            End If
            ' When the caller's first condition already targets the ID field, the ID field name is
            ' cleared as well. DoSimpleRead and GetInfoData add the active-status filter only for
            ' RecordId 0 with a non-empty ID field name. In the plug-in path GetInfoData applies
            ' it on its own regardless of OnlyActive, so clearing the name is what keeps it off
            ' there.
            If UseDataFilter AndAlso Not dataFilter Is Nothing Then

                If dataFilter.ConditionList.Count > 0 Then
                    If SameText(dataFilter.ConditionList.Item(0).column, IDFieldName) Then
                        UseDataFilter = False
                        IDFieldName = ""
                    End If
                End If
            End If

            Return DoSimpleRead(TableName, PluginName, IDFieldName, RecordId, OnlyCurrentWorkshop, False, UseDataFilter, dataFilter, False)
        End Function

        ''' <summary>
        ''' Reads with an explicit visibility type. The PluginName argument is not passed on,
        ''' because DoSimpleRead2 always reads for this manager's plug-in.
        ''' </summary>
        Public Function SimpleRead2(ByVal TableName As String, ByVal PluginName As String, ByVal IDFieldName As String, _
        ByVal RecordId As Long, ByVal vst As Defines.CntVisibilityType, ByVal Fields As List(Of String), Optional ByVal dataFilter As TLPluginUtils.TLTableConditionList = Nothing) As DataTable
            Return DoSimpleRead2(TableName, IDFieldName, RecordId, vst, Fields, dataFilter)
        End Function

        Public Function GetFormValue(ByVal TableId As Long, ByVal row_id As Long, Optional ByVal bFull As Boolean = False) As DataTable
            With Me.tlFrameWork
                Return .GetFormValue(TableId, row_id, bFull)
            End With
        End Function

        ''' <summary>
        ''' Reads a table named as given, without looking it up in the plug-in's table definitions
        ''' (IsDatabaseTable True) and without the OnlyActive status filter. A positive RecordId
        ''' widens the read to all workshops, and bCheckLookup is handed through to the framework's
        ''' ReadSQL.
        ''' </summary>
        Public Function SimpleReadSpecial(ByVal TableName As String, ByVal PluginName As String, Optional ByVal IDFieldName As String = "", _
                                  Optional ByVal RecordId As Long = 0, Optional ByVal dataFilter As TLTableConditionList = Nothing, Optional ByVal bCheckLookup As Boolean = True) As DataTable
            Dim OnlyCurrentWorkshop As Boolean = True
            If RecordId > 0 Then OnlyCurrentWorkshop = False
            Return DoSimpleRead(TableName, PluginName, IDFieldName, RecordId, OnlyCurrentWorkshop, True, False, dataFilter, bCheckLookup)
        End Function

        ''' <summary>
        ''' Returns the first column of the first primary key, or Nothing when the definition has no
        ''' key or an empty one. SimpleRead and GetInfoData use it as the record-ID column.
        ''' </summary>
        Public Function GetIDFieldName(ByVal plTable As TLTableDef) As String
            If plTable.GetPrimaryKeys.Count > 0 Then
                If plTable.GetPrimaryKeys().Item(0).ColumnNames.Length > 0 Then
                    Return plTable.GetPrimaryKeys().Item(0).ColumnNames(0)
                End If
            End If
            Return Nothing

        End Function

        ' query "SELECT [tblName].*" As Result;
        Private Function DoSimpleRead(ByVal TableName As String, ByVal PluginName As String, Optional ByVal IDFieldName As String = "", _
              Optional ByVal RecordId As Long = 0, _
              Optional ByVal OnlyCurrentWorkshop As Boolean = True, _
              Optional ByVal IsDatabaseTable As Boolean = False, _
              Optional ByVal OnlyActive As Boolean = True, _
              Optional ByVal dataFilter As TLTableConditionList = Nothing _
              , Optional ByVal bCheckLookup As Boolean = False _
              ) As DataTable
            ' Builds a joiner list and runs it through ReadSQL. An empty or blank PluginName reads
            ' a core framework table, which the authorization table array must allow; otherwise
            ' GetInfoData builds the plug-in query. Visibility defaults to private, widens to
            ' space when OnlyCurrentWorkshop is False, and to no limit for a positive RecordId.
            ' Returns Nothing when the core table is unknown or the plug-in query has no tables;
            ' otherwise the result is named after the requested TableName.
            Dim result As DataTable = Nothing
            Dim plTable As TLTableDef = Nothing
            Dim info As TLTableJoinerList

            Dim fta As TLFrameworkTableArray = New TLFrameworkTableArray()
            Dim coreTables As TLDatabaseVersions

            info = New TLTableJoinerList()
            Dim inf As TLTableJoiner = Nothing

            ' A missing filter is replaced by an empty one. A given filter is changed in place, so
            ' the caller's KernelFilter.Status may change.
            If dataFilter Is Nothing Then dataFilter = New TLTableConditionList
            ' Only listings (RecordId 0) named by an ID field get the active-status restriction.
            If OnlyActive AndAlso RecordId = 0 AndAlso String.Compare(IDFieldName, "") <> 0 Then dataFilter.KernelFilter.Status = Defines.TLContainerStatus.cnsActive
            info.FirstCount = dataFilter.KernelFilter.FirstCount
            Dim condType As Defines.CntVisibilityType

            If String.Compare(Trim(PluginName), "") = 0 Then
                coreTables = New TLDatabaseVersions()
                'NOTE: Only tables listed into TLFrameworkTable array (auth module) will be available for reading
                plTable = coreTables.TableDefs.FindByFullName(TableName)
                If Not plTable Is Nothing Then
                    fta = TLPluginAuthorization.GetFrameworkTableArray()
                    ' A known core table that the authorization array does not allow throws
                    ' ETableNotAllowed instead of returning data.
                    If Not fta.IsTableAllowed(TableName) Then
                        Throw New ETableNotAllowed(String.Format("Table '{0}' is not allowed to select from", TableName))
                    End If

                    inf = info.AddTableDef(plTable, Nothing, TLRelations.None, "", "")


                    Dim col As TLColumnCommand
                    ' Only columns the authorization array allows are selected. A disallowed
                    ' column is left out without an error.
                    For Each col In plTable.GetColumns

                        If fta.IsFieldAllowed(TableName, col.ColumnName) Then
                            inf.AddColumn(col.ColumnName, "", True)
                        End If
                    Next

                    ' Any non-zero RecordId, negative ones included, filters on the ID field alone
                    ' and ignores the filter conditions. Only a positive one also lifts visibility
                    ' to no limit.
                    If RecordId <> 0 Then
                        inf.AddCondition(IDFieldName, TLCondition.tlcEqual, RecordId.ToString(), TLCondType.ctAny, TLLinkType.linkNone, Nothing, Nothing, Nothing)
                    Else
                        Dim row As TLJoinerCondition
                        For Each row In dataFilter.ConditionList
                            inf.AddCondition(row.column, row.SQLCondition, row.SQLParameters, row.condType, row.LinkType, row.Braket, row.CoalesceValue, Nothing)
                        Next
                    End If
                    If Not dataFilter Is Nothing Then inf.CopySort(dataFilter.ConditionSort)
                    condType = Defines.CntVisibilityType.cvtPrivate
                    If Not OnlyCurrentWorkshop Then condType = Defines.CntVisibilityType.cvtSpace
                    If RecordId > 0 Then condType = Defines.CntVisibilityType.cvtNoLimit
                    result = ReadSQL(info, condType, dataFilter, False)
                End If
            Else

                info = GetInfoData(PluginName, TableName, IDFieldName, RecordId, dataFilter, Nothing, IsDatabaseTable)
                condType = Defines.CntVisibilityType.cvtPrivate
                If Not OnlyCurrentWorkshop Then condType = Defines.CntVisibilityType.cvtSpace

                ' An empty joiner list, which happens when the plug-in table is not found, leaves
                ' result Nothing.
                If info.Items.Count > 0 Then
                    If RecordId > 0 Then condType = Defines.CntVisibilityType.cvtNoLimit
                    result = ReadSQL(info, condType, dataFilter, bCheckLookup)

                End If
            End If
            If Not result Is Nothing Then result.TableName = TableName
            Return result

        End Function

        'this function returns information about plug-in tables data and joins
        Private Function GetInfoData(ByVal QueryPluginName As String, ByVal TableName As String, ByVal IDFieldName As String, _
                                     ByVal RecordId As Long, _
                                     ByVal dataFilter As TLTableConditionList, _
                                     ByVal Fields As List(Of String), _
                                     ByVal IsDatabaseTable As Boolean) As TLTableJoinerList
            ' Turns a table name, ID and filter into a joiner list for ReadSQL. For plug-in tables
            ' it finds the prefixed table definition, joins the container tables when the table is
            ' managed, selects all columns when no field list is given, and adds the ID or filter
            ' conditions. For database-plugin tables it builds a bare definition from the name and
            ' always joins containers. Each filter condition is added exactly once: in the table
            ' branch for plug-in listings, or in the final loop for database tables and reads by
            ' ID.
            Dim plTable As TLTableDef = Nothing
            Dim info As TLTableJoinerList
            Dim fta As TLFrameworkTableArray = New TLFrameworkTableArray()

            ' Same in-place change as in DoSimpleRead: a listing with an ID field name gets the
            ' active-status restriction.
            If dataFilter Is Nothing Then dataFilter = New TLTableConditionList
            If RecordId = 0 AndAlso String.Compare(IDFieldName, "") <> 0 Then dataFilter.KernelFilter.Status = Defines.TLContainerStatus.cnsActive
            info = New TLTableJoinerList
            info.FirstCount = dataFilter.KernelFilter.FirstCount
            Dim IDFName As String
            Dim VTName As String
            Dim inf As TLTableJoiner = Nothing
            If Not IsDatabaseTable Then
                If _plugin.PluginTableDef.Count > 0 Then
                    'Table tbName should be prefixed - we have to assume it
                    plTable = _plugin.PluginTableDef.FindByFullName(tlFrameWork.GetPrefix(_plugin.PluginName) & TableName)
                    If Not plTable Is Nothing Then
                        inf = info.AddTableDef(plTable, Nothing, TLRelations.None, "", QueryPluginName)
                        'Adding sort condition to contaioner joiner
                        If Not dataFilter Is Nothing Then inf.CopySort(dataFilter.ConditionSort)
                        'Finding ID
                        IDFName = GetIDFieldName(plTable)
                        ' Managed tables are joined to the container tables on their key. A table
                        ' without a primary key falls back to the workshop table and the
                        ' RowIDFieldName from the plug-in XML.
                        If PluginDef.IsTableManaged(TableName) Then
                            VTName = TableName
                            If String.IsNullOrWhiteSpace(IDFName) Then
                                IDFName = _plugin.PluginXmlDef.RowIDFieldName  'for virtual plugin with manually created table we must find a way to determine real ID with tables
                                VTName = _plugin.PluginXmlDef.WorkshopTableName
                            End If
                            info.AddContainerJoiner(QueryPluginName, VTName, IDFName)
                        End If
                        'Adding columns to table definitions
                        If Fields Is Nothing OrElse Fields.Count = 0 Then
                            inf.AddColumn("*", "", True)
                        End If

                        ' An explicit IDFieldName takes precedence; otherwise the key found above
                        ' is used.
                        If RecordId <> 0 Then 'condition by ID
                            If String.IsNullOrWhiteSpace(IDFieldName) Then IDFieldName = IDFName
                            inf.AddCondition(IDFieldName, TLCondition.tlcEqual, RecordId.ToString(), TLCondType.ctAny, TLLinkType.linkNone, Nothing, Nothing, Nothing)
                        Else 'condition array
                            Dim cnd As TLJoinerCondition
                            For Each cnd In dataFilter.ConditionList
                                inf.AddCondition(cnd.column, cnd.SQLCondition, cnd.SQLParameters, cnd.condType, cnd.LinkType, cnd.Braket, cnd.CoalesceValue, Nothing)
                            Next
                        End If
                    End If
                End If
            Else 'check database plugin (also building TLTableDef class object to process below)
                ' Database-plugin tables have no stored definition, so one is built from the name,
                ' which also serves as alias. The ID condition therefore needs the caller's
                ' IDFieldName.
                plTable = New TLTableDef(TableName)
                If Not plTable Is Nothing Then
                    inf = info.AddTableDef(plTable, Nothing, TLRelations.None, TableName, QueryPluginName)
                    'Adding sort condition to contaioner joiner
                    If Not dataFilter Is Nothing Then inf.CopySort(dataFilter.ConditionSort)
                    inf.AddColumn("*", "", True)
                    If RecordId <> 0 Then
                        inf.AddCondition(IDFieldName, TLCondition.tlcEqual, RecordId.ToString(), TLCondType.ctAny, TLLinkType.linkNone, Nothing, Nothing, Nothing)
                    End If
                    info.AddContainerJoiner(QueryPluginName, TableName, IDFieldName)
                End If
            End If
            'tblContainerDates
            Dim d2 As TLTableJoiner  'main cnt start date
            ' Adds the start date of the kernel container-dates join when the container joiner has
            ' added that table.
            d2 = info.FindTableDefByAlias("tblContainerDates", "tblContainerDates_Kernel")
            If Not d2 Is Nothing Then d2.AddColumn("startdate", "", False)

            'Adding custom filter (may be main cnt table filter) for main cnt table
            Dim row As TLPluginUtils.TLJoinerCondition
            ' Adds the filter conditions not added above, for database tables and for reads by
            ' non-zero ID. For plug-in listings they were already added in the Else branch, and
            ' inf is Nothing when no table was found.
            For Each row In dataFilter.ConditionList
                If Not inf Is Nothing AndAlso (IsDatabaseTable OrElse RecordId <> 0) Then inf.AddCondition(row.column, row.SQLCondition, row.SQLParameters, row.condType, row.LinkType, row.Braket, row.CoalesceValue, Nothing)
            Next

            Return info
        End Function

        Private Function DoSimpleRead2(ByVal TableName As String, _
        ByVal IDFieldName As String, _
        ByVal RecordId As Long, _
        ByVal vst As Defines.CntVisibilityType, _
        ByVal Fields As List(Of String), _
        Optional ByVal dataFilter As TLTableConditionList = Nothing) As DataTable
            ' Reads this plug-in's table with the given field list and visibility, and raises
            ' visibility to no limit for a positive RecordId. Unlike DoSimpleRead, it goes through
            ' ReadSQL2, which always restricts to active containers.
            Dim result As DataTable = Nothing
            Dim info As TLTableJoinerList
            info = GetInfoData(PluginDef.PluginName, TableName, IDFieldName, RecordId, dataFilter, Fields, False)

            If info.Items.Count > 0 Then
                If RecordId > 0 Then vst = Defines.CntVisibilityType.cvtNoLimit
                result = ReadSQL2(info, vst, dataFilter)

            End If
            If Not result Is Nothing Then result.TableName = TableName
            Return result
        End Function
#End Region
#Region "tabledef select"

        'Upgraded version of tabledefjoin which selects AttachmentID before exec SQL
        Public Function ReadSQL(ByVal sqlTableDefJoinerArray As TLTableJoinerList, _
        Optional ByVal OnlyCurrentWorkshop As Defines.CntVisibilityType = Defines.CntVisibilityType.cvtPrivate, _
        Optional ByVal dataFilter As TLPluginUtils.TLTableConditionList = Nothing, _
        Optional ByVal bCheckLookup As Boolean = False _
        ) As DataTable
            ' Applies the kernel filter to the joiner list only when it carries settings, that is,
            ' when IsClean is False.
            If Not dataFilter Is Nothing Then
                If Not dataFilter.KernelFilter.IsClean Then
                    sqlTableDefJoinerArray.ApplyCoreFilter(dataFilter.KernelFilter)
                End If
            End If

            'identify databaseID (if any)
            Dim AttachmentID As Long = 0

            'detect if we are selecting database entry
            'supposed that for database plugin has only one table.
            If String.Compare(sqlTableDefJoinerArray.MainPlugin, "TLDatabasePlugin", True) = 0 Then
                ' For database-plugin reads of a table other than dbs, the table name after its
                ' first three characters is the database record ID; tbl15 gives 15. The container
                ' ID of that record's attachment without an object table is passed to the
                ' framework's ReadSQL as AttachmentID. A non-numeric suffix, a missing plug-in
                ' object or any error, including a name shorter than three characters, leaves it
                ' 0.
                If String.Compare(sqlTableDefJoinerArray.MainPluginTable, "dbs", True) <> 0 Then
                    Try
                        Dim database_id_str As String = sqlTableDefJoinerArray.MainPluginTable.Substring(3)
                        If IsNumeric(database_id_str) Then
                            Dim database_id As Integer = CInt(database_id_str)
                            'get object id
                            Dim obj_id_obj As Long = Me.tlFrameWork.GetObjectIDByName("TLDatabasePlugin")
                            If obj_id_obj > 0 Then
                                With Me.tlFrameWork
                                    .tlconn.Connect()
                                    Try
                                        Dim tblAttachments As New TBLAttachmentsBL(.tlconn.GetTransaction().Transaction, .tlconn.DatabaseServerType)
                                        Dim dt_attach As TLAttachments.tblAttachmentsDataTable
                                        dt_attach = tblAttachments.GetAttachmentByRecordID(obj_id_obj, database_id)
                                        Dim dr_attach As TLAttachments.tblAttachmentsRow
                                        For Each dr_attach In dt_attach.Rows
                                            If dr_attach.IsAttachment_Object_TableNull Then
                                                ' The variable is named AttachmentID but takes the
                                                ' attachment's container ID.
                                                AttachmentID = dr_attach.Attachment_Container_ID
                                                Exit For
                                            End If
                                        Next

                                    Finally
                                        .tlconn.Disconnect()
                                    End Try
                                End With

                            End If

                        End If
                    Catch
                    End Try
                End If
            End If
            ' Assigning to the function name sets the return value: the framework's result for the
            ' joiner list, container ID, visibility and lookup flag.
            ReadSQL = Me.tlFrameWork.ReadSQL(sqlTableDefJoinerArray, AttachmentID, OnlyCurrentWorkshop, bCheckLookup)
        End Function

        ''' <summary>
        ''' Always sets the kernel status to active, creating a filter if none was given and
        ''' changing a given one in place. It then applies the kernel filter when IsClean is False
        ''' and runs the framework's ReadSQL2 with the visibility type.
        ''' </summary>
        Public Function ReadSQL2(ByVal sqlTableDefJoinerArray As TLTableJoinerList, ByVal vst As Defines.CntVisibilityType, Optional ByVal dataFilter As TLTableConditionList = Nothing) As DataTable
            If dataFilter Is Nothing Then dataFilter = New TLTableConditionList
            dataFilter.KernelFilter.Status = Defines.TLContainerStatus.cnsActive


            If Not dataFilter Is Nothing Then
                If Not dataFilter.KernelFilter.IsClean Then
                    sqlTableDefJoinerArray.ApplyCoreFilter(dataFilter.KernelFilter)
                End If
            End If
            Return Me.tlFrameWork.ReadSQL2(sqlTableDefJoinerArray, vst)
        End Function

#End Region

        ''' <summary>
        ''' Looked up by plug-in name through a fresh framework object on every call. Callers in
        ''' this class treat 0 as not found.
        ''' </summary>
        Public Function GetOwnPluginID() As Long
            Return Me.tlFrameWork.GetObjectIDByName(_plugin.PluginName)
        End Function

        Public Function GetObjectVirtualParamsByAttachmentID(ByVal Attachment_ID As Long) As String
            Return Me.tlFrameWork.GetObjectVirtualParamsByAttachmentID(Attachment_ID)
        End Function

        Public Function GetRealObjectIDByAttachmentID(ByVal Attachment_ID As Long) As Long
            Return Me.tlFrameWork.GetRealObjectIDByAttachmentID(Attachment_ID)
        End Function

        ''' <summary>
        ''' Finds the first object whose virtual parameters contain tbl=&lt;TableID&gt;; and returns
        ''' its object ID, or 0 when none matches. TableID 12 gives the LIKE pattern %tbl=12;%. The
        ''' Return inside Try still disconnects.
        ''' </summary>
        Public Function GetPluginIDByVP(ByVal TableID As Long) As Long
            With Me.tlFrameWork
                Dim obj As DAL.TLObjects.tblObjectsRow
                .tlconn.Connect()
                Try
                    Dim tblObjects As New BLL.TBLObjectsBL(.tlconn.GetTransaction().Transaction, .tlconn.DatabaseServerType)
                    Dim dt_objects As DAL.TLObjects.tblObjectsDataTable
                    dt_objects = tblObjects.GetByVPSample("%tbl=" & TableID.ToString() & ";%")
                    If dt_objects.Count > 0 Then
                        obj = dt_objects.Item(0)
                        Return obj.Object_ID
                    End If

                Finally
                    .tlconn.Disconnect()
                End Try
            End With

            Return 0
        End Function

        Public Function GetObjectVirtualParamsByID(ByVal ObjectID As Long) As String
            Return Me.tlFrameWork.GetObjectVirtualParamsByID(ObjectID)
        End Function

        Public Function GetObjectIDByName(ByVal ObjectName As String) As Long
            Return Me.tlFrameWork.GetObjectIDByName(ObjectName)
        End Function

        ''' <summary>
        ''' Falls back to the plug-in name when the object ID is zero or negative.
        ''' </summary>
        Public Function GetOwnDescription() As String
            Dim res As Long
            res = tlFrameWork.GetObjectIDByName(PluginDef.PluginName)
            If res <= 0 Then
                Return PluginDef.PluginName
            Else
                Return tlFrameWork.GetObjectDescriptionNameByID(res)
            End If
        End Function

        ''' <summary>
        ''' A blank name means this manager's own plug-in.
        ''' </summary>
        Friend Function GetObjectIconPath(ByVal pluginName As String) As String
            If Trim(pluginName) = "" Then
                pluginName = _plugin.PluginName
            End If
            Return tlFrameWork.GetPluginDefaultIcon(pluginName)
        End Function

        'This function is used to send notification mail to the current user
        Private Sub SendMailMessage(ByVal subject As String, ByVal body As String)

            ' Sends to a one-element list holding only the user this manager was built for, within
            ' its workshop.
            Dim UserList As List(Of Long)
            UserList = New List(Of Long)

            UserList.Add(m_UserId)
            tlFrameWork.SendMailNotification(UserList, subject, body, m_workshopId)
        End Sub

        Public Sub DefaultItemIcon(ByVal pluginName As String)
            tlFrameWork.GetPluginDefaultIcon(pluginName)

        End Sub

        'Passing CategoryID override parent id for custom folder
        Public Function CreateFolder(ByVal folder_Name As String, Optional ByVal parent_Folder As Long = 0, Optional ByVal bCommon As Boolean = False, Optional ByVal bInherits As Boolean = False) As Long
            ' With bCommon, a workshop-wide category is created under parent_Folder; otherwise a
            ' folder owned by this plug-in. Either way the new ID from the manager is returned.
            With Me.tlFrameWork
                Dim f As TLFolderManager
                Dim c As TLCategoryManager
                If bCommon Then
                    c = New TLCategoryManager(.WorkshopID, .UserID, .tlconn)
                    Return c.CreateCategory(folder_Name, parent_Folder)
                Else
                    f = New TLFolderManager(_plugin.PluginName, .WorkshopID, .UserID, .tlconn)
                    Return f.CreateFolder(folder_Name, parent_Folder)
                End If

            End With
        End Function

        ''' <summary>
        ''' Categories are deleted with an empty plug-in name, and plug-in folders with this
        ''' plug-in's name.
        ''' </summary>
        Public Sub DeleteFolder(ByVal folder_ID As Long, Optional ByVal bCommon As Boolean = False)
            If bCommon Then
                Me.tlFrameWork.DeleteFolder(folder_ID, "")
            Else
                Me.tlFrameWork.DeleteFolder(folder_ID, _plugin.PluginName)
            End If
        End Sub

        ''' <summary>
        ''' The connection is opened inside Try, so Finally disconnects even when the query fails.
        ''' </summary>
        Public Function GetUserByWorkshop(ByVal WID As Long) As TLUsers.tblUsersDataTable
            With Me.tlFrameWork
                Try
                    .tlconn.Connect()

                    Dim tblUsers As New TBLUsersBL(.tlconn.GetTransaction().Transaction, .tlconn.DatabaseServerType)
                    Return tblUsers.GetByWorkshopID(WID)
                Finally
                    .tlconn.Disconnect()
                End Try

            End With
        End Function


        ''' <summary>
        ''' Categories get the name, the parent and bInherits through EditCategory; plug-in folders
        ''' get the name and the parent.
        ''' </summary>
        Public Sub EditFolder(ByVal folder_ID As Long, ByVal folder_Name As String, Optional ByVal parent_Folder As Long = 0, Optional ByVal bCommon As Boolean = False, Optional ByVal bInherits As Boolean = False)
            Dim c As TLCategoryManager
            Dim f As TLFolderManager
            If bCommon Then
                'Category Manager
                With Me.tlFrameWork
                    c = New TLCategoryManager(.WorkshopID, .UserID, .tlconn)
                    c.EditCategory(folder_ID, folder_Name, bInherits, parent_Folder)
                End With
            Else
                With Me.tlFrameWork
                    f = New TLFolderManager(_plugin.PluginName, .WorkshopID, .UserID, .tlconn)
                    f.EditFolder(folder_ID, folder_Name, parent_Folder)
                End With
            End If
        End Sub

        ''' <summary>
        ''' Folders of the named plug-in, either for the current workshop only or across all
        ''' workshops.
        ''' </summary>
        Public Function ReadFolders(ByVal PluginName As String, Optional ByVal OnlyCurrentWorkshop As Boolean = True) As TLFolders.tblFoldersDataTable
            With Me.tlFrameWork
                .tlconn.Connect()
                Try
                    Dim tblFolders As New TBLFoldersBL(.tlconn.GetTransaction().Transaction, .tlconn.DatabaseServerType)
                    Dim ID As Long = .GetObjectIDByName(PluginName)
                    If OnlyCurrentWorkshop = True Then
                        Return tblFolders.GetByWorkshopAndObject(.WorkshopID, ID)
                    Else
                        Return tblFolders.GetByObjectID(ID)
                    End If
                Finally
                    .tlconn.Disconnect()
                End Try

            End With
        End Function

#Region "Transaction"

        ''' <summary>
        ''' Open OleDb transactions indexed by TLPluginTransaction.ID; SaveRow and SaveRows read the
        ''' entry at that index when a plug-in transaction is passed. RemoveAt shifts later entries
        ''' down by one, so an ID is a list position rather than a stable key.
        ''' </summary>
        Private _transactions As List(Of System.Data.OleDb.OleDbTransaction)

        ''' <summary>
        ''' Returns a handle with ID 0 without adding anything to _transactions.
        ''' </summary>
        Private Function BeginTransaction() As TLPluginTransaction
            Return New TLPluginTransaction(0)

        End Function

        ''' <summary>
        ''' Commits, closes the transaction's connection and drops the entry. The ID must index an
        ''' existing entry, otherwise Item throws.
        ''' </summary>
        Private Function CommitTransaction(ByVal tr As TLPluginTransaction) As Boolean
            Dim trans As System.Data.OleDb.OleDbTransaction
            trans = _transactions.Item(tr.ID)
            trans.Commit()
            trans.Connection.Close()
            _transactions.RemoveAt(tr.ID)

        End Function
        ''' <summary>
        ''' Same as CommitTransaction, but rolls the transaction back before closing its connection
        ''' and dropping the entry.
        ''' </summary>
        Private Function RollbackTransaction(ByVal tr As TLPluginTransaction) As Boolean
            Dim trans As System.Data.OleDb.OleDbTransaction
            trans = _transactions.Item(tr.ID)
            trans.Rollback()
            trans.Connection.Close()
            _transactions.RemoveAt(tr.ID)

        End Function

#End Region
#Region "Table Processing"
        ''' <summary>
        ''' Returns the ADD PRIMARY KEY statement text for the prefixed table without running it,
        ''' always rendered by the Firebird translator. The default key name is PK_, the prefixed
        ''' table name and the first column, so table T with column Row_ID gives PK_T_Row_ID. A
        ''' non-empty idxName replaces that default.
        ''' </summary>
        Private Function GetAddPKString(ByVal tableName As String, ByVal IDFieldNames() As String, Optional ByVal idxName As String = Nothing) As String
            Dim add As TLPrimaryKeyCommand
            Dim res As String = Nothing
            Dim vTable As String
            With Me.tlFrameWork
                vTable = .GetPrefix(_plugin.PluginName) & tableName
                Dim st As ITLTranslatorBase = TLTranslatorFactory.GetTranslator(TLServerType.tlServerFirebird)

                add = New TLPrimaryKeyCommand()
                add.Table = New TLTableDef(vTable)
                add.CommandType = TLCommandType.tlPrimaryKey
                add.CommandAction = TLCommandAction.tlAdd


                add.ColumnNames = IDFieldNames
                If String.IsNullOrEmpty(idxName) Then
                    add.KeyName = "PK_" & vTable & "_" & IDFieldNames(0)
                Else
                    add.KeyName = idxName
                End If

                res = st.TranslateCommand(add)
            End With

            Return res
        End Function
        ' tblName = Room, IDFieldName: Row_ID
        Public Sub AddTable(ByVal tableName As String, ByVal IDFieldName As String)
            ' Creates the prefixed table through TLSqlGenerator as a sequence of two commands: the
            ' Int64 ID column, flagged as the table's first command, then its primary key. On
            ' Firebird it then adds an FTS_ID integer column with an index named after the
            ' unprefixed table.
            Dim sga As TLSqlGenerator
            Dim add As TLColumnCommand
            Dim commands As List(Of TLCommand)
            Dim vTable As String
            Dim add_pk As TLPrimaryKeyCommand
            Dim tran As TLDBUtils.ITLDbTransaction
            With Me.tlFrameWork
                vTable = .GetPrefix(_plugin.PluginName) & tableName

                add = New TLColumnCommand()
                add.Table = New TLTableDef(vTable)
                add.CommandType = TLCommandType.tlColumn
                add.CommandAction = TLCommandAction.tlAdd


                add.ColumnName = IDFieldName
                add.ColumnDataType = New TLColumnDataType(TLDataType.tlgInt64, -1, -1, False)
                add.IsFirstTableCommand = True

                add_pk = New TLPrimaryKeyCommand()
                add_pk.Table = New TLTableDef(vTable)
                add_pk.CommandType = TLCommandType.tlPrimaryKey
                add_pk.CommandAction = TLCommandAction.tlAdd
                add_pk.ColumnNames = New String() {IDFieldName}

                ' Key names are cut to 31 characters, so a 40-character PK_ string keeps only its
                ' first 31. AddColumn rebuilds the same name to reference this key for the MS SQL
                ' full-text index, so both must use the same formula.
                add_pk.KeyName = Left("PK_" & vTable, 31)

                commands = New List(Of TLCommand)
                commands.Add(add)
                commands.Add(add_pk)


                ' TLSqlGenerator works from the stored connection string and server type, not from
                ' tlconn, so its changes are separate from any tlconn transaction.
                sga = New TLSqlGenerator(m_connStr, TLDBUtils.TLDbConnection.ConvertDatabaseType(m_dbtype))
                sga.ExecuteSequence(commands, Nothing)
                If .tlconn.DatabaseServerType = TLDBUtils.Enumerations.TLDBTYPE.dbtFirebird Then
                    .tlconn.Connect()
                    tran = .tlconn.GetTransaction()
                    Try
                        ' Both statements share one transaction from tlconn; table tbl7 gets the
                        ' index X_TLDB_tbl7_IDX_FTS.
                        .tlconn.ExecCommand(tran, "alter table " & vTable & " add FTS_ID INTEGER")
                        .tlconn.ExecCommand(tran, "create index X_TLDB_" & tableName & "_IDX_FTS on " & vTable & "(FTS_ID)")
                    Finally
                        .tlconn.Disconnect()
                    End Try
                End If
            End With
        End Sub
        ''' <summary>
        ''' Drops the first three characters, so tbl12 gives 12.
        ''' </summary>
        Public Function GetTableID(ByVal tableName As String) As String
            'strip "tbl" from table name
            Return Right(tableName, tableName.Length - 3)
        End Function

        ' tblName = Room, colName: test, colDataType = TLColumnDataType( type, size, scale, isArray )
        ' for CHAR type: size = colDataType.Size
        Public Sub AddColumn(ByVal tableName As String, ByVal colName As String, ByVal colDataType As TLColumnDataType)
            ' Adds the column through TLSqlGenerator, then keeps full-text search in step with it.
            ' On MS SQL a character column is added to the table's full-text index, or a new index
            ' is created on the first catalog, keyed by the primary key AddTable named. On
            ' Firebird, character and big-integer columns re-register the table through the
            ' register_table procedure, which needs a numeric table ID after the tbl prefix.
            Dim sga As TLSqlGenerator
            Dim add As TLColumnCommand
            Dim commands As List(Of TLCommand)
            Dim vTable As String
            Dim FTSCat As List(Of String)
            Dim fti As Boolean
            Dim tr As System.Data.OleDb.OleDbTransaction
            Dim idx_name As String
            Dim cmd As String
            Dim conn As System.Data.OleDb.OleDbConnection
            Dim tran As TLDBUtils.ITLDbTransaction
            With Me.tlFrameWork
                vTable = .GetPrefix(_plugin.PluginName) & tableName

                add = New TLColumnCommand()
                add.Table = New TLTableDef(vTable)
                add.CommandType = TLCommandType.tlColumn
                add.CommandAction = TLCommandAction.tlAdd


                add.ColumnName = colName
                add.ColumnDataType = colDataType
                add.IsFirstTableCommand = False

                commands = New List(Of TLCommand)
                commands.Add(add)


                sga = New TLSqlGenerator(m_connStr, TLDBUtils.TLDbConnection.ConvertDatabaseType(m_dbtype))
                sga.ExecuteSequence(commands, Nothing)

                If .tlconn.DatabaseServerType = TLDBUtils.Enumerations.TLDBTYPE.dbtMSSql Then
                    'FTS index update
                    FTSCat = .GetFTSCatalogNameList
                    fti = .IsTableFTI(vTable)
                    'MAKE FTI
                    .tlconn.Connect()
                    ' A local OleDb transaction on the open connection. Any failure of the
                    ' full-text statement is rolled back and swallowed, so the column stays added
                    ' without an index.
                    tr = .tlconn.Connection.BeginTransaction()
                    Try
                        ' Only CHAR, VARCHAR, NVARCHAR and NCHAR columns take part in full-text
                        ' indexing; other types leave the index alone.
                        If colDataType.Type = TLDataType.tlgChar Or colDataType.Type = TLDataType.tlgVarChar Or colDataType.Type = TLDataType.tlgNVarChar Or colDataType.Type = TLDataType.tlgNChar Then
                            idx_name = Left("PK_" & vTable, 31)
                            ' Without a full-text catalog, nothing further is done.
                            If FTSCat.Count > 0 Then
                                ' fti tells whether the table already has a full-text index: the
                                ' first text column creates it, and later ones extend it.
                                If Not fti Then
                                    cmd = " CREATE FULLTEXT INDEX ON " & vTable & " (" & colName & ") KEY INDEX " & idx_name & " ON " & FTSCat(0) & " WITH CHANGE_TRACKING AUTO"
                                Else
                                    cmd = " alter fulltext index on " & vTable & " add (" & colName & ")"
                                End If
                                Dim oCmd As New System.Data.OleDb.OleDbCommand
                                oCmd.Connection = .tlconn.Connection
                                oCmd.Transaction = tr
                                oCmd.CommandText = cmd
                                oCmd.ExecuteNonQuery()
                                tr.Commit()
                            End If
                        End If
                    Catch
                        tr.Rollback()
                    Finally
                        .tlconn.Disconnect()
                    End Try
                ElseIf .tlconn.DatabaseServerType = TLDBUtils.Enumerations.TLDBTYPE.dbtFirebird Then
                    ' On Firebird, BigInt columns are registered as well as the four character
                    ' types.
                    If colDataType.Type = TLDataType.tlgChar Or colDataType.Type = TLDataType.tlgVarChar Or colDataType.Type = TLDataType.tlgNVarChar Or colDataType.Type = TLDataType.tlgNChar Or colDataType.Type = TLDataType.tlgBigInt Then
                        'fulltext field exists
                        Dim cmd_str, tablenum As String
                        ' Table names are tbl followed by the numeric ID, so tbl12 gives 12. Other
                        ' names leave the column added but not registered.
                        tablenum = tableName.Substring(3)
                        If Not IsNumeric(tablenum) Then Exit Sub
                        ' The third argument is empty here; DropColumn passes the lowered column
                        ' name in that place.
                        cmd_str = "execute procedure register_table('" & vTable & "'," & tablenum & ",'')"
                        conn = .tlconn.Connection
                        .tlconn.Connect()
                        Try
                            tran = .tlconn.GetTransaction()
                            .tlconn.ExecCommand(tran, cmd_str)
                            .tlconn.ExecCommand(tran, "update " & vTable & " set row_id=row_id") 'to activate triggers
                        Finally
                            .tlconn.Disconnect()
                        End Try
                    End If

                End If
            End With
        End Sub

        ''' <summary>
        ''' On MS SQL the table is dropped only after DropFTSTableIndex reports success; when it
        ''' returns False, the table stays in place. Other servers drop the table directly.
        ''' </summary>
        Public Sub DropTable(ByVal tableName As String)
            Dim dri As TLTableCommand
            Dim sga As TLSqlGenerator
            Dim commands As List(Of TLCommand)
            Dim vTable As String
            With Me.tlFrameWork
                vTable = .GetPrefix(_plugin.PluginName) & tableName
                dri = New TLTableCommand()
                dri.Table = New TLTableDef(vTable)
                dri.CommandAction = TLCommandAction.tlDrop
                dri.CommandType = TLCommandType.tlTable

                If .tlconn.DatabaseServerType = TLDBUtils.Enumerations.TLDBTYPE.dbtMSSql Then
                    'drop FTS indexes
                    If .DropFTSTableIndex(vTable) Then
                        commands = New List(Of TLCommand)
                        commands.Add(dri)

                        sga = New TLSqlGenerator(m_connStr, TLDBUtils.TLDbConnection.ConvertDatabaseType(m_dbtype))
                        sga.ExecuteSequence(commands, Nothing)
                    End If

                Else
                    'firebird:no need to drop indexes, triggers or generators
                    commands = New List(Of TLCommand)
                    commands.Add(dri)

                    sga = New TLSqlGenerator(m_connStr, TLDBUtils.TLDbConnection.ConvertDatabaseType(m_dbtype))
                    sga.ExecuteSequence(commands, Nothing)
                End If

            End With
        End Sub

        ''' <summary>
        ''' Works only for tables named tbl plus a number; any other name returns without changes.
        ''' On MS SQL the column's full-text index entry is dropped first, and the column only if
        ''' that succeeded. On other servers the table is re-registered with the lowered column name
        ''' and its rows are touched before the column is dropped.
        ''' </summary>
        Public Sub DropColumn(ByVal tableName As String, ByVal colName As String)
            Dim dri As TLColumnCommand
            Dim sga As TLSqlGenerator
            Dim commands As List(Of TLCommand)
            Dim vTable As String
            Dim tablenum As String
            tablenum = tableName.Substring(3)
            If Not IsNumeric(tablenum) Then Exit Sub
            With Me.tlFrameWork
                vTable = .GetPrefix(_plugin.PluginName) & tableName
                dri = New TLColumnCommand()
                dri.Table = New TLTableDef(vTable)
                dri.CommandType = TLCommandType.tlColumn
                dri.CommandAction = TLCommandAction.tlDrop

                dri.ColumnName = colName
                If .tlconn.DatabaseServerType = TLDBUtils.Enumerations.TLDBTYPE.dbtMSSql Then
                    If .DropFTSColIndex(vTable, colName) Then
                        commands = New List(Of TLCommand)
                        commands.Add(dri)
                        sga = New TLSqlGenerator(m_connStr, TLDBUtils.TLDbConnection.ConvertDatabaseType(m_dbtype))
                        sga.ExecuteSequence(commands, Nothing)
                    End If
                Else
                    Dim cmd_str As String
                    Dim conn As System.Data.OleDb.OleDbConnection
                    Dim tran As TLDBUtils.ITLDbTransaction
                    cmd_str = "execute procedure register_table('" & vTable & "'," & tablenum & ",'" & colName.ToLower & "')"
                    conn = .tlconn.Connection
                    .tlconn.Connect()
                    Try
                        tran = .tlconn.GetTransaction()
                        .tlconn.ExecCommand(tran, cmd_str)
                        .tlconn.ExecCommand(tran, "update " & vTable & " set row_id=row_id") 'to activate triggers
                    Finally
                        .tlconn.Disconnect()
                    End Try

                    commands = New List(Of TLCommand)
                    commands.Add(dri)

                    sga = New TLSqlGenerator(m_connStr, TLDBUtils.TLDbConnection.ConvertDatabaseType(m_dbtype))
                    sga.ExecuteSequence(commands, Nothing)

                End If

            End With
        End Sub


        ''' <summary>
        ''' A single-command sequence against the prefixed table, which TLSqlGenerator renders for
        ''' the stored server type and runs on its own connection.
        ''' </summary>
        Public Sub AddIndex(ByVal tableName As String, ByVal colName As String, ByVal idxName As String)
            Dim sga As TLSqlGenerator
            Dim add As TLIndexCommand
            Dim commands As List(Of TLCommand)
            Dim vTable As String
            vTable = tlFrameWork.GetPrefix(_plugin.PluginName) & tableName

            add = New TLIndexCommand()
            add.Table = New TLTableDef(vTable)
            add.CommandType = TLCommandType.tlIndex
            add.CommandAction = TLCommandAction.tlAdd

            add.ColumnName = colName
            add.IndexName = idxName

            commands = New List(Of TLCommand)
            commands.Add(add)


            sga = New TLSqlGenerator(m_connStr, TLDBUtils.TLDbConnection.ConvertDatabaseType(m_dbtype))
            sga.ExecuteSequence(commands, Nothing)
        End Sub

        ''' <summary>
        ''' Same single-command pattern as AddIndex, removing the named index from the prefixed
        ''' table.
        ''' </summary>
        Public Sub DropIndex(ByVal tableName As String, ByVal idxName As String)
            Dim sga As TLSqlGenerator
            Dim dri As TLIndexCommand
            Dim commands As List(Of TLCommand)
            Dim vTable As String
            vTable = tlFrameWork.GetPrefix(_plugin.PluginName) & tableName
            dri = New TLIndexCommand()
            dri.Table = New TLTableDef(vTable)
            dri.CommandType = TLCommandType.tlIndex
            dri.CommandAction = TLCommandAction.tlDrop

            dri.IndexName = idxName

            commands = New List(Of TLCommand)
            commands.Add(dri)


            sga = New TLSqlGenerator(m_connStr, TLDBUtils.TLDbConnection.ConvertDatabaseType(m_dbtype))
            sga.ExecuteSequence(commands, Nothing)
        End Sub

        'Add PK Server specific
        Public Sub AddPrimaryKey(ByVal tableName As String, ByVal pkKeyName As String, ByVal colName As String())
            ' Unlike AddTable, the key name is used as given, without the 31-character cut.
            Dim sga As TLSqlGenerator
            Dim add As TLPrimaryKeyCommand
            Dim commands As List(Of TLCommand)
            Dim vTable As String
            vTable = tlFrameWork.GetPrefix(_plugin.PluginName) & tableName

            add = New TLPrimaryKeyCommand()
            add.Table = New TLTableDef(vTable)
            add.CommandType = TLCommandType.tlPrimaryKey
            add.CommandAction = TLCommandAction.tlAdd


            add.ColumnNames = colName
            add.KeyName = pkKeyName

            commands = New List(Of TLCommand)
            commands.Add(add)


            sga = New TLSqlGenerator(m_connStr, TLDBUtils.TLDbConnection.ConvertDatabaseType(m_dbtype))
            sga.ExecuteSequence(commands, Nothing)

        End Sub
#End Region

        ''' <summary>
        ''' Checks the user this framework was built with against the given attachment.
        ''' </summary>
        Public Function CheckPelsalioLookupPermission(ByVal AttachmentID As Long) As Boolean
            With Me.tlFrameWork
                .tlconn.Connect()
                Try
                    Dim tblContainerPermissionBL As New TBLContainerPermissionsBL(.tlconn.GetTransaction().Transaction, .tlconn.DatabaseServerType)
                    Return tblContainerPermissionBL.HasPelsalioRecordLookupPermission(.UserID, AttachmentID)
                Finally
                    .tlconn.Disconnect()
                End Try
            End With
        End Function
        ''' <summary>
        ''' Checks the named action for the stored user and workshop against this plug-in's object
        ''' ID.
        ''' </summary>
        Public Function CheckPermission(ByVal actionName As String) As Boolean
            With Me.tlFrameWork
                Dim pluginID As Long
                pluginID = .GetObjectIDByName(PluginDef.PluginName)
                .tlconn.Connect()
                Try
                    Dim tblPermissons As New TBLPermissionsBL(.tlconn.GetTransaction().Transaction, .tlconn.DatabaseServerType)
                    Return tblPermissons.IsUserHavePermission(m_UserId, m_workshopId, actionName, pluginID)
                Finally
                    .tlconn.Disconnect()
                End Try
            End With
        End Function
        'Exposes IsUserWorkshopAdmin to templates
        Public Function IsUserWorkshopAdmin() As Boolean
            Return Me.tlFrameWork.IsUserWorkshopAdmin(Me.tlFrameWork.UserID, Me.tlFrameWork.WorkshopID)
        End Function
        Public Function CheckFolderPermission(ByVal folderID As Long, ByVal actionName As String, Optional ByVal pluginName As String = "") As Boolean
            With Me.tlFrameWork
                Return .CheckFolderPermission(folderID, actionName, pluginName)
            End With
        End Function

        ''' <summary>
        ''' An empty plug-in name assigns a category permission; any other name assigns a folder
        ''' permission of that plug-in. Both are granted to the current user.
        ''' </summary>
        Public Sub AssignFolderPermissionToSelf(ByVal folderID As Long, ByVal actionName As String, Optional ByVal pluginName As String = "")
            With Me.tlFrameWork
                If pluginName = "" Then
                    .AssignCategoryPermission(folderID, actionName)
                Else
                    .AssignFolderPermission(folderID, actionName, pluginName)
                End If
            End With
        End Sub

        Public Function CheckFolderGroupPermission(ByVal groupID As Long, ByVal categoryID As Long, ByVal actionName As String, Optional ByVal pluginName As String = "") As Boolean
            With Me.tlFrameWork
                Return .CheckFolderGroupPermission(groupID, categoryID, actionName, pluginName)
            End With
        End Function

        Public Sub AssignFolderGroupPermission(ByVal groupID As Long, ByVal folderID As Long, ByVal actionName As String, ByVal pluginame As String)
            Me.tlFrameWork.AssignFolderGroupPermission(groupID, folderID, actionName, pluginame)
        End Sub
        Public Sub AssignCategoryGroupPermission(ByVal groupID As Long, ByVal categoryID As Long, ByVal actionName As String)
            Me.tlFrameWork.AssignCategoryGroupPermission(groupID, categoryID, actionName)
        End Sub

        Public Function GetUserName(ByVal User_ID As Long) As String
            With Me.tlFrameWork
                Return .GetUserName(User_ID)
            End With
        End Function

        ''' <summary>
        ''' TableName is filled by reference with the attachment's object table.
        ''' </summary>
        Public Function GetRecordIDByAttachmentID(ByVal Att_id As Long, ByRef TableName As String) As Long
            Return tlFrameWork.GetAttachmentRecordID(Att_id, TableName)
        End Function

        Public Sub FillFolderList(ByVal cmbCtrl As DropDownList, Optional ByVal RootFolder As Long = 0)
            With Me.tlFrameWork
                .FillFolderList(cmbCtrl, GetOwnPluginID, RootFolder)
            End With
        End Sub

        ''' <summary>
        ''' Resolves the attachment's object type, then fills PluginName and PluginVersion by
        ''' reference.
        ''' </summary>
        Public Sub GetPluginNameByAttachmentID(ByVal Att_id As Long, ByRef PluginName As String, ByRef PluginVersion As Integer)
            Dim objectID As Long
            With Me.tlFrameWork
                objectID = .GetAttachmentObjectTypeID(Att_id)
                .GetObjectNameByID(objectID, PluginName, PluginVersion)
            End With
        End Sub

        'Read tree and grid data
        Public Function GetGrid(ByVal treeNodes As TLTreeViewNodeList, _
                                ByVal dtList As TLTableJoinerList, _
                                Optional ByVal dataKernelFilter As TLKernelDataFilter = Nothing, Optional ByVal FirstCount As Integer = 0) As DataTable
            ' Adds the kernel columns a tree or grid needs to the caller's joiner list, then runs
            ' it with private visibility. The list is changed in place: owner and requestor users,
            ' attachment, status, object, dates, priority and category are joined or gain columns,
            ' and so are folders when the workshop table has a folder key. Returns Nothing when
            ' dtList is Nothing.
            If dtList Is Nothing Then
                Return Nothing
            Else


                Dim tableDef As TLTableDef
                Dim addCategoryName As Boolean = True
                Dim addFolderName As Boolean = True
                Dim addOwner As Boolean = True
                Dim vDb As TLDatabaseVersions
                Dim fkName As TLTableDefJoinerFK
                Dim fkJoin As TLForeignKeyCommand
                Dim FoundContainer As Boolean
                Dim inf As TLTableJoiner
                Dim dataTableFilter As TLTableConditionList
                Dim GridColumns As List(Of String) = Nothing

                vDb = New TLDatabaseVersions()

                'Tables scheme to join:
                'tblUsers user_id<-|-------|->User
                'tblContainers category_id<->tblCategory category_id->|-------|->Category_ID
                'tblContainers container_id<->tblAttachments attachment_container_id<->tblAttachments attachment_object_id->OBJECT_ID
                '                                                                               fldObject_id(main table)->OBJECT_ID
                'tblContainers using container_id from tblContainers join tblAttachment join pluginTable join TLFolders


                FoundContainer = False 'examine that container is present in custom dtList
                'Check existance of container table.
                If treeNodes.NodeList.Count > 0 Then
                    ' When there are tree levels to show and no container joiner yet, the
                    ' containers are joined only if the list includes the plug-in's workshop
                    ' table.
                    If Not dtList.ContainerAdded Then
                        For Each inf In dtList.Items
                            If SameText(inf.tabledef.Name, _plugin.PluginXmlDef.WorkshopTableName) Then
                                FoundContainer = True
                            End If
                        Next
                        If FoundContainer Then
                            dtList.AddContainerJoiner(_plugin.PluginName, _plugin.PluginXmlDef.WorkshopTableName, _plugin.PluginXmlDef.RowIDFieldName)
                        End If
                    End If
                End If
                'Join tblContainers and tblUsers
                Dim tdUsers As TLTableDef
                tableDef = vDb.TableDefs.FindByFullName("tblContainers")
                tdUsers = vDb.TableDefs.FindByFullName("tblUsers")
                ' tblUsers is joined twice, through two different foreign keys of tblContainers:
                ' FK_tblContainers_tblUsers1 supplies the owner columns, and
                ' FK_tblContainers_tblUsers the requestor's full name.
                fkJoin = dtList.FindFKByName(tableDef, "FK_tblContainers_tblUsers1")
                fkName = New TLTableDefJoinerFK(fkJoin, "", "")
                inf = dtList.AddTableDef(tdUsers, fkName, TLRelations.None, "", "")
                inf.AddColumn("User_ID", TLTreeDefs.UserTreeNodeName, False)
                inf.AddColumn("UserName", TLTreeDefs.UserTreeNodeOwner, False)
                inf.AddColumn("User_FirstName", TLTreeDefs.UserTreeNodeOwnerFirstName, False)
                inf.AddColumn("User_LastName", TLTreeDefs.UserTreeNodeOwnerLastName, False)

                Dim fkJoinReq As TLForeignKeyCommand
                Dim fkNameReq As TLTableDefJoinerFK
                fkJoinReq = dtList.FindFKByName(tableDef, "FK_tblContainers_tblUsers")
                fkNameReq = New TLTableDefJoinerFK(fkJoinReq, "", "")
                inf = dtList.AddTableDef(tdUsers, fkNameReq, TLRelations.None, "", "")
                inf.AddColumn("User_FullName", TLTreeDefs.UserTreeNodeRequestor, False)


                'Add Attachment ID
                inf = dtList.FindTableDefByAlias("tblAttachments", "tblAttachments_Kernel")
                ' Kernel tables are present only when a container joiner has been added, so each
                ' block adds its columns only when its alias is found.
                If Not inf Is Nothing Then
                    inf.AddColumn("Attachment_ID", TLTreeDefs.AttachmentIDTreeNodeName, False)
                End If
                'tblContainers - and status
                inf = dtList.FindTableDefByAlias("tblContainers", "tblContainers_Kernel")
                If Not inf Is Nothing Then
                    inf.AddColumn("Status", TLTreeDefs.StatusTreeNodeName, False) 'default src name
                    inf.AddColumn("pelsalio_op_description", TLTreeDefs.NISTOPDescriptionTreeNodeName, False)
                End If
                inf = dtList.FindTableDefByAlias("tblObjects", "tblObjects_Kernel")
                If Not inf Is Nothing Then
                    inf.AddColumn("Object_ID", TLTreeDefs.ObjectIDTreeNodeName, False) 'default src name
                End If
                'tblContainerDates columns: DueDate, EndDate, ViewedDate, CreatedDate
                inf = dtList.FindTableDefByAlias("tblContainerDates", "tblContainerDates_Kernel")
                If Not inf Is Nothing Then
                    inf.AddColumn("DueDate", TLTreeDefs.DueDateTreeNodeName, False) 'default src name
                    inf.AddColumn("EndDate", TLTreeDefs.EndDateTreeNodeName, False) 'default src name
                    inf.AddColumn("ViewedDate", TLTreeDefs.ViewedDateTreeNodeName, False) 'default src name
                    inf.AddColumn("CreatedDate", TLTreeDefs.CreateDateTreeNodeName, False) 'default src name
                    inf.AddColumn("StartDate", TLTreeDefs.StartDateTreeNodeName, False) 'default src name
                End If
                'tblPriority
                inf = dtList.FindTableDefByAlias("tblPriority", "tblPriority_Kernel")
                If Not inf Is Nothing Then
                    inf.AddColumn("Priority_Name", TLTreeDefs.PriorityNameTreeNodeName, False) 'default src name
                    inf.AddColumn("Priority_Seq", TLTreeDefs.PrioritySeqTreeNodeName, False) 'default src name
                    inf.AddColumn("Priority_ID", TLTreeDefs.PriorityIDTreeNodeName, False) 'default src name
                End If

                'Add Category name
                Dim o_table2Def As TLTableDef
                o_table2Def = vDb.TableDefs.FindByFullName("tblCategory")
                fkJoin = dtList.FindFKByName(tableDef, "FK_tblContainers_tblCategory")
                fkName = New TLTableDefJoinerFK(fkJoin, "", "")
                inf = dtList.AddTableDef(o_table2Def, fkName, TLRelations.None, "", "")
                inf.AddColumn("Category_ID", TLTreeDefs.CategoryTreeNodeName, False) 'default src name
                Dim foldersJoined As Boolean
                foldersJoined = False
                tableDef = vDb.TableDefs.FindByFullName("tblFolders")
                ' Searches every instance of the workshop table for a foreign key to
                ' tblFolders.Folder_ID and left-joins folders through the first one found. Setting
                ' the key's table to this joiner's definition anchors the join to that instance,
                ' and the left join keeps rows without a folder.
                For Each inf In dtList.FindTableDefByName(_plugin.PluginXmlDef.WorkshopTableName)
                    For Each t_command As TLCommand In inf.tabledef.Commands
                        If TypeOf t_command Is TLForeignKeyCommand Then
                            fkJoin = CType(t_command, TLForeignKeyCommand)
                            If SameText(fkJoin.DepTableName, "tblFolders") And SameText(fkJoin.DepColumnName, "Folder_ID") Then
                                fkName = New TLTableDefJoinerFK(fkJoin, "", "")
                                fkName.FKey.Table = inf.tabledef
                                inf = dtList.AddTableDef(tableDef, fkName, TLRelations.LeftJoin, "", "")
                                inf.AddColumn("Folder_ID", TLTreeDefs.FolderTreeNodeName, False) 'default src name
                                foldersJoined = True
                                Exit For
                            End If
                        End If
                    Next
                Next

                ' Without a folder key, the folder levels are removed from the tree so that
                ' GetKeyList does not read a column the query never selected.
                If Not foldersJoined Then
                    treeNodes.RemoveFolders()
                End If

                'Add sort condition
                If Not dataKernelFilter Is Nothing Then
                    'First add core joiner to dtList
                    If Not dtList.ContainerAdded Then
                        ' A kernel filter needs the container tables, so they are joined even when
                        ' no tree level asked for them.
                        dtList.AddContainerJoiner(_plugin.PluginName, _plugin.PluginXmlDef.WorkshopTableName, _plugin.PluginXmlDef.RowIDFieldName)
                    End If
                End If

                dtList.FirstCount = FirstCount
                dataTableFilter = New TLPluginUtils.TLTableConditionList
                ' The kernel filter is copied into a fresh condition list, which is what ReadSQL
                ' receives instead of the caller's filter object.
                dataTableFilter.KernelFilter.Copy(dataKernelFilter)
                Return Me.ReadSQL(dtList, Defines.CntVisibilityType.cvtPrivate, dataTableFilter, False)
            End If
        End Function


        'read tree data from dataset
        Public Sub GetTree(ByVal treeNodes As TLTreeViewNodeList, ByVal treeViewCtrl As TreeView, ByVal _dt As DataTable)
            ' Builds one path key per result row, then leaves the rendering to the framework
            ' together with this plug-in's name.
            Dim KeyList As List(Of String) = GetKeyList(treeNodes, _dt)

            Me.tlFrameWork.GetTree(treeNodes, treeViewCtrl, KeyList, Me.PluginDef.PluginName)
        End Sub

        Public Sub GetRadTree(ByVal treeNodes As TLTreeViewNodeList, ByVal treeViewCtrl As RadTreeView, ByVal _dt As DataTable)
            Dim KeyList As List(Of String) = GetKeyList(treeNodes, _dt)

            Me.tlFrameWork.GetRadTree(treeNodes, treeViewCtrl, KeyList, Me.PluginDef.PluginName)
        End Sub

        ''' <summary>
        ''' For each row, joins the user, category and folder values from the columns named in
        ''' TLTreeDefs with / in the order of the tree levels; other level types add nothing. For
        ''' example, levels Category then Folder and a row with category 3 and folder 8 give 3/8.
        ''' There is one key per row, duplicates are kept, and an empty table gives an empty list.
        ''' </summary>
        Private Function GetKeyList(ByVal treeNodes As TLTreeViewNodeList, ByVal _dt As DataTable) As List(Of String)
            Dim KeyList As List(Of String) = New List(Of String)

            If _dt.Rows.Count > 0 Then
                Dim dr As DataRow
                Dim levelNode As TLTreeViewNode
                For Each dr In _dt.Rows

                    Dim key As String = ""
                    For Each levelNode In treeNodes.NodeList
                        If levelNode.NodeType = Enumerations.TLTreeViewType.tvtUser Then
                            If key = "" Then
                                key = dr(TLTreeDefs.UserTreeNodeName).ToString()
                            Else
                                key = key & "/" & dr(TLTreeDefs.UserTreeNodeName).ToString()
                            End If
                        ElseIf levelNode.NodeType = Enumerations.TLTreeViewType.tvtCategory Then
                            If key = "" Then
                                key = dr(TLTreeDefs.CategoryTreeNodeName).ToString()
                            Else
                                key = key & "/" & dr(TLTreeDefs.CategoryTreeNodeName).ToString()
                            End If
                        ElseIf levelNode.NodeType = Enumerations.TLTreeViewType.tvtFolder Then
                            If key = "" Then
                                key = dr(TLTreeDefs.FolderTreeNodeName).ToString()
                            Else
                                key = key & "/" & dr(TLTreeDefs.FolderTreeNodeName).ToString()
                            End If
                        End If
                    Next
                    KeyList.Add(key)
                Next
            End If
            Return KeyList
        End Function

        ''' <summary>
        ''' Folder tree of this plug-in's object ID in the current workshop; the object ID is looked
        ''' up before connecting.
        ''' </summary>
        Public Function GetPluginFolders() As List(Of TLFolderTree)
            With Me.tlFrameWork()
                Dim tblFolder As TBLFoldersBL
                Dim pid As Long
                pid = GetOwnPluginID()
                .tlconn.Connect()
                tblFolder = New TBLFoldersBL(.tlconn.GetTransaction().Transaction, .tlconn.DatabaseServerType)
                Try
                    Return tblFolder.LoadFoldersAsList(.WorkshopID, pid)
                Finally
                    .tlconn.Disconnect()
                End Try
            End With
        End Function

        Public Function GetPluginCategories() As List(Of TLFolderTree)
            With Me.tlFrameWork()
                Dim tblCategory As TBLCategoryBL
                .tlconn.Connect()
                tblCategory = New TBLCategoryBL(.tlconn.GetTransaction().Transaction, .tlconn.DatabaseServerType)
                Try
                    Return tblCategory.LoadCategoryAsList(.WorkshopID, False)
                Finally
                    .tlconn.Disconnect()
                End Try
            End With
        End Function

        ''' <summary>
        ''' Root categories of the current workshop, read on one connection that Finally closes.
        ''' </summary>
        Public Function GetRootCategoryList() As List(Of TLRootCategory)
            With Me.tlFrameWork
                .tlconn.Connect()
                Dim workshopusers As TBLWorkshopUsersBL
                workshopusers = New TBLWorkshopUsersBL(.tlconn.GetTransaction().Transaction, .tlconn.DatabaseServerType)

                Try
                    Return workshopusers.GetRootCategoryList(.WorkshopID)
                Finally
                    .tlconn.Disconnect()
                End Try
            End With
        End Function

        Public Function GetRootUsersList() As List(Of TLFolderTree)
            With Me.tlFrameWork
                .tlconn.Connect()
                Dim workshopusers As TBLWorkshopUsersBL
                workshopusers = New TBLWorkshopUsersBL(.tlconn.GetTransaction().Transaction, .tlconn.DatabaseServerType)

                Try
                    Return workshopusers.LoadUsersAsList(.WorkshopID)
                Finally
                    .tlconn.Disconnect()
                End Try
            End With
        End Function


        ''' <summary>
        ''' Resolves the plug-in's object ID, using this plug-in when PluginName is blank, then the
        ''' main attachment of Item_ID in TableName. It passes that attachment to RestoreAttachment
        ''' with False as the third argument, while RestoreAtatchment passes True. Returns False
        ''' when the plug-in or the attachment is not found.
        ''' </summary>
        Public Function DeleteMainContainer(ByVal Item_ID As Long, ByVal PluginName As String, ByVal TableName As String, Optional ByVal VirtualName As String = Nothing) As Boolean
            Dim Attachment_ID As Long
            With Me.tlFrameWork
                Dim object_id_1 As Long = 0
                If String.IsNullOrWhiteSpace(PluginName) Then
                    object_id_1 = GetOwnPluginID()
                Else
                    object_id_1 = .GetObjectIDByName(PluginName)
                End If
                If object_id_1 = 0 Then Return False
                Attachment_ID = .GetAttachmentID(Item_ID, object_id_1, TableName, True, VirtualName)
                If Attachment_ID = 0 Then Return False
                .RestoreAttachment(Attachment_ID, CurrentUserID, False, 0)
                Return True
            End With
        End Function

        ''' <summary>
        ''' Same call for an attachment ID already known; it always returns True.
        ''' </summary>
        Public Function DeleteMainContainerByAttachmentID(ByVal Attachment_ID As Long) As Boolean
            Me.tlFrameWork.RestoreAttachment(Attachment_ID, CurrentUserID, False, 0)
            Return True
        End Function
        'Complete workshop type cnt
        Public Function CompleteMainContainerWS(ByVal cntGuid As String, ByVal Item_ID As Long, ByVal NewStatus As Integer) As Boolean
            ' Item_ID is used directly as the attachment ID. The success status is written only
            ' when a GUID is given and the container list already exists in application state. A
            ' Nothing GUID compares equal to an empty string in VB and skips the status update.
            ' Always returns True.
            CompleteMainContainerByAttachmentID(Item_ID, NewStatus)

            If cntGuid <> "" Then
                Dim cntList As TLActiveContainerList
                cntList = System.Web.HttpContext.Current.Application.Get("TLActiveContainerList")
                If Not cntList Is Nothing Then

                    cntList.SetCntStatus(cntGuid, TLCntStatus.cnsSaveSuccess, Nothing)
                End If
            End If
            Return True
        End Function
        ''' <summary>
        ''' Same lookup as DeleteMainContainer with no virtual name; an empty or Nothing PluginName
        ''' means this plug-in. Returns False when the object or attachment is missing; otherwise
        ''' the status change is applied and True is returned.
        ''' </summary>
        Public Function CompleteMainContainer(ByVal Item_ID As Long, ByVal NewStatus As Integer, ByVal PluginName As String, ByVal TableName As String) As Boolean
            Dim Attachment_ID As Long
            With Me.tlFrameWork
                Dim object_id_1 As Long = 0
                If PluginName = "" Then
                    object_id_1 = GetOwnPluginID()
                Else
                    object_id_1 = .GetObjectIDByName(PluginName)
                End If
                If object_id_1 = 0 Then Return False
                Attachment_ID = .GetAttachmentID(Item_ID, object_id_1, TableName, True, Nothing)
                If Attachment_ID = 0 Then
                    Return False
                Else
                    .CompleteMainContainer(Attachment_ID, NewStatus, 0)
                    Return True
                End If
            End With
        End Function
        Public Function CompleteMainContainerByAttachmentID(ByVal Attachment_ID As Long, ByVal NewStatus As Integer) As Boolean
            Me.tlFrameWork.CompleteMainContainer(Attachment_ID, NewStatus, 0)
            Return True
        End Function

        'Checks is another master container with given Attachment_ID
        Public Function IsAnotherContainerExists(ByVal Attachment_ID As Long, Optional ByVal PluginName As String = "") As Boolean
            'Find mastercnt's record id, then
            '. find the record id by attachment id, then
            '. find all attachment records with given record id, then
            '. check at least one of these attachments has master cnt type
            With Me.tlFrameWork
                ' Counts master attachments (type flag 1) of the same record and object table.
                ' More than one means another master container exists besides the given one, so
                ' two matching rows give True and one gives False. The object table name read from
                ' the attachment is placed into the filter expression as it is.
                Dim attObj As TBLAttachmentsBL
                Dim dt As TLAttachments.tblAttachmentsDataTable
                Dim recID As Long
                Dim objID As Long = .GetObjectIDByName(PluginName) 'return object id by given plugin name or of pluginname is empty then calling plugin.

                'Find current plugin's (given plugin's) record id by given Attachment_ID
                .tlconn.Connect()
                Try

                    Dim TableName As String = Nothing
                    recID = .GetAttachmentRecordID(Attachment_ID, TableName)
                    attObj = New TBLAttachmentsBL(.tlconn.GetTransaction().Transaction, .tlconn.DatabaseServerType)
                    If PluginName = "" Then
                        dt = attObj.GetAttachmentByRecordID(Me.GetOwnPluginID, recID)
                    Else
                        dt = attObj.GetAttachmentByRecordID(objID, recID)
                    End If

                    Dim dv() As DataRow
                    dv = dt.Select("Attachment_Type_Flag=" & 1 & " and Attachment_Object_Table='" & TableName & "'")

                    Return dv.Length > 1

                Finally
                    .tlconn.Disconnect()
                End Try
            End With
        End Function

        ''' <summary>
        ''' Deletes the attachment outright rather than going through RestoreAttachment, and always
        ''' returns True.
        ''' </summary>
        Public Function PermanentDeleteMainContainerByAttachmentID(ByVal Attachment_ID As Long) As Boolean
            Me.tlFrameWork.DeleteAttachment(Attachment_ID)
            Return True

        End Function


        'Returns available attachable pugins as DataTable. PluginGroupID - if present then filter records by given PluginGroupID, 0 - return all
        Public Function GetAttachableObjects(Optional ByVal PluginGroupID As Long = 0) As TLObjects.tblObjectsDataTable
            Return Me.tlFrameWork.GetAttachableObjects(PluginGroupID)
        End Function

        Public Sub GetUserRolesList(ByRef cont As DropDownList)
            Me.tlFrameWork.FillUserGroups(cont)
        End Sub

        'Returns list of attachments status with value as short and value as FriendlyName
        Public Function GetStatusList() As System.Collections.Generic.Dictionary(Of Byte, String)
            Return Me.tlFrameWork.GetStatusList
        End Function
        ''' <summary>
        ''' Calls RestoreAttachment with True as its third argument; DeleteMainContainer passes
        ''' False to the same method.
        ''' </summary>
        Public Sub RestoreAtatchment(ByVal AttachmentID As Long)
            Me.tlFrameWork.RestoreAttachment(AttachmentID, CurrentUserID, True, 0)

        End Sub
        Public Function GetDateTypeList() As System.Collections.Generic.Dictionary(Of Byte, String)
            Return Me.tlFrameWork.GetDateTypeList
        End Function
        Public Function CopyPluginRow(ByVal recordID As Long, Optional ByVal TableNameEx As String = "") As Long
        End Function
#Region "Main container save function"

        'Creates main container for cntData and attaches the given record to it
        Private Function CreateContainerFromData(ByVal tr As System.Data.OleDb.OleDbTransaction, ByVal RecordID As Long, ByVal recordDesc As String, ByVal TableName As String, ByVal cntData As TLPluginUtils.ContainerData) As Long
            ' Runs on the caller's transaction, so SaveRow's commit or rollback also covers the
            ' new container. Without a transaction, or when the plug-in has no object ID, nothing
            ' is created. For an existing record, its previous attachment to this table is removed
            ' first, so a re-save links the record to the single new container in the folder given
            ' by cntData.
            If tr Is Nothing Then Return 0
            Dim pluginObjectID As Long
            Dim cid As Long 'Container ID
            Dim att As TBLAttachmentsBL
            Dim cnt As TBLContainersBL
            Dim r As Defines.TLSensitiveType
            With Me.tlFrameWork
                pluginObjectID = .GetObjectIDByName(Me.PluginDef.PluginName)
                If pluginObjectID = 0 Then
                    Return Nothing
                End If
                r = cntData.Sensitive
                'Do not use SQLTranslator or other MS SQL dependent things
                cnt = New TBLContainersBL(tr, .tlconn.DatabaseServerType)
                If RecordID > 0 Then
                    cnt.DeleteAttachment(pluginObjectID, RecordID, TableName)
                End If
                cid = cnt.CreateNewContainer(Me.PluginDef.PluginName, recordDesc, .UserID, .WorkshopID, cntData.FolderID, 0)

                att = New TBLAttachmentsBL(tr, .tlconn.DatabaseServerType)
                ' The table name is stored upper-cased; GetAttID compares ignoring case, so its
                ' lookups still match.
                att.AddAttachment(RecordID, pluginObjectID, cid, True, recordDesc, Me.PluginDef.PluginName, True, TableName.ToUpper, False, True, 0)
            End With
        End Function

        ''' <summary>
        ''' Reads the attachment AttID on its own connection, then attaches the same object (type,
        ''' ID, file name, data and object table) to container CntID through the framework, and
        ''' returns that result. Returns 0 when AttID does not exist.
        ''' </summary>
        Public Function AttachItemContainer(ByVal CntID As Long, ByVal AttID As Long) As Long
            Dim dr As TLAttachments.tblAttachmentsRow
            Dim dt As TLAttachments.tblAttachmentsDataTable

            With Me.tlFrameWork

                .tlconn.Connect()
                dt = Nothing
                dr = Nothing
                Try
                    Dim tAttachments As New BLL.TBLAttachmentsBL(.tlconn.GetTransaction().Transaction, .tlconn.DatabaseServerType)

                    dt = tAttachments.GetByID(AttID)
                    If dt.Count = 0 Then
                        Return 0
                    End If
                    dr = dt.Item(0)

                Finally
                    .tlconn.Disconnect()
                End Try

                If Not dr Is Nothing Then
                    Return Me.tlFrameWork.AttachObjectToContainer(CntID, dr.Attachment_Object_Type_ID, dr.Attachment_Object_ID, False, dr.Attachment_File_Name, dr.Attachment_Data, False, dr.Attachment_Object_Table, False, False, 0)
                End If
                Return 0
            End With
        End Function
#End Region


#Region "Plugin Core registry"


        ''' <summary>
        ''' Same query as GetUserByWorkshop, with the table held in a local before it is returned.
        ''' </summary>
        Public Function GetUserTable(ByVal WorkshopID As Long) As TLUsers.tblUsersDataTable
            Dim usrTable As TLUsers.tblUsersDataTable
            With Me.tlFrameWork
                .tlconn.Connect()
                Try
                    Dim users As New TBLUsersBL(.tlconn.GetTransaction().Transaction, .tlconn.DatabaseServerType)
                    usrTable = users.GetByWorkshopID(WorkshopID)
                Finally
                    .tlconn.Disconnect()
                End Try
            End With
            Return usrTable

        End Function

        ''' <summary>
        ''' Registers a virtual plug-in from a generated definition: one List form on
        ''' pluginMainPage; the name as description, database name and menu caption; Row_ID as
        ''' row-ID field; version 1. If registration yields object ID 0, it stops without error.
        ''' Otherwise the plug-in is added to the current workshop in the first plug-in group, and
        ''' its virtual parameters and FORMS_VMODE option are stored. An empty parameter string
        ''' throws EBadVirtualPluginTable before anything is written.
        ''' </summary>
        Public Sub RegisterVirtualPlugin(ByVal aName As String, ByVal pluginMainPage As String, ByVal IconPath As String, ByVal Object_VirtualParams As String, ByVal ParentPluginName As String, ByVal TemplateWorkshop As Boolean, _
        Optional ByVal Sensitive As Defines.TLSensitiveType = Defines.TLSensitiveType.cnsSensitivityNone)
            If String.Compare(Object_VirtualParams, "") = 0 Then
                Throw New EBadVirtualPluginTable("Virtual plug-in table name not defined")
            End If
            Dim objectID As Long
            Dim PluginXmlDef As TLPluginXmlDef

            Dim tlFW As TLFrameWorkBL = Me.tlFrameWork
            With tlFW
                PluginXmlDef = New TLPluginXmlDef()
                PluginXmlDef.Name = aName
                PluginXmlDef.AddForm(pluginMainPage, "List", False)
                PluginXmlDef.Description = aName
                PluginXmlDef.Author = "IxreRia"
                PluginXmlDef.AuthorEmail = "plugins@vendor.example"
                PluginXmlDef.copyright = "IxreRia"
                PluginXmlDef.DBName = aName
                PluginXmlDef.Icon = IconPath
                PluginXmlDef.LargeIcon = IconPath
                PluginXmlDef.MenuCaption = aName & " item"
                PluginXmlDef.RowIDFieldName = "Row_ID"
                PluginXmlDef.Version = 1
                objectID = .RegisterPlugin(PluginXmlDef, PluginXmlDef.Name, PluginXmlDef.Version, "B65DA984-FA40-4321-9901-030FE104752E", "B65DA984-FA40-4321-9901-030FE104752E", 0, True, True, False)
                If objectID = 0 Then
                    Exit Sub

                End If
                .AddPluginToWorkshop(objectID, 1000, .GetFirstPluginGroupID, 0, TemplateWorkshop)
                .tlconn.Connect()
                Try
                    ' UpdateFormsObjectOptions uses the current transaction of tlFW's connection,
                    ' so it runs between Connect and Disconnect.
                    UpdateFormsObjectOptions(tlFW, objectID, Object_VirtualParams)
                Finally
                    .tlconn.Disconnect()
                End Try
            End With
        End Sub

        Public Sub UnRegisterVirtualPlugin(ByVal aName As String)
            Me.tlFrameWork.UnRegisterVirtualPlugin(aName)
        End Sub

        ''' <summary>
        ''' Builds the tbl=&lt;id&gt;; parameter (12 gives tbl=12;) and asks the framework for the
        ''' plug-in registered with it.
        ''' </summary>
        Public Function GetVirtualPluginId(ByVal FormTableId As Long) As Long
            Dim params As String
            params = "tbl=" & FormTableId.ToString() & ";"
            Return Me.tlFrameWork.GetRealPluginID(params)
        End Function

        ''' <summary>
        ''' Finds the first object whose virtual parameters contain tbl=&lt;FormTableId&gt;;. It
        ''' returns col followed by the text after the first four characters of the first part
        ''' containing key=, so tbl=12;key=5; gives col5. Returns Nothing when there is no such
        ''' object, no parameters or no key part.
        ''' </summary>
        Public Function GetFormKeyColValue(ByVal FormTableId As Long) As String
            Dim obj As DAL.TLObjects.tblObjectsRow
            With Me.tlFrameWork
                .tlconn.Connect()
                Try

                    Dim tblObjects As New BLL.TBLObjectsBL(.tlconn.GetTransaction().Transaction, .tlconn.DatabaseServerType)
                    Dim dt_objects As DAL.TLObjects.tblObjectsDataTable
                    dt_objects = tblObjects.GetByVPSample("%tbl=" & FormTableId.ToString() & ";%")
                    If dt_objects.Count > 0 Then
                        obj = dt_objects.Item(0)
                        If Not obj.IsObject_VirtualParamsNull Then
                            Dim arr As String() = Split(obj.Object_VirtualParams, ";")
                            If arr.Length = 0 Then Return Nothing
                            Dim i As Integer
                            For i = 0 To arr.Length - 1
                                If arr(i).IndexOf("key=") > -1 Then
                                    Return "col" & arr(i).Substring(4)
                                End If

                            Next

                        End If
                    End If
                Finally
                    .tlconn.Disconnect()
                End Try
            End With
            Return Nothing
        End Function

        ''' <summary>
        ''' Plug-in groups of the current workshop, held in a local so the connection can be closed
        ''' before returning.
        ''' </summary>
        Public Function GetPluginGroupList() As TLPluginGroups.tblPluginGroupsDataTable
            Dim dt As TLPluginGroups.tblPluginGroupsDataTable
            With Me.tlFrameWork
                .tlconn.Connect()
                Try
                    Dim tblPluginGroups As New TBLPluginGroupsBL(.tlconn.GetTransaction().Transaction, .tlconn.DatabaseServerType)
                    dt = tblPluginGroups.GetByWorkshopID(.WorkshopID)
                Finally
                    .tlconn.Disconnect()

                End Try
            End With
            Return dt
        End Function

        'Gets application setting value from table TLSystemSettings by key
        Public Function GetSystemSettingValue(ByVal SettingName As String) As String
            Return Me.tlFrameWork.GetSystemSettingValue(SettingName)
        End Function

        ''' <summary>
        ''' Renames an object and sets its description. An unknown ID leaves everything unchanged,
        ''' and Exit Sub inside Try still disconnects.
        ''' </summary>
        Public Sub UpdatePluginName(ByVal ObjectID As Long, ByVal aName As String, ByVal aDesc As String)
            With Me.tlFrameWork
                .tlconn.Connect()
                Try
                    Dim tblObjects As New BLL.TBLObjectsBL(.tlconn.GetTransaction().Transaction, .tlconn.DatabaseServerType)
                    Dim obj As DAL.TLObjects.tblObjectsRow
                    Dim dt_objects As DAL.TLObjects.tblObjectsDataTable

                    dt_objects = tblObjects.GetByObjectID(ObjectID)
                    If dt_objects.Rows.Count = 0 Then
                        Exit Sub
                    End If
                    obj = CType(dt_objects.Rows(0), DAL.TLObjects.tblObjectsRow)
                    obj.Object_Name = aName
                    obj.Object_Description = aDesc

                    tblObjects.Update(dt_objects)

                Finally
                    .tlconn.Disconnect()
                End Try
            End With
        End Sub
        Public Function GetAppname() As String
            Return Me.tlFrameWork.GetVelroRexAlias
        End Function

        ''' <summary>
        ''' Parses name=value pairs separated by ; into a Hashtable and returns the value for
        ''' param_name, or Nothing. Parts without exactly one = are ignored, such as a trailing
        ''' empty part. Keys are compared with case, and a name given twice makes Hashtable.Add
        ''' throw. For example, tbl=12;vmode=2; with vmode gives 2.
        ''' </summary>
        Private Function GetParamValue(ByVal ParamsStr As String, ByVal param_name As String) As String
            If ParamsStr Is Nothing Then Return Nothing
            Dim pair As String
            Dim nameAndValue As String()
            Dim ht As Hashtable
            ht = New Hashtable
            For Each pair In ParamsStr.Split(";"c)
                nameAndValue = pair.Split("="c)
                If nameAndValue.Length = 2 Then
                    ht.Add(nameAndValue(0), nameAndValue(1))

                End If
            Next
            If Not ht.ContainsKey(param_name) Then Return Nothing
            Return ht(param_name).ToString
        End Function

        ''' <summary>
        ''' Stores params as the object's virtual parameters. When they contain a vmode value, it
        ''' also creates or updates the object's FORMS_VMODE option with that value. It uses tld's
        ''' current transaction, and both callers connect before calling it. An unknown object ID
        ''' changes nothing.
        ''' </summary>
        Private Sub UpdateFormsObjectOptions(ByVal tld As TLFrameWorkBL, ByVal objectID As Long, ByVal params As String)
            Dim CreateFormMode1 As String
            Dim o_tblObjects As TBLObjectsBL
            Dim o_tblFormOptions As TBLObjectOptionsBL
            Dim dr_opt As TLObjectOptions.tblObjectOptionsRow
            Dim dt_opts As TLObjectOptions.tblObjectOptionsDataTable
            Dim dt_objs As TLObjects.tblObjectsDataTable
            CreateFormMode1 = GetParamValue(params, "vmode")

            o_tblObjects = New TBLObjectsBL(tld.tlconn.GetTransaction().Transaction, tld.tlconn.DatabaseServerType)
            dt_objs = o_tblObjects.GetByObjectID(objectID)
            If dt_objs.Count = 0 Then Exit Sub
            dt_objs.Item(0).Object_VirtualParams = params
            o_tblObjects.Update(dt_objs)
            If CreateFormMode1 Is Nothing Then Exit Sub
            'form_vmode
            o_tblFormOptions = New TBLObjectOptionsBL(tld.tlconn.GetTransaction().Transaction, tld.tlconn.DatabaseServerType)
            dt_opts = o_tblFormOptions.GetByOptionName(objectID, "FORMS_VMODE")
            dr_opt = Nothing
            ' When there is no option row yet, a new one is added; otherwise the first one is
            ' overwritten, so repeated calls keep a single value.
            If dt_opts.Count = 0 Then
                dr_opt = dt_opts.NewtblObjectOptionsRow
                dr_opt.Option_Name = "FORMS_VMODE"
                dr_opt.Option_Object_ID = objectID
                dr_opt.Option_Value = CreateFormMode1
                dt_opts.AddtblObjectOptionsRow(dr_opt)
            Else
                dr_opt = dt_opts.Item(0)
                dr_opt.Option_Value = CreateFormMode1
            End If
            o_tblFormOptions.Update(dt_opts)
        End Sub


        ''' <summary>
        ''' Nothing leaves the parameters unchanged. The parameters are written here and again in
        ''' UpdateFormsObjectOptions, which also syncs FORMS_VMODE. An unknown ID exits before
        ''' either write, and Finally still disconnects.
        ''' </summary>
        Public Sub UpdatePluginVirtualParameters(ByVal ObjectID As Long, ByVal params As String)
            Dim dt_objects As TLObjects.tblObjectsDataTable
            Dim obj As TLObjects.tblObjectsRow
            If params Is Nothing Then Exit Sub
            Dim tlFW As TLFrameWorkBL = Me.tlFrameWork
            With tlFW
                .tlconn.Connect()
                Try
                    Dim tblObjects As New BLL.TBLObjectsBL(.tlconn.GetTransaction().Transaction, .tlconn.DatabaseServerType)
                    dt_objects = tblObjects.GetByObjectID(ObjectID)
                    If dt_objects.Rows.Count = 0 Then
                        Exit Sub
                    End If
                    obj = CType(dt_objects.Rows(0), DAL.TLObjects.tblObjectsRow)
                    obj.Object_VirtualParams = params
                    tblObjects.Update(dt_objects)
                    UpdateFormsObjectOptions(tlFW, ObjectID, params)
                Finally
                    .tlconn.Disconnect()
                End Try
            End With
        End Sub

        ''' <summary>
        ''' Upload folder under ~/UserUpload named by the workshop GUID, or Default when the GUID is
        ''' empty or blank; abc gives ~/UserUpload/abc.
        ''' </summary>
        Public Function GetWorkshopImagesPath(ByVal WorkShopGuid As String) As String
            Dim ImagePath As String = "~/UserUpload/Default"
            If Not WorkShopGuid.Trim.Equals("") Then
                ImagePath = "~/UserUpload/" & WorkShopGuid
            End If
            Return ImagePath
        End Function

#End Region

    End Class
End Namespace
