' Business layer over the mail-folder table adapter. It loads folder rows through the inherited
' queries, edits them as typed DataTable rows and writes them back with one Update call per
' operation. The three standard folders, Inbox, Sent Messages and Deleted Messages, are created
' and later found only by their literal names, so each create helper and its matching lookup must
' use identical strings. The public CreateFolder and UpdateFolder catch exceptions and report
' failure as zero rows affected, while the private create and the delete method let exceptions
' reach the caller.
Imports AldeRix.TLFrameworkBL.DAL.TLMailFoldersTableAdapters
Imports AldeRix.TLFrameworkBL.DAL

Namespace BLL
    Public Class TBLMailFoldersBL
        Inherits tblMailFoldersTableAdapter

#Region "Constructors"

        ''' <summary>
        ''' Copies the caller's transaction and database type into inherited adapter members;
        ''' nothing else is set up here.
        ''' </summary>
        Sub New(ByVal tran As System.Data.OleDb.OleDbTransaction, ByVal dbtype As AldeRix.TLDBUtils.Enumerations.TLDBTYPE)
            m_dbtype = dbtype
            SQLTransaction = tran
        End Sub

#End Region
        ''' <summary>
        ''' Loads every folder of the workshop, marks each row deleted, and sends all the deletions
        ''' in one Update. Deleting while iterating Rows works because Delete on a fetched,
        ''' unchanged row only flags it and does not remove it from the collection. A workshop with
        ''' no folders gives an empty table and an Update that changes nothing.
        ''' </summary>
        Public Sub DeleteFoldersByWorkshopID(ByVal Workshop_ID As Long)
            Dim oDT As TLMailFolders.tblMailFoldersDataTable = Me.GetByWorkshopID(Workshop_ID)
            For Each o As TLMailFolders.tblMailFoldersRow In oDT.Rows
                o.Delete()
            Next
            Me.Update(oDT)
        End Sub
        ''' <summary>
        ''' Inserts one folder and returns the rows affected, which is 1 on success; any exception
        ''' is caught and returned as 0. Owner and parent are written only when positive. For
        ''' example, CreateFolder("Projects", 0, 7, 3) sets owner 7 and workshop 3 but leaves the
        ''' parent column at the new row's default.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
        Public Function CreateFolder(ByVal Folder_Name As String, ByVal Folder_Parent_ID As Long, ByVal Folder_Owner_User_ID As Long, ByVal Folder_Workshop_ID As Long) As Integer
            Dim rowsAffected As Integer = 0
            Try
                Dim o As New TLMailFolders.tblMailFoldersDataTable
                Dim r As TLMailFolders.tblMailFoldersRow = o.NewtblMailFoldersRow
                r.Folder_Name = Folder_Name
                If (Folder_Owner_User_ID > 0) Then
                    r.Folder_Owner_User_ID = Folder_Owner_User_ID
                End If
                If (Folder_Parent_ID > 0) Then
                    r.Folder_Parent_ID = Folder_Parent_ID
                End If
                r.Folder_Workshop_ID = Folder_Workshop_ID
                o.AddtblMailFoldersRow(r)
                rowsAffected = Me.Update(o)
            Catch ex As Exception
                rowsAffected = 0
            End Try
            Return rowsAffected
        End Function

        ''' <summary>
        ''' Loads the folder by ID, rewrites its name and parent, then saves. If no row has that ID,
        ''' Rows(0) throws and the catch turns this into 0, so a caller cannot tell a missing folder
        ''' from a failed save.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
        Public Function UpdateFolder(ByVal Folder_ID As Long, ByVal Folder_Name As String, ByVal Folder_Parent_ID As Long, ByVal Folder_Owner_User_ID As Long, ByVal Folder_Workshop_ID As Long) As Integer
            Dim rowsAffected As Integer = 0
            Try
                Dim oDT As TLMailFolders.tblMailFoldersDataTable = Me.GetByID(Folder_ID)
                Dim oRow As TLMailFolders.tblMailFoldersRow = oDT.Rows(0)
                oRow.Folder_Name = Folder_Name
                If (Folder_Parent_ID = 0) Then
                    oRow.Folder_Parent_ID = 0
                Else
                    oRow.Folder_Parent_ID = Folder_Parent_ID
                End If
                rowsAffected = Me.Update(oDT)
            Catch ex As Exception
                rowsAffected = 0
            End Try
            Return rowsAffected
        End Function

        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Overloads Function GetByWorkshopID(ByVal Workshop_ID As Long) As TLMailFolders.tblMailFoldersDataTable
            Return MyBase.GetByWorkshopID(Workshop_ID)
        End Function

        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Overloads Function GetByWorkshopIDUserID(ByVal Workshop_ID As Long, ByVal User_ID As Long) As TLMailFolders.tblMailFoldersDataTable
            Return MyBase.GetByWorkshopIDUserID(Workshop_ID, User_ID)

        End Function

        ''' <summary>
        ''' Scans the user's folders in the workshop for a name equal to Folder_Name. If several
        ''' rows share the name, the last one in the table wins; 0 means no match.
        ''' </summary>
        Private Function GetFolderIDByWorkshopIDUserIDFolderName(ByVal Workshop_ID As Long, ByVal User_ID As Long, ByVal Folder_Name As String) As Long
            Dim oDT As TLMailFolders.tblMailFoldersDataTable = Me.GetByWorkshopIDUserID(Workshop_ID, User_ID)
            Dim RV As Long = 0
            For Each o As TLMailFolders.tblMailFoldersRow In oDT.Rows
                If (o.Folder_Name = Folder_Name) Then
                    RV = o.Folder_ID
                End If
            Next
            Return RV

        End Function
        ''' <summary>
        ''' Pairs with CreateInboxFolder: both depend on the literal "Inbox", so changing one string
        ''' without the other makes this lookup return 0.
        ''' </summary>
        Function GetInboxFolderID(ByVal Workshop_ID As Long, ByVal User_ID As Long) As Long
            Return GetFolderIDByWorkshopIDUserIDFolderName(Workshop_ID, User_ID, "Inbox")
        End Function
        Function GetSentMessagesFolderID(ByVal Workshop_ID As Long, ByVal User_ID As Long) As Long
            Return GetFolderIDByWorkshopIDUserIDFolderName(Workshop_ID, User_ID, "Sent Messages")

        End Function

        Function GetDeletedMessagesFolderID(ByVal Workshop_ID As Long, ByVal User_ID As Long) As Long
            Return GetFolderIDByWorkshopIDUserIDFolderName(Workshop_ID, User_ID, "Deleted Messages")

        End Function

        ''' <summary>
        ''' Unlike the public CreateFolder, this overload always writes owner and parent, storing 0
        ''' as the parent of a top-level folder. It has no Try block, so database errors reach the
        ''' caller, and it returns no count.
        ''' </summary>
        Private Sub CreateFolder(ByVal Workshop_ID As Long, ByVal User_ID As Long, ByVal Folder_Parent_ID As Long, ByVal Folder_Name As String)
            Dim oDT As New TLMailFolders.tblMailFoldersDataTable
            Dim oRow As TLMailFolders.tblMailFoldersRow = oDT.NewtblMailFoldersRow
            oRow.Folder_Workshop_ID = Workshop_ID
            oRow.Folder_Owner_User_ID = User_ID
            oRow.Folder_Parent_ID = Folder_Parent_ID
            oRow.Folder_Name = Folder_Name
            oDT.Rows.Add(oRow)
            Me.Update(oDT)
        End Sub


        ''' <summary>
        ''' Each Create*Folder helper adds a top-level folder (parent 0) with the fixed name its
        ''' Get*FolderID counterpart searches for. Calling one twice creates a duplicate name, after
        ''' which the lookup returns the ID of the last such row in the table.
        ''' </summary>
        Sub CreateInboxFolder(ByVal Workshop_ID As Long, ByVal User_ID As Long)
            CreateFolder(Workshop_ID, User_ID, 0L, "Inbox")
        End Sub
        Sub CreateSentMessagesFolder(ByVal Workshop_ID As Long, ByVal User_ID As Long)
            CreateFolder(Workshop_ID, User_ID, 0L, "Sent Messages")
        End Sub
        Sub CreateDeletedMessagesFolder(ByVal Workshop_ID As Long, ByVal User_ID As Long)
            CreateFolder(Workshop_ID, User_ID, 0L, "Deleted Messages")
        End Sub

        ''' <summary>
        ''' Returns Nothing, not an empty string, when no folder has the given ID.
        ''' </summary>
        Public Function GetFolderName(ByVal FolderID As Long) As String
            Dim oDT As TLMailFolders.tblMailFoldersDataTable = GetByID(FolderID)
            If oDT.Rows.Count = 0 Then
                Return Nothing
            End If
            Return CType(oDT.Rows(0), TLMailFolders.tblMailFoldersRow).Folder_Name
        End Function
    End Class
End Namespace
