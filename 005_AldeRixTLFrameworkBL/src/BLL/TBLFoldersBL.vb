Imports AldeRix.TLFrameworkBL.DAL
Imports AldeRix.TLDBUtils.Enumerations
Imports System.Web

Namespace BLL
''' <summary>
''' Folders nest through Folder_Parent_ID, and a null parent marks a top-level folder. Each folder
''' carries one workshop ID and one plugin ID in Folder_Object_ID.
''' </summary>
Public Class TBLFoldersBL
    Inherits TLFoldersTableAdapters.tblFoldersTableAdapter

#Region " Constructor(s) "

    Public Sub New(ByVal tran As System.Data.OleDb.OleDbTransaction, ByVal dbtype As TLDBTYPE)
        m_dbtype = dbtype
        SQLTransaction = tran
    End Sub

#End Region

#Region " Methods "

    ''' <summary>
    ''' Creates new folder
    ''' </summary>
    ''' <param name="pluginID">ID of plugin folder beloings to</param>
    ''' <param name="userID">ID of use rwho owns the folder</param>
    ''' <param name="foldername">name of folder</param>
    ''' <param name="workshopID">workshop ID to folder what belongs to</param>
    ''' <param name="parentFolderID">ID of parent folder</param>
    ''' <returns>ID of the new folder</returns>
    ''' <remarks></remarks>
    Public Function CreateFolder(ByVal pluginID As Long, ByVal userID As Long, ByVal foldername As String, _
                                 ByVal workshopID As Long, ByVal parentFolderID As Long) As Long

        'create new folder in container
        Dim tmpDT As New TLFolders.tblFoldersDataTable
        Dim tmpRow As TLFolders.tblFoldersRow = tmpDT.NewtblFoldersRow
        tmpRow.Folder_Name = foldername
        tmpRow.Folder_Object_ID = pluginID
        tmpRow.Folder_Owner_User_ID = userID
        ' A parent ID of zero or below is stored as null, which makes the folder top-level.
        If parentFolderID > 0 Then
            tmpRow.Folder_Parent_ID = parentFolderID
        Else
            tmpRow.SetFolder_Parent_IDNull()
        End If
        tmpRow.Folder_Workshop_ID = workshopID
        tmpDT.AddtblFoldersRow(tmpRow)
        Update(tmpDT)

        ' The ID is read only after Update has run the insert.
        Return tmpRow.Folder_ID
    End Function

    ''' <summary>
    ''' Edits folder
    ''' </summary>
    ''' <param name="folderID">ID of folder</param>
    ''' <param name="foldername">updated name of folder</param>
    ''' <param name="parentFolderID">ID of parent folder of current folder</param>
    ''' <remarks></remarks>
    Public Sub EditFolder(ByVal folderID As Long, ByVal foldername As String, ByVal parentFolderID As Long)
        ' An unknown folder ID changes nothing and raises no error. Zero or below clears the
        ' parent, as in CreateFolder.
        Dim tmpDT As TLFolders.tblFoldersDataTable = Me.GetByID(folderID)
        If tmpDT.Rows.Count > 0 Then
            Dim tmpRow As TLFolders.tblFoldersRow = CType(tmpDT.Rows(0), TLFolders.tblFoldersRow)
            ' A parent that is the folder itself or one of its subfolders would store a cycle. The
            ' walk up stops at a folder already seen, so a cycle stored earlier cannot hang it.
            Dim seen As New HashSet(Of Long)
            Dim ancestorDT As TLFolders.tblFoldersDataTable = Me.GetByID(parentFolderID)
            While ancestorDT.Rows.Count > 0 AndAlso seen.Add(ancestorDT(0).Folder_ID)
                If ancestorDT(0).Folder_ID = folderID Then Throw New ArgumentException("A folder cannot be placed under itself or one of its subfolders.", "parentFolderID")
                If ancestorDT(0).IsFolder_Parent_IDNull Then Exit While
                ancestorDT = Me.GetByID(ancestorDT(0).Folder_Parent_ID)
            End While
            tmpRow.Folder_Name = foldername
            If parentFolderID > 0 Then
                tmpRow.Folder_Parent_ID = parentFolderID
            Else
                tmpRow.SetFolder_Parent_IDNull()
            End If
            Me.Update(tmpDT)
        End If
    End Sub

    ''' <summary>
    ''' This works depth-first, so children are deleted before their parent and none is left
    ''' pointing at a removed row. Each level issues its own Update.
    ''' </summary>
    Public Sub DeleteFolder(ByVal folderID As Long)
        Dim tmpDT As TLFolders.tblFoldersDataTable = Me.GetByID(folderID)
        If tmpDT.Rows.Count > 0 Then
            Dim tmpRow As TLFolders.tblFoldersRow = CType(tmpDT.Rows(0), TLFolders.tblFoldersRow)
            Dim tmpChildFoldersDT As TLFolders.tblFoldersDataTable = GetChildFolders(folderID)

            For Each drw As TLFolders.tblFoldersRow In tmpChildFoldersDT
                DeleteFolder(drw.Folder_ID)
            Next

            tmpRow.Delete()
            Me.Update(tmpDT)

        End If
    End Sub

    ''' <summary>
    ''' Delete folders by plugin ID
    ''' </summary>
    ''' <param name="ObjectID">ID of plugin</param>
    ''' <remarks></remarks>
    Public Sub DeleteFoldersByObjectID(ByVal ObjectID As Long)
        ' Each folder goes with its whole subtree. A folder already removed through its parent
        ' comes back empty from GetByID and is skipped.
        Dim tmpDT As TLFolders.tblFoldersDataTable = GetByObjectID(ObjectID)
        For Each tmpRow As TLFolders.tblFoldersRow In tmpDT.Rows
            DeleteFolder(tmpRow.Folder_ID)
        Next
    End Sub

    ''' <summary>
    ''' Retruns true if the folder inherits permissions from plugin
    ''' </summary>
    ''' <param name="folderID">folder ID</param>
    ''' <returns>true if folder inherits permissions</returns>
    ''' <remarks>if no row is found in database then return false; if the permission value is not set then return true</remarks>
    Public Function IsFolderInheritsPermissions(ByVal folderID As Long) As Boolean
        Dim tmpDT As DAL.TLFolders.tblFoldersDataTable = GetByID(folderID)
        If tmpDT.Rows.Count = 0 Then Return False
        Dim tmpRow As TLFolders.tblFoldersRow = CType(tmpDT.Rows(0), TLFolders.tblFoldersRow)
        If tmpRow.IsInherits_PermissionNull Then Return True
        Return tmpRow.Inherits_Permission > 0 'the value is 1 in database (True) 
    End Function

    ''' <summary>
    ''' Returns Nothing when the folder does not exist or has no parent.
    ''' </summary>
    Public Function GetParentFolder(ByVal folderID As Long) As DAL.TLFolders.tblFoldersRow
        Dim tmpFolder As DAL.TLFolders.tblFoldersRow

        Dim tmpDT As DAL.TLFolders.tblFoldersDataTable = GetByID(folderID)
        If tmpDT.Rows.Count > 0 Then
            tmpFolder = CType(tmpDT.Rows(0), DAL.TLFolders.tblFoldersRow)
            If Not tmpFolder.IsFolder_Parent_IDNull Then
                'get parent id row in the Fodler table
                Return GetByID(tmpFolder.Folder_Parent_ID)(0)
            Else
                Return Nothing
            End If
        Else
            Return Nothing
        End If

    End Function

    ''' <summary>
    ''' Load folders as TLFolderTree object into list
    ''' </summary>
    ''' <param name="workshopID">filter by workshop ID</param>
    ''' <param name="objectID">filter by object ID</param>
    ''' <returns>List of TLFolderTree objects</returns>
    ''' <remarks></remarks>
    Public Function LoadFoldersAsList(ByVal workshopID As Long, ByVal objectID As Long) As List(Of TLFolderTree)
        Dim result As New List(Of TLFolderTree)

        Dim dt As TLFolders.tblFoldersDataTable = GetPluginFolders(workshopID, objectID)
        For Each drw As TLFolders.tblFoldersRow In dt.Rows
            Dim tmpFolder As New TLFolderTree()
            tmpFolder.ID = drw.Folder_ID
            tmpFolder.NodeType = Enumerations.TLTreeViewType.tvtFolder

            If Not drw.IsFolder_Parent_IDNull Then
                tmpFolder.ParentID = drw.Folder_Parent_ID
            Else
                ' Top-level folders get ParentID 0, so consumers must read 0 as the root.
                tmpFolder.ParentID = 0
            End If

            tmpFolder.Text = drw.Folder_Name

            result.Add(tmpFolder)
        Next

        Return result
    End Function

#End Region

#Region "Public methods - used in front-end"

    ''' <summary>
    ''' Loads folders list to contained folders dropdown
    ''' </summary>
    ''' <param name="cmbCtrl">DropDownList control</param>
    ''' <param name="workshop_ID">container workshop ID</param>
    ''' <param name="Object_ID">object (plugin) ID where the folder or container belongs to</param>
    ''' <remarks></remarks>
    Public Sub LoadFolderList(ByVal cmbCtrl As System.Web.UI.WebControls.DropDownList, ByVal workshop_ID As Long, _
                              ByVal Object_ID As Long, Optional ByVal RootFolder As Long = 0)
        ' If RootFolder is zero, actualRoot stays 0 and the listing starts at top-level folders.
        Dim actualRoot As Long
        Dim dt As DAL.TLFolders.tblFoldersDataTable = Me.GetByWorkshopAndObject(workshop_ID, Object_ID)
        cmbCtrl.Items.Clear()
        'default - no parent
        Dim IntValue As Integer = RootFolder
        ' The first item's value is RootFolder, so choosing "Not defined" means the root itself.
        cmbCtrl.Items.Add(New System.Web.UI.WebControls.ListItem("Not defined", IntValue.ToString))

        If cmbCtrl Is Nothing Then Exit Sub
        ' Only the row whose ID matches RootFolder is added and used as the root.
        If RootFolder > 0 Then
            For Each drw As DAL.TLFolders.tblFoldersRow In dt.Rows
                If drw.Folder_ID = RootFolder Then
                    actualRoot = drw.Folder_ID
                    cmbCtrl.Items.Add(New System.Web.UI.WebControls.ListItem(drw.Folder_Name, drw.Folder_ID.ToString))
                    Exit For
                End If
            Next
        End If
        'call recursive function to make folders list
        MakeFolderList(cmbCtrl, dt, actualRoot, 0, True)
    End Sub

    ''' <summary>
    ''' Each call adds every row whose parent equals ParentFolderID, then recurses into it, giving a
    ''' pre-order list. Every call scans the whole table, so work grows with the square of the
    ''' folder count.
    ''' </summary>
    Private Sub MakeFolderList(ByVal cmbCtrl As System.Web.UI.WebControls.DropDownList, ByVal dt As DAL.TLFolders.tblFoldersDataTable, ByVal ParentFolderID As Long, Optional ByVal IdentNumber As Long = 0, Optional ByVal ShowIndent As Boolean = True)
        'recursive function
        Dim actualItemParentID As Long
        Dim actualFolderID = ParentFolderID
        Dim displayLine As String
        Dim tmpS As String
        Dim i As Long

        For Each drw As DAL.TLFolders.tblFoldersRow In dt.Rows

            displayLine = drw.Folder_Name
            If String.IsNullOrEmpty(displayLine) Then displayLine = "Unspecified folder"

            ' A null parent counts as 0, so top-level folders match a start of 0.
            actualItemParentID = 0    'default
            If Not drw.IsFolder_Parent_IDNull Then actualItemParentID = drw.Folder_Parent_ID

            If actualItemParentID = actualFolderID Then
                'we found a child in *this* level, so its ident Level is the actual plus the one
                Dim childIdentNumber As Long = IdentNumber + 1

                tmpS = ""

                'we add the indentation marks for the child's level
                For i = 1 To childIdentNumber
                    tmpS = tmpS & "--"
                Next

                cmbCtrl.Items.Add(New Web.UI.WebControls.ListItem(tmpS & " " & displayLine, drw.Folder_ID.ToString))
                MakeFolderList(cmbCtrl, dt, drw.Folder_ID, childIdentNumber, True)
            End If
        Next
    End Sub

#End Region

End Class
End Namespace
