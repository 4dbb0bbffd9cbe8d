' Creates and edits member info rows, which hold an app title, description, keywords and publisher
' title, through the generated member info adapter. Both paths reject a blank or whitespace title
' before they touch the database. AddMemberInfo inserts a new row and returns its key.
' UpdateMemberInfo loads the row by id, checks that it belongs to the given member, and only then
' overwrites it.
Imports AldeRix.TLSignupFrameworkBL.DAL.TLSUMemberInfo

Namespace BLL


    Public Class TLSUMemberInfoBL
        Inherits DAL.TLSUMemberInfoTableAdapters.MemberInfoTableAdapter

        '#Region "Constructors"
        Public Sub New(ByVal tran As OleDb.OleDbTransaction, ByVal dbtype As TLDBUtils.Enumerations.TLDBTYPE)
            m_dbtype = dbtype
            SQLTransaction = tran
        End Sub

        '#End Region "Constructors"

        Public Function AddMemberInfo(ByVal member_id As Long, ByVal app_title As String, _
                                      ByVal app_descr As String, ByVal keywords As String, _
                                      ByVal publisher_title As String) As Long
            If String.IsNullOrWhiteSpace(app_title) Then
                Throw New Exception("Title can not be empty")
            End If

            Dim mi As DAL.TLSUMemberInfo.MemberInfoDataTable = _
                New DAL.TLSUMemberInfo.MemberInfoDataTable()
            Dim mr As DAL.TLSUMemberInfo.MemberInfoRow = mi.NewMemberInfoRow()

            mr.member_id = member_id
            mr.app_title = app_title
            mr.app_descr = app_descr
            mr.keywords = keywords
            mr.publisher_title = publisher_title

            ' The row must be attached to the table before Update, because Update only writes rows
            ' held in the table it is given.
            mi.AddMemberInfoRow(mr)

            Update(mi)

            ' Update has written the key the database gave the new row.
            Return mr.member_info_id
        End Function

        Public Sub UpdateMemberInfo(ByVal member_info_id As Long, ByVal member_id As Long, ByVal app_title As String, _
                                    ByVal app_descr As String, ByVal keywords As String, _
                                    ByVal publisher_title As String)
            If String.IsNullOrWhiteSpace(app_title) Then
                Throw New Exception("Title can not be empty")
            End If

            Dim mis As DAL.TLSUMemberInfo.MemberInfoDataTable = GetByID(member_info_id)

            If mis.Count = 0 Then
                Throw New Exception("The member info record not found")
            End If

            Dim mi As DAL.TLSUMemberInfo.MemberInfoRow = mis(0)

            ' The check compares with the stored member_id, and this method never changes
            ' member_id, so a record can't be moved to another member here.
            If mi.member_id <> member_id Then
                Throw New Exception("The member info belongs to other member")
            End If

            ' Only the four text columns are changed; the key and the owner stay as loaded.
            mi.app_title = app_title
            mi.app_descr = app_descr
            mi.keywords = keywords
            mi.publisher_title = publisher_title

            Update(mi)
        End Sub
    End Class

End Namespace
