' Stores per-user settings as text name/value rows, one row per user and setting name, through the
' inherited table adapter. That adapter is bound to the caller's transaction and database type.
' Each getter looks up the row for a fixed setting name and returns a default when the row is
' missing or its text doesn't parse. Each setter modifies the first matching row or adds a new
' one, then writes the table back with Update. The password-change date is kept as yyyyMMdd text
' and checked against fixed expiry and reminder windows.
Imports System.Data.OleDb
Imports AldeRix.TLFrameworkBL.DAL.TLUserSettings
Imports AldeRix.TLDBUtils

Namespace BLL
Public Class TBLUserSettingsBL
	Inherits DAL.TLUserSettingsTableAdapters.tblUserSettingsTableAdapter

	''' <summary>
	''' These are the keys written to the name column. The value column holds only text, so numbers
	''' and dates are converted when they are written and parsed when they are read.
	''' </summary>
	Private Const SETTINGS_NAME_NOTIFICATION As String = "EMailNotification"
	Private Const SETTINGS_NAME_LASTWORKSHOP As String = "LastWorkshopID"
	Private Const SETTINGS_NAME_LASTPASSWORDCHANGED As String = "LastPasswordChanged"
	Private Const DATETIME_FORMAT As String = "yyyyMMdd"

	''' <summary>
	''' These are bit flags with the values 1, 2, 4 … 64, combined into one integer with Or. For
	''' example, REQUESTS_CLOSED Or OWNERSHIP_CHANGED gives 1 + 4 = 5, which is stored as the text
	''' "5".
	''' </summary>
	Public Const NOTIFICATION_ALLOFF As Int32 = 0
	Public Const NOTIFICATION_REQUESTS_CLOSED As Int32 = 1 * 2 ^ 0
	Public Const NOTIFICATION_TARGET_DATES_CHANGED As Int32 = 1 * 2 ^ 1
	Public Const NOTIFICATION_OWNERSHIP_CHANGED As Int32 = 1 * 2 ^ 2
	Public Const NOTIFICATION_NEW_ITEM_ASSIGNED As Int32 = 1 * 2 ^ 3
	Public Const NOTIFICATION_NEW_ITEM_ASSIGNED_TO_TEAM As Int32 = 1 * 2 ^ 4
	Public Const NOTIFICATION_CONTAINER_DETAILS As Int32 = 1 * 2 ^ 5
	Public Const NOTIFICATION_CONTAINER_ALL As Int32 = 1 * 2 ^ 6

	''' <summary>
	''' A password expires 180 days after its change date. The reminder window opens 10 days
	''' earlier, after day 170.
	''' </summary>
	Public Const PASSWORD_EXPIRE_DAYS As Integer = 180
	Public Const PASSWORD_EXPIRE_REMINDER_DAYS As Integer = 10

	''' <summary>
	''' All later queries and updates run on this transaction and database type, which are set on
	''' the base adapter.
	''' </summary>
	Public Sub New(ByVal tran As OleDbTransaction, ByVal dbtype As TLDBUtils.Enumerations.TLDBTYPE)

		MyBase.m_dbtype = dbtype
		MyBase.SQLTransaction = tran

	End Sub

	Public Function GetUserNotificationValue(ByVal UserID As Long) As Integer
		Dim tmpTLUserSettings As DAL.TLUserSettings.tblUserSettingsDataTable = GetByUserIDSettingName(UserID, SETTINGS_NAME_NOTIFICATION)
		' A missing row and a value that isn't an Int32 both return NOTIFICATION_ALLOFF, the same
		' as an explicit zero.
		If tmpTLUserSettings.Rows.Count = 0 Then Return NOTIFICATION_ALLOFF
		Dim tmpTLUserSetting As DAL.TLUserSettings.tblUserSettingsRow = tmpTLUserSettings.Rows(0)

		Dim result As Int32

		If Int32.TryParse(tmpTLUserSetting.UserSettings_Setting_Value, result) Then
			Return result
		Else
			Return NOTIFICATION_ALLOFF
		End If

	End Function

	Public Sub SetUserNotificationValue(ByVal UserID As Long, ByVal NotificationValue As Integer)
		Dim tmpTLUserSetting As DAL.TLUserSettings.tblUserSettingsRow
		Dim tmpTLUserSettings As DAL.TLUserSettings.tblUserSettingsDataTable = GetByUserIDSettingName(UserID, _
																									  SETTINGS_NAME_NOTIFICATION)
		' With no row found, a new row is added. Otherwise the first row's value is overwritten,
		' and Update then writes either case.
		If tmpTLUserSettings.Rows.Count = 0 Then
			tmpTLUserSetting = tmpTLUserSettings.NewtblUserSettingsRow
			tmpTLUserSetting.UserSettings_User_ID = UserID
			tmpTLUserSetting.UserSettings_Setting_Name = SETTINGS_NAME_NOTIFICATION
			tmpTLUserSetting.UserSettings_Setting_Value = NotificationValue.ToString()
			tmpTLUserSettings.Rows.Add(tmpTLUserSetting)
		Else
			tmpTLUserSetting = tmpTLUserSettings.Rows(0)
			tmpTLUserSetting.UserSettings_Setting_Value = NotificationValue.ToString()
		End If
		Update(tmpTLUserSettings)

	End Sub

	Public Function GetUserLastWorkshopID(ByVal UserID As Long) As Long
		Dim tmpTLUserSettings As DAL.TLUserSettings.tblUserSettingsDataTable _
		  = GetByUserIDSettingName(UserID, SETTINGS_NAME_LASTWORKSHOP)
		' A missing row or a non-numeric value both return 0.
		If tmpTLUserSettings.Rows.Count = 0 Then Return 0
		Dim tmpTLUserSetting As DAL.TLUserSettings.tblUserSettingsRow = tmpTLUserSettings.Rows(0)

		Dim result As Long

		If Long.TryParse(tmpTLUserSetting.UserSettings_Setting_Value, result) Then
			Return result
		Else
			Return 0
		End If

	End Function

	Public Function CheckUserPasswordStatus(ByVal UserID As Long, ByVal currentDate As Date) As CheckPasswordExpireStatus
		Dim tmpTLUserSettings As DAL.TLUserSettings.tblUserSettingsDataTable _
		  = GetByUserIDSettingName(UserID, SETTINGS_NAME_LASTPASSWORDCHANGED)
		Dim passwordChanged As DateTime
		' With no stored change date, a fixed base date is moved back by 170 days
		' (PASSWORD_EXPIRE_DAYS − PASSWORD_EXPIRE_REMINDER_DAYS). This places the reminder
		' threshold exactly on that base date.
		If tmpTLUserSettings.Rows.Count = 0 Then
			passwordChanged = Date.ParseExact("20080819", DATETIME_FORMAT, Nothing)
			passwordChanged = passwordChanged.AddDays(-1 * (PASSWORD_EXPIRE_DAYS - PASSWORD_EXPIRE_REMINDER_DAYS))
		Else
			Dim tmpTLUserSetting As DAL.TLUserSettings.tblUserSettingsRow = tmpTLUserSettings.Rows(0)
			Dim dateString As String = tmpTLUserSetting.UserSettings_Setting_Value
			' A stored value that isn't in yyyyMMdd form makes ParseExact throw a FormatException,
			' which reaches the caller.
			passwordChanged = Date.ParseExact(dateString, DATETIME_FORMAT, Nothing)
		End If

        Dim expireReminder As Date = passwordChanged.AddDays(PASSWORD_EXPIRE_DAYS - PASSWORD_EXPIRE_REMINDER_DAYS)
		Dim expireDate As DateTime = passwordChanged.AddDays(PASSWORD_EXPIRE_DAYS)

		' The later threshold is tested first, and both tests are strict. For a change on day D at
		' midnight, a currentDate of D+170 at midnight is still cpePasswordOk, D+175 gives
		' cpePasswordShouldBeUpdated, and D+181 gives cpePasswordExpired.
		If currentDate > expireDate Then
			Return CheckPasswordExpireStatus.cpePasswordExpired
		End If

		If currentDate > expireReminder Then
			Return CheckPasswordExpireStatus.cpePasswordShouldBeUpdated
		End If

		Return CheckPasswordExpireStatus.cpePasswordOk

	End Function

	''' <summary>
	''' Only the date part is stored, because the value is written as yyyyMMdd.
	''' CheckUserPasswordStatus reads it back as midnight of that day.
	''' </summary>
	Public Sub PasswordUpdated(ByVal UserID As Long, ByVal currentDate As Date)
		Dim tmpTLUserSetting As DAL.TLUserSettings.tblUserSettingsRow
		Dim tmpTLUserSettings As DAL.TLUserSettings.tblUserSettingsDataTable _
		  = GetByUserIDSettingName(UserID, SETTINGS_NAME_LASTPASSWORDCHANGED)
		If tmpTLUserSettings.Rows.Count = 0 Then
			tmpTLUserSetting = tmpTLUserSettings.NewRow
			tmpTLUserSetting.UserSettings_User_ID = UserID
			tmpTLUserSetting.UserSettings_Setting_Name = SETTINGS_NAME_LASTPASSWORDCHANGED
			tmpTLUserSetting.UserSettings_Setting_Value = currentDate.ToString(DATETIME_FORMAT)
			tmpTLUserSettings.Rows.Add(tmpTLUserSetting)
		Else
			tmpTLUserSetting = tmpTLUserSettings.Rows(0)
			tmpTLUserSetting.UserSettings_Setting_Value = currentDate.ToString(DATETIME_FORMAT)
		End If
		Update(tmpTLUserSettings)
	End Sub

	Public Sub SetUserLastWorkshopID(ByVal UserID As Long, ByVal WorkshopID As Long)
		Dim tmpTLUserSetting As DAL.TLUserSettings.tblUserSettingsRow
		Dim tmpTLUserSettings As DAL.TLUserSettings.tblUserSettingsDataTable _
		  = GetByUserIDSettingName(UserID, SETTINGS_NAME_LASTWORKSHOP)
		If tmpTLUserSettings.Rows.Count = 0 Then
			tmpTLUserSetting = tmpTLUserSettings.NewtblUserSettingsRow
			tmpTLUserSetting.UserSettings_User_ID = UserID
			tmpTLUserSetting.UserSettings_Setting_Name = SETTINGS_NAME_LASTWORKSHOP
			tmpTLUserSetting.UserSettings_Setting_Value = WorkshopID.ToString()
			tmpTLUserSettings.Rows.Add(tmpTLUserSetting)
		Else
			tmpTLUserSetting = tmpTLUserSettings.Rows(0)
			tmpTLUserSetting.UserSettings_Setting_Value = WorkshopID.ToString()
		End If
		Update(tmpTLUserSettings)
	End Sub

End Class
End Namespace
