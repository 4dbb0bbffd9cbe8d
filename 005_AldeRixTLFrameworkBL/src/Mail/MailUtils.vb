Imports System.Text.RegularExpressions

Namespace Mail
''' <summary>
''' Checks on mail addresses.
''' </summary>
Public Class MailUtils
    Private Shared ReadOnly EMailPattern As New Regex("^[^@\s<>()\[\],;:""]+@[A-Za-z0-9]([A-Za-z0-9-]*[A-Za-z0-9])?(\.[A-Za-z0-9]([A-Za-z0-9-]*[A-Za-z0-9])?)*\.[A-Za-z]{2,}$")

    ''' <summary>
    ''' True for one plain address such as "name@example.com": a local part without blanks or
    ''' separators, an "@" and a dotted domain name. Nothing, an empty string, a display name or a
    ''' list of addresses gives False.
    ''' </summary>
    Public Shared Function IsEMailValid(ByVal EMail As String) As Boolean
        If String.IsNullOrEmpty(EMail) Then Return False
        Return EMailPattern.IsMatch(EMail)
    End Function
End Class
End Namespace
