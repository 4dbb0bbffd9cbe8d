' Declares the SOAP message types that a WCF client uses to call service operations: reading a
' system setting, current UID and WID values, user names and pictures, space names, a workshop
' upload path, status and type lists, the caller's space list, and attachable objects. Most
' operations pair an outer message-contract class, whose single Body field becomes the SOAP body
' element, with an inner data-contract class whose public fields become that element's children in
' their Order sequence. A caller fills a request body through its constructor or fields and wraps
' it in the request class for sending. The reply comes back as a response class whose Body holds
' one Result field. Every request body puts plGuid first. String and array fields are left out of
' the XML when Nothing, while Long fields are always written.
Option Strict On
Option Explicit On

Imports System
Imports System.Diagnostics
Imports System.Runtime.Serialization
Imports System.ServiceModel


<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ZendaVex.com")>  _
Partial Public Class GetSystemSettingValueRequestBody
    
    ''' <summary>
    ''' Order 0 makes plGuid the first child element whatever the declaration order. With
    ''' EmitDefaultValue false, a Nothing value drops the element entirely instead of sending it
    ''' empty. For example, New("abc", Nothing) produces only a plGuid element.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    ''' <summary>
    ''' Order 1 puts SettingName after plGuid on the wire. The data contract serializer reads
    ''' members in order, so renumbering either field can make the receiving side skip a value that
    ''' arrives out of sequence.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
    Public SettingName As String
    
    ''' <summary>
    ''' Leaves both strings Nothing, so a body built this way and never filled sends no child
    ''' elements at all.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' The Me. qualifier is required because the parameters share the field names. Without it, each
    ''' assignment would write the parameter back to itself and the fields would stay Nothing.
    ''' </summary>
    Public Sub New(ByVal plGuid As String, ByVal SettingName As String)
        MyBase.New
        Me.plGuid = plGuid
        Me.SettingName = SettingName
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class GetSystemSettingValueResponse
    
    ''' <summary>
    ''' Because the message contract is unwrapped, no operation wrapper surrounds the body, so this
    ''' member is itself the SOAP body element. Its Name and namespace must match the reply element
    ''' exactly for the reply to bind to Body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetSystemSettingValueResponse", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetSystemSettingValueResponseBody
    
    ''' <summary>
    ''' Body stays Nothing until it is set or filled in from an incoming reply, so readers should
    ''' check it before dereferencing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the given body by reference, so later changes to that body object are visible through
    ''' this response.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetSystemSettingValueResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ZendaVex.com")>  _
Partial Public Class GetSystemSettingValueResponseBody
    
    ''' <summary>
    ''' This is the only payload of the setting reply. Since it is omitted when Nothing, a reply
    ''' without the element and a reply whose value was Nothing both leave this field as Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public GetSystemSettingValueResult As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Used when building a reply body directly; the value is stored as given, Nothing included.
    ''' </summary>
    Public Sub New(ByVal GetSystemSettingValueResult As String)
        MyBase.New
        Me.GetSystemSettingValueResult = GetSystemSettingValueResult
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class GetCurrentUIDRequest
    
    ''' <summary>
    ''' The element name GetCurrentUID, in the shared namespace, is what identifies this request on
    ''' the wire, because the unwrapped contract adds no other wrapper.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetCurrentUID", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetCurrentUIDRequestBody
    
    ''' <summary>
    ''' The caller must assign Body before sending. Otherwise there is nothing to serialize as the
    ''' operation element.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps an already built body, which is the usual way to create this request in one step.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetCurrentUIDRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ZendaVex.com")>  _
Partial Public Class GetCurrentUIDRequestBody
    
    ''' <summary>
    ''' plGuid is the only parameter of this operation; leaving it Nothing sends an empty operation
    ''' element.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Copies the single argument into the field; Me. separates it from the parameter of the same
    ''' name.
    ''' </summary>
    Public Sub New(ByVal plGuid As String)
        MyBase.New
        Me.plGuid = plGuid
    End Sub
End Class

''' <summary>
''' Response for the GetCurrentUID operation. It is laid out like its neighbours, with one unwrapped
''' Body member holding a data-contract body.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetCurrentUIDResponse
    
    '''<summary>
    '''Optional. The XML body for a SOAP 1.1 or SOAP 1.2 message.
    '''</summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetCurrentUIDResponse", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As GetCurrentUIDResponseBody
    
    ''' <summary>
    ''' Body stays Nothing until set or deserialized.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns the supplied body directly; Nothing is accepted and simply leaves the response
    ''' empty.
    ''' </summary>
    Public Sub New(Body As GetCurrentUIDResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ZendaVex.com")>  _
Partial Public Class GetCurrentUIDResponseBody
    
    ''' <summary>
    ''' EmitDefaultValue is not turned off here, so a result of 0 is still written. On receipt, a
    ''' missing element leaves the Long at 0, which cannot be told apart from a real 0 result.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
    Public GetCurrentUIDResult As Long
    
    ''' <summary>
    ''' The result starts at 0, the default for Long.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the Long value unchanged. There is no range check, so any Long, negative ones
    ''' included, passes through.
    ''' </summary>
    Public Sub New(ByVal GetCurrentUIDResult As Long)
        MyBase.New
        Me.GetCurrentUIDResult = GetCurrentUIDResult
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class GetCurrentWIDRequest
    
    ''' <summary>
    ''' Request element GetCurrentWID. Apart from its name it has the same shape as the
    ''' GetCurrentUID request, so the two must not be confused when mapping operations.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetCurrentWID", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetCurrentWIDRequestBody
    
    ''' <summary>
    ''' Body must be assigned before sending.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps the given body without validating it.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetCurrentWIDRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Body for the GetCurrentWID request. It carries only plGuid, in the same namespace as every other
''' type here.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ZendaVex.com")>  _
Public Class GetCurrentWIDRequestBody
    
    ''' <summary>
    ''' Omitted when Nothing, so the service receives an element with no children in that case.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    ''' <summary>
    ''' The field starts as Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Copies plGuid into the field of the same name through Me.
    ''' </summary>
    Public Sub New(ByVal plGuid As String)
        MyBase.New
        Me.plGuid = plGuid
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class GetCurrentWIDResponse
    
    ''' <summary>
    ''' Must match the GetCurrentWIDResponse element name returned by the service for the reply to
    ''' bind.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetCurrentWIDResponse", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetCurrentWIDResponseBody
    
    ''' <summary>
    ''' Body stays Nothing until it is filled.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the body reference as given.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetCurrentWIDResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ZendaVex.com")>  _
Partial Public Class GetCurrentWIDResponseBody
    
    ''' <summary>
    ''' As with the UID result, 0 is always emitted and a missing element reads back as 0.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
    Public GetCurrentWIDResult As Long
    
    ''' <summary>
    ''' The result defaults to 0.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the value without any check.
    ''' </summary>
    Public Sub New(ByVal GetCurrentWIDResult As Long)
        MyBase.New
        Me.GetCurrentWIDResult = GetCurrentWIDResult
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class GetUserNameRequest
    
    ''' <summary>
    ''' Request element GetUserName; its body carries both plGuid and a UID.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetUserName", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetUserNameRequestBody
    
    ''' <summary>
    ''' Body must be assigned before sending.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps the supplied body.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetUserNameRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ZendaVex.com")>  _
Partial Public Class GetUserNameRequestBody
    
    ''' <summary>
    ''' First child element; dropped when Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    ''' <summary>
    ''' UID is a Long without EmitDefaultValue false, so it is always sent. For example,
    ''' New(Nothing, 0) serializes just a UID element holding 0, because plGuid is omitted but UID
    ''' is not.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public UID As Long
    
    ''' <summary>
    ''' Leaves plGuid Nothing and UID 0, so the message still carries a UID of 0.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Sets both members. Argument order follows the field order, which also matches their Order
    ''' values 0 and 1.
    ''' </summary>
    Public Sub New(ByVal plGuid As String, ByVal UID As Long)
        MyBase.New
        Me.plGuid = plGuid
        Me.UID = UID
    End Sub
End Class

''' <summary>
''' Response for GetUserName; its Body carries a single string result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetUserNameResponse
    
    ''' <summary>
    ''' Element name GetUserNameResponse must match the reply for Body to be populated.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetUserNameResponse", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetUserNameResponseBody
    
    ''' <summary>
    ''' Body stays Nothing until it is filled.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the body reference.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetUserNameResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ZendaVex.com")>  _
Partial Public Class GetUserNameResponseBody
    
    ''' <summary>
    ''' The name string is omitted when Nothing, so callers should treat Nothing as a possible
    ''' result.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public GetUserNameResult As String
    
    ''' <summary>
    ''' The result starts as Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the string as given.
    ''' </summary>
    Public Sub New(ByVal GetUserNameResult As String)
        MyBase.New
        Me.GetUserNameResult = GetUserNameResult
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class GetUserPictureRequest
    
    ''' <summary>
    ''' Request element GetUserPicture; its body shape is identical to the GetUserName body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetUserPicture", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetUserPictureRequestBody
    
    ''' <summary>
    ''' Body must be assigned before sending.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps the given body.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetUserPictureRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ZendaVex.com")>  _
Partial Public Class GetUserPictureRequestBody
    
    ''' <summary>
    ''' Dropped from the XML when Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    ''' <summary>
    ''' Always sent, 0 included, because EmitDefaultValue is left at its default.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public UID As Long
    
    ''' <summary>
    ''' Leaves plGuid Nothing and UID 0.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns plGuid and UID in that order, matching their Order values.
    ''' </summary>
    Public Sub New(ByVal plGuid As String, ByVal UID As Long)
        MyBase.New
        Me.plGuid = plGuid
        Me.UID = UID
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class GetUserPictureResponse
    
    ''' <summary>
    ''' Must match the GetUserPictureResponse element name for the reply to bind.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetUserPictureResponse", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetUserPictureResponseBody
    
    ''' <summary>
    ''' Body stays Nothing until it is filled.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the body reference.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetUserPictureResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ZendaVex.com")>  _
Partial Public Class GetUserPictureResponseBody
    
    ''' <summary>
    ''' A byte array, which the data contract serializer carries as base64 text. It is omitted when
    ''' Nothing, so a missing picture reads back as Nothing rather than as an empty array.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public GetUserPictureResult() As Byte
    
    ''' <summary>
    ''' The array starts as Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Keeps the caller's array reference rather than a copy, because VB array assignment copies
    ''' only the reference. Later changes to that array show through this field.
    ''' </summary>
    Public Sub New(ByVal GetUserPictureResult() As Byte)
        MyBase.New
        Me.GetUserPictureResult = GetUserPictureResult
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class GetSpaceNameRequest
    
    ''' <summary>
    ''' Request element GetSpaceName; its body pairs plGuid with a WID.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetSpaceName", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetSpaceNameRequestBody
    
    ''' <summary>
    ''' Body must be assigned before sending.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps the given body.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetSpaceNameRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ZendaVex.com")>  _
Partial Public Class GetSpaceNameRequestBody
    
    ''' <summary>
    ''' Dropped when Nothing, like every plGuid here.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    ''' <summary>
    ''' WID is a Long that is always emitted. New(Nothing, 7) therefore sends only a WID element
    ''' with value 7.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public WID As Long
    
    ''' <summary>
    ''' Leaves plGuid Nothing and WID 0.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns both fields, in their Order sequence.
    ''' </summary>
    Public Sub New(ByVal plGuid As String, ByVal WID As Long)
        MyBase.New
        Me.plGuid = plGuid
        Me.WID = WID
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class GetSpaceNameResponse
    
    ''' <summary>
    ''' Must match the GetSpaceNameResponse element name for the reply to bind.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetSpaceNameResponse", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetSpaceNameResponseBody
    
    ''' <summary>
    ''' Body stays Nothing until it is filled.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the body reference.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetSpaceNameResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ZendaVex.com")>  _
Partial Public Class GetSpaceNameResponseBody
    
    ''' <summary>
    ''' The space name is omitted when Nothing, so an absent value reads back as Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public GetSpaceNameResult As String
    
    ''' <summary>
    ''' The result starts as Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the string as given.
    ''' </summary>
    Public Sub New(ByVal GetSpaceNameResult As String)
        MyBase.New
        Me.GetSpaceNameResult = GetSpaceNameResult
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class GetWorkshopUploadPathRequest
    
    ''' <summary>
    ''' Request element GetWorkshopUploadPath, carrying only plGuid.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetWorkshopUploadPath", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetWorkshopUploadPathRequestBody
    
    ''' <summary>
    ''' Body must be assigned before sending.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps the given body.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetWorkshopUploadPathRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ZendaVex.com")>  _
Partial Public Class GetWorkshopUploadPathRequestBody
    
    ''' <summary>
    ''' Sole parameter of this operation, dropped when Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    ''' <summary>
    ''' The field starts as Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Copies plGuid via Me.
    ''' </summary>
    Public Sub New(ByVal plGuid As String)
        MyBase.New
        Me.plGuid = plGuid
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class GetWorkshopUploadPathResponse
    
    ''' <summary>
    ''' Must match the GetWorkshopUploadPathResponse element name for the reply to bind.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetWorkshopUploadPathResponse", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetWorkshopUploadPathResponseBody
    
    ''' <summary>
    ''' Body stays Nothing until it is filled.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the body reference.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetWorkshopUploadPathResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Reply body for the upload-path operation. It carries one string in the shared namespace.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ZendaVex.com")>  _
Public Class GetWorkshopUploadPathResponseBody
    
    ''' <summary>
    ''' The path string is omitted when Nothing; callers should check for Nothing before combining
    ''' it with other paths.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public GetWorkshopUploadPathResult As String
    
    ''' <summary>
    ''' The result starts as Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the string unchanged; no path validation happens here.
    ''' </summary>
    Public Sub New(ByVal GetWorkshopUploadPathResult As String)
        MyBase.New
        Me.GetWorkshopUploadPathResult = GetWorkshopUploadPathResult
    End Sub
End Class

''' <summary>
''' Request for GetContainerStatusList, with the same single-Body layout as the other request
''' classes.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetContainerStatusListRequest
    
    ''' <summary>
    ''' Element name GetContainerStatusList identifies the operation on the wire.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetContainerStatusList", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetContainerStatusListRequestBody
    
    ''' <summary>
    ''' Body must be assigned before sending.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps the given body.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetContainerStatusListRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ZendaVex.com")>  _
Partial Public Class GetContainerStatusListRequestBody
    
    ''' <summary>
    ''' Sole parameter, dropped when Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    ''' <summary>
    ''' The field starts as Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Copies plGuid via Me.
    ''' </summary>
    Public Sub New(ByVal plGuid As String)
        MyBase.New
        Me.plGuid = plGuid
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class GetContainerStatusListResponse
    
    ''' <summary>
    ''' Must match the GetContainerStatusListResponse element name for the reply to bind.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetContainerStatusListResponse", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetContainerStatusListResponseBody
    
    ''' <summary>
    ''' Body stays Nothing until it is filled.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the body reference.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetContainerStatusListResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ZendaVex.com")>  _
Partial Public Class GetContainerStatusListResponseBody
    
    ''' <summary>
    ''' The result is typed as ArrayOfString. It is omitted when Nothing, so a reply without the
    ''' element leaves this field Nothing rather than an empty list.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public GetContainerStatusListResult As ArrayOfString
    
    ''' <summary>
    ''' The result starts as Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the given ArrayOfString reference.
    ''' </summary>
    Public Sub New(ByVal GetContainerStatusListResult As ArrayOfString)
        MyBase.New
        Me.GetContainerStatusListResult = GetContainerStatusListResult
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class GetDateTypeListRequest
    
    ''' <summary>
    ''' Request element GetDateTypeList, carrying only plGuid.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetDateTypeList", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetDateTypeListRequestBody
    
    ''' <summary>
    ''' Body must be assigned before sending.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps the given body.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetDateTypeListRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ZendaVex.com")>  _
Partial Public Class GetDateTypeListRequestBody
    
    ''' <summary>
    ''' Sole parameter, dropped when Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    ''' <summary>
    ''' The field starts as Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Copies plGuid via Me.
    ''' </summary>
    Public Sub New(ByVal plGuid As String)
        MyBase.New
        Me.plGuid = plGuid
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class GetDateTypeListResponse
    
    ''' <summary>
    ''' Must match the GetDateTypeListResponse element name for the reply to bind.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetDateTypeListResponse", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetDateTypeListResponseBody
    
    ''' <summary>
    ''' Body stays Nothing until it is filled.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the body reference.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetDateTypeListResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ZendaVex.com")>  _
Partial Public Class GetDateTypeListResponseBody
    
    ''' <summary>
    ''' Same ArrayOfString shape as the status-list result, and likewise Nothing when absent.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public GetDateTypeListResult As ArrayOfString
    
    ''' <summary>
    ''' The result starts as Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the given reference.
    ''' </summary>
    Public Sub New(ByVal GetDateTypeListResult As ArrayOfString)
        MyBase.New
        Me.GetDateTypeListResult = GetDateTypeListResult
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class GetMySpaceListRequest
    
    ''' <summary>
    ''' Request element GetMySpaceList, carrying only plGuid.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetMySpaceList", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetMySpaceListRequestBody
    
    ''' <summary>
    ''' Body must be assigned before sending.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps the given body.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetMySpaceListRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ZendaVex.com")>  _
Partial Public Class GetMySpaceListRequestBody
    
    ''' <summary>
    ''' Sole parameter, dropped when Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    ''' <summary>
    ''' The field starts as Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Copies plGuid via Me.
    ''' </summary>
    Public Sub New(ByVal plGuid As String)
        MyBase.New
        Me.plGuid = plGuid
    End Sub
End Class

''' <summary>
''' Response for GetMySpaceList. Unlike the other list operations, its body returns raw bytes rather
''' than ArrayOfString.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetMySpaceListResponse
    
    ''' <summary>
    ''' Must match the GetMySpaceListResponse element name for the reply to bind.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetMySpaceListResponse", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetMySpaceListResponseBody
    
    ''' <summary>
    ''' Body stays Nothing until it is filled.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the body reference.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetMySpaceListResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ZendaVex.com")>  _
Partial Public Class GetMySpaceListResponseBody
    
    ''' <summary>
    ''' A byte array sent as base64 and omitted when Nothing. Any structure inside the bytes is left
    ''' for the caller to interpret.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public GetMySpaceListResult() As Byte
    
    ''' <summary>
    ''' The array starts as Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Keeps the caller's array reference, not a copy.
    ''' </summary>
    Public Sub New(ByVal GetMySpaceListResult() As Byte)
        MyBase.New
        Me.GetMySpaceListResult = GetMySpaceListResult
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class GetAttachableObjectsRequest
    
    ''' <summary>
    ''' Request element GetAttachableObjects, carrying only plGuid.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetAttachableObjects", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetAttachableObjectsRequestBody
    
    ''' <summary>
    ''' Body must be assigned before sending.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps the given body.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetAttachableObjectsRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Request body for GetAttachableObjects, in the same namespace as the rest.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ZendaVex.com")>  _
Public Class GetAttachableObjectsRequestBody
    
    ''' <summary>
    ''' Sole parameter, dropped when Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    ''' <summary>
    ''' The field starts as Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Copies plGuid via Me.
    ''' </summary>
    Public Sub New(ByVal plGuid As String)
        MyBase.New
        Me.plGuid = plGuid
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class GetAttachableObjectsResponse
    
    ''' <summary>
    ''' Must match the GetAttachableObjectsResponse element name for the reply to bind.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetAttachableObjectsResponse", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetAttachableObjectsResponseBody
    
    ''' <summary>
    ''' Body stays Nothing until it is filled.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the body reference as given.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetAttachableObjectsResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class
