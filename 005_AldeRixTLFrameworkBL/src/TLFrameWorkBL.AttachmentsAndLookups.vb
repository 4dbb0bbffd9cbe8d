' Provides attachment, container and lookup-table services on top of the TBL*BL business classes,
' plus direct OleDb queries against the database plugin's prefixed tables. Most public methods
' open tlconn, build their business objects on its current transaction, and disconnect in Finally.
' GetExistingContainer, UpdateContainer and InsertDBLookupData instead expect the caller to have
' connected already. Several methods parse an object's virtual parameters, a semicolon-separated
' list of name=value pairs, to find a data table's key column. Database-plugin attachments carry a
' table name such as TBL12: the text after its first three characters is the numeric table ID,
' used both for tbl12 table names and for tbl=12 parameter searches.
Imports AldeRix.TLFrameworkBL.DAL
Imports System.IO.Compression
Imports System.Linq
Imports AldeRix.TLDBUtils
Imports System.Web
Imports System.IO
Imports AldeRix.TLPluginUtils
Imports AldeRix.TLFrameworkBL.BLL
Imports ICSharpCode.SharpZipLib.Zip
Imports AldeRix.TLFrameworkBL.DAL.tlDB
Imports AldeRix.TLFrameworkBL.DAL.TLDBObjects
Imports AldeRix.TLFrameworkBL.DAL.TLLookup
Imports AldeRix.TLFrameworkBL.DAL.TLContainers
Imports AldeRix.TLFrameworkBL.DAL.TLObjects
Imports AldeRix.TLFrameworkBL.DAL.TLObjectTypes
Imports AldeRix.TLFrameworkBL.DAL.TLVersion
Imports AldeRix.TLFrameworkBL.DAL.TLStructure
Imports AldeRix.TLFrameworkBL.DAL.TLAttachments
Imports AldeRix.TLFrameworkBL.DAL.TLHistory
Imports AldeRix.TLFrameworkBL.DAL.TLDBCnt
Imports AldeRix.TLFrameworkBL.DAL.TLDBCntTxt

Partial Public Class TLFrameWorkBL
    ''' <summary>
    ''' Returns whatever TBLObjectsBL.GetObjectIcon yields for the object name, inside its own
    ''' connect/disconnect pair.
    ''' </summary>
    Public Function GetPluginDefaultIcon(ObjectName As String) As String
        tlconn.Connect()
        Try
            Dim BL As New BLL.TBLObjectsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            Return BL.GetObjectIcon(ObjectName)
        Finally
            tlconn.Disconnect()
        End Try
    End Function

    ''' <summary>
    ''' Both ByRef outputs are reset before the lookup, so a missing object leaves the caller with
    ''' an empty name and version 0 rather than their previous values.
    ''' </summary>
    Public Sub GetObjectNameByID(ObjectID As Long, ByRef ObjectName As String, ByRef ObjectVersion As Integer)
        tlconn.Connect()
        Try
            ObjectName = ""
            ObjectVersion = 0
            Dim objectsBL As New BLL.TBLObjectsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            Dim tbl As TLObjects.tblObjectsDataTable = objectsBL.GetByObjectID(ObjectID)
            If tbl.Count = 0 Then Exit Sub
            Dim row = tbl(0)
            ObjectName = row.Object_Name
            ObjectVersion = row.Object_Version
        Finally
            tlconn.Disconnect()
        End Try

    End Sub


    ''' <summary>
    ''' Returns the raw virtual-parameter string of the object; callers such as GetFormValue split
    ''' it into name=value pairs themselves.
    ''' </summary>
    Public Function GetObjectVirtualParamsByID(ByVal ObjectID As Long) As String
        tlconn.Connect()
        Try
            Dim BL As New BLL.TBLObjectsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            Return BL.GetObjectVirtualParams(ObjectID)
        Finally
            tlconn.Disconnect()
        End Try
    End Function

    ''' <summary>
    ''' An ID of 0 short-circuits to Nothing without touching the database. Otherwise the attachment
    ''' is first resolved to its real object, which may itself be 0 when the attachment has no type.
    ''' </summary>
    Public Function GetObjectVirtualParamsByAttachmentID(ByVal AttachmentID As Long) As String
        If AttachmentID = 0 Then Return Nothing
        Dim ObjectID As Long = GetRealObjectIDByAttachmentID(AttachmentID)
        Return GetObjectVirtualParamsByID(ObjectID)
    End Function

    ''' <summary>
    ''' Resolves an attachment to the object that really describes it. Usually this is the
    ''' attachment's object type ID. For database-plugin attachments with a table name, it is
    ''' instead the object whose virtual parameters name that table. Returns 0 when the attachment,
    ''' its type or the type's object row is missing.
    ''' </summary>
    Public Function GetRealObjectIDByAttachmentID(ByVal AttachmentID As Long) As Long
        If AttachmentID = 0 Then Return 0
        Dim AttachmentObjectTable As String = ""
        Dim AttachmentObjectTypeID As Long = 0

        tlconn.Connect()
        Try
            Dim TBLAttachments As New BLL.TBLAttachmentsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            Dim atchItem As TLAttachments.tblAttachmentsDataTable = TBLAttachments.GetByID(AttachmentID)
            If atchItem.Rows.Count > 0 Then
                With CType(atchItem.Rows(0), tblAttachmentsRow)
                    AttachmentObjectTypeID = .Attachment_Object_Type_ID
                    If Not .IsAttachment_Object_TableNull Then AttachmentObjectTable = .Attachment_Object_Table
                End With
            End If
            ' A zero type ID means there is no object to resolve, so the method stops before
            ' querying tblObjects.
            If AttachmentObjectTypeID = 0 Then Return 0

            Dim objectsBL As New BLL.TBLObjectsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            Dim tbl As TLObjects.tblObjectsDataTable = objectsBL.GetByObjectID(AttachmentObjectTypeID)
            If tbl.Count = 0 Then Return 0
            ' This comparison is case-sensitive, so only an object named exactly TLDatabasePlugin
            ' takes the table-based path.
            If Not String.Equals(tbl(0).Object_Name, "TLDatabasePlugin") Then Return AttachmentObjectTypeID
            If String.IsNullOrWhiteSpace(AttachmentObjectTable) Then Return AttachmentObjectTypeID

            ' The table name's first three characters are dropped to get its number; for example,
            ' TBL12 yields the pattern %tbl=12;%. That pattern is then matched against virtual
            ' parameters containing tbl=12 followed by a semicolon.
            Dim vParams As String = String.Format("%{0}={1};%", "tbl", AttachmentObjectTable.Substring(3))
            Dim databaseObjectsBL As New BLL.TBLObjectsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            Dim tblDBObjects As TLObjects.tblObjectsDataTable = databaseObjectsBL.GetByVPSample(vParams)
            ' When no object carries that table in its parameters, the method falls back to the
            ' plugin's own type ID rather than 0.
            If tblDBObjects.Count = 0 Then Return AttachmentObjectTypeID
            Return tblDBObjects(0).Object_ID

        Finally
            tlconn.Disconnect()
        End Try
    End Function


    ''' <summary>
    ''' Prefers the item caption when it is present and not blank after trimming, otherwise the
    ''' description. Returns Nothing only when no object row exists.
    ''' </summary>
    Public Function GetObjectDescriptionNameByID(ByVal ObjectID As Long) As String
        tlconn.Connect()
        Try
            Dim objectsBL As New BLL.TBLObjectsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            Dim tbl As TLObjects.tblObjectsDataTable = objectsBL.GetByObjectID(ObjectID)
            If tbl.Rows.Count > 0 Then
                With CType(tbl.Rows(0), TLObjects.tblObjectsRow)
                    If Not .IsObject_ItemCaptionNull AndAlso .Object_ItemCaption.Trim <> String.Empty Then Return .Object_ItemCaption
                    Return .Object_Description
                End With
            End If

        Finally
            tlconn.Disconnect()
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Reads rows of the plugin data table dtID, returning Row_id plus the key column, or every
    ''' column when bFull is set. A positive Row_Id limits the result to that single row. Returns
    ''' Nothing when dtID is 0 or the table's object has no key parameter.
    ''' </summary>
    Public Function GetFormValue(ByVal dtID As Long, ByVal Row_Id As Long, Optional ByVal bFull As Boolean = False) As DataTable
        If dtID = 0 Then Return Nothing
        tlconn.Connect()
        Dim da As OleDb.OleDbDataAdapter
        Try
            Dim DBPrefixStr As String = GetPrefix("TLDatabasePlugin")

            Dim BL As New BLL.TBLObjectsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            ' The data table's object is found by its tbl=<dtID> parameter, and then its full
            ' parameter string is read back to locate the key column.
            Dim objectId = BL.GetObjectIDByVirtualParams("tbl=" & dtID)
            Dim ObjVirtualParams As String = BL.GetObjectVirtualParams(objectId)
            Dim fullParams() As String = Split(ObjVirtualParams, ";")
            Dim params As Hashtable = New Hashtable
            For Each param In fullParams
                ' Each segment is split on "=", so key=7 gives the pair key/7. Segments with no
                ' "=", including the empty one after a trailing semicolon, are skipped. A name
                ' that appears twice makes Hashtable.Add throw.
                Dim p() = param.Split({"="c})
                If p.Length >= 2 Then
                    params.Add(p(0), p(1))
                End If
            Next
            Dim LKDBColID As String = Nothing
            If params("key") IsNot Nothing Then
                LKDBColID = params("key").ToString
            End If
            If LKDBColID Is Nothing Then
                Return Nothing
            End If
            ' Data tables are named by the plugin prefix, then tbl, then the numeric ID; the key
            ' parameter names column col<key> in that table.
            Dim cntTable As String = DBPrefixStr & "tbl" & dtID
            Dim strSelect As String = " Row_id, col" & LKDBColID
            If bFull Then strSelect = " * "
            da = Nothing
            If Row_Id > 0 Then
                da = New OleDb.OleDbDataAdapter("Select " & strSelect & " from " & cntTable & " where Row_id=" & Row_Id, tlconn.Connection)
            Else
                da = New OleDb.OleDbDataAdapter("Select " & strSelect & " from " & cntTable, tlconn.Connection)
            End If

            Dim cb As New OleDb.OleDbCommandBuilder(da)
            ' OleDb commands must be enlisted in the connection's pending transaction before they
            ' run, so the adapter's select command is given it here.
            da.SelectCommand.Transaction = tlconn.GetTransaction().Transaction

            Dim dt As New DataTable
            da.Fill(dt)
            Return dt

        Finally
            tlconn.Disconnect()
        End Try
    End Function

    ''' <summary>
    ''' Builds a list of caption/ID pairs: first the lookup table itself, then every table with a
    ''' column whose column_data holds this table's ID. Returns Nothing when either ID is 0; the
    ''' connection is still closed by Finally.
    ''' </summary>
    Friend Function GetLookupTables(ByRef LookupColID As Long, ByVal LookupTableID As Long) As DataTable
        tlconn.Connect()
        Try
            If LookupTableID = 0 Or LookupColID = 0 Then
                Return Nothing
            End If
            Dim DBPrefixStr As String = GetPrefix("TLDatabasePlugin")
            Dim tableTable As String = DBPrefixStr & "tables"
            Dim columnTable As String = DBPrefixStr & "columns"
            Dim dt As New DataTable
            Dim da As OleDb.OleDbDataAdapter
            Dim cb As OleDb.OleDbCommandBuilder

            da = New OleDb.OleDbDataAdapter("Select " & tableTable & ".table_caption," & tableTable & ".table_id from  " & tableTable & " where table_id=" & LookupTableID, tlconn.Connection)
            cb = New OleDb.OleDbCommandBuilder(da)
            da.SelectCommand.Transaction = tlconn.GetTransaction().Transaction
            da.Fill(dt)

            ' Filling the same DataTable a second time appends these rows after the first query's
            ' row. If a table references itself, it can therefore appear twice.
            da = New OleDb.OleDbDataAdapter("Select distinct " & tableTable & ".table_caption," & tableTable & ".table_id from  " & tableTable & " join " & columnTable & " on " & columnTable & ".table_id=" & tableTable & ".table_id where column_data='" & LookupTableID & "'", tlconn.Connection)
            cb = New OleDb.OleDbCommandBuilder(da)
            da.SelectCommand.Transaction = tlconn.GetTransaction().Transaction
            da.Fill(dt)


            Return dt
        Finally
            tlconn.Disconnect()
        End Try
    End Function

    ''' <summary>
    ''' Appends to dt the distinct key-column values of data table dtID that are linked through
    ''' TBLLookup to the current workshop and user, and reports the key column's caption through
    ''' LookupColName. A Nothing dt exits before connecting; a missing key exits with LookupColName
    ''' left Nothing.
    ''' </summary>
    Friend Sub FillLookupValues(dt As DataTable, ByVal dtID As Long, ByRef LookupColName As String)
        If dt Is Nothing Then Exit Sub
        LookupColName = Nothing
        tlconn.Connect()
        Try
            Dim da As OleDb.OleDbDataAdapter
            Dim cb As OleDb.OleDbCommandBuilder
            Dim DBPrefixStr As String = GetPrefix("TLDatabasePlugin")
            Dim BL As New BLL.TBLObjectsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            Dim objectId = BL.GetObjectIDByVirtualParams("tbl=" & dtID)
            Dim ObjVirtualParams As String = BL.GetObjectVirtualParams(objectId)
            Dim fullParams() As String = Split(ObjVirtualParams, ";")
            Dim params As Hashtable = New Hashtable
            For Each param In fullParams
                Dim p() = param.Split({"="c})
                If p.Length >= 2 Then
                    params.Add(p(0), p(1))
                End If
            Next
            Dim LKDBColID As String = Nothing
            If params("key") IsNot Nothing Then
                LKDBColID = params("key").ToString
            End If

            If LKDBColID Is Nothing Then
                Exit Sub
            End If
            Dim cntTable As String = DBPrefixStr & "tbl" & dtID
            Dim columnTable As String = DBPrefixStr & "columns"

            ' The caption is looked up in the prefixed columns table by the key's column ID; if
            ' there is no match, LookupColName stays Nothing.
            da = New OleDb.OleDbDataAdapter("Select column_caption from " & columnTable & " where column_id=" & LKDBColID, tlconn.Connection)
            cb = New OleDb.OleDbCommandBuilder(da)
            da.SelectCommand.Transaction = tlconn.GetTransaction().Transaction
            Dim LookupTable As New DataTable
            da.Fill(LookupTable)
            If LookupTable.Rows.Count > 0 Then
                LookupColName = LookupTable.Rows(0).Item(0).ToString
            End If
            ' The key column is aliased as Value, so dt receives a column with that name.
            ' WorkshopID and UserID come from this class's state at call time.
            da = New OleDb.OleDbDataAdapter("Select distinct col" & LKDBColID & " ""Value"" from " & cntTable & " join TBLLookup" &
                " on TBLLookup.Lookup_row_id=" & cntTable & ".row_id" &
                " where LOOKUP_WORKSHOP_ID=" & WorkshopID & " and LOOKUP_USER_ID=" & UserID, tlconn.Connection)
            cb = New OleDb.OleDbCommandBuilder(da)
            da.SelectCommand.Transaction = tlconn.GetTransaction().Transaction
            da.Fill(dt)
        Finally
            tlconn.Disconnect()
        End Try
    End Sub


    ''' <summary>
    ''' Rebuilds the tblDB_Cnt links of a container. One link points to the attached data row, and
    ''' one extra link is added for each qualifying column of that row that holds a positive row ID
    ''' of another table. No connection is opened here; the caller's open transaction is used, as
    ''' AttachObjectToContainer provides.
    ''' </summary>
    Friend Sub InsertDBLookupData(ByVal cntID As Long, ByVal db_table As String, ByVal db_RowID As Long)
        Dim dbTable As Long = 0
        Try
            ' Any parse failure, such as a table name too short or not numeric after its first
            ' three characters, leaves dbTable at 0. The method then exits without changing
            ' anything.
            dbTable = CLng(db_table.Substring(3))
        Catch
        End Try
        If dbTable = 0 Then
            Exit Sub
        End If
        Dim DBPrefixStr As String = GetPrefix("TLDatabasePlugin")
        Dim BL As New BLL.TBLDBCntBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
        ' Earlier links of the container are deleted before the new ones are written, so repeated
        ' calls replace the links rather than adding to them.
        BL.DeleteByCntID(cntID)

        Dim dt As New TLDBCnt.tblDB_CntDataTable
        Dim r = dt.NewtblDB_CntRow
        r.Container_ID = cntID
        r.DB_Table_ID = dbTable
        r.DB_Row_ID = db_RowID
        dt.AddtblDB_CntRow(r)
        BL.Update(dt)

        Dim cntTable As String = DBPrefixStr & "tbl" & dbTable

        Dim da As New OleDb.OleDbDataAdapter("Select * from " & cntTable & " where row_id=" & db_RowID, tlconn.Connection)
        Dim cb As New OleDb.OleDbCommandBuilder(da)
        da.SelectCommand.Transaction = tlconn.GetTransaction().Transaction

        Dim cntDT As New DataTable
        da.Fill(cntDT)
        ' The main link has already been saved at this point, so a missing data row leaves just
        ' that link without any column links.
        If cntDT.Rows.Count = 0 Then
            Exit Sub
        End If
        Dim cntRow = cntDT.Rows(0)

        ' Only columns of this table with column_datatype 13 and a non-null column_data are
        ' followed; column_data is read as the ID of the table being referenced.
        da = New OleDb.OleDbDataAdapter("Select * from " & DBPrefixStr & "columns where table_id=" & dbTable.ToString & " and column_datatype=13 and column_data is not null", tlconn.Connection)
        cb = New OleDb.OleDbCommandBuilder(da)
        da.SelectCommand.Transaction = tlconn.GetTransaction().Transaction

        Dim cntDT2 As New DataTable
        da.Fill(cntDT2)

        For Each drNew As DataRow In cntDT2.Rows
            Try
                ' Example: column 4 with column_data 9, and a row whose col4 holds 31, adds the
                ' link (cntID, 9, 31). A value of 0 or less adds nothing.
                If CLng(cntRow("col" & drNew.Item("Column_ID").ToString)) > 0 Then
                    Dim tblID As Long = CLng(drNew.Item("Column_data"))

                    Dim dt1 As New TLDBCnt.tblDB_CntDataTable
                    Dim r1 = dt1.NewtblDB_CntRow
                    r1.Container_ID = cntID
                    r1.DB_Table_ID = tblID
                    r1.DB_Row_ID = CLng(cntRow("col" & drNew.Item("Column_ID").ToString))
                    dt1.AddtblDB_CntRow(r1)
                    BL.Update(dt1)
                End If

            Catch
            End Try
        Next

    End Sub

    ''' <summary>
    ''' Adds the attachment and returns the ID reported by AddAttachment. The stored table name is
    ''' upper-cased; blank names are passed as given. Nothing is committed here.
    ''' </summary>
    Public Function AttachObjectToContainer(Container_id As Long, Object_Type_ID As Long, Object_ID As Long, Attachment_type As Boolean, _
                                            Attachment_File_Name As String, Attachment_Data As String, Attachment_Publish As Boolean, _
                                            Attachment_Object_Table As String, Attachment_Hidden As Boolean, Attachment_alone As Boolean, Optional Parent_Attachment_ID As Long = 0) As Long
        Dim res As Long
        Dim atName = Attachment_Object_Table
        If Not String.IsNullOrWhiteSpace(atName) Then atName = atName.ToUpper
        tlconn.Connect()
        Try
            Dim BL As New BLL.TBLAttachmentsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            res = BL.AddAttachment(Object_ID, Object_Type_ID, Container_id, Attachment_type, Attachment_File_Name, Attachment_Data,
                Attachment_Publish, atName, Attachment_Hidden, Attachment_alone, Parent_Attachment_ID)

            ' Only typed attachments whose type is the TLDatabasePlugin object get their lookup
            ' links rebuilt, using the table name as passed in and the object ID as the row ID.
            If Attachment_type Then
                Dim objId = GetObjectIDByName("TLDatabasePlugin")
                If Object_Type_ID = objId Then
                    InsertDBLookupData(Container_id, Attachment_Object_Table, Object_ID)
                End If
            End If
        Finally
            tlconn.Disconnect()
        End Try

        Return res
    End Function

    ''' <summary>
    ''' This is the one method in this file that commits the transaction itself. Any failure rolls
    ''' back through the business object's transaction and rethrows the original exception.
    ''' </summary>
    Public Sub DeleteAttachment(Attachment_id As Long)
        tlconn.Connect()
        Dim BLA As New BLL.TBLAttachmentsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
        Try
            BLA.DeleteAttachment(Attachment_id)
            tlconn.CommitTransaction()
        Catch
            BLA.SQLTransaction.Rollback()
            Throw
        Finally
            tlconn.Disconnect()
        End Try
    End Sub


    ''' <summary>
    ''' Extracts the archive into UnZipPath, creating that directory when it is missing. A missing
    ''' archive throws FileNotFoundException before any directory is created.
    ''' </summary>
    Public Sub UnZipTo(ByVal ZipFileName As String, ByVal UnZipPath As String)
        Dim fZip As New System.IO.FileInfo(ZipFileName)
        Dim dUnzip As New DirectoryInfo(UnZipPath)
        If False = fZip.Exists Then
            Throw New FileNotFoundException("Zip file '" & ZipFileName & "' not found")
        End If
        If False = dUnzip.Exists Then dUnzip.Create()
        With New FastZip()
            .ExtractZip(ZipFileName, dUnzip.FullName, "")
        End With
    End Sub

    ''' <summary>
    ''' Returns Nothing both when the attachment does not exist and when its table column is null.
    ''' </summary>
    Public Function GetAttachmentObjectTable(ByVal AttachmentID As Long) As String
        tlconn.Connect()
        Try
            Dim BL As New BLL.TBLAttachmentsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            Dim tblA As TLAttachments.tblAttachmentsDataTable = BL.GetByID(AttachmentID)
            If tblA.Rows.Count = 0 Then Return Nothing
            With CType(tblA.Rows(0), TLAttachments.tblAttachmentsRow)
                If Not .IsAttachment_Object_TableNull Then Return .Attachment_Object_Table
            End With
        Finally
            tlconn.Disconnect()
        End Try
        Return Nothing
    End Function


    ''' <summary>
    ''' Uses tlconn's current transaction without connecting, so the caller must already hold an
    ''' open connection.
    ''' </summary>
    Public Function GetExistingContainer(ByVal PluginID As Long, ByVal RecordID As Long,
                                       ByVal TableName As String) As Long
        Dim BL As New BLL.TBLContainersBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
        Return BL.GetExistingContainer(PluginID, RecordID, TableName)
    End Function

    ''' <summary>
    ''' Like GetExistingContainer, this relies on a connection the caller has already opened, and it
    ''' does not commit.
    ''' </summary>
    Public Sub UpdateContainer(ByVal container_id As Long, ByVal container_Name As String, ByVal container_Decsription As String, ByVal Container_tender As Short)
        Dim BL As New BLL.TBLContainersBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
        BL.UpdateContainer(container_id, container_Name, container_Decsription, Container_tender)
    End Sub

    ''' <summary>
    ''' Returns the first attachment of the record, with the requested type flag, that matches the
    ''' table rules below, or 0 when none matches. GetObjectNameByID opens and closes tlconn itself
    ''' while this method's connection is open.
    ''' </summary>
    Public Function GetAttachmentID(ByVal RecordID As Long, ByVal ObjectId As Long, ByVal TableName As String, Optional ByVal AttachmentType As Boolean = True, Optional VirtualName As String = Nothing) As Long

        Dim ID As Long = 0
        tlconn.Connect()
        Try
            Dim BL As New BLL.TBLAttachmentsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            Dim tbl = BL.GetAttachmentByRecordID(ObjectId, RecordID)
            Dim objectName = ""
            Dim Version = 0
            GetObjectNameByID(ObjectId, objectName, Version)
            For Each row As TLAttachments.tblAttachmentsRow In tbl.Rows
                If row.Attachment_Type_Flag <> AttachmentType Then
                    Continue For
                End If
                ' With no table name, a database-plugin object (compared ignoring case) also needs
                ' a VirtualName, matched against the attachment's file name ignoring case. Any
                ' other object takes the first row of the right type.
                If String.IsNullOrWhiteSpace(TableName) Then
                    If String.Equals("TLDatabasePlugin".ToUpper, objectName.ToUpper) AndAlso Not String.IsNullOrWhiteSpace(VirtualName) Then
                        If String.Equals(row.Attachment_File_Name.ToUpper, VirtualName.ToUpper) Then
                            ID = row.Attachment_ID
                            Exit For
                        End If
                    Else
                        ID = row.Attachment_ID
                        Exit For
                    End If
                Else
                    ' If GetPrefix returns P, prefixedTableName is P followed by TableName, upper-cased.
                    Dim prefixedTableName = String.Format("{0}{1}", GetPrefix(objectName), TableName).ToUpper
                    ' This check is case-sensitive, unlike the one above, so a differently cased
                    ' name falls through to the prefixed-name branch.
                    If String.Equals("TLDatabasePlugin", objectName) Then
                        If Not row.IsAttachment_Object_TableNull AndAlso String.Equals(row.Attachment_Object_Table.ToUpper, TableName.ToUpper) Then
                            ID = row.Attachment_ID
                            Exit For
                        End If
                    Else
                        ' For other objects, for example with prefix XY_ and TableName Orders, a
                        ' stored table of XY_ORDERS or ORDERS matches. A row with no stored table
                        ' matches any name.
                        If Not row.IsAttachment_Object_TableNull Then
                            If String.Equals(row.Attachment_Object_Table.ToUpper, prefixedTableName.ToUpper) OrElse String.Equals(row.Attachment_Object_Table.ToUpper, TableName.ToUpper) Then
                                ID = row.Attachment_ID
                                Exit For
                            End If
                        Else
                            ID = row.Attachment_ID
                            Exit For
                        End If
                    End If

                End If
            Next
        Finally
            tlconn.Disconnect()
        End Try
        Return ID
    End Function

    ''' <summary>
    ''' Returns the container's attachment rows with an added ObjectHyperLink column. For example,
    ''' an object page of view.aspx and object ID 42 give view.aspx?42. Rows whose type is not
    ''' positive, or whose page is blank, keep a null link.
    ''' </summary>
    Friend Function GetObjectsFromContainer(ContainerID As Long) As DataTable
        Dim resTable As New TLObjects.tblObjectsDataTable
        Dim res As DataTable
        tlconn.Connect()
        Try
            Dim BL As New BLL.TBLAttachmentsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            Dim objectsBL As New BLL.TBLObjectsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            res = BL.GetByContainerID(ContainerID)
            res.Columns.Add(New DataColumn("ObjectHyperLink", GetType(String)))
            Dim ObjTypeID As Long
            Dim front As String
            For Each r As DataRow In res.Rows
                ObjTypeID = CLng(r("Attachment_Object_Type_ID"))
                If ObjTypeID > 0 Then
                    front = Trim(objectsBL.GetObjectPage(ObjTypeID))
                    If front <> "" Then
                        r("ObjectHyperLink") = front & "?" & r("Attachment_Object_ID").ToString
                    End If
                End If
            Next
            ' Accepting changes leaves the filled-in links marked unchanged, so the table does not
            ' look edited to later update code.
            res.AcceptChanges()
        Finally
            tlconn.Disconnect()
        End Try
        Return res
    End Function


    ''' <summary>
    ''' True when any attachment of the object either has no stored table or stores TableName
    ''' ignoring case; false when there are no attachments at all.
    ''' </summary>
    Public Function IsItemAttached(ByVal Object_Type_ID As Long, ByVal Object_ID As Long, ByVal TableName As String) As Boolean
        tlconn.Connect()
        Try
            Dim BL As New BLL.TBLAttachmentsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            Dim tbl = BL.GetAttachmentByRecordID(Object_Type_ID, Object_ID)
            For Each row As TLAttachments.tblAttachmentsRow In tbl.Rows
                If row.IsAttachment_Object_TableNull OrElse String.Equals(row.Attachment_Object_Table.ToUpper, TableName.ToUpper) Then
                    Return True
                End If
            Next
            Return False
        Finally
            tlconn.Disconnect()
        End Try
    End Function

    ''' <summary>
    ''' Takes the first row GetMainByContainerID returns; 0 means the container has no main
    ''' attachment.
    ''' </summary>
    Public Function GetMainAttachmentID(ContainerID As Long) As Long
        Dim res As Long = 0
        tlconn.Connect()
        Try
            Dim BL As New BLL.TBLAttachmentsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            Dim tbl = BL.GetMainByContainerID(ContainerID)
            If tbl.Rows.Count > 0 Then
                With CType(tbl.Rows(0), TLAttachments.tblAttachmentsRow)
                    res = .Attachment_ID
                End With
            End If
        Finally
            tlconn.Disconnect()
        End Try
        Return res
    End Function

    ''' <summary>
    ''' Reports the name and version of the first typed attachment whose positive type ID resolves
    ''' to an object row. Outputs are reset first, so no match leaves an empty name and version 0.
    ''' </summary>
    Public Sub GetObjectNameByContainerID(ContainerID As Long, ByRef ObjName As String, ByRef ObjVersion As Integer)

        ObjName = ""
        ObjVersion = 0
        Dim ObjTypeID As Long = 0
        tlconn.Connect()
        Try
            Dim objectsBL As New BLL.TBLObjectsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            Dim BL As New BLL.TBLAttachmentsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            Dim tbl = BL.GetByContainerID(ContainerID)
            If tbl.Rows.Count > 0 Then
                For Each row As TLAttachments.tblAttachmentsRow In tbl.Rows
                    ' Untyped attachments are skipped, since only typed ones refer to an
                    ' object-type row to read the name from.
                    If row.Attachment_Type_Flag = False Then
                        Continue For
                    End If
                    ObjTypeID = row.Attachment_Object_Type_ID
                    If ObjTypeID > 0 Then
                        Dim objTbl = objectsBL.GetByObjectID(ObjTypeID)
                        If objTbl.Rows.Count > 0 Then
                            ObjName = objTbl(0).Object_Name
                            ObjVersion = objTbl(0).Object_Version
                            Exit For
                        End If
                    End If
                Next
            End If
        Finally
            tlconn.Disconnect()

        End Try
    End Sub


End Class
