Imports System.IO
Imports System.Xml.Serialization

Namespace PluginKit

''' <summary>
''' A plugin's XML definition: its description, icons, tables, forms, permissions and options. It
''' is stored as the XmlSerializer form of this class.
''' </summary>
<Serializable> Public Class TLPluginXmlDef
    Public Name As String
    Public Version As Integer
    Public Description As String
    Public Author As String
    Public AuthorEmail As String
    Public copyright As String
    Public Icon As String
    Public LargeIcon As String
    Public MenuCaption As String
    Public DBName As String
    Public RowIDFieldName As String
    Public WorkshopTableName As String
    Public Forms As PluginFormDef()
    Public Permissions As PluginPermissionDef()
    Public PluginOptions As PluginOptionDef()

    ''' <summary>
    ''' The file of the first form of type "Container", the page that opens one item; "" when the
    ''' plugin has none.
    ''' </summary>
    Public Function MainContainerPage() As String
        If Forms IsNot Nothing Then
            For Each f As PluginFormDef In Forms
                If String.Equals(f.FormType, "Container", StringComparison.OrdinalIgnoreCase) Then Return f.FormFileName
            Next
        End If
        Return ""
    End Function

    Public Sub AddForm(ByVal fileName As String, ByVal formType As String, ByVal formMain As Boolean)
        Dim f As New PluginFormDef
        f.FormFileName = fileName
        f.FormType = formType
        f.FormMain = formMain
        If Forms Is Nothing Then
            Forms = New PluginFormDef() {f}
        Else
            ReDim Preserve Forms(Forms.Length)
            Forms(Forms.Length - 1) = f
        End If
    End Sub

    ''' <summary>
    ''' Reads a definition stored as XML; Nothing or no bytes give Nothing.
    ''' </summary>
    Public Shared Function ExtractPluginDef(ByVal xml As Byte()) As TLPluginXmlDef
        If xml Is Nothing OrElse xml.Length = 0 Then Return Nothing
        Using box As New MemoryStream(xml)
            Return CType(New XmlSerializer(GetType(TLPluginXmlDef)).Deserialize(box), TLPluginXmlDef)
        End Using
    End Function
End Class

<Serializable> Public Class PluginFormDef
    Public FormFileName As String
    Public FormType As String
    Public FormMain As Boolean
End Class

<Serializable> Public Class PluginPermissionDef
    Public PermissionName As String
    Public PermissionDescription As String
End Class

<Serializable> Public Class PluginOptionDef
    Public OptionName As String
    Public OptionValue As String
End Class

End Namespace
