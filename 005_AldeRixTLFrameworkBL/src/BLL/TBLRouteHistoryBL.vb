Option Explicit On
Option Strict On

Imports AldeRix.TLFrameworkBL.DAL
Imports System.ComponentModel
Imports AldeRix.TLDBUtils

Namespace BLL

    ''' <summary>
    ''' Buffers route history rows in memory across NewEntry calls and writes them in one batch in
    ''' SubmitEntry, while each entry's audit event goes to TBLAuditEventsBL as soon as the entry is
    ''' made.
    ''' </summary>
    Public Class TBLRouteHistoryBL
        Inherits TLRouteHistoryTableAdapters.tblRouteHistoryTableAdapter

        ''' <summary>
        ''' These texts are public and writable. rhWorkshopUser, rhUserUser and rhUserWorkshop share
        ''' one value, and so do rhYes and rhLCEnd, so those entries cannot be told apart by their
        ''' text alone.
        ''' </summary>
        Public rhWorkshopUser As String = "Assigned"
        Public rhUserUser As String = "Assigned"
        Public rhUserWorkshop As String = "Assigned"
        Public rhLCBegin As String = "LC Begin"
        Public rhYes As String = "Completed"
        Public rhNo As String = "Incompleted"
        Public rhCancel As String = "Cancelled"
        Public rhJump As String = "Jumped"
        Public rhReopen As String = "Reopened"
        Public rhLCEnd As String = "Completed"

        ''' <summary>
        ''' rhDT is used only while isRHT is True. NewEntry creates a fresh table on the first call
        ''' after construction or after SubmitEntry.
        ''' </summary>
        Private rhDT As TLRouteHistory.tblRouteHistoryDataTable
        Private isRHT As Boolean = False

        ''' <summary>
        ''' Keeps the caller's transaction and database type so that this adapter and the container
        ''' and audit helpers it creates all work inside the same transaction.
        ''' </summary>
        Public Sub New(ByVal tran As OleDb.OleDbTransaction, ByVal dbtype As TLDBUtils.Enumerations.TLDBTYPE)
            m_dbtype = dbtype
            SQLTransaction = tran
        End Sub
        Public Sub NewEntry(ByVal routeAction As String, ByVal routeDescription As String, ByVal containerID As Long, ByVal userID As Long)
            ' If isRHT is False, any rows left in a previous table are dropped by starting a new
            ' one.
            If isRHT = False Then
                'we are put first entry
                rhDT = New TLRouteHistory.tblRouteHistoryDataTable
                isRHT = True
            End If

            Dim rhRow As TLRouteHistory.tblRouteHistoryRow = rhDT.NewtblRouteHistoryRow
            rhRow.Route_Action = routeAction
            rhRow.Route_Description = routeDescription
            rhRow.Route_Container_ID = containerID
            ' The timestamp is local time when the entry is buffered, not when SubmitEntry writes
            ' it.
            rhRow.Action_Date = Now
            Dim id As Long
            ' A positive userID becomes the row owner. For zero or less, the owner stays null and
            ' the container's User_ID is used only for the audit event. For example, userID 0 and
            ' container 12 whose User_ID is 7 gives a null owner and audit user 7.
            If userID > 0 Then
                rhRow.Route_Owner_User_ID = userID
                id = userID
            Else
                rhRow.SetRoute_Owner_User_IDNull()
                Dim tblCBL As New TBLContainersBL(SQLTransaction, m_dbtype)
                Dim clist As TLContainers.tblContainersDataTable
                clist = tblCBL.GetByID(containerID)
                Dim cntr As TLContainers.tblContainersRow
                If clist.Rows.Count = 0 Then
                    ' The throw happens before the row is added, so a failed lookup leaves the
                    ' buffer unchanged.
                    Throw New ApplicationException(String.Format("Container with ID {0} not found", containerID))
                Else
                    cntr = CType(clist.Rows(0), AldeRix.TLFrameworkBL.DAL.TLContainers.tblContainersRow)
                    If cntr.IsUser_IDNull Then
                        Throw New ApplicationException(String.Format("Container with ID {0} have NULL User_ID value", containerID))
                    Else
                        id = cntr.User_ID
                    End If
                End If
            End If

            ' The row joins the buffer only after the audit user has been resolved.
            rhDT.Rows.Add(rhRow)

            Dim tblAUD As New TBLAuditEventsBL(SQLTransaction, m_dbtype)
            tblAUD.AddAuditEvent("ContainerID=" & containerID, "Container routing", Enumerations.AuditEventType.InformationEvent, id, routeDescription)

        End Sub
        ''' <summary>
        ''' Loads every history row of the container, marks each one deleted, and sends all the
        ''' deletes in a single Update. A container with no history causes no write.
        ''' </summary>
        Public Sub DeleteHistoryByContainer(ByVal ContainerID As Long)
            Dim DT As TLRouteHistory.tblRouteHistoryDataTable
            DT = GetByContainerID(ContainerID)
            If DT.Rows.Count > 0 Then
                Dim r As TLRouteHistory.tblRouteHistoryRow
                ' Walking backwards keeps the remaining indices valid even if a Delete removes a
                ' row from the collection.
                For i As Integer = DT.Rows.Count - 1 To 0 Step -1
                    r = CType(DT.Rows.Item(i), TLRouteHistory.tblRouteHistoryRow)
                    r.Delete()
                Next
                Update(DT)
            End If
        End Sub
        ''' <summary>
        ''' Writes every buffered row in one Update.
        ''' </summary>
        Public Sub SubmitEntry()
            If isRHT Then
                Update(rhDT)
            End If
            ' If Update throws, this line is skipped, so isRHT stays True and the rows remain
            ' buffered for another attempt.
            isRHT = False
        End Sub
    End Class
End Namespace
