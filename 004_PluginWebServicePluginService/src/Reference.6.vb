' These classes are the SOAP message and data-contract types a WCF client uses to call a plugin
' service and read its replies. Most operations appear as an unwrapped request or response message
' class holding one public Body field, and that field's data-contract body class carries the
' actual parameters or result. On a call, the request's Body is serialized as the single body
' element named after the operation, with its DataMember fields written in ascending Order. A
' reply is read back into the matching response class's Body. No state is shared between the
' types: each object is filled by its constructors or by field assignment and then read or written
' by the serializer. Option Strict On rejects implicit narrowing conversions and late binding, so
' every assignment here must match the declared types.
Option Strict On
Option Explicit On



''' <summary>
''' With IsWrapped set to false, the message adds no wrapper element of its own, so the single body
''' member below forms the whole SOAP body and its Name gives that element the operation's name.
''' DebuggerStepThrough makes the debugger step over these members, and EditorBrowsable Advanced
''' lets the editor hide the type from ordinary member lists.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetCurrentWIDRequest
    
    ''' <summary>
    ''' With only one body member, Order 0 simply makes this element the first and only part of the
    ''' body. The Name and Namespace together must match what the service expects. An element with a
    ''' different name or namespace is not matched to this member.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetCurrentWID", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetCurrentWIDRequestBody
    
    ''' <summary>
    ''' Leaves Body as Nothing until the caller assigns the field directly.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the given body reference as is, with no copy and no null check. The object the caller
    ''' passes in is the one that gets serialized.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetCurrentWIDRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Receives the reply for the same operation. The serializer reads the element named
''' GetCurrentWIDResponse into Body, so callers reach the returned number through
''' Body.GetCurrentWIDResult.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetCurrentWIDResponse
    
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetCurrentWIDResponse", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetCurrentWIDResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetCurrentWIDResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' This data-contract class is read from inside the response element. Its single member is matched
''' by name within the contract namespace.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ZendaVex.com")>  _
Public Class GetCurrentWIDResponseBody
    
    ''' <summary>
    ''' Long maps to a 64-bit xs:long. EmitDefaultValue keeps its default here, so the value is
    ''' written even when it is 0. A zero result therefore arrives as an explicit element rather
    ''' than an omitted one.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
    Public GetCurrentWIDResult As Long
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Lets a reply body be built with its result already set, for example New(42) gives
    ''' GetCurrentWIDResult = 42.
    ''' </summary>
    Public Sub New(ByVal GetCurrentWIDResult As Long)
        MyBase.New
        Me.GetCurrentWIDResult = GetCurrentWIDResult
    End Sub
End Class

''' <summary>
''' The request message for the GetUserName operation. Its body element takes the operation's name,
''' and the parameters live in GetUserNameRequestBody.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetUserNameRequest
    
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetUserName", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetUserNameRequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetUserNameRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' These are the parameters of the GetUserName call. The fields are serialized in Order sequence,
''' plGuid first and UID second.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ZendaVex.com")>  _
Public Class GetUserNameRequestBody
    
    ''' <summary>
    ''' EmitDefaultValue false means a Nothing plGuid is left out of the XML entirely instead of
    ''' being sent as a nil element. The receiver then sees the value as absent.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    ''' <summary>
    ''' Order 1 places UID after plGuid in the body. Because this Long keeps the default
    ''' EmitDefaultValue, a UID of 0 is still sent.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public UID As Long
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' For example, New("x", 7) produces a body whose plGuid element holds x, followed by a UID
    ''' element holding 7, in that order.
    ''' </summary>
    Public Sub New(ByVal plGuid As String, ByVal UID As Long)
        MyBase.New
        Me.plGuid = plGuid
        Me.UID = UID
    End Sub
End Class

''' <summary>
''' The request message for GetSpaceName. It has the same unwrapped shape as the other requests, and
''' its body element is named after the operation.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetSpaceNameRequest
    
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetSpaceName", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetSpaceNameRequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetSpaceNameRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' These parameters mirror GetUserNameRequestBody, except that the second field is a WID rather
''' than a UID. Both fields keep their Order positions 0 and 1.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ZendaVex.com")>  _
Public Class GetSpaceNameRequestBody
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    ''' <summary>
    ''' WID is always written, including when it is 0, because EmitDefaultValue is not turned off
    ''' for it.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public WID As Long
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' The arguments map directly onto the two fields. No validation is done on either the string
    ''' or the number.
    ''' </summary>
    Public Sub New(ByVal plGuid As String, ByVal WID As Long)
        MyBase.New
        Me.plGuid = plGuid
        Me.WID = WID
    End Sub
End Class

''' <summary>
''' Carries the GetSpaceName reply. The name comes back through Body.GetSpaceNameResult.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetSpaceNameResponse
    
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetSpaceNameResponse", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetSpaceNameResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetSpaceNameResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' The data-contract body read from the GetSpaceNameResponse element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ZendaVex.com")>  _
Public Class GetSpaceNameResponseBody
    
    ''' <summary>
    ''' With EmitDefaultValue false, the service may omit this element when its value is null. The
    ''' field then stays Nothing after deserialization, so callers can see either Nothing or an
    ''' empty string.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public GetSpaceNameResult As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal GetSpaceNameResult As String)
        MyBase.New
        Me.GetSpaceNameResult = GetSpaceNameResult
    End Sub
End Class

''' <summary>
''' The request message for GetWorkshopUploadPath. Its body carries only the plGuid string.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetWorkshopUploadPathRequest
    
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetWorkshopUploadPath", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetWorkshopUploadPathRequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetWorkshopUploadPathRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' This request body has just one member at Order 0. A Nothing plGuid therefore yields an empty
''' body element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ZendaVex.com")>  _
Public Class GetWorkshopUploadPathRequestBody
    
    ''' <summary>
    ''' Omitted from the XML when Nothing, for the same reason as the other plGuid fields.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal plGuid As String)
        MyBase.New
        Me.plGuid = plGuid
    End Sub
End Class

''' <summary>
''' Carries the GetWorkshopUploadPath reply. The content of the reply is defined by
''' GetWorkshopUploadPathResponseBody.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetWorkshopUploadPathResponse
    
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetWorkshopUploadPathResponse", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetWorkshopUploadPathResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetWorkshopUploadPathResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' The parameters for GetContainerStatusList, made up of a single plGuid string.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ZendaVex.com")>  _
Public Class GetContainerStatusListRequestBody
    
    ''' <summary>
    ''' Uses EmitDefaultValue false like every plGuid here, so a Nothing value is simply not
    ''' written.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal plGuid As String)
        MyBase.New
        Me.plGuid = plGuid
    End Sub
End Class

''' <summary>
''' The reply message for GetContainerStatusList. The serializer fills Body from the element named
''' GetContainerStatusListResponse.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetContainerStatusListResponse
    
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetContainerStatusListResponse", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetContainerStatusListResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetContainerStatusListResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' The request message for GetDateTypeList, unwrapped like the others so its body element bears the
''' operation name.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetDateTypeListRequest
    
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetDateTypeList", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetDateTypeListRequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetDateTypeListRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' This body holds just the plGuid parameter for GetDateTypeList.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ZendaVex.com")>  _
Public Class GetDateTypeListRequestBody
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal plGuid As String)
        MyBase.New
        Me.plGuid = plGuid
    End Sub
End Class

''' <summary>
''' The reply message for GetDateTypeList. The returned data sits in GetDateTypeListResponseBody.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetDateTypeListResponse
    
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetDateTypeListResponse", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetDateTypeListResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetDateTypeListResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' The request message for GetMySpaceList. The body is serialized under the GetMySpaceList element
''' in the contract namespace.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetMySpaceListRequest
    
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetMySpaceList", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetMySpaceListRequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetMySpaceListRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' The data-contract body of the GetMySpaceList reply, which carries a byte array rather than a
''' string or number.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ZendaVex.com")>  _
Public Class GetMySpaceListResponseBody
    
    ''' <summary>
    ''' The DataContractSerializer writes a Byte array as base64 text. A Nothing array is omitted
    ''' because of EmitDefaultValue false, while a zero-length array is still written as an empty
    ''' element. These classes pass the bytes through without interpreting them.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public GetMySpaceListResult() As Byte
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the array reference itself, so later changes to that array show up in this body.
    ''' </summary>
    Public Sub New(ByVal GetMySpaceListResult() As Byte)
        MyBase.New
        Me.GetMySpaceListResult = GetMySpaceListResult
    End Sub
End Class

''' <summary>
''' The request message for GetAttachableObjects. Its parameters are defined by
''' GetAttachableObjectsRequestBody.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetAttachableObjectsRequest
    
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetAttachableObjects", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetAttachableObjectsRequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetAttachableObjectsRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Carries the GetAttachableObjects reply. The result is read through
''' Body.GetAttachableObjectsResult.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetAttachableObjectsResponse
    
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetAttachableObjectsResponse", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetAttachableObjectsResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetAttachableObjectsResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' The data-contract body of the GetAttachableObjects reply, holding a single string.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ZendaVex.com")>  _
Public Class GetAttachableObjectsResponseBody
    
    ''' <summary>
    ''' The result is a plain string, and no parsing happens here. When the element is absent from
    ''' the reply, the field remains Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public GetAttachableObjectsResult As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal GetAttachableObjectsResult As String)
        MyBase.New
        Me.GetAttachableObjectsResult = GetAttachableObjectsResult
    End Sub
End Class

''' <summary>
''' The request message for GetGroupName. The body element is named GetGroupName.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetGroupNameRequest
    
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetGroupName", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetGroupNameRequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetGroupNameRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' These are the parameters for GetGroupName: plGuid at Order 0, then a Long GroupID at Order 1.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ZendaVex.com")>  _
Public Class GetGroupNameRequestBody
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    ''' <summary>
    ''' GroupID is always written, 0 included. Its Order of 1 keeps it after plGuid in the XML.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public GroupID As Long
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' For example, New(g, 3) sends g as plGuid followed by 3 as GroupID.
    ''' </summary>
    Public Sub New(ByVal plGuid As String, ByVal GroupID As Long)
        MyBase.New
        Me.plGuid = plGuid
        Me.GroupID = GroupID
    End Sub
End Class

''' <summary>
''' Carries the GetGroupName reply, read from the GetGroupNameResponse element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetGroupNameResponse
    
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetGroupNameResponse", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetGroupNameResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetGroupNameResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' The request message for GetSpaceUsers. Its body carries only plGuid.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetSpaceUsersRequest
    
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetSpaceUsers", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetSpaceUsersRequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetSpaceUsersRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Unlike GetSpaceAdminsRequestBody, this body has no WID member, so it holds just the single
''' plGuid field.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ZendaVex.com")>  _
Public Class GetSpaceUsersRequestBody
    
    ''' <summary>
    ''' Omitted from the body when Nothing, which leaves the GetSpaceUsers element empty.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal plGuid As String)
        MyBase.New
        Me.plGuid = plGuid
    End Sub
End Class

''' <summary>
''' The reply message for GetSpaceUsers. The serializer fills Body from the GetSpaceUsersResponse
''' element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetSpaceUsersResponse
    
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetSpaceUsersResponse", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetSpaceUsersResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetSpaceUsersResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' The request message for GetSpaceAdmins. Its body element takes the operation's name.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetSpaceAdminsRequest
    
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetSpaceAdmins", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetSpaceAdminsRequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetSpaceAdminsRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' These are the parameters for GetSpaceAdmins, with the same plGuid-then-WID layout as
''' GetSpaceNameRequestBody.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ZendaVex.com")>  _
Public Class GetSpaceAdminsRequestBody
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    ''' <summary>
    ''' Order 1 puts WID after plGuid. Because it is a Long with default emission, the value is sent
    ''' even when it is 0.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public WID As Long
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' No range check is made on WID, so a negative or zero value is serialized exactly as given.
    ''' </summary>
    Public Sub New(ByVal plGuid As String, ByVal WID As Long)
        MyBase.New
        Me.plGuid = plGuid
        Me.WID = WID
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetSpaceAdminsResponse
    
    ''' <summary>
    ''' Named GetSpaceAdminsResponse so that it matches the reply element the service sends for this
    ''' operation.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetSpaceAdminsResponse", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetSpaceAdminsResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the reply body reference unchanged. After deserialization, callers read the result
    ''' through Body.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetSpaceAdminsResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class
