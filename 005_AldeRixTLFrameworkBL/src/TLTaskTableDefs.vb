' Describes the task-tracking schema: tasks, timesheet entries, priorities, task discussions and
' sprints. Each table is built as a TLTableDef and added to the collection returned by TableDefs.
' The constructor runs the five Init methods in a fixed order, so tasks are added first and
' sprints last. Foreign keys name their target tables and columns as strings, including
' tblFolders, which no method here defines.
Imports System.Data.Common
Imports AldeRix.TLUpgradeManager
Public Class TLTaskTableDefs
	'' Table collection
	Private _tables As New TLTableDefArray
	Public ReadOnly Property TableDefs() As TLTableDefArray
		Get
			Return _tables
		End Get
	End Property
	''' <summary>
	''' Each Init call adds one table, and this call order is the order in which Add is called. A
	''' new table needs its own Init method and a call here.
	''' </summary>
	Sub New()
		InitTBLTLTASKS()
		InitTBLTLTIMESHEET()
		InitTBLTLPRIORITY()
		InitTBLDISCUSSION()
        InitTBLSPRINT()
	End Sub
	Private Sub InitTBLTLTASKS()
		Dim td As New TLTableDef("TBLTLTASKS")
		' Task_ID is the counter key that the timesheet, discussion and self-referencing foreign
		' keys all point at.
		td.AddColumn("Task_ID", New TLColumnDataType(TLDataType.tlCounter, -1, -1, False))
		td.AddPrimaryKey("PK_TBLTLTASKS", "Task_ID")
		td.AddColumn("Task_Title", New TLColumnDataType(TLDataType.tlString, 80, -1, False))
		td.AddColumn("Task_Priority_ID", New TLColumnDataType(TLDataType.tlInt, -1, -1, False))
		td.AddColumn("Task_Parent_ID", New TLColumnDataType(TLDataType.tlInt, -1, -1, True))
		td.AddColumn("Task_Folder_ID", New TLColumnDataType(TLDataType.tlInt, -1, -1, False))
		td.AddColumn("Task_Percent_Completed", New TLColumnDataType(TLDataType.tlCurrency, -1, -1, False))
		td.AddColumn("Task_Comments", New TLColumnDataType(TLDataType.tlMemo, Integer.MaxValue, -1, True))
		td.AddColumn("task_sprint_id", New TLColumnDataType(TLDataType.tlInt, -1, -1, False))
		' Self-reference: when set, Task_Parent_ID must name another row's Task_ID in this same table.
		td.AddForeignKey("FK_Tasks_Tasks", "Task_Parent_ID", "tblTLTasks", "Task_ID")
		' The priority and folder columns pass False as the last column-type argument, where
		' Task_Parent_ID passes True.
		td.AddForeignKey("FK_Tasks_Priority", "Task_Priority_ID", "tblTLPriority", "Priority_ID")
        td.AddForeignKey("FK_Task_Folder", "Task_Folder_ID", "tblFolders", "Folder_ID")
		_tables.Add(td)
	End Sub
	Private Sub InitTBLTLTIMESHEET()
		Dim td As New TLTableDef("TBLTLTIMESHEET")
		td.AddColumn("TIMESHEET_ID", New TLColumnDataType(TLDataType.tlCounter, -1, -1, False))
		td.AddPrimaryKey("PK_TBLTLTIMESHEET", "TIMESHEET_ID")
		td.AddColumn("TASK_ID", New TLColumnDataType(TLDataType.tlInt, -1, -1, False))
		td.AddColumn("TIMESHEET_DATE", New TLColumnDataType(TLDataType.tlDateTime, -1, -1, True))
		' TIMESHEET_SPENT uses the date-time type like TIMESHEET_DATE, so time spent is held as a
		' date-time value rather than a number.
		td.AddColumn("TIMESHEET_SPENT", New TLColumnDataType(TLDataType.tlDateTime, -1, -1, True))
		td.AddColumn("TIMESHEET_COMMENT", New TLColumnDataType(TLDataType.tlString, Integer.MaxValue, -1, True))
		' Each timesheet row links to a task through TASK_ID, declared above as a plain integer
		' column.
		td.AddForeignKey("FK_TimeSheet_Tasks", "TASK_ID", "tblTLTasks", "Task_ID")
		_tables.Add(td)
	End Sub
	Private Sub InitTBLTLPRIORITY()
		Dim td As New TLTableDef("TBLTLPRIORITY")
		td.AddColumn("Priority_ID", New TLColumnDataType(TLDataType.tlCounter, -1, -1, False))
		td.AddPrimaryKey("PK_TBLTLPRIORITY", "Priority_ID")
		td.AddColumn("PRIORITY_NAME", New TLColumnDataType(TLDataType.tlString, 100, -1, True))
		_tables.Add(td)
	End Sub
	Private Sub InitTBLDISCUSSION()
		Dim td As New TLTableDef("TBLDISCUSSION")
		td.AddColumn("TBLDiscussion_ID", New TLColumnDataType(TLDataType.tlCounter, -1, -1, False))
		td.AddPrimaryKey("TBLDISCUSSION_PK", "TBLDiscussion_ID")
		' These discussion rows belong to a task through TASK_ID. They are separate from the
		' DISCUSSION table in TLDiscussionTableDefs, which carries WORKSHOP_ID and uses other
		' column names.
		td.AddColumn("TASK_ID", New TLColumnDataType(TLDataType.tlInt, -1, -1, False))
		td.AddColumn("MSG", New TLColumnDataType(TLDataType.tlMemo, Integer.MaxValue, -1, True))
		td.AddColumn("USER_ID", New TLColumnDataType(TLDataType.tlInt, -1, -1, False))
		td.AddForeignKey("FK_Discussion_Task", "TASK_ID", "tblTLTasks", "Task_ID")
		td.AddColumn("DT", New TLColumnDataType(TLDataType.tlDateTime, -1, -1, True))
		td.AddColumn("DT1", New TLColumnDataType(TLDataType.tlDateTime, -1, -1, True))
		td.DropColumn("DT1")
		td.AddColumn("DT1", New TLColumnDataType(TLDataType.tlDateTime, -1, -1, True))
		td.DropColumn("DT1")
		_tables.Add(td)
	End Sub
    Private Sub InitTBLSPRINT()
        Dim td As New TLTableDef("TBLSPRINT")
        td.AddColumn("TBLSPRINT_ID", New TLColumnDataType(TLDataType.tlCounter, -1, -1, False))
        td.AddPrimaryKey("TBLSPRINT_PK", "TBLSPRINT_ID")
        td.AddColumn("SPRINT_NAME", New TLColumnDataType(TLDataType.tlString, 50, -1, True))
        td.AddColumn("SPINT_DT", New TLColumnDataType(TLDataType.tlDateTime, -1, -1, True))
        ' SPRINT_STATUS is a yes/no column, so a sprint's status has only two states.
        td.AddColumn("SPRINT_STATUS", New TLColumnDataType(TLDataType.tlYesNo, -1, -1, True))
        td.AddColumn("SPINT_DT_DUE", New TLColumnDataType(TLDataType.tlDateTime, -1, -1, True))
        _tables.Add(td)
    End Sub
End Class
