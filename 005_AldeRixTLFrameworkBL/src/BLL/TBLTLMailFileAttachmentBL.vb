Imports AldeRix.TLFrameworkBL.DAL
Imports AldeRix.TLFrameworkBL.DAL.TLMailFileAttachmentTableAdapters
Imports System.Data.OleDb
Imports AldeRix.TLDBUtils

Namespace BLL
''' <summary>
''' Link rows between mails and mail files. All work runs on the transaction given to the
''' constructor.
''' </summary>
Public Class TBLTLMailFileAttachmentBL
    Inherits tblMailFileAttachmentTableAdapter
    Public Sub New(ByVal tran As OleDbTransaction, ByVal dbtype As TLDBUtils.Enumerations.TLDBTYPE)
        MyBase.New()
        m_dbtype = dbtype
        SQLTransaction = tran
    End Sub

    ''' <summary>
    ''' Each call inserts a new link row, whatever links already exist for the pair.
    ''' </summary>
    Public Sub NewLink(ByVal AttachmentID As Long, ByVal mailID As Long)
        Dim ds As New TLMailFileAttachment.tblMailFileAttachmentDataTable
        Dim row As TLMailFileAttachment.tblMailFileAttachmentRow

        row = ds.NewtblMailFileAttachmentRow
        row.Mail_ID = mailID
        row.MailFile_ID = AttachmentID
        ds.Rows.Add(row)
        Me.Update(ds)
    End Sub
    Public Sub DeleteAttachments(ByVal Mail_ID As Long)
        Dim mails As TLMailFileAttachment.tblMailFileAttachmentDataTable
        Dim emails As TLMailFileAttachment.tblMailFileAttachmentRow
        ' Only link rows are deleted, matched by mail here and by file in DeleteMailFileByID.
        mails = GetByMailID(Mail_ID)
        For Each emails In mails.Rows
            emails.Delete()
        Next
        Update(mails)

    End Sub

    Public Sub DeleteMailFileByID(ByVal Attachment_ID As Long)
        Dim mails As TLMailFileAttachment.tblMailFileAttachmentDataTable
        Dim emails As TLMailFileAttachment.tblMailFileAttachmentRow
        mails = GetByMailFileID(Attachment_ID)
        For Each emails In mails.Rows
            emails.Delete()
        Next
        Update(mails)
    End Sub

End Class
End Namespace
