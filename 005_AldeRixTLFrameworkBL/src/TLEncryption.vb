Imports System.Security.Cryptography
Imports System.Text
Imports System.Web.Security

Public Class TLEncryption
    Private Const SaltSize As Integer = 16

    ''' <summary>
    ''' Hashes input followed by salt with SHA1 through FormsAuthentication and returns hexadecimal
    ''' text; any exception is swallowed, leaving an empty result.
    ''' </summary>
    Public Function ComputeHash(ByVal input As String, ByVal salt As String) As String

        Dim s As String = ""
        Try
            s = FormsAuthentication.HashPasswordForStoringInConfigFile(input + salt, "SHA1")
        Catch ex As Exception
        End Try
        Return s
    End Function

    Public Function GenerateSalt() As String
        Dim csp As New RNGCryptoServiceProvider
        Dim saltBytes As Byte()
        ' VB array bounds are inclusive, so this allocates SaltSize + 1 = 17 random bytes, which
        ' Base64 encodes as 24 characters.
        saltBytes = New Byte(SaltSize) {}
        csp.GetBytes(saltBytes)
        Return Convert.ToBase64String(saltBytes)
    End Function
End Class
