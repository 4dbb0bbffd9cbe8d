' Reads and writes the container date rows that hold each container's start, due, end, viewed,
' assigned, created and last-modified dates. There are two query paths for containers with their
' published main attachments. One builds a single parameterised OleDb statement; the other loads
' wider results through typed adapter queries and narrows them with DataView row filters. The
' update methods load one row with GetByID, change a field and write it back with Update, all on
' the SQLTransaction given to the constructor. A due date change also finds the owning container,
' may record a route history entry and may queue an e-mail notice, gated by the owner's
' notification mask.
Imports AldeRix.TLFrameworkBL.DAL
Imports AldeRix.TLDBUtils
Imports System.Data.OleDb


Namespace BLL

    Partial Public Class TBLContainerDatesBL

        ''' <summary>
        ''' Joins dates, containers, attachments and workshop users, so only containers whose owner
        ''' belongs to the container's workshop are returned. It keeps only published attachments
        ''' with Attachment_Type_Flag 1 and a non-null object table, and keeps tender containers
        ''' only for their owner. Workshop, owner, plugin and date filters are appended only when
        ''' their arguments ask for them.
        ''' </summary>
        Public Function GetContainerDates(ByVal workshopID As Long, ByVal userID As Long, _
                                           ByVal userItemsOnly As Boolean, Optional ByVal pluginID As Long = 0, _
                                           Optional ByVal DateType As TLPluginUtils.Enumerations.Defines.TLContainerDateType = TLPluginUtils.Enumerations.Defines.TLContainerDateType.None, _
                                           Optional ByVal StartDate As DateTime = Nothing, _
                                           Optional ByVal EndDate As DateTime = Nothing, _
                                           Optional ByVal Status As TLPluginUtils.Enumerations.Defines.TLContainerStatus = TLPluginUtils.Enumerations.Defines.TLContainerStatus.Active) As DataTable


            ' Get by date range
            Dim dt As DataTable
            ' OleDb binds ? placeholders by position, so the parameters added below must follow
            ' their order in this string: Status first, then the two dates.
            Dim dsql As String = " SELECT  tblContainerDates.ContainerDate_ID, tblContainers.Container_ID, tblContainerDates.StartDate, tblContainerDates.DueDate, tblContainerDates.EndDate, " & _
            "           tblContainerDates.Recurring, tblContainerDates.ViewedDate, tblContainerDates.AssignedDate, tblContainerDates.FirmTargetDate, tblContainerDates.CreatedDate, " & _
            "          tblContainers.Owner_User_ID, tblAttachments.Attachment_Object_Type_ID, tblAttachments.Attachment_File_Name, tblContainers.Status, " & _
            "          tblContainerDates.LastModifiedDate, tblAttachments.Attachment_Type_Flag, tblAttachments.Attachment_Publish, tblAttachments.Attachment_ID, " & _
            "          tblAttachments.Attachment_Object_Table, tblAttachments.Attachment_Object_ID, tblContainers.Container_tender  " & _
            " FROM            tblContainerDates INNER JOIN " & _
            "                       tblContainers ON tblContainerDates.ContainerDate_ID = tblContainers.ContainerDate_ID INNER JOIN " & _
            "                       tblAttachments ON tblContainers.Container_ID = tblAttachments.Attachment_Container_ID INNER JOIN " & _
            "                       tblWorkshopUsers ON tblWorkshopUsers.Workshop_ID = tblContainers.Workshop_ID AND tblWorkshopUsers.User_ID = tblContainers.Owner_User_ID  " & _
            " WHERE        Attachment_Publish=1 and (tblAttachments.Attachment_Object_Table is not null)" & _
            " and (tblAttachments.Attachment_Type_Flag=1 ) and tblContainers.Status=? and  " & _
            "           (tblContainers.Container_tender=0 or tblContainers.Owner_User_ID=" & userID & ") "

            ' Zero or a negative ID means every workshop, so the filter is added only for a
            ' positive ID.
            If workshopID > 0 Then
                dsql = dsql & " and tblContainers.Workshop_ID=" & workshopID
            End If
            ' Tender rows already pass the owner test above; with userItemsOnly every other row
            ' must also be owned by userID.
            If userItemsOnly Then
                dsql = dsql & " and tblContainers.Owner_User_ID=" & userID
            End If
            ' This matches the attachment's object type ID directly, unlike GetContainerDates1,
            ' which prefers the plugin's form table name.
            If pluginID > 0 Then
                dsql = dsql & " and tblAttachments.Attachment_Object_Type_ID=" & pluginID
            End If
            ' When DateType is None, the filter falls back to CreatedDate, unless neither date is
            ' given, in which case no date filter and no date placeholders are added.
            Dim date_type As TLPluginUtils.Enumerations.Defines.TLContainerDateType = TLPluginUtils.Enumerations.Defines.TLContainerDateType.CreatedDate
            ' When DateType is None and only one date is given, the filter still runs on
            ' CreatedDate, and the missing date is passed as DateTime's default value.
            If Not DateType = TLPluginUtils.Enumerations.Defines.TLContainerDateType.None Then
                date_type = DateType
            ElseIf StartDate = Nothing AndAlso EndDate = Nothing Then
                date_type = TLPluginUtils.Enumerations.Defines.TLContainerDateType.None
            End If
            ' Each date kind maps to one column compared with BETWEEN, which includes both ends.
            Select Case date_type
                Case TLPluginUtils.Enumerations.Defines.TLContainerDateType.AssignedDate
                    dsql = dsql & " and tblContainerDates.ASSIGNEDDATE between ? and ?"
                Case TLPluginUtils.Enumerations.Defines.TLContainerDateType.EndDate
                    dsql = dsql & " and tblContainerDates.ENDDATE between ? and ?"

                Case TLPluginUtils.Enumerations.Defines.TLContainerDateType.CreatedDate
                    dsql = dsql & " and tblContainerDates.CREATEDDATE between ? and ?"

                Case TLPluginUtils.Enumerations.Defines.TLContainerDateType.DueDate
                    dsql = dsql & " and tblContainerDates.DUEDATE between ? and ?"

                Case TLPluginUtils.Enumerations.Defines.TLContainerDateType.ViewedDate
                    dsql = dsql & " and tblContainerDates.VIEWEDDATE between ? and ?"
            End Select

            ' The command must be enlisted in the shared transaction, because OleDb will not run a
            ' command on a connection with a pending transaction unless the command's Transaction
            ' is set.
            Dim da As New OleDbDataAdapter(dsql, Me.SQLTransaction.Connection)
            dt = New DataTable
            da.SelectCommand.Transaction = Me.SQLTransaction
            ' OleDb ignores these parameter names for ? placeholders; only the order of the Add
            ' calls matters.
            da.SelectCommand.Parameters.Add(New OleDbParameter("Status", Status))

            ' The dates are added only when a date filter was appended, so the parameter count
            ' matches the placeholder count.
            If date_type <> TLPluginUtils.Enumerations.Defines.TLContainerDateType.None Then
                da.SelectCommand.Parameters.Add(New OleDbParameter("D1", StartDate))
                da.SelectCommand.Parameters.Add(New OleDbParameter("D2", EndDate))
            End If
            da.Fill(dt)
            Return dt


        End Function


        ''' <summary>
        ''' Selects the same kind of rows as GetContainerDates, but in memory. It picks one of four
        ''' typed loaders by userItemsOnly and workshopID, then applies DataView filters in turn.
        ''' Each step copies the view into a new table with ToTable, so a later filter sees only
        ''' rows that passed the earlier ones.
        ''' </summary>
        Friend Function GetContainerDates1(ByVal workshopID As Long, ByVal userID As Long, _
                                          ByVal userItemsOnly As Boolean, Optional ByVal pluginID As Long = 0, _
                                          Optional ByVal DateType As TLPluginUtils.Enumerations.Defines.TLContainerDateType = TLPluginUtils.Enumerations.Defines.TLContainerDateType.None, _
                                          Optional ByVal StartDate As DateTime = Nothing, _
                                          Optional ByVal EndDate As DateTime = Nothing, _
                                          Optional ByVal Status As TLPluginUtils.Enumerations.Defines.TLContainerStatus = TLPluginUtils.Enumerations.Defines.TLContainerStatus.Active) As DataTable

            Dim result As DataTable
            ' Here a workshopID of zero means every workshop.
            If Not userItemsOnly Then
                If workshopID = 0 Then
                    result = GetAllMainAttachments(Status)
                Else

                    result = GetByWorkshopID(workshopID, Status)
                End If

                ' Without the owner restriction, tender rows owned by anyone other than userID are
                ' removed, matching the Container_tender test in GetContainerDates.
                Dim dv5 As DataView
                dv5 = result.DefaultView
                If dv5.Count > 0 Then
                    ' The loop runs backwards because a row deleted through the view drops out of
                    ' it and shifts later indexes; a forward loop would skip the row after each
                    ' deletion.
                    For i As Integer = dv5.Count - 1 To 0 Step -1
                        Dim row As DataRowView
                        row = dv5(i)
                        Dim bTender As Boolean = row("Container_tender")
                        If bTender Then

                            Dim iOwnerID As Long
                            iOwnerID = row("Owner_User_ID")
                            If iOwnerID <> userID Then
                                row.Delete()
                            End If
                        End If
                    Next
                    ' AcceptChanges removes the deleted rows from the table itself before the view
                    ' is copied.
                    dv5.Table.AcceptChanges()
                    result = dv5.ToTable
                End If

            Else
                If workshopID = 0 Then
                    result = GetMainAttachmentsByID(userID, Status)
                Else

                    result = GetByWorkshopIDOwnerUserID(workshopID, userID, Status)
                End If


            End If
            Dim dv, dv2 As DataView
            ' For a plugin, a form table name from TBLObjectsBL takes precedence: rows match on
            ' Attachment_Object_Table, and on Attachment_Object_Type_ID only when no name is
            ' returned.
            If pluginID > 0 Then
                dv = result.DefaultView
                Dim bl As TBLObjectsBL
                bl = New TBLObjectsBL(SQLTransaction, m_dbtype)
                Dim sTable As String
                sTable = bl.GetFormTableName(pluginID)

                If sTable Is Nothing Then
                    dv.RowFilter = String.Format("Attachment_Object_Type_ID = {0}", pluginID)
                Else
                    dv.RowFilter = String.Format("Attachment_Object_Table = '{0}'", sTable)
                End If
                result = dv.ToTable
            End If
            ' Both bounds are written as year/month/day text with no leading zeros and no time of
            ' day, and the DataView converts that text back to a date when it compares the column.
            If Not DateType = TLPluginUtils.Enumerations.Defines.TLContainerDateType.None Then
                dv = result.DefaultView
                Select Case DateType
                    Case TLPluginUtils.Enumerations.Defines.TLContainerDateType.CreatedDate
                        dv.RowFilter = String.Format("CREATEDDATE >= '{0}' and CREATEDDATE<='{1}'", (StartDate.Year & "/" & StartDate.Month & "/" & StartDate.Day), EndDate.Year & "/" & EndDate.Month & "/" & EndDate.Day)
                    Case TLPluginUtils.Enumerations.Defines.TLContainerDateType.EndDate
                        dv.RowFilter = String.Format("ENDDATE >= '{0}' and ENDDATE <= '{1}'", StartDate.Year & "/" & StartDate.Month & "/" & StartDate.Day, EndDate.Year & "/" & EndDate.Month & "/" & EndDate.Day)

                    Case TLPluginUtils.Enumerations.Defines.TLContainerDateType.ViewedDate
                        dv.RowFilter = String.Format("ViewedDate >= '{0}' and ViewedDate<='{1}'", StartDate.Year & "/" & StartDate.Month & "/" & StartDate.Day, EndDate.Year & "/" & EndDate.Month & "/" & EndDate.Day)
                    Case TLPluginUtils.Enumerations.Defines.TLContainerDateType.DueDate
                        dv.RowFilter = String.Format("DueDate >= '{0}' and DueDate <= '{1}'", StartDate.Year & "/" & StartDate.Month & "/" & StartDate.Day, EndDate.Year & "/" & EndDate.Month & "/" & EndDate.Day)
                    Case TLPluginUtils.Enumerations.Defines.TLContainerDateType.AssignedDate
                        ' This case does not test the AssignedDate column. It keeps rows whose
                        ' StartDate-to-DueDate span overlaps the range, with {1} as the range end
                        ' and {0} as the range start.
                        dv.RowFilter = String.Format("StartDate<= '{1}' and DueDate >= '{0}'", StartDate.Year & "/" & StartDate.Month & "/" & StartDate.Day, EndDate.Year & "/" & EndDate.Month & "/" & EndDate.Day)

                End Select
                result = dv.ToTable

            End If

            ' The Deleted status is held as a Byte, so the filter text contains its number rather
            ' than the enum name.
            Dim iStatus As Byte = TLPluginUtils.Enumerations.Defines.TLContainerStatus.Deleted

            dv2 = result.DefaultView
            ' This filter runs whatever came before it and drops deleted containers and
            ' unpublished attachments.
            dv2.RowFilter = String.Format("Status <> {0} and Attachment_Publish <> 0", iStatus)
            result = dv2.ToTable
            Return result


        End Function

        ''' <summary>
        ''' Copies one date row into a new row through AddContainerDate and returns the new ID. The
        ''' ID must exist, because Rows(0) is read without a count check. A nullable date that is
        ''' null stays at its default value, which AddContainerDate stores as null again. The copy
        ''' always gets FirmTargetDate True and offset 0, whatever the source holds.
        ''' </summary>
        Public Function CloneContainerDate(ByVal containerDateID As Long) As Long
            Dim results As TLContainerDates.tblContainerDatesDataTable = GetByID(containerDateID)
            Dim cd As TLContainerDates.tblContainerDatesRow = results.Rows(0)

            ' preserve the created date
            Dim dCreated As DateTime
            dCreated = cd.CreatedDate

            ' Create a clone
            Dim sd As DateTime = cd.StartDate, dd As DateTime
            ' Typed row getters throw on a null column, so each nullable value is read only after
            ' its Is...Null check.
            If Not cd.IsDueDateNull Then dd = cd.DueDate

            Dim ed As DateTime, viewd As DateTime, assignd As DateTime
            Dim lastmodified As DateTime
            If Not cd.IsEndDateNull Then ed = cd.EndDate
            If Not cd.IsViewedDateNull Then viewd = cd.ViewedDate
            If Not cd.IsAssignedDateNull Then assignd = cd.AssignedDate

            Dim rectype As TLPluginUtils.Enumerations.RecurringType = TLPluginUtils.Enumerations.RecurringType.None
            ' A null Recurring leaves rectype at None.
            If Not cd.IsRecurringNull Then rectype = cd.Recurring

            If Not cd.IsLastModifiedDateNull Then lastmodified = cd.LastModifiedDate
            ' The original created date is passed on, so AddContainerDate does not replace it with
            ' the current UTC time.
            Return AddContainerDate(sd, dd, ed, viewd, assignd, rectype, dCreated, lastmodified, 0, True)

        End Function

        ''' <summary>
        ''' A default date is rejected here, while the other date setters store it as null.
        ''' </summary>
        Public Sub UpdateStartDate(ByVal containerDateID As Long, ByVal startDate As DateTime)
            If startDate = Nothing Then
                Throw New ArgumentException("Start Date cannot be null")
            Else
                Dim results As TLContainerDates.tblContainerDatesDataTable = GetByID(containerDateID)
                Dim cd As TLContainerDates.tblContainerDatesRow = results.Rows(0)
                cd.StartDate = startDate
                ' Update writes the changed row back through the inherited table adapter, inside
                ' the class's transaction.
                Update(results)
            End If

        End Sub

        Public Sub UpdateEndDate(ByVal containerDateID As Long, ByVal endDate As DateTime)
            Dim results As TLContainerDates.tblContainerDatesDataTable = GetByID(containerDateID)
            Dim cd As TLContainerDates.tblContainerDatesRow = results.Rows(0)
            If endDate = Nothing Then
                cd.SetEndDateNull()
            Else
                cd.EndDate = endDate
            End If

            Update(results)
        End Sub

        ''' <summary>
        ''' Unlike the other date setters, a default value is stored as given, not as null.
        ''' </summary>
        Public Sub UpdateLastModifiedDate(ByVal containerDateID As Long, ByVal lastModifiedDate As DateTime)
            Dim results As TLContainerDates.tblContainerDatesDataTable = GetByID(containerDateID)
            Dim cd As TLContainerDates.tblContainerDatesRow = results.Rows(0)
            cd.LastModifiedDate = lastModifiedDate
            Update(results)
        End Sub

        Public Sub UpdateAssignedDate(ByVal containerDateID As Long, ByVal assignedDate As DateTime)
            Dim results As TLContainerDates.tblContainerDatesDataTable = GetByID(containerDateID)
            Dim cd As TLContainerDates.tblContainerDatesRow = results.Rows(0)
            If assignedDate = Nothing Then
                cd.SetAssignedDateNull()
            Else
                cd.AssignedDate = assignedDate
            End If

            Update(results)
        End Sub

        ''' <summary>
        ''' The value goes through SetRecurring, so RecurringType.No clears the column to null here
        ''' too.
        ''' </summary>
        Public Sub UpdateRecuring(ByVal containerDateID As Long, ByVal recType As TLPluginUtils.Enumerations.RecurringType)
            Dim results As TLContainerDates.tblContainerDatesDataTable = GetByID(containerDateID)
            Dim cd As TLContainerDates.tblContainerDatesRow = results.Rows(0)
            SetRecurring(cd, recType)
            Update(results)
        End Sub

        ''' <summary>
        ''' Any non-null Recurring counts as recurring, so RecurringType.No is stored as null.
        ''' </summary>
        Private Shared Sub SetRecurring(ByVal cd As TLContainerDates.tblContainerDatesRow, ByVal recType As TLPluginUtils.Enumerations.RecurringType)
            If recType = TLPluginUtils.Enumerations.RecurringType.No Then
                cd.SetRecurringNull()
            Else
                cd.Recurring = recType
            End If
        End Sub

        ''' <summary>
        ''' Inserts a date row and returns its new ContainerDate_ID. As in the setters above, a date
        ''' left at its default value, and RecurringType.No, are stored as null; a created date left
        ''' at its default becomes the current UTC time.
        ''' </summary>
        Public Function AddContainerDate(ByVal startDate As DateTime, ByVal dueDate As DateTime, ByVal endDate As DateTime, _
                                         ByVal viewedDate As DateTime, ByVal assignedDate As DateTime, _
                                         ByVal recType As TLPluginUtils.Enumerations.RecurringType, _
                                         ByVal createdDate As DateTime, ByVal lastModifiedDate As DateTime, _
                                         ByVal timeZoneOffset As Integer, ByVal firmTargetDate As Boolean) As Long
            Dim results As New TLContainerDates.tblContainerDatesDataTable
            Dim cd As TLContainerDates.tblContainerDatesRow = results.NewtblContainerDatesRow
            cd.StartDate = startDate
            If dueDate = Nothing Then
                cd.SetDueDateNull()
            Else
                cd.DueDate = dueDate
            End If
            If endDate = Nothing Then
                cd.SetEndDateNull()
            Else
                cd.EndDate = endDate
            End If
            If viewedDate = Nothing Then
                cd.SetViewedDateNull()
            Else
                cd.ViewedDate = viewedDate
            End If
            If assignedDate = Nothing Then
                cd.SetAssignedDateNull()
            Else
                cd.AssignedDate = assignedDate
            End If
            SetRecurring(cd, recType)
            cd.FirmTargetDate = firmTargetDate
            If createdDate = Nothing Then
                cd.CreatedDate = Date.Now.ToUniversalTime
            Else
                cd.CreatedDate = createdDate
            End If
            If lastModifiedDate = Nothing Then
                cd.SetLastModifiedDateNull()
            Else
                cd.LastModifiedDate = lastModifiedDate
            End If
            results.AddtblContainerDatesRow(cd)
            ' The adapter reads the key the database gave the row back into ContainerDate_ID.
            Update(results)
            Return cd.ContainerDate_ID
        End Function
        ''' <summary>
        ''' True when the container's route history already holds a Due Assigned or Due Changed
        ''' entry. UpdateDueDate uses this to choose which action to record.
        ''' </summary>
        Private Function HasDueDateChanges(ByVal containerID As Long) As Boolean

            Dim routeHistoryBL As New TBLRouteHistoryBL(MyBase.SQLTransaction, Me.m_dbtype)
            Dim routeHistory As TLRouteHistory.tblRouteHistoryDataTable = routeHistoryBL.GetByContainerID(containerID)
            Dim rRoutehistory As TLRouteHistory.tblRouteHistoryRow
            For Each rRoutehistory In routeHistory.Rows
                If rRoutehistory.Route_Action = DUE_CHANGED_STRING Or rRoutehistory.Route_Action = DUE_ASSIGNED_STRING Then
                    Return True
                End If
            Next
            Return False

        End Function
        ''' <summary>
        ''' Sets or clears a due date and, when bNewEvent is True, reports the change. Nothing
        ''' happens if no container points at this date row or if the due date is unchanged. The
        ''' e-mail needs both bNewEvent and the DueDate flag in the owner's mask, while the history
        ''' entry needs only bNewEvent.
        ''' </summary>
        Public Sub UpdateDueDate(ByVal containerDateID As Long, ByVal dueDate As DateTime, ByVal CurrentUserId As Long, ByVal bNewEvent As Boolean)
            Dim strDescription As String, strName As String
            Dim iOwnerID As Long

            Dim routeAction As String
            routeAction = ""
            Dim cBL As TBLContainersBL
            cBL = New TBLContainersBL(SQLTransaction, m_dbtype)

            Dim dt As TLContainers.tblContainersDataTable
            dt = cBL.GetByContainerDateID(containerDateID)
            ' Without an owning container there is no owner, name or history target, so the row is
            ' left unchanged.
            If dt.Rows.Count = 0 Then Exit Sub
            Dim drc As TLContainers.tblContainersRow
            drc = dt.Rows(0)


            Dim results As TLContainerDates.tblContainerDatesDataTable = GetByID(containerDateID)
            Dim cd As TLContainerDates.tblContainerDatesRow = results.Rows(0)
            Dim sOldDueDate As String
            Dim dOld As DateTime
            ' A null due date is held as DateTime's default, so a Nothing argument on a null row
            ' compares as equal and counts as no change.
            dOld = Nothing
            sOldDueDate = "[empty]"
            If Not cd.IsDueDateNull() Then
                dOld = cd.DueDate
                sOldDueDate = dOld.ToString
            End If
            ' Due Assigned is chosen only for a first due date: the row has none now and the
            ' history has no due entry. For example, clearing a due date and then setting it again
            ' logs Due Changed, because the earlier entry is still in the history.
            If cd.IsDueDateNull And HasDueDateChanges(drc.Container_ID) = False Then
                routeAction = DUE_ASSIGNED_STRING
            Else
                routeAction = DUE_CHANGED_STRING
            End If

            ' The action name is chosen before the row changes, because the test above reads the
            ' old null state.
            If dOld <> dueDate Then
                iOwnerID = drc.Owner_User_ID
                strName = drc.Container_Name
                strDescription = drc.Container_Description


                If dueDate = Nothing Then
                    cd.SetDueDateNull()
                Else
                    cd.DueDate = dueDate
                End If

                Update(results)
                Dim sDueDate As String
                sDueDate = "[empty]"
                ' A null date is shown as [empty]; the old and new texts feed both the notice and
                ' the history text "old to new".
                If dueDate <> Nothing Then
                    sDueDate = dueDate.ToString
                End If
                ' VB's And evaluates both sides, so the user settings are read even when bNewEvent
                ' is False.
                If MustNotify(iOwnerID, TLPluginUtils.Enumerations.Defines.TLNotifications.DueDate) And bNewEvent Then
                    Dim bl As New TBLEmailNotificationQueueBL(SQLTransaction, m_dbtype)
                    bl.AddNotification_DueDateChanged(drc.Owner_User_ID, drc.Container_ID, drc.Container_Name, drc.Container_Description, sOldDueDate, sDueDate, drc.Workshop_ID)
                End If
                If bNewEvent Then
                    Dim routeHistoryBL As New TBLRouteHistoryBL(SQLTransaction, m_dbtype)
                    ' NewEntry and SubmitEntry are called in that order on the same
                    ' TBLRouteHistoryBL instance.
                    routeHistoryBL.NewEntry(routeAction, sOldDueDate & " to " & sDueDate, drc.Container_ID, CurrentUserId)
                    routeHistoryBL.SubmitEntry()
                End If

            End If
        End Sub
        ''' <summary>
        ''' Tests the user's notification mask bit by bit. For example, a mask of 5 with flag 4
        ''' gives 4, so True; with flag 2 it gives 0, so False.
        ''' </summary>
        Private Function MustNotify(ByVal _userID As Long, ByVal _notification As Integer) As Boolean
            Dim NotificationMask As Integer
            Dim bl As TBLUserSettingsBL
            Dim bOldDateNull As Boolean = False

            bl = New TBLUserSettingsBL(SQLTransaction, m_dbtype)
            NotificationMask = bl.GetUserNotificationValue(_userID)
            Return (NotificationMask And _notification) > 0
        End Function

    End Class

End Namespace
