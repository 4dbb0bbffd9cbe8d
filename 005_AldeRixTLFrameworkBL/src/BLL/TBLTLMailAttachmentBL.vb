Imports AldeRix.TLFrameworkBL.DAL
Imports AldeRix.TLFrameworkBL.DAL.TLMailAttachmentTableAdapters
Imports System.Data.OleDb
Imports AldeRix.TLDBUtils

Namespace BLL
''' <summary>
''' Link rows between mails and the attachments of items. All work runs on the transaction given
''' to the constructor.
''' </summary>
Public Class TBLTLMailAttachmentBL
    Inherits tblMailAttachmentsTableAdapter
    Public Sub New(ByVal tran As OleDbTransaction, ByVal dbtype As TLDBUtils.Enumerations.TLDBTYPE)
        MyBase.New()
        m_dbtype = dbtype
        SQLTransaction = tran
    End Sub

    Public Sub NewLink(ByVal AttachmentID As Long, ByVal mailID As Long)
        Dim ds As New TLMailAttachment.tblMailAttachmentsDataTable
        Dim row As TLMailAttachment.tblMailAttachmentsRow

        row = ds.NewtblMailAttachmentsRow
        row.Mail_ID = mailID
        row.Attachment_ID = AttachmentID
        ds.Rows.Add(row)
        Me.Update(ds)
    End Sub

    ''' <summary>
    ''' Deletes the links of one attachment to every mail; the mails stay.
    ''' </summary>
    Public Sub DeleteAttachmentsByID(ByVal Attachment_ID As Long)
        Dim links As TLMailAttachment.tblMailAttachmentsDataTable
        links = GetByAttachmentID(Attachment_ID)
        For Each link As TLMailAttachment.tblMailAttachmentsRow In links.Rows
            link.Delete()
        Next
        Update(links)
    End Sub

End Class
End Namespace
