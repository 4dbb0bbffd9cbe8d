Imports AldeRix.TLFrameworkBL.DAL
Imports AldeRix.TLDBUtils
Imports System.Data.OleDb


Namespace BLL

    Partial Public Class TBLContainerDatesBL
        Inherits DAL.TLContainerDatesTableAdapters.tblContainerDatesTableAdapter

        Public Shared DUE_ASSIGNED_STRING As String = "Due Assigned"
        Public Shared DUE_CHANGED_STRING As String = "Due Changed"

        ''' <summary>
        ''' The caller's transaction is reused for every query here, and m_dbtype is handed on to
        ''' the other BL objects this class creates, so all their reads and writes share that one
        ''' transaction.
        ''' </summary>
        Sub New(ByVal tran As OleDbTransaction, ByVal dbtype As TLDBUtils.Enumerations.TLDBTYPE)
            m_dbtype = dbtype
            MyBase.SQLTransaction = tran
        End Sub
        ''' <summary>
        ''' The single range is passed twice, filling both date pairs of the four-parameter query
        ''' with the same bounds.
        ''' </summary>
        Public Overloads Function GetByDateRange(ByVal startDate As Date, ByVal endDate As Date) As TLContainerDates.tblContainerDatesDataTable
            Return GetByDateRange(startDate, endDate, startDate, endDate)
        End Function

        ''' <summary>
        ''' Recurring items are matched on calendar parts only, ignoring the year. Daily rows
        ''' compare day of year with both ends inclusive. Monthly rows compare day of month and
        ''' weekly rows compare day of week, also with both ends inclusive. A range whose start
        ''' part is past its end part wraps around the year, month or week, and a range of a whole
        ''' year, month or week keeps every row of that kind. Yearly rows are merged without any
        ''' filter.
        ''' </summary>
        Public Function GetByDateRangeRecurring(ByVal startDate As Date, ByVal endDate As Date) As TLContainerDates.tblContainerDatesDataTable
            Dim dt As TLContainerDates.tblContainerDatesDataTable = New TLContainerDates.tblContainerDatesDataTable()
            Dim dailyView As DataView = GetByRecurringType(TLPluginUtils.Enumerations.RecurringType.Daily).DefaultView
            Dim yearlyView As DataView
            Dim monthlyView As DataView
            Dim weeklyView As DataView
            Dim iDueDate As Date
            For Each drv As DataRowView In dailyView
                iDueDate = drv("DueDate")
                If endDate.Date >= startDate.Date.AddYears(1) Or PartInRange(iDueDate.DayOfYear, startDate.DayOfYear, endDate.DayOfYear) Then

                Else
                    drv.Delete()
                End If
            Next
            ' AcceptChanges removes the deleted rows from the table, so Merge only copies the rows
            ' that were kept.
            dailyView.Table.AcceptChanges()
            monthlyView = GetByRecurringType(TLPluginUtils.Enumerations.RecurringType.Monthly).DefaultView
            For Each drv As DataRowView In monthlyView
                iDueDate = drv("DueDate")
                If endDate.Date >= startDate.Date.AddMonths(1) Or PartInRange(iDueDate.Day, startDate.Day, endDate.Day) Then

                Else
                    drv.Delete()
                End If
            Next
            monthlyView.Table.AcceptChanges()
            weeklyView = GetByRecurringType(TLPluginUtils.Enumerations.RecurringType.Weekly).DefaultView
            For Each drv As DataRowView In weeklyView
                iDueDate = drv("DueDate")
                If endDate.Date >= startDate.Date.AddDays(7) Or PartInRange(iDueDate.DayOfWeek, startDate.DayOfWeek, endDate.DayOfWeek) Then

                Else
                    drv.Delete()
                End If
            Next
            weeklyView.Table.AcceptChanges()
            yearlyView = GetByRecurringType(TLPluginUtils.Enumerations.RecurringType.Yearly).DefaultView
            dt.Merge(dailyView.Table)
            dt.Merge(monthlyView.Table)
            dt.Merge(weeklyView.Table)
            dt.Merge(yearlyView.Table)
            Return dt

        End Function
        ''' <summary>
        ''' True when part lies between first and last, both inclusive. When first is past last, the
        ''' range wraps around the end of the year, month or week.
        ''' </summary>
        Private Shared Function PartInRange(ByVal part As Integer, ByVal first As Integer, ByVal last As Integer) As Boolean
            If first <= last Then Return part >= first And part <= last
            Return part >= first Or part <= last
        End Function
        ''' <summary>
        ''' Returns Nothing when the container does not exist or its date row is not found.
        ''' </summary>
        Public Function GetByContainerID(ByVal containerID As Long) As TLContainerDates.tblContainerDatesRow
            Dim bl As New TBLContainersBL(Me.SQLTransaction, m_dbtype)
            Dim result As TLContainerDates.tblContainerDatesDataTable
            Dim containerRow As TLContainers.tblContainersRow
            Dim dtBl As DAL.TLContainers.tblContainersDataTable
            dtBl = bl.GetByID(containerID)
            If dtBl.Rows.Count = 0 Then Return Nothing

            containerRow = bl.GetByID(containerID).Rows(0)
            result = GetByID(containerRow.ContainerDate_ID)

            If result.Rows.Count = 0 Then
                Return Nothing
            Else
                Return result.Rows(0)
            End If
        End Function


    End Class

End Namespace
