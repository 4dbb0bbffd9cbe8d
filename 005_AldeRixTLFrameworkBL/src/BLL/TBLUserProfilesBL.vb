' Reads and writes user display profiles. Each profile row holds a name and six font groups (tree
' user, folder and category, and grid normal, unviewed and overdue), each with bold, italic,
' underline, name, size and colour columns. Each font getter queries the row by ID and copies only
' its non-null columns into a new TLFont; GetProfile combines the name with all six getters.
' ChangeProfile and AddProfile write every font field one by one from TLFont arguments.
' DeleteUserProfile clears the selection row through TBLUserProfileSelectionBL before deleting the
' profile, and GetAllProfiles builds a name=ID list for one user, workshop and object.
Imports System.ComponentModel
Namespace BLL
''' <summary>
''' The System.ComponentModel DataObject attribute marks the class as a data source that design-time
''' data binding can offer.
''' </summary>
<DataObject> _
Public Class TBLUserProfilesBL
    Inherits DAL.TLUserProfilesTableAdapters.tblUserProfilesTableAdapter

#Region " Constructor "
    ''' <summary>
    ''' The transaction and database type go into inherited members. DeleteUserProfile later hands
    ''' the same pair to TBLUserProfileSelectionBL.
    ''' </summary>
    Public Sub New(ByVal tran As System.Data.OleDb.OleDbTransaction, ByVal dbtype As TLDBUtils.Enumerations.TLDBTYPE)

        m_dbtype = dbtype
        SQLTransaction = tran

    End Sub

#End Region

#Region " Methods "

    ''' <summary>
    ''' Returns a new TLFont in which any property keeps TLFont's own default when PID has no row or
    ''' its column is null. Only the non-null columns of the first returned row are copied.
    ''' </summary>
    Public Function GetTreeUserFont(ByVal PID As Long) As TLFont
        Dim font As New TLFont
        Dim profileitem As DAL.TLUserProfiles.tblUserProfilesRow
        Dim profile As DAL.TLUserProfiles.tblUserProfilesDataTable = GetByID(PID)

        If profile.Rows.Count > 0 Then
            profileitem = profile.Rows(0)
            ' Each property is tested on its own, so a profile with only a size stored gets that
            ' size combined with default bold, italic, underline, name and colour.
            If Not profileitem.IsTreeView_UserFontBoldNull Then font.FontBold = profileitem.TreeView_UserFontBold
            If Not profileitem.IsTreeView_UserFontItalicNull Then font.FontItalic = profileitem.TreeView_UserFontItalic
            If Not profileitem.IsTreeView_UserFontUnderlineNull Then font.FontUnderline = profileitem.TreeView_UserFontUnderline
            If Not profileitem.IsTreeView_UserFontNameNull Then font.FontName = profileitem.TreeView_UserFontName
            If Not profileitem.IsTreeView_UserFontSizeNull Then font.FontSize = profileitem.TreeView_UserFontSize
            If Not profileitem.IsTreeView_UserFontColorNull Then font.FontColor = profileitem.TreeView_UserFontColor
        End If

        Return font
    End Function

    ''' <summary>
    ''' Same null-skipping copy as GetTreeUserFont, reading the TreeView_Folder columns instead.
    ''' </summary>
    Public Function GetTreeFolderFont(ByVal PID As Long) As TLFont
        Dim font As New TLFont
        Dim profileitem As DAL.TLUserProfiles.tblUserProfilesRow
        Dim profile As DAL.TLUserProfiles.tblUserProfilesDataTable = GetByID(PID)

        If profile.Rows.Count > 0 Then
            profileitem = profile.Rows(0)
            If Not profileitem.IsTreeView_FolderFontBoldNull Then font.FontBold = profileitem.TreeView_FolderFontBold
            If Not profileitem.IsTreeView_FolderFontItalicNull Then font.FontItalic = profileitem.TreeView_FolderFontItalic
            If Not profileitem.IsTreeView_FolderFontUnderlineNull Then font.FontUnderline = profileitem.TreeView_FolderFontUnderline
            If Not profileitem.IsTreeView_FolderFontNameNull Then font.FontName = profileitem.TreeView_FolderFontName
            If Not profileitem.IsTreeView_FolderFontSizeNull Then font.FontSize = profileitem.TreeView_FolderFontSize
            If Not profileitem.IsTreeView_FolderFontColorNull Then font.FontColor = profileitem.TreeView_FolderFontColor
        End If

        Return font
    End Function

    ''' <summary>
    ''' Same pattern over the TreeView_Category columns.
    ''' </summary>
    Public Function GetTreeCategoryFont(ByVal PID As Long) As TLFont
        Dim font As New TLFont
        Dim profileitem As DAL.TLUserProfiles.tblUserProfilesRow
        Dim profile As DAL.TLUserProfiles.tblUserProfilesDataTable = GetByID(PID)

        If profile.Rows.Count > 0 Then
            profileitem = profile.Rows(0)
            If Not profileitem.IsTreeView_CategoryFontBoldNull Then font.FontBold = profileitem.TreeView_CategoryFontBold
            If Not profileitem.IsTreeView_CategoryFontItalicNull Then font.FontItalic = profileitem.TreeView_CategoryFontItalic
            If Not profileitem.IsTreeView_CategoryFontUnderlineNull Then font.FontUnderline = profileitem.TreeView_CategoryFontUnderline
            If Not profileitem.IsTreeView_CategoryFontNameNull Then font.FontName = profileitem.TreeView_CategoryFontName
            If Not profileitem.IsTreeView_CategoryFontSizeNull Then font.FontSize = profileitem.TreeView_CategoryFontSize
            If Not profileitem.IsTreeView_CategoryFontColorNull Then font.FontColor = profileitem.TreeView_CategoryFontColor
        End If

        Return font
    End Function

    ''' <summary>
    ''' Same pattern over the GridView_Normal columns; like every font getter, it runs its own
    ''' GetByID query.
    ''' </summary>
    Public Function GetGridNormalFont(ByVal PID As Long) As TLFont
        Dim font As New TLFont
        Dim profileitem As DAL.TLUserProfiles.tblUserProfilesRow
        Dim profile As DAL.TLUserProfiles.tblUserProfilesDataTable = GetByID(PID)

        If profile.Rows.Count > 0 Then
            profileitem = profile.Rows(0)
            If Not profileitem.IsGridView_NormalFontBoldNull Then font.FontBold = profileitem.GridView_NormalFontBold
            If Not profileitem.IsGridView_NormalFontItalicNull Then font.FontItalic = profileitem.GridView_NormalFontItalic
            If Not profileitem.IsGridView_NormalFontUnderlineNull Then font.FontUnderline = profileitem.GridView_NormalFontUnderline
            If Not profileitem.IsGridView_NormalFontNameNull Then font.FontName = profileitem.GridView_NormalFontName
            If Not profileitem.IsGridView_NormalFontSizeNull Then font.FontSize = profileitem.GridView_NormalFontSize
            If Not profileitem.IsGridView_NormalFontColorNull Then font.FontColor = profileitem.GridView_NormalFontColor
        End If

        Return font
    End Function

    ''' <summary>
    ''' Same pattern over the GridView_Unviewed columns.
    ''' </summary>
    Public Function GetGridUnviewedFont(ByVal PID As Long) As TLFont
        Dim font As New TLFont
        Dim profileitem As DAL.TLUserProfiles.tblUserProfilesRow
        Dim profile As DAL.TLUserProfiles.tblUserProfilesDataTable = GetByID(PID)

        If profile.Rows.Count > 0 Then
            profileitem = profile.Rows(0)
            If Not profileitem.IsGridView_UnviewedFontBoldNull Then font.FontBold = profileitem.GridView_UnviewedFontBold
            If Not profileitem.IsGridView_UnviewedFontItalicNull Then font.FontItalic = profileitem.GridView_UnviewedFontItalic
            If Not profileitem.IsGridView_UnviewedFontUnderlineNull Then font.FontUnderline = profileitem.GridView_UnviewedFontUnderline
            If Not profileitem.IsGridView_UnviewedFontNameNull Then font.FontName = profileitem.GridView_UnviewedFontName
            If Not profileitem.IsGridView_UnviewedFontSizeNull Then font.FontSize = profileitem.GridView_UnviewedFontSize
            If Not profileitem.IsGridView_UnviewedFontColorNull Then font.FontColor = profileitem.GridView_UnviewedFontColor
        End If

        Return font
    End Function

    ''' <summary>
    ''' Same pattern over the GridView_Overdue columns.
    ''' </summary>
    Public Function GetGridOverdueFont(ByVal PID As Long) As TLFont
        Dim font As New TLFont
        Dim profileitem As DAL.TLUserProfiles.tblUserProfilesRow
        Dim profile As DAL.TLUserProfiles.tblUserProfilesDataTable = GetByID(PID)

        If profile.Rows.Count > 0 Then
            profileitem = profile.Rows(0)
            If Not profileitem.IsGridView_OverdueFontBoldNull Then font.FontBold = profileitem.GridView_OverdueFontBold
            If Not profileitem.IsGridView_OverdueFontItalicNull Then font.FontItalic = profileitem.GridView_OverdueFontItalic
            If Not profileitem.IsGridView_OverdueFontUnderlineNull Then font.FontUnderline = profileitem.GridView_OverdueFontUnderline
            If Not profileitem.IsGridView_OverdueFontNameNull Then font.FontName = profileitem.GridView_OverdueFontName
            If Not profileitem.IsGridView_OverdueFontSizeNull Then font.FontSize = profileitem.GridView_OverdueFontSize
            If Not profileitem.IsGridView_OverdueFontColorNull Then font.FontColor = profileitem.GridView_OverdueFontColor
        End If

        Return font
    End Function


    ''' <summary>
    ''' Returns an empty TLUserProfile when PID has no row. Otherwise it fills in the name and calls
    ''' each font getter in turn, so one call makes seven GetByID queries for the same ID.
    ''' </summary>
    Public Function GetProfile(ByVal PID As Long) As TLUserProfile
        Dim profile As New TLUserProfile
        Dim profileitem As DAL.TLUserProfiles.tblUserProfilesRow
        Dim profiles As DAL.TLUserProfiles.tblUserProfilesDataTable = GetByID(PID)

        If profiles.Rows.Count > 0 Then
            profileitem = profiles.Rows(0)
            profile.ProfileName = profileitem.UserProfile_Name

            ' Each getter re-reads the row by PID instead of reusing profileitem. As a result,
            ' each font reflects the data as it stood at the moment of its own query.
            profile.TreeUserFont = GetTreeUserFont(PID)
            profile.TreeFolderFont = GetTreeFolderFont(PID)
            profile.TreeCategoryFont = GetTreeCategoryFont(PID)

            profile.GridNormalFont = GetGridNormalFont(PID)
            profile.GridOverdueFont = GetGridOverdueFont(PID)
            profile.GridUnviewedFont = GetGridUnviewedFont(PID)

        End If
        Return profile
    End Function


    ''' <summary>
    ''' Overwrites the name and all 36 font columns (six fields for each of six fonts) of an
    ''' existing profile, leaving User_ID, Workshop_ID and Object_ID unchanged. An unknown PID
    ''' changes nothing. Every font argument is dereferenced once the row is found, so all six must
    ''' be supplied.
    ''' </summary>
    Public Sub ChangeProfile(ByVal PID As Long, ByVal name As String, ByVal treeuserfont As TLFont, ByVal treefolderfont As TLFont, ByVal treecategoryfont As TLFont, ByVal gridnormalfont As TLFont, ByVal gridunviewedfont As TLFont, ByVal gridoverduefont As TLFont)

        Dim profileitem As DAL.TLUserProfiles.tblUserProfilesRow
        Dim profile As DAL.TLUserProfiles.tblUserProfilesDataTable = GetByID(PID)
        Dim updresult As Integer

        If profile.Rows.Count > 0 Then
            profileitem = profile.Rows(0)
            profileitem.UserProfile_Name = name

            ' Every column is written unconditionally, so a font property still at TLFont's
            ' default replaces whatever the column held before.
            profileitem.TreeView_UserFontBold = treeuserfont.FontBold
            profileitem.TreeView_UserFontColor = treeuserfont.FontColor
            profileitem.TreeView_UserFontItalic = treeuserfont.FontItalic
            profileitem.TreeView_UserFontName = treeuserfont.FontName
            profileitem.TreeView_UserFontSize = treeuserfont.FontSize
            profileitem.TreeView_UserFontUnderline = treeuserfont.FontUnderline

            profileitem.TreeView_FolderFontBold = treefolderfont.FontBold
            profileitem.TreeView_FolderFontColor = treefolderfont.FontColor
            profileitem.TreeView_FolderFontItalic = treefolderfont.FontItalic
            profileitem.TreeView_FolderFontName = treefolderfont.FontName
            profileitem.TreeView_FolderFontSize = treefolderfont.FontSize
            profileitem.TreeView_FolderFontUnderline = treefolderfont.FontUnderline

            profileitem.TreeView_CategoryFontBold = treecategoryfont.FontBold
            profileitem.TreeView_CategoryFontColor = treecategoryfont.FontColor
            profileitem.TreeView_CategoryFontItalic = treecategoryfont.FontItalic
            profileitem.TreeView_CategoryFontName = treecategoryfont.FontName
            profileitem.TreeView_CategoryFontSize = treecategoryfont.FontSize
            profileitem.TreeView_CategoryFontUnderline = treecategoryfont.FontUnderline

            profileitem.GridView_NormalFontBold = gridnormalfont.FontBold
            profileitem.GridView_NormalFontColor = gridnormalfont.FontColor
            profileitem.GridView_NormalFontItalic = gridnormalfont.FontItalic
            profileitem.GridView_NormalFontName = gridnormalfont.FontName
            profileitem.GridView_NormalFontSize = gridnormalfont.FontSize
            profileitem.GridView_NormalFontUnderline = gridnormalfont.FontUnderline

            profileitem.GridView_UnviewedFontBold = gridunviewedfont.FontBold
            profileitem.GridView_UnviewedFontColor = gridunviewedfont.FontColor
            profileitem.GridView_UnviewedFontItalic = gridunviewedfont.FontItalic
            profileitem.GridView_UnviewedFontName = gridunviewedfont.FontName
            profileitem.GridView_UnviewedFontSize = gridunviewedfont.FontSize
            profileitem.GridView_UnviewedFontUnderline = gridunviewedfont.FontUnderline

            profileitem.GridView_OverdueFontBold = gridoverduefont.FontBold
            profileitem.GridView_OverdueFontColor = gridoverduefont.FontColor
            profileitem.GridView_OverdueFontItalic = gridoverduefont.FontItalic
            profileitem.GridView_OverdueFontName = gridoverduefont.FontName
            profileitem.GridView_OverdueFontSize = gridoverduefont.FontSize
            profileitem.GridView_OverdueFontUnderline = gridoverduefont.FontUnderline


            ' Only this one modified row is sent back to the database.
            updresult = Update(profileitem)
        End If

    End Sub

    ''' <summary>
    ''' Inserts a new profile only when GetByID(PID) finds nothing. PID is used only for that check
    ''' and is not written to the new row, so the row's UserProfile_ID is not set here. Unlike
    ''' ChangeProfile, this method also records the owning user, workshop and object.
    ''' </summary>
    Public Sub AddProfile(ByVal PID As Long, ByVal UID As Long, ByVal WID As Long, ByVal OID As Long, ByVal name As String, ByVal treeuserfont As TLFont, ByVal treefolderfont As TLFont, ByVal treecategoryfont As TLFont, ByVal gridnormalfont As TLFont, ByVal gridunviewedfont As TLFont, ByVal gridoverduefont As TLFont)
        Dim profileitem As DAL.TLUserProfiles.tblUserProfilesRow
        Dim profile As DAL.TLUserProfiles.tblUserProfilesDataTable = GetByID(PID)
        Dim updresult As Integer

        ' If a row with this PID already exists, the call does nothing: no error is raised and no
        ' row is written.
        If profile.Rows.Count = 0 Then
            profileitem = profile.NewtblUserProfilesRow
            profileitem.User_ID = UID
            profileitem.UserProfile_Name = name
            profileitem.Object_ID = OID
            profileitem.Workshop_ID = WID

            profileitem.TreeView_UserFontBold = treeuserfont.FontBold
            profileitem.TreeView_UserFontColor = treeuserfont.FontColor
            profileitem.TreeView_UserFontItalic = treeuserfont.FontItalic
            profileitem.TreeView_UserFontName = treeuserfont.FontName
            profileitem.TreeView_UserFontSize = treeuserfont.FontSize
            profileitem.TreeView_UserFontUnderline = treeuserfont.FontUnderline

            profileitem.TreeView_FolderFontBold = treefolderfont.FontBold
            profileitem.TreeView_FolderFontColor = treefolderfont.FontColor
            profileitem.TreeView_FolderFontItalic = treefolderfont.FontItalic
            profileitem.TreeView_FolderFontName = treefolderfont.FontName
            profileitem.TreeView_FolderFontSize = treefolderfont.FontSize
            profileitem.TreeView_FolderFontUnderline = treefolderfont.FontUnderline

            profileitem.TreeView_CategoryFontBold = treecategoryfont.FontBold
            profileitem.TreeView_CategoryFontColor = treecategoryfont.FontColor
            profileitem.TreeView_CategoryFontItalic = treecategoryfont.FontItalic
            profileitem.TreeView_CategoryFontName = treecategoryfont.FontName
            profileitem.TreeView_CategoryFontSize = treecategoryfont.FontSize
            profileitem.TreeView_CategoryFontUnderline = treecategoryfont.FontUnderline

            profileitem.GridView_NormalFontBold = gridnormalfont.FontBold
            profileitem.GridView_NormalFontColor = gridnormalfont.FontColor
            profileitem.GridView_NormalFontItalic = gridnormalfont.FontItalic
            profileitem.GridView_NormalFontName = gridnormalfont.FontName
            profileitem.GridView_NormalFontSize = gridnormalfont.FontSize
            profileitem.GridView_NormalFontUnderline = gridnormalfont.FontUnderline

            profileitem.GridView_UnviewedFontBold = gridunviewedfont.FontBold
            profileitem.GridView_UnviewedFontColor = gridunviewedfont.FontColor
            profileitem.GridView_UnviewedFontItalic = gridunviewedfont.FontItalic
            profileitem.GridView_UnviewedFontName = gridunviewedfont.FontName
            profileitem.GridView_UnviewedFontSize = gridunviewedfont.FontSize
            profileitem.GridView_UnviewedFontUnderline = gridunviewedfont.FontUnderline

            profileitem.GridView_OverdueFontBold = gridoverduefont.FontBold
            profileitem.GridView_OverdueFontColor = gridoverduefont.FontColor
            profileitem.GridView_OverdueFontItalic = gridoverduefont.FontItalic
            profileitem.GridView_OverdueFontName = gridoverduefont.FontName
            profileitem.GridView_OverdueFontSize = gridoverduefont.FontSize
            profileitem.GridView_OverdueFontUnderline = gridoverduefont.FontUnderline

            ' The new row must be added to the table before Update(profile), because Update sends
            ' the table's added rows as inserts. A row that was created but never added would not
            ' be written.
            profile.Rows.Add(profileitem)
            updresult = Update(profile)
        End If
    End Sub

    ''' <summary>
    ''' Removes the selection row that refers to this profile first, then the profile row itself.
    ''' </summary>
    Public Sub DeleteUserProfile(ByVal PID As Long)
        ' Built with this adapter's transaction and database type so both deletions share them.
        ' The helper removes at most one selection row per call.
        Dim usp As New TBLUserProfileSelectionBL(Me.SQLTransaction, m_dbtype)

        usp.DeleteUserProfile(PID)

        'We need to delete this profile
        Dim profileitem As DAL.TLUserProfiles.tblUserProfilesRow
        Dim profile As DAL.TLUserProfiles.tblUserProfilesDataTable = GetByID(PID)
        Dim updresult As Integer

        ' An unknown PID still runs the selection cleanup above but deletes no profile row.
        If profile.Rows.Count > 0 Then
            profileitem = profile.Rows(0)
            ' Delete only marks the row as deleted; Update(profileitem) then issues the delete to
            ' the database.
            profileitem.Delete()
            updresult = Update(profileitem)
        End If



    End Sub

    ''' <summary>
    ''' Builds a semicolon-separated list of name=ID pairs that always starts with the
    ''' &lt;Default&gt;=0 entry. With rows Work (12) and Home (15), the result is
    ''' &lt;Default&gt;=0;Work=12;Home=15; with no rows, it is just &lt;Default&gt;=0.
    ''' </summary>
    Public Function GetAllProfiles(ByVal uid As Long, ByVal wid As Long, ByVal oid As Long) As String
        Dim selprofiles As String = "<Default>=0"

        Dim profileitem As DAL.TLUserProfiles.tblUserProfilesRow
        ' GetByUserWorkObject limits the list to profiles stored for exactly this user, workshop
        ' and object.
        Dim profiles As DAL.TLUserProfiles.tblUserProfilesDataTable = GetByUserWorkObject(uid, wid, oid)

        If profiles.Rows.Count > 0 Then
            For Each profileitem In profiles.Rows
                ' The & operator converts the Long ID to text. Pairs appear in the order the query
                ' returns the rows.
                selprofiles = selprofiles & ";" & profileitem.UserProfile_Name & "=" & profileitem.UserProfile_ID
            Next
        End If

        Return selprofiles
    End Function

#End Region

End Class
End Namespace
