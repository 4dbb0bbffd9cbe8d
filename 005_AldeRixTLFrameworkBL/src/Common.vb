''' <summary>
''' Holds two helpers: case-insensitive invariant-culture string equality, and the "hostschema" app
''' setting, which falls back to "http" when missing or empty.
''' </summary>
Module Common
    Public Function SameText(str1 As String, str2 As String) As Boolean
        Return String.Equals(str1, str2, StringComparison.InvariantCultureIgnoreCase)
    End Function

    Public Function GetHostScheme() As String
        Dim appHostSchema = System.Configuration.ConfigurationManager.AppSettings.[Get]("hostschema")
        If String.IsNullOrEmpty(appHostSchema) Then
            appHostSchema = Uri.UriSchemeHttp
        End If
        Return appHostSchema
    End Function
End Module
