' Declares the message and data contracts a WCF client uses to call a plugin service: container
' permission checks, extended plugin data queries and user pictures. Each request or response
' class is an unwrapped message contract with one Body field, and that field holds a data contract
' whose fields serialize in their Order sequence. A caller fills a body class, passes it to the
' matching request constructor and sends it. It then reads the result field from the Body of the
' response. WSPermissionType is a serializable enum in the same XML namespace.
Option Strict On
Option Explicit On



''' <summary>
''' With IsWrapped false, no extra wrapper element surrounds the members, so the Body element sits
''' directly in the SOAP body under the name given on its MessageBodyMember attribute.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetContainerPermissionRequest
    
    ''' <summary>
    ''' The element name matches the operation name, so the payload reads as the operation element
    ''' carrying the four body fields in Order 0 to 3.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetContainerPermission", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetContainerPermissionRequestBody
    
    ''' <summary>
    ''' The serializer needs the parameterless constructor, and Body stays Nothing until it is
    ''' assigned.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetContainerPermissionRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ZendaVex.com"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class GetContainerPermissionRequestBody
    
    ''' <summary>
    ''' With EmitDefaultValue false, a Nothing plGuid is left out of the XML rather than written as
    ''' a nil element.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    ''' <summary>
    ''' RecordID is a Long and keeps the default EmitDefaultValue, so the element is always written,
    ''' even when the value is 0.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public RecordID As Long
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
    Public TableName As String
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
    Public PermissionID As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' The constructor assigns the values without checks, so a Nothing string passes through and is
    ''' then omitted when serialized.
    ''' </summary>
    Public Sub New(ByVal plGuid As String, ByVal RecordID As Long, ByVal TableName As String, ByVal PermissionID As String)
        MyBase.New
        Me.plGuid = plGuid
        Me.RecordID = RecordID
        Me.TableName = TableName
        Me.PermissionID = PermissionID
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetContainerPermissionResponse
    
    ''' <summary>
    ''' The response body element is named with the Response suffix, and its single field carries
    ''' the result back.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetContainerPermissionResponse", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetContainerPermissionResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetContainerPermissionResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' With a bare EnumMember attribute, each value serializes by its member name, so wsvSpace goes on
''' the wire as the text wsvSpace, not as 1. Renaming a member therefore changes the wire format.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="WSPermissionType", [Namespace]:="http://www.ZendaVex.com")>  _
Public Enum WSPermissionType As Integer
    
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    wsvGlobal = 0
    
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    wsvSpace = 1
    
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    wsvPlugin = 2
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class QueryPluginDataExRequest
    
    ''' <summary>
    ''' The request body type is referenced here and follows the same unwrapped pattern as the
    ''' permission request.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="QueryPluginDataEx", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.QueryPluginDataExRequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As PluginWebService.PluginService.QueryPluginDataExRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class QueryPluginDataExResponse
    
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="QueryPluginDataExResponse", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.QueryPluginDataExResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As PluginWebService.PluginService.QueryPluginDataExResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ZendaVex.com"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class QueryPluginDataExResponseBody
    
    ''' <summary>
    ''' If the service returns no string, the element is absent and this field stays Nothing, so
    ''' callers must handle Nothing separately from an empty string.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public QueryPluginDataExResult As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal QueryPluginDataExResult As String)
        MyBase.New
        Me.QueryPluginDataExResult = QueryPluginDataExResult
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetUserPictureRequest
    
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetUserPicture", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetUserPictureRequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetUserPictureRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ZendaVex.com")>  _
Public Class GetUserPictureRequestBody
    
    ''' <summary>
    ''' plGuid is omitted when Nothing, the same as in the permission request body.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    ''' <summary>
    ''' UID is always emitted because it is a Long with the default EmitDefaultValue, so 0 is sent
    ''' explicitly.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public UID As Long
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal plGuid As String, ByVal UID As Long)
        MyBase.New
        Me.plGuid = plGuid
        Me.UID = UID
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ZendaVex.com")>  _
Public Class GetUserPictureResponseBody
    
    ''' <summary>
    ''' The DataContractSerializer writes a Byte array as base64 text. A Nothing array is omitted,
    ''' while an empty array is still written, so the two cases can be told apart after
    ''' deserialization.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public GetUserPictureResult() As Byte
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' The array reference is stored as given, so later changes to the caller's array show through
    ''' this field.
    ''' </summary>
    Public Sub New(ByVal GetUserPictureResult() As Byte)
        MyBase.New
        Me.GetUserPictureResult = GetUserPictureResult
    End Sub
End Class
