' Keeps track of which display profile is selected for each user, workshop and object combination.
' It uses the inherited table adapter's GetAll, GetByUserWorkObject and Update methods, with the
' transaction and database type stored by the constructor. GetUserProfile returns the selected
' profile ID, or 0. SetUserProfile first checks through TBLUserProfilesBL that the profile exists,
' then updates the matching selection row or adds a new one. DeleteUserProfile removes a selection
' row that points at a given profile.
Namespace BLL
Public Class TBLUserProfileSelectionBL
    Inherits DAL.TLUserProfileSelectedTableAdapters.tblUserProfileSelectionTableAdapter

#Region " Constructor "
    Public Sub New(ByVal tran As System.Data.OleDb.OleDbTransaction, ByVal dbtype As TLDBUtils.Enumerations.TLDBTYPE)

        m_dbtype = dbtype
        SQLTransaction = tran

    End Sub

#End Region

#Region " Methods "

    ''' <summary>
    ''' Loads every selection row and deletes only the first one whose UserProfile_ID equals PID.
    ''' Rows with a null profile ID are skipped, so if two rows point at profile 5, only one of them
    ''' is removed.
    ''' </summary>
    Public Sub DeleteUserProfile(ByVal PID As Long)
        Dim item As DAL.TLUserProfileSelected.tblUserProfileSelectionRow
        Dim items As DAL.TLUserProfileSelected.tblUserProfileSelectionDataTable = GetAll()
        Dim updresult As Integer

        For Each item In items.Rows
            If Not item.IsUserProfile_IDNull Then
                If item.UserProfile_ID = PID Then
                    item.Delete()
                    updresult = Update(item)
                    Exit For
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Returns 0 both when no row matches the three IDs and when the first matching row has a null
    ''' profile ID. Any further matching rows are ignored.
    ''' </summary>
    Public Function GetUserProfile(ByVal UID As Long, ByVal WID As Long, ByVal OID As Long) As Long
        Dim PID As Long = 0
        Dim item As DAL.TLUserProfileSelected.tblUserProfileSelectionRow
        Dim items As DAL.TLUserProfileSelected.tblUserProfileSelectionDataTable = GetByUserWorkObject(UID, WID, OID)


        If items.Rows.Count > 0 Then
            item = items.Rows(0)
            If Not item.IsUserProfile_IDNull Then
                PID = item.UserProfile_ID
            End If
        End If

        Return PID
    End Function

    Public Sub SetUserProfile(ByVal UID As Long, ByVal WID As Long, ByVal OID As Long, ByVal PID As Long)
        Dim userprofiles As New TBLUserProfilesBL(Me.SQLTransaction, m_dbtype)
        Dim profiles As DAL.TLUserProfiles.tblUserProfilesDataTable = userprofiles.GetByID(PID)
        Dim updresult As Integer
        Dim item As DAL.TLUserProfileSelected.tblUserProfileSelectionRow
        Dim pid2 As Long

        ' A PID with no profile row leaves the selection untouched. A PID of 0 or less is stored
        ' as null, but only if GetByID still finds a row for it.
        If profiles.Rows.Count = 0 Then
            Exit Sub
        Else
            pid2 = 0
            Dim items As DAL.TLUserProfileSelected.tblUserProfileSelectionDataTable = GetByUserWorkObject(UID, WID, OID)

            If items.Rows.Count > 0 Then
                item = items.Rows(0)
                If PID > 0 Then
                    item.UserProfile_ID = PID
                Else
                    item.SetUserProfile_IDNull()
                End If
                item.Workshop_ID = WID
                item.Object_ID = OID
                updresult = Update(item)
            Else
                item = items.NewtblUserProfileSelectionRow
                item.User_ID = UID
                If PID > 0 Then
                    item.UserProfile_ID = PID
                Else
                    item.SetUserProfile_IDNull()
                End If
                item.Workshop_ID = WID
                item.Object_ID = OID

                items.Rows.Add(item)
                updresult = Update(items)
            End If
        End If

    End Sub

#End Region

End Class
End Namespace
