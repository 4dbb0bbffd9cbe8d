' Keeps the rows in tblMailFileAttachment that link a mail to an attachment, all within the
' transaction given at construction. NewLink inserts one link, and the two delete methods remove
' every link of one mail or of one attachment with a single Update.
Imports AldeRix.TLFrameworkBL.DAL
Imports AldeRix.TLFrameworkBL.DAL.TLMailFileAttachmentTableAdapters
Imports System.Data.OleDb
Imports AldeRix.TLDBUtils

Namespace BLL
Public Class TBLTLMailFileAttachmentBL
    Inherits tblMailFileAttachmentTableAdapter
    Public Sub New(ByVal tran As OleDbTransaction, ByVal dbtype As TLDBUtils.Enumerations.TLDBTYPE)
        MyBase.New()
        m_dbtype = dbtype
        SQLTransaction = tran
    End Sub

    ''' <summary>
    ''' The attachment ID goes into the MailFile_ID column, the column DeleteMailFileByID matches
    ''' on.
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
        Dim links As TLMailFileAttachment.tblMailFileAttachmentDataTable
        Dim link As TLMailFileAttachment.tblMailFileAttachmentRow
        links = GetByMailID(Mail_ID)
        For Each link In links.Rows
            link.Delete()
        Next
        Update(links)

    End Sub

    Public Sub DeleteMailFileByID(ByVal Attachment_ID As Long)
        Dim links As TLMailFileAttachment.tblMailFileAttachmentDataTable
        Dim link As TLMailFileAttachment.tblMailFileAttachmentRow
        links = GetByMailFileID(Attachment_ID)
        For Each link In links.Rows
            link.Delete()
        Next
        Update(links)
    End Sub

End Class
End Namespace
