Namespace DAL
Partial Class TLPreviewMemberships
End Class
End Namespace
