Imports AldeRix.TLFrameworkBL.DAL
Imports AldeRix.TLFrameworkBL.DAL.TLMailTableAdapters
Imports System.Data.OleDb
Imports AldeRix.TLDBUtils

Namespace BLL
''' <summary>
''' Inner mail between the users of a workshop. All work runs on the transaction given to the
''' constructor.
''' </summary>
Public Class TBLMailBL
    Inherits tblMailTableAdapter
    Public Sub New(ByVal tran As OleDbTransaction, ByVal dbtype As TLDBUtils.Enumerations.TLDBTYPE)
        MyBase.New()
        m_dbtype = dbtype
        SQLTransaction = tran
    End Sub

    ''' <summary>
    ''' Stores one mail twice: unread in the recipient's Inbox and read in the sender's Sent
    ''' Messages, both folders of the given workshop; a folder the user lacks there is created
    ''' first. The body is stored as UTF-8 bytes; an empty CC is stored as null.
    ''' </summary>
    Public Sub SendEmail(ByVal ToUserID As Long, ByVal FromUser As String, ByVal FromUserID As Long, ByVal ToUser As String, ByVal Subject As String, ByVal Body As String, ByVal WorkshopID As Long, ByVal CC As String)
        Dim folders As New TBLMailFoldersBL(SQLTransaction, m_dbtype)
        Dim inboxID As Long = folders.GetInboxFolderID(WorkshopID, ToUserID)
        If inboxID = 0 Then
            folders.CreateInboxFolder(WorkshopID, ToUserID)
            inboxID = folders.GetInboxFolderID(WorkshopID, ToUserID)
        End If
        Dim sentID As Long = folders.GetSentMessagesFolderID(WorkshopID, FromUserID)
        If sentID = 0 Then
            folders.CreateSentMessagesFolder(WorkshopID, FromUserID)
            sentID = folders.GetSentMessagesFolderID(WorkshopID, FromUserID)
        End If

        Dim mails As New TLMail.tblMailDataTable
        Dim sentDate As Date = Date.Now
        AddMail(mails, FromUser, ToUser, sentDate, Subject, Body, inboxID, False, CC)
        AddMail(mails, FromUser, ToUser, sentDate, Subject, Body, sentID, True, CC)
        Me.Update(mails)
    End Sub

    Private Sub AddMail(ByVal mails As TLMail.tblMailDataTable, ByVal FromUser As String, ByVal ToUser As String, ByVal sentDate As Date, ByVal Subject As String, ByVal Body As String, ByVal FolderID As Long, ByVal Viewed As Boolean, ByVal CC As String)
        Dim row As TLMail.tblMailRow = mails.NewtblMailRow
        row.Mail_Sender = FromUser
        row.Mail_Recipient = ToUser
        row.Mail_Date = sentDate
        row.Mail_Subject = Subject
        row.Mail_Body = Text.Encoding.UTF8.GetBytes(Body)
        row.Mail_Folder_ID = FolderID
        row.Mail_Viewed = CShort(IIf(Viewed, 1, 0))
        If String.IsNullOrEmpty(CC) Then
            row.SetMail_CCNull()
        Else
            row.Mail_CC = CC
        End If
        mails.Rows.Add(row)
    End Sub

End Class
End Namespace
