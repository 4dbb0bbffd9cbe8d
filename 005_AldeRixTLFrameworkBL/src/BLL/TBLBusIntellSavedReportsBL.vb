Imports System.ComponentModel
Imports AldeRix.TLFrameworkBL.DAL
Imports AldeRix.TLDBUtils
Imports System.Web.UI.WebControls
Imports AldeRix.TLDBUtils.Functions

Namespace BLL
<DataObject()> _
Public Class TBLBusIntellSavedReportsBL
    Inherits TLBusIntellSavedReportsTableAdapters.tblBusIntellSavedReportsTableAdapter

    Public Sub New(ByVal tran As System.Data.OleDb.OleDbTransaction, ByVal dbtype As TLDBUtils.Enumerations.TLDBTYPE)
        m_dbtype = dbtype
        ' Stores the database type, which NewReport uses to choose between Access and PostgreSQL
        ' SQL, and the transaction, which GetDatabaseTableName passes on.
        Me.SQLTransaction = tran
    End Sub

    ''' <summary>
    ''' The attribute marks this as a Select method for data-source binding; the lookup filters by
    ''' both report and workshop.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.[Select], False)> _
    Public Function GetSavedReportsByReportId(ByVal ReportID As Int64, ByVal Workshop_ID As Int64) _
        As TLBusIntellSavedReports.tblBusIntellSavedReportsDataTable

        Return Me.GetSavedReportByReportID(ReportID, Workshop_ID)
    End Function

    <DataObjectMethod(DataObjectMethodType.[Select], False)> _
    Public Function GetSavedReportsByWorkshopID(ByVal Workshop_ID As Int64) _
        As TLBusIntellSavedReports.tblBusIntellSavedReportsDataTable

        Return Me.GetReportsByWorkshopID(Workshop_ID)
        
    End Function

    ''' <summary>
    ''' Copies the chart settings into a new row, builds the report's SELECT text from the filter
    ''' arguments and stores it in SQL_Statement, then saves the row through Update. The query is
    ''' only stored here, not run, and the new report's ID is not returned.
    ''' </summary>
    Public Sub NewReport(ByVal ReportName As String, ByVal ReportOwnerID As Int64, _
                         ByVal PluginID As Int64, ByVal StatusOption As String, _
                         ByVal ReportDateRangeAll As Boolean, ByVal ReportDateRangeStart As DateTime, _
                         ByVal ReportDateRangeEnd As DateTime, ByVal ReportChartType As String, _
                         ByVal ReportTopTitleVisible As Boolean, ByVal ReportTopTitle As String, _
                         ByVal ReportTopTitleAlignment As String, ByVal ReportBottomTitleVisible As Boolean, _
                         ByVal ReportBottomTitle As String, ByVal ReportBottomTitleAlignment As String, _
                         ByVal ReportRightTitleVisible As Boolean, ByVal ReportRightTitle As String, _
                         ByVal ReportRightTitleAlignment As String, ByVal ReportLeftTitleVisible As Boolean, _
                         ByVal ReportLeftTitle As String, ByVal ReportLeftTitleAlignment As String, _
                         ByVal XAxisVisible As Boolean, ByVal XAxisMinor As Boolean, _
                         ByVal XAxisMajor As Boolean, ByVal YAxisVisible As Boolean, _
                         ByVal YAxisMinor As Boolean, ByVal YAxisMajor As Boolean, _
                         ByVal ZAxisVisible As Boolean, ByVal ZAxisMinor As Boolean, _
                         ByVal ZAxisMajor As Boolean, ByVal LegendVisible As Boolean, _
                         ByVal LegendLocation As String, ByVal AggregrateFunction As String, _
                         ByVal PluginName As String, ByVal PluginMainTable As String, _
                         ByVal AggregrateFunctionArgument As String, ByVal SelectedUserType As String, _
                         ByVal UsersListBox As ListBox, _
                         ByVal dateType As String, ByVal dateFilterOptions As String, ByVal Workshop_ID As Int64, _
                         ByVal pluginPrimaryKeyColumnName As String)


        Dim dateRangeClause As String
        Dim userIdClause As String
        Dim statusClause As String
        Dim dateFilterCase As String

        ' The row comes from a fresh table, so the Update at the end sees exactly one added row
        ' and inserts only that row.
        Dim savedReportsDT As New TLBusIntellSavedReports.tblBusIntellSavedReportsDataTable
        Dim savedReportsDR As TLBusIntellSavedReports.tblBusIntellSavedReportsRow = savedReportsDT.NewtblBusIntellSavedReportsRow
        ' Used only on PostgreSQL; this ToString call is given no culture, so the '/' separators
        ' follow the current culture's date separator.
        Dim StandardDateFormat As String = "yyyy/MM/dd HH:mm:ss"

        'Create the new Report Record.
        With savedReportsDR
            .Report_Name = ReportName
            .Report_Owner_ID = ReportOwnerID
            .Plugin_ID = PluginID
            .Workshop_ID = Workshop_ID
            .Report_Date_Range_All = ReportDateRangeAll
            .Report_Aggregate_Function = AggregrateFunction

            .Report_Creation_Date = DateTime.Now
            .Report_Last_Accessed_Date = DateTime.Now

            ' The range columns are filled only for a bounded range; when ReportDateRangeAll is
            ' True they keep the new row's defaults.
            If ReportDateRangeAll = False Then
                .Report_Date_Range_Start = ReportDateRangeStart
                .Report_Date_Range_End = ReportDateRangeEnd
            End If

            .Report_Chart_Type = ReportChartType

            .Report_Top_Title_Visible = ReportTopTitleVisible
            .Report_Top_Title = ReportTopTitle
            .Report_Top_Title_Alignment = ReportTopTitleAlignment

            .Report_Bottom_Title_Visible = ReportBottomTitleVisible
            .Report_Bottom_Title = ReportBottomTitle
            .Report_Bottom_Title_Alignment = ReportBottomTitleAlignment

            .Report_Right_Title_Visible = ReportRightTitleVisible
            .Report_Right_Title = ReportRightTitle
            .Report_Right_Title_Alignment = ReportRightTitleAlignment

            .Report_Left_Title_Visible = ReportLeftTitleVisible
            .Report_Left_Title = ReportLeftTitle
            .Report_Left_Title_Alignment = ReportLeftTitleAlignment

            .Report_XAxis_Visible = XAxisVisible
            .Report_XAxis_MinorLines_Visible = XAxisMinor
            .Report_XAxis_MajorLines_Visible = XAxisMajor

            .Report_YAxis_Visible = YAxisVisible
            .Report_YAxis_MinorLines_Visible = YAxisMinor
            .Report_YAxis_MajorLines_Visible = YAxisMajor

            .Report_ZAxis_Visible = ZAxisVisible
            .Report_ZAxis_MinorLines_Visible = ZAxisMinor
            .Report_ZAxis_MajorLines_Visible = ZAxisMajor

            .Report_Legend_Visible = LegendVisible
            .Report_Legend_Location = LegendLocation

            ' An empty clause means no date filter. Otherwise StartDate is tested with an
            ' inclusive BETWEEN, by default written as eight packed digits for year, month and day
            ' followed by the time, with the PostgreSQL branch replacing both strings with the
            ' slash form.
            dateRangeClause = String.Empty
            If ReportDateRangeAll = False Then
                Dim DateRangeStartString As String = ReportDateRangeStart.ToString("yyyyMMdd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture)
                Dim DateRangeEndString As String = ReportDateRangeEnd.ToString("yyyyMMdd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture)
                If (m_dbtype = TLDBUtils.Enumerations.TLDBTYPE.PostGres) Then
                    DateRangeStartString = ReportDateRangeStart.ToString(StandardDateFormat)
                    DateRangeEndString = ReportDateRangeEnd.ToString(StandardDateFormat)
                End If
                dateRangeClause = String.Format(" AND (tblContainerDates.StartDate BETWEEN '{0}' AND '{1}') ", DateRangeStartString, DateRangeEndString)

            End If

            userIdClause = String.Empty
            ' Only the "Select Users" choice filters by owner; each selected list item adds one "=
            ' value OR" term, with single quotes doubled.
            If SelectedUserType = "Select Users" Then

                Dim sbUserIds As New Text.StringBuilder()
                sbUserIds.Append(" AND (")
                For Each user As ListItem In UsersListBox.Items
                    If user.Selected = True Then
                        sbUserIds.AppendFormat(" tblContainers.Owner_User_ID = '{0}' OR ", user.Value.Replace("'", "''"))
                    End If
                Next
                ' If no item was selected the builder still holds only " AND (", so no user clause
                ' is added and every owner is included. Otherwise the trailing "OR " (3
                ' characters) is cut and the group closed, e.g. "... = '7' OR " becomes "... = '7'
                ' ) ".
                If sbUserIds.ToString() <> " AND (" Then
                    sbUserIds.Remove(sbUserIds.Length - 3, 3)
                    sbUserIds.Append(") ")
                    userIdClause = sbUserIds.ToString()
                End If
            End If

            statusClause = String.Empty

            ' "All" turns the status filter off; any other value must match tblContainers.Status
            ' exactly.
            If StatusOption <> "All" Then
                statusClause = String.Format(" AND tblContainers.Status = '{0}' ", StatusOption.Replace("'", "''"))
            End If

            dateFilterCase = String.Empty

            ' Only "Late" adds a filter: the due date is before today and no EndDate has been set.
            ' Database types other than these two get no late filter.
            If dateFilterOptions = "Late" Then

                If m_dbtype = TLDBUtils.Enumerations.TLDBTYPE.MSAccess Then

                    dateFilterCase = " AND CONVERT(int, datediff(d, GetDate(), tblContainerDates.DueDate), 108) < 0 and tblContainerDates.EndDate is null "

                ElseIf (m_dbtype = TLDBUtils.Enumerations.TLDBTYPE.PostGres) Then

                    dateFilterCase = " AND tblContainerDates.DueDate < current_date and tblContainerDates.EndDate is null"

                End If

            End If

            ' A bare "*" stays as is, giving for example COUNT(*); any other argument is qualified
            ' with the plugin's main table, so column C on table T becomes T.C.
            If AggregrateFunctionArgument = "*" Then

            Else
                AggregrateFunctionArgument = String.Format("{0}.{1}", PluginMainTable, AggregrateFunctionArgument)
            End If

            Dim SQLText As New Text.StringBuilder
            ' The aggregate's value is returned under the alias RowCounter; the function name is
            ' inserted exactly as passed.
            SQLText.AppendFormat("SELECT {0}({1}) AS RowCounter, ", AggregrateFunction, AggregrateFunctionArgument)
            ' DateMonth is a month number on Access. On PostgreSQL it is the first day of that
            ' month as a timestamp, built as year/month/01 and cast. Any other database type gets
            ' no DateMonth column.
            If m_dbtype = TLDBUtils.Enumerations.TLDBTYPE.MSAccess Then
                SQLText.AppendFormat(" DATEPART(Mm, tblContainerDates.{0}) AS DateMonth, ", dateType)
            ElseIf m_dbtype = TLDBUtils.Enumerations.TLDBTYPE.PostGres Then
                '*hack
                SQLText.AppendFormat(" cast((EXTRACT(YEAR FROM {0}) || '/' || EXTRACT(MONTH FROM {1})) || '/' || '01' as timestamp) AS DateMonth, ", dateType, dateType)
            End If

            SQLText.AppendFormat(" tblContainerDates.{0} AS FullDate, ", dateType)

            SQLText.Append(" tblContainers.Owner_User_ID, ")
            SQLText.Append(" tblUsers.Username ")
            SQLText.Append(" FROM tblAttachments ")
            ' Tables whose name contains X_TLDatabasePlugin skip the tblObjects join; their rows
            ' are filtered by ATTACHMENT_OBJECT_TABLE instead.
            If (Not PluginMainTable.Contains("X_TLDatabasePlugin")) Then

                SQLText.Append(" INNER JOIN tblObjects ON tblObjects.Object_ID = tblAttachments.Attachment_Object_Type_ID ")

            End If
            
            SQLText.Append(" INNER JOIN tblContainers ON tblContainers.Container_ID = tblAttachments.Attachment_Container_ID ")
            SQLText.Append(" INNER JOIN tblContainerDates ON tblContainers.ContainerDate_ID = tblContainerDates.ContainerDate_ID ")
            SQLText.Append(" INNER JOIN tblUsers ON tblContainers.Owner_User_ID = tblUsers.User_ID ")
            ' The plugin's main table is joined on the caller-supplied primary-key column, so each
            ' attachment's object ID maps to one of its rows.
            SQLText.AppendFormat("INNER JOIN {0} ON tblAttachments.Attachment_Object_ID = {0}.{1} ", PluginMainTable,pluginPrimaryKeyColumnName)
            If PluginMainTable.Contains("X_TLDatabasePlugin") Then
                ' The plugin name is resolved to its form table name and compared upper-cased
                ' against the attachment's table column.
                Dim DatabaseTableName = GetDatabaseTableName(PluginName)
                SQLText.AppendFormat(" WHERE tblAttachments.ATTACHMENT_OBJECT_TABLE='" & DatabaseTableName.ToUpper().Replace("'", "''") & "'")
            Else
                SQLText.AppendFormat(" WHERE (tblObjects.Object_Name = '{0}') ", PluginName.Replace("'", "''"))
            End If
            ' Each clause starts with " AND", so an empty one drops out and the others chain after
            ' the WHERE in this order.
            SQLText.Append(dateRangeClause)
            SQLText.Append(userIdClause)
            SQLText.Append(statusClause)
            SQLText.Append(dateFilterCase)

            ' The workshop filter is always applied, with the numeric ID written inside quotes.
            SQLText.AppendFormat(" AND (tblContainers.Workshop_ID = '{0}') ", Workshop_ID)

            ' The GROUP BY repeats every non-aggregate column selected above. Because it also
            ' groups by the full date column, each distinct date value forms its own group within
            ' a month.
            SQLText.AppendFormat(" GROUP BY ")
            SQLText.AppendFormat(" tblContainers.Owner_User_ID, ")
            SQLText.AppendFormat(" tblUsers.Username, ")
            If m_dbtype = TLDBUtils.Enumerations.TLDBTYPE.MSAccess Then
                SQLText.AppendFormat(" DATEPART(Mm, tblContainerDates.{0}), ", dateType)
            ElseIf m_dbtype = TLDBUtils.Enumerations.TLDBTYPE.PostGres Then
                '*hack
                SQLText.AppendFormat(" EXTRACT(YEAR FROM {0}),EXTRACT(MONTH FROM {1}), ", dateType, dateType)
            End If

            SQLText.AppendFormat(" tblContainerDates.{0} ", dateType)

            ' Only the SQL text is saved; nothing is executed against these tables here.
            .SQL_Statement = SQLText.ToString()

        End With

        savedReportsDT.AddtblBusIntellSavedReportsRow(savedReportsDR)
        ' The adapter inserts the single added row built above.
        Me.Update(savedReportsDT)
    End Sub

    ''' <summary>
    ''' Looks the plugin up by object name with the same transaction and database type. With no
    ''' match the plugin name itself is returned; otherwise the form table name of the first match
    ''' is returned.
    ''' </summary>
    Private Function GetDatabaseTableName(ByVal PluginName As String) As String

        Dim oTblObjects As New TBLObjectsBL(SQLTransaction, m_dbtype)
        Dim DBPluginObject As TLObjects.tblObjectsRow
        Dim ObjectDT = oTblObjects.GetByObjectName(PluginName)
        If ObjectDT.Count = 0 Then
            Return PluginName
        End If
        DBPluginObject = ObjectDT(0)
        Return oTblObjects.GetFormTableName(DBPluginObject.Object_ID)
    End Function

    Public Sub DeleteReport(ByVal Report_ID As Int64)
        ' Deletes the saved report row whose key is Report_ID.
        Me.Delete(Report_ID)
    End Sub

End Class
End Namespace
