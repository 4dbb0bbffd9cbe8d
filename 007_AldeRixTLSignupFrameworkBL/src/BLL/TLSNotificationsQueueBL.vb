Imports AldeRix.TLDBUtils.Enumerations

Namespace BLL
    Public Class TLSNotificationsQueueBL
        Inherits DAL.TLSUNotificationsQueueTableAdapters.notifications_queueTableAdapter

        ''' <summary>
        ''' The database type and transaction are set on the inherited adapter so its queries run
        ''' inside the caller's transaction.
        ''' </summary>
        Public Sub New(tran As OleDb.OleDbTransaction, dbtype As TLDBTYPE)
            m_dbtype = dbtype
            SQLTransaction = tran
        End Sub

        ''' <summary>
        ''' Removes items from the Queue table
        ''' </summary>
        ''' <param name="items">List of the primary keys identifying the items</param>
        Public Sub Remove(items As List(Of Long))
            Dim ds As DAL.TLSUNotificationsQueue.notifications_queueDataTable = Nothing

            ' Each key is looked up and deleted in its own Update call. Keys with no row are
            ' skipped silently, so duplicates and an empty list are harmless.
            For i = 0 To items.Count - 1
                ds = GetByID(items(i))
                If ds.Count > 0 Then
                    ds.Item(0).Delete()
                    Me.Update(ds)
                End If
            Next
        End Sub

        ''' <summary>
        ''' Inserts a record into the table
        ''' </summary>
        ''' <param name="Body">The body that the service needs to process. For serialization/deserialization purposes</param>
        Public Sub InsertRecord(Body As Byte(), crdate As DateTime, uid As Long)
            Dim ds As New DAL.TLSUNotificationsQueue.notifications_queueDataTable
            Dim dr = ds.Newnotifications_queueRow
            ds.Addnotifications_queueRow(dr)
            dr.queue_body = Body
            dr.queue_created = crdate
            dr.queue_db_user_id = uid
            ' Update sends the single added row as an insert.
            Me.Update(ds)
        End Sub

    End Class

End Namespace
