' Manages rows of the push notification queue. InsertRecord adds one message for a device, and
' Remove deletes queue entries by id. Both go through the generated push_queue adapter: they build
' or fetch a push_queueDataTable and then call Update to write the change. The constructor first
' copies the caller's transaction and database type into the inherited SQLTransaction and
' m_dbtype.
Imports AldeRix.TLSignupFrameworkBL.DAL.TLSPushNotifications

Namespace BLL


    Public Class TLSPushQueueBL
        Inherits DAL.TLSPushNotificationsTableAdapters.push_queueTableAdapter

        '#Region "Constructors"
        Public Sub New(ByVal tran As OleDb.OleDbTransaction, ByVal dbtype As TLDBUtils.Enumerations.TLDBTYPE)
            m_dbtype = dbtype
            SQLTransaction = tran
        End Sub

        '#End Region "Constructors"


        ''' <summary>
        ''' Remove
        ''' </summary>
        ''' <param name="items">A List(Of Long) of the entries that will be deleted</param>
        ''' <remarks></remarks>
        Public Sub Remove(ByVal items As List(Of Long))
            Dim push_queue As DAL.TLSPushNotifications.push_queueDataTable = Nothing

            ' Each id is fetched and written on its own, so n ids cost n lookups and up to n
            ' Updates; an empty list does nothing.
            For loop1 As Integer = 0 To items.Count - 1 Step 1
                push_queue = GetByID(items(loop1))

                ' An id with no matching row is skipped without an error. Delete only marks the
                ' row as deleted, and the Update that follows sends the delete.
                If push_queue.Count > 0 Then
                    push_queue(0).Delete()
                    Update(push_queue)
                End If
            Next
        End Sub

        Public Sub InsertRecord(ByVal msg As String, ByVal crdate As DateTime, ByVal mid As Long, ByVal device_id As String,
                                ByVal device_type As Integer)
            ' In VB, comparing with "" is also true for Nothing, so a null or empty message or
            ' device id returns without inserting and without an error.
            If msg = "" Then
                Return
            End If

            If device_id = "" Then
                Return
            End If

            Dim newqueue As DAL.TLSPushNotifications.push_queueDataTable = _
                New DAL.TLSPushNotifications.push_queueDataTable()
            Dim newqueueRow As DAL.TLSPushNotifications.push_queueRow = newqueue.Newpush_queueRow()
            newqueue.Addpush_queueRow(newqueueRow)
            newqueueRow.push_msg = msg
            newqueueRow.push_created = crdate
            newqueueRow.push_device_id = device_id
            newqueueRow.push_device_type = device_type
            ' A member id of 0 or below leaves push_member_id unset, so mid = 0 queues a message
            ' tied only to the device.
            If mid > 0 Then
                newqueueRow.push_member_id = mid
            End If

            ' The new row is in the Added state, so Update inserts it.
            Update(newqueue)
        End Sub
    End Class
End Namespace
