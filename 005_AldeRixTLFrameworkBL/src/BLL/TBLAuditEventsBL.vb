Imports System.ComponentModel
Imports AldeRix.TLFrameworkBL.DAL
Imports AldeRix.TLDBUtils.Functions

Namespace BLL

Public Class TBLAuditEventsBL
    Inherits TLAuditEventsTableAdapters.tblAuditEventsTableAdapter

    ''' <summary>
    ''' Stores the database type and the caller's transaction on the inherited adapter before any
    ''' insert or query method of this class is called.
    ''' </summary>
    Public Sub New(ByVal tran As System.Data.OleDb.OleDbTransaction, ByVal dbtype As TLDBUtils.Enumerations.TLDBTYPE)
        m_dbtype = dbtype
        Me.SQLTransaction = tran
    End Sub

    Public Function AddAuditEvent(ByVal source As String, ByVal category As String, ByVal type As Enumerations.AuditEventType, ByVal userID As Int64, ByVal details As String) As Int64
        ' The timestamp comes from the local clock at insert time, and the event type is stored by
        ' its enum name, so GetByType must search with the same name form; the result is whatever
        ' the adapter's Insert returns.
        Return Me.Insert(Date.Now(), source, category, type.ToString(), userID, details)
    End Function

    Public Function GetAllEvents() As TLAuditEvents.tblAuditEventsDataTable
        Return Me.GetData()
    End Function

    Public Function GetByUserID(ByVal userID As Int64) As TLAuditEvents.tblAuditEventsDataTable
        Return Me.GetEventsByUserID(userID)
    End Function

    Public Function GetByDate(ByVal dt As DateTime) As TLAuditEvents.tblAuditEventsDataTable
        ' The time part of dt is dropped, so any moment of a day maps to a window from 00:00:00 to
        ' 23:59:59 of that same day.
        Dim startDT As DateTime = New DateTime(dt.Year, dt.Month, dt.Day, 0, 0, 0)
        Dim endDT As DateTime = New DateTime(dt.Year, dt.Month, dt.Day, 23, 59, 59)

        Return Me.GetByDateRange(startDT, endDT)
    End Function

    Public Function GetByDateRange(ByVal dtStart As DateTime, ByVal dtEnd As DateTime) As TLAuditEvents.tblAuditEventsDataTable
        Return Me.GetEventsByDateRange(dtStart, dtEnd)
    End Function

    Public Function GetByType(ByVal eventType As Enumerations.AuditEventType) As TLAuditEvents.tblAuditEventsDataTable
        ' Matches on the enum name string, the same form AddAuditEvent writes.
        Return Me.GetEventsByType(eventType.ToString())
    End Function
End Class

End Namespace
