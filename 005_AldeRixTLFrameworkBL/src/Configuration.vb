' Keeps string settings sorted by key and saves or loads them as UTF-8 text, one "key = value"
' pair per line. SaveToFile writes the pairs in sorted key order and replaces the whole file.
' LoadFromFile empties the dictionary first, then splits each line at its first equals sign.
Imports System.IO
Imports System.Web.HttpServerUtility
Public Class Configuration
    Inherits SortedDictionary(Of String, String)

    ''' <summary>
    ''' Save configuration to file
    ''' </summary>
    ''' <param name="Filename">Filename to save to</param>
    Public Sub SaveToFile(ByVal Filename As String)
        Dim sourceVal As String = ""
        Dim temp As String
        For Each key As String In Me.Keys
            temp = Item(key)
            ' A separator goes only between entries, so the file has no trailing line break.
            If sourceVal <> "" Then sourceVal &= vbCrLf
            sourceVal &= key & " = " & temp
        Next
        Dim msSrc As New MemoryStream()
        Dim bytesSrc() As Byte = System.Text.Encoding.UTF8.GetBytes(sourceVal)
        ' FileMode.Create truncates an existing file.
        Dim fsSrc As New System.IO.FileStream(Filename, FileMode.Create)
        fsSrc.Write(bytesSrc, 0, bytesSrc.Length)
        fsSrc.Close()
    End Sub

    ''' <summary>
    ''' Load configuration from file
    ''' </summary>
    ''' <param name="Filename">Filename to load</param>
    Public Sub LoadFromFile(ByVal Filename As String)
        ' Clearing comes before the open, so a failed read leaves the dictionary empty.
        Me.Clear()
        Dim msSrc As New MemoryStream()
        Dim fsSrc As FileStream
        Dim lines() As String
        Try
            fsSrc = New FileStream(Filename, FileMode.Open)
            fsSrc.CopyTo(msSrc)
            fsSrc.Close()
        Catch ex As Exception
            Throw New Exception("Unable to read from " & Filename)
        End Try
        Dim sourceVal As String = System.Text.Encoding.UTF8.GetString(msSrc.ToArray(), 0, CInt(msSrc.Length))
        ' The LF of each CRLF stays at the start of the next line, and Trim removes it: "a =
        ' 1\r\nb = 2" yields "b = 2" after trimming.
        lines = sourceVal.Split(vbCr)
        Dim eq As Integer
        Dim key As String
        Dim value As String
        For Each line As String In lines
            ' Only the first "=" splits, so "x = a=b" gives key "x" and value "a=b"; lines without
            ' "=" are skipped.
            eq = line.IndexOf("=")
            If eq > -1 Then
                key = line.Substring(0, eq).Trim
                value = line.Substring(eq + 1).Trim
                ' Add throws if a key appears twice.
                Add(key, value)
            End If
        Next
    End Sub
End Class
