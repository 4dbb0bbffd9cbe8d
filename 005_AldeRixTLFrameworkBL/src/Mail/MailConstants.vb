' Holds the display names and image paths for mail folders and message states, and maps a folder
' name to its icon. The name constants also serve as the Select Case labels, so renaming one
' changes both what is shown and what is matched.
Namespace Mail
Public Class MailConstants
	Public Const FOLDER_PERSONAL_NAME As String = "Personal Folders"
	Public Const FOLDER_PERSONAL_ICON As String = "Images/mail/1PersonalFolders.gif"
	Public Const FOLDER_INBOX_NAME As String = "Inbox"
	Public Const FOLDER_INBOX_ICON As String = "Images/mail/4Inbox.gif"
	Public Const FOLDER_SENT_NAME As String = "Sent Messages"
	Public Const FOLDER_SENT_ICON As String = "Images/mail/sent.gif"
	Public Const FOLDER_DELETED_NAME As String = "Deleted Messages"
	Public Const FOLDER_DELETED_ICON As String = "Images/mail/2DeletedItems.gif"
	Public Const FOLDER_DEFAULT_ICON As String = "Images/mail/folder.gif"
	Public Const NEW_MESSAGE_ICON As String = "Images/mail/NewMessageIcon.gif"
	Public Const OPENED_MESSAGE_ICON As String = "Images/mail/OpenedMessageIcon.gif"

	''' <summary>
	''' Example: "Sent Messages" returns sent.gif. "Personal Folders", Nothing or any other
	''' unmatched name falls through to the default folder icon.
	''' </summary>
	Public Shared Function GetFolderIcon(ByVal folderName As String) As String
		Select Case folderName
			Case FOLDER_INBOX_NAME
				Return FOLDER_INBOX_ICON
			Case FOLDER_SENT_NAME
				Return FOLDER_SENT_ICON
			Case FOLDER_DELETED_NAME
				Return FOLDER_DELETED_ICON
		End Select
		Return FOLDER_DEFAULT_ICON
	End Function
End Class
End Namespace
