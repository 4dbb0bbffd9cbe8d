' Extends the typed attachments table with a handler for its row-changing event.
Namespace DAL

Partial Class TLAttachments
    Partial Class tblAttachmentsDataTable

        ''' <summary>
        ''' Raised before a row change is applied; the empty body lets every change pass unaltered.
        ''' </summary>
        Private Sub tblAttachmentsDataTable_tblAttachmentsRowChanging(ByVal sender As System.Object, ByVal e As tblAttachmentsRowChangeEvent) Handles Me.tblAttachmentsRowChanging

        End Sub

    End Class
End Class

End Namespace
