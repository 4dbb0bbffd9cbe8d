' Maintains preview group memberships: rows linking a user to groups, optionally per workshop,
' which TBLPermissionsBL reads instead of real memberships when checking in preview mode. The
' delete methods share one pattern: load by a key, mark each row deleted, then send all deletes in
' one Update. SetUserPreviewMemberships replaces a user's set for one workshop. All reads and
' writes use the transaction given to the constructor.
Imports AldeRix.TLFrameworkBL.DAL.TLPreviewMembershipsTableAdapters
Imports System.ComponentModel

Namespace BLL
    <DataObject()> Public Class TBLPreviewMembershipsBL
        Inherits tblPreviewMembershipsTableAdapter
        Public Sub New(ByVal tran As OleDb.OleDbTransaction, ByVal dbtype As TLDBUtils.Enumerations.TLDBTYPE)
            m_dbtype = dbtype
            Me.SQLTransaction = tran
        End Sub

        Public Sub DeleteByWorkshopID(ByVal WorkshopId As Long)

            Dim PreviewMemberships As DAL.TLPreviewMemberships.tblPreviewMembershipsDataTable
            PreviewMemberships = Me.GetByWorkshopID(WorkshopId)
            For Each r As DAL.TLPreviewMemberships.tblPreviewMembershipsRow In PreviewMemberships
                r.Delete()
            Next

            Me.Update(PreviewMemberships)

        End Sub

        Public Sub DeleteByGroupID(ByVal GroupId As Long)

            Dim PreviewMemberships As DAL.TLPreviewMemberships.tblPreviewMembershipsDataTable
            PreviewMemberships = Me.GetByGroupID(GroupId)
            For Each r As DAL.TLPreviewMemberships.tblPreviewMembershipsRow In PreviewMemberships
                r.Delete()
            Next

            Me.Update(PreviewMemberships)

        End Sub

        Public Sub DeleteByUserID(ByVal UserID As Long)

            Dim PreviewMemberships As DAL.TLPreviewMemberships.tblPreviewMembershipsDataTable
            PreviewMemberships = Me.GetByUserID(UserID)
            For Each r As DAL.TLPreviewMemberships.tblPreviewMembershipsRow In PreviewMemberships
                r.Delete()
            Next

            Me.Update(PreviewMemberships)

        End Sub

        Public Sub DeleteByUserIDGroupID(ByVal UserID As Long, ByVal GroupID As Long)

            Dim PreviewMemberships As DAL.TLPreviewMemberships.tblPreviewMembershipsDataTable
            PreviewMemberships = Me.GetByUserIDGroupID(UserID, GroupID)
            For Each r As DAL.TLPreviewMemberships.tblPreviewMembershipsRow In PreviewMemberships
                r.Delete()
            Next

            Me.Update(PreviewMemberships)

        End Sub

        ''' <summary>
        ''' Existing rows for this user and workshop are deleted and saved before any checks. If the
        ''' user or workshop turns out to be inactive, the method exits with the old set already
        ''' gone and nothing added.
        ''' </summary>
        Public Sub SetUserPreviewMemberships(ByVal UserId As Long, ByVal GroupIds As List(Of Long), ByVal WorkshopId As Long)

            Dim PreviewMemberships As DAL.TLPreviewMemberships.tblPreviewMembershipsDataTable
            Dim PreviewMemberships_Row As DAL.TLPreviewMemberships.tblPreviewMembershipsRow = Nothing

            'Delete existing memberships
            PreviewMemberships = Me.GetByUserIDWorkshopID(UserId, WorkshopId)
            For Each r As DAL.TLPreviewMemberships.tblPreviewMembershipsRow In PreviewMemberships
                r.Delete()
            Next
            Me.Update(PreviewMemberships)

            'add new memberships
            Dim UsersBL As TBLUsersBL = New TBLUsersBL(SQLTransaction, m_dbtype)
            Dim Users As DAL.TLUsers.tblUsersDataTable
            Users = UsersBL.GetByID(UserId)

            Dim isUserActive As Boolean = False

            ' A user counts as active when a returned row has User_Deleted null or False and
            ' User_Disabled null or False. A user ID with no row stays inactive.
            For Each u As DAL.TLUsers.tblUsersRow In Users

                If u.IsUser_DeletedNull Then

                    If u.IsUser_DisabledNull Then
                        isUserActive = True
                    ElseIf u.User_Disabled = False Then
                        isUserActive = True
                    End If

                Else

                    If u.User_Deleted = False Then

                        If u.IsUser_DisabledNull Then
                            isUserActive = True
                        ElseIf u.User_Disabled = False Then
                            isUserActive = True
                        End If

                    End If

                End If
            Next

            If isUserActive = False Then
                Exit Sub
            End If

            'check for disabled workshop
            Dim isWorkshopActive As Boolean
            ' The workshop check runs only for positive IDs. For a 0 ID, global preview
            ' memberships are written without checking any workshop.
            If WorkshopId > 0 Then
                Dim WorkshopBL As TBLWorkshopsBL = New TBLWorkshopsBL(SQLTransaction, m_dbtype)
                Dim Workshops As DAL.TLWorkshops.tblWorkshopsDataTable
                Workshops = WorkshopBL.GetByID(WorkshopId)

                isWorkshopActive = False

                ' A null Workshop_Disabled counts as enabled; a workshop ID with no row leaves
                ' isWorkshopActive False.
                For Each W As DAL.TLWorkshops.tblWorkshopsRow In Workshops
                    If W.IsWorkshop_DisabledNull Then
                        isWorkshopActive = True
                    ElseIf W.Workshop_Disabled = False Then
                        isWorkshopActive = True
                    End If
                Next

                If isWorkshopActive = False Then
                    Exit Sub
                End If
            End If

            ' Each group gets its own one-row table and Update, so earlier inserts are already
            ' sent if a later one fails. GroupIds is not checked for duplicates, so a repeated ID
            ' gives one row per occurrence.
            For i As Integer = 0 To GroupIds.Count - 1
                PreviewMemberships = New DAL.TLPreviewMemberships.tblPreviewMembershipsDataTable
                PreviewMemberships_Row = PreviewMemberships.NewtblPreviewMembershipsRow

                PreviewMemberships_Row.User_id = UserId
                PreviewMemberships_Row.Group_id = GroupIds(i)

                ' A WorkshopId of 0 is stored as database null, giving a global preview
                ' membership.
                If WorkshopId = Nothing Then
                    PreviewMemberships_Row.SetWorkshop_idNull()
                Else
                    PreviewMemberships_Row.Workshop_id = WorkshopId
                End If

                PreviewMemberships.AddtblPreviewMembershipsRow(PreviewMemberships_Row)
                Me.Update(PreviewMemberships)

            Next


        End Sub


    End Class
End Namespace
