Namespace DAL
Partial Class TLSULicences
End Class
End Namespace
