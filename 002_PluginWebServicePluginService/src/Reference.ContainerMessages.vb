' Describes the SOAP messages a WCF client exchanges with a plugin service for container
' operations. Each message contract holds one Body member, and that member holds a data contract:
' request bodies carry the call's arguments and response bodies carry one Result field. A caller
' fills a RequestBody, wraps it in the matching Request, and reads the reply from the Body of the
' matching Response. Every message contract here sets IsWrapped to false, so the Body element's
' name and namespace from its MessageBodyMember attribute sit directly inside the SOAP body. Those
' names, the field names and the DataMember orders together form the wire format, so they must
' match the service. The types hold only public fields and constructors that copy arguments into
' them.
Imports System.Runtime.Serialization


''' <summary>
''' Reply message for deleting a main container. Because it is unwrapped, the SOAP body holds only
''' the DeleteMainContainerResponse element built from Body, with no outer element named after the
''' class.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class DeleteMainContainerResponse
    
    ''' <summary>
    ''' Name and Namespace set the element read from the reply. Renaming the field or the class does
    ''' not change the element, but editing this attribute does.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="DeleteMainContainerResponse", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.DeleteMainContainerResponseBody
    
    ''' <summary>
    ''' Leaves Body as Nothing, so reading Body.DeleteMainContainerResult on an object built only
    ''' this way throws a null reference exception.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub
    
    ''' <summary>
    ''' Stores the given reference with no copy and no null check, so later changes to the passed
    ''' body object show up in this message.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.DeleteMainContainerResponseBody)
        MyBase.New()
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Data contract holding the single result of the delete call. DataMember sets no Name, so the XML
''' element name is the field name.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ZendaVex.com"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class DeleteMainContainerResponseBody
    
    ''' <summary>
    ''' EmitDefaultValue is not turned off, so False is still written. If a reply lacks the element,
    ''' the field keeps its default False, which looks the same as a real False result.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
    Public DeleteMainContainerResult As Boolean
    
    Public Sub New()
        MyBase.New()
    End Sub
    
    ''' <summary>
    ''' Me is needed on the left because the parameter has the field's name. Without it, the
    ''' parameter would be assigned to itself and the field would stay False.
    ''' </summary>
    Public Sub New(ByVal DeleteMainContainerResult As Boolean)
        MyBase.New()
        Me.DeleteMainContainerResult = DeleteMainContainerResult
    End Sub
End Class

''' <summary>
''' Outgoing message whose body element is RaiseContainerError. The matching reply uses
''' RaiseContainerErrorResponse, so the two names must stay paired with the service's operation.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class RaiseContainerErrorRequest
    
    ''' <summary>
    ''' The element name has no Request suffix, unlike the class name. Only this attribute decides
    ''' what the service receives.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="RaiseContainerError", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.RaiseContainerErrorRequestBody
    
    Public Sub New()
        MyBase.New()
    End Sub
    
    ''' <summary>
    ''' Keeps the passed body as is. A Nothing body leaves the message without the arguments the
    ''' service expects.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.RaiseContainerErrorRequestBody)
        MyBase.New()
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Sends two strings in a fixed sequence: plGuid first, then errString, as set by DataMember orders
''' 0 and 1.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ZendaVex.com"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class RaiseContainerErrorRequestBody
    
    ''' <summary>
    ''' With EmitDefaultValue set to false, a Nothing value leaves the plGuid element out of the XML
    ''' completely rather than sending it as nil.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    ''' <summary>
    ''' Order 1 keeps errString after plGuid. Swapping the orders would change the element sequence
    ''' the service reads.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
    Public errString As String
    
    Public Sub New()
        MyBase.New()
    End Sub
    
    ''' <summary>
    ''' Arguments map by position: the first to plGuid and the second to errString. Both are String,
    ''' so swapped arguments compile without warning and send the values under the wrong elements.
    ''' </summary>
    Public Sub New(ByVal plGuid As String, ByVal errString As String)
        MyBase.New()
        Me.plGuid = plGuid
        Me.errString = errString
    End Sub
End Class

''' <summary>
''' Reply message for raising a container error. Its unwrapped body element is
''' RaiseContainerErrorResponse.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class RaiseContainerErrorResponse
    
    ''' <summary>
    ''' Body is the only body member, so Order 0 matters only if more body members are added later.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="RaiseContainerErrorResponse", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.RaiseContainerErrorResponseBody
    
    Public Sub New()
        MyBase.New()
    End Sub
    
    ''' <summary>
    ''' Assigns the reply body by reference, as the other message constructors in this file do.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.RaiseContainerErrorResponseBody)
        MyBase.New()
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Data contract for the reply to RaiseContainerError, carrying one Boolean outcome.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ZendaVex.com"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class RaiseContainerErrorResponseBody
    
    ''' <summary>
    ''' Always written, including False. A reply missing the element also reads as False.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
    Public RaiseContainerErrorResult As Boolean
    
    Public Sub New()
        MyBase.New()
    End Sub
    
    ''' <summary>
    ''' Copies the value into the field of the same name. Me is needed to tell the field from the
    ''' parameter.
    ''' </summary>
    Public Sub New(ByVal RaiseContainerErrorResult As Boolean)
        MyBase.New()
        Me.RaiseContainerErrorResult = RaiseContainerErrorResult
    End Sub
End Class

''' <summary>
''' Request message for a permanent delete. Its body element is PermanentDeleteMainContainer, and
''' its data has the same shape as DeleteMainContainerByAttachmentIDRequestBody.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class PermanentDeleteMainContainerRequest
    
    ''' <summary>
    ''' The element name and namespace here must match the service's operation, or the request will
    ''' not reach the intended handler.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="PermanentDeleteMainContainer", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.PermanentDeleteMainContainerRequestBody
    
    Public Sub New()
        MyBase.New()
    End Sub
    
    ''' <summary>
    ''' The body is attached as given. Building the message with the empty constructor instead
    ''' leaves Body as Nothing.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.PermanentDeleteMainContainerRequestBody)
        MyBase.New()
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Arguments for a permanent delete: a string plus a Long, written in that order.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ZendaVex.com"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class PermanentDeleteMainContainerRequestBody
    
    ''' <summary>
    ''' Left out of the XML when Nothing because EmitDefaultValue is false.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    ''' <summary>
    ''' A Long with EmitDefaultValue left on, so 0 is sent as an element rather than omitted. For
    ''' example, an unset AttachmentID goes out as 0.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public AttachmentID As Long
    
    Public Sub New()
        MyBase.New()
    End Sub
    
    ''' <summary>
    ''' Sets both fields in declaration order. The Long parameter does not convert implicitly from
    ''' String, so swapped arguments here fail to compile.
    ''' </summary>
    Public Sub New(ByVal plGuid As String, ByVal AttachmentID As Long)
        MyBase.New()
        Me.plGuid = plGuid
        Me.AttachmentID = AttachmentID
    End Sub
End Class

''' <summary>
''' Reply message for a permanent delete. Its unwrapped body element is
''' PermanentDeleteMainContainerResponse.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class PermanentDeleteMainContainerResponse
    
    ''' <summary>
    ''' Holds the reply body. A reply body under another element name would not fill this field.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="PermanentDeleteMainContainerResponse", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.PermanentDeleteMainContainerResponseBody
    
    Public Sub New()
        MyBase.New()
    End Sub
    
    ''' <summary>
    ''' Stores the body reference unchanged.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.PermanentDeleteMainContainerResponseBody)
        MyBase.New()
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' One Boolean result, named after the operation plus Result, which is also its XML element name.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ZendaVex.com"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class PermanentDeleteMainContainerResponseBody
    
    ''' <summary>
    ''' Written even when False. A missing element deserializes to False.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
    Public PermanentDeleteMainContainerResult As Boolean
    
    Public Sub New()
        MyBase.New()
    End Sub
    
    ''' <summary>
    ''' The Me prefix targets the field, because the parameter has the same name.
    ''' </summary>
    Public Sub New(ByVal PermanentDeleteMainContainerResult As Boolean)
        MyBase.New()
        Me.PermanentDeleteMainContainerResult = PermanentDeleteMainContainerResult
    End Sub
End Class

''' <summary>
''' Request message for deleting by attachment ID. Its attributes are listed in a different order
''' than in the other classes, which has no effect on behaviour.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class DeleteMainContainerByAttachmentIDRequest
    
    '''<summary>
    '''Optional. The XML body for a SOAP 1.1 or SOAP 1.2 message.
    '''</summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="DeleteMainContainerByAttachmentID", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As DeleteMainContainerByAttachmentIDRequestBody
    
    ''' <summary>
    ''' MyBase.New without parentheses makes the same call as MyBase.New() elsewhere. Body stays
    ''' Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' The parameter omits ByVal, which is Visual Basic's default, so this behaves like the other
    ''' constructors.
    ''' </summary>
    Public Sub New(Body As DeleteMainContainerByAttachmentIDRequestBody)
        MyBase.New
        ' Stores the caller's body object directly.
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Same two fields, orders and element names as PermanentDeleteMainContainerRequestBody. The two
''' requests differ only in the body element name set on their message contracts.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ZendaVex.com"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class DeleteMainContainerByAttachmentIDRequestBody
    
    ''' <summary>
    ''' Sent first. Omitted from the XML when Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    ''' <summary>
    ''' Sent second and always written, so 0 goes out when the field is left unset.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public AttachmentID As Long
    
    Public Sub New()
        MyBase.New()
    End Sub
    
    ''' <summary>
    ''' Copies the string and the Long into their fields, in the same order as their DataMember
    ''' orders.
    ''' </summary>
    Public Sub New(ByVal plGuid As String, ByVal AttachmentID As Long)
        MyBase.New()
        Me.plGuid = plGuid
        Me.AttachmentID = AttachmentID
    End Sub
End Class

''' <summary>
''' Reply message for deleting by attachment ID. Its body element is
''' DeleteMainContainerByAttachmentIDResponse.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class DeleteMainContainerByAttachmentIDResponse
    
    ''' <summary>
    ''' The element name must match the reply the service sends.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="DeleteMainContainerByAttachmentIDResponse", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.DeleteMainContainerByAttachmentIDResponseBody
    
    Public Sub New()
        MyBase.New()
    End Sub
    
    ''' <summary>
    ''' Keeps the passed body reference.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.DeleteMainContainerByAttachmentIDResponseBody)
        MyBase.New()
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Single Boolean result of the delete-by-attachment call.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ZendaVex.com"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class DeleteMainContainerByAttachmentIDResponseBody
    
    ''' <summary>
    ''' Always emitted. An absent element leaves False.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
    Public DeleteMainContainerByAttachmentIDResult As Boolean
    
    Public Sub New()
        MyBase.New()
    End Sub
    
    ''' <summary>
    ''' Me is needed because the parameter has the field's name.
    ''' </summary>
    Public Sub New(ByVal DeleteMainContainerByAttachmentIDResult As Boolean)
        MyBase.New()
        Me.DeleteMainContainerByAttachmentIDResult = DeleteMainContainerByAttachmentIDResult
    End Sub
End Class

''' <summary>
''' Request message asking to change a container's status. Its body element is
''' ChangeContainerStatus.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class ChangeContainerStatusRequest
    
    ''' <summary>
    ''' Its only body member. The element name here, not the class name, is what goes on the wire.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="ChangeContainerStatus", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.ChangeContainerStatusRequestBody
    
    Public Sub New()
        MyBase.New()
    End Sub
    
    ''' <summary>
    ''' Body is stored by reference with no validation.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.ChangeContainerStatusRequestBody)
        MyBase.New()
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Three arguments in a fixed order: plGuid, RecordID, then NewStatus, following orders 0, 1 and 2.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ZendaVex.com"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class ChangeContainerStatusRequestBody
    
    ''' <summary>
    ''' Omitted from the XML when Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    ''' <summary>
    ''' Always sent. 0 is written when the field is unset.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public RecordID As Long
    
    ''' <summary>
    ''' The enum field has EmitDefaultValue left on, so whatever it holds is written, including the
    ''' enum's zero value when the caller never set it.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
    Public NewStatus As PluginWebService.PluginService.TLContainerStatus
    
    Public Sub New()
        MyBase.New()
    End Sub
    
    ''' <summary>
    ''' Assigns all three fields. The parameters have three different types, so a misplaced argument
    ''' fails to compile unless it converts implicitly.
    ''' </summary>
    Public Sub New(ByVal plGuid As String, ByVal RecordID As Long, ByVal NewStatus As PluginWebService.PluginService.TLContainerStatus)
        MyBase.New()
        Me.plGuid = plGuid
        Me.RecordID = RecordID
        Me.NewStatus = NewStatus
    End Sub
End Class

''' <summary>
''' Reply message for a status change, with the unwrapped body element
''' ChangeContainerStatusResponse.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class ChangeContainerStatusResponse
    
    '''<summary>
    '''Optional. The XML body for a SOAP 1.1 or SOAP 1.2 message.
    '''</summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="ChangeContainerStatusResponse", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As ChangeContainerStatusResponseBody
    
    ''' <summary>
    ''' Leaves Body as Nothing. The parentheses-free MyBase.New makes the same call as elsewhere.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' The parameter omits ByVal, which is the default, so the body reference is passed by value.
    ''' </summary>
    Public Sub New(Body As ChangeContainerStatusResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' One Boolean telling the result of the status change.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ZendaVex.com"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class ChangeContainerStatusResponseBody
    
    ''' <summary>
    ''' Emitted even when False. A missing element also reads back as False.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
    Public ChangeContainerStatusResult As Boolean
    
    Public Sub New()
        MyBase.New()
    End Sub
    
    ''' <summary>
    ''' Copies the argument into the field of the same name through Me.
    ''' </summary>
    Public Sub New(ByVal ChangeContainerStatusResult As Boolean)
        MyBase.New()
        Me.ChangeContainerStatusResult = ChangeContainerStatusResult
    End Sub
End Class

''' <summary>
''' Request message for reading a container's status. Its body element is GetContainerStatus.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class GetContainerStatusRequest
    
    ''' <summary>
    ''' This attribute, not the class name, names the element the service reads.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetContainerStatus", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetContainerStatusRequestBody
    
    Public Sub New()
        MyBase.New()
    End Sub
    
    ''' <summary>
    ''' Stores the given body object.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetContainerStatusRequestBody)
        MyBase.New()
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Three arguments: plGuid, RecordID and TableName, written in order 0, 1 and 2.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ZendaVex.com"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class GetContainerStatusRequestBody
    
    ''' <summary>
    ''' Dropped from the XML when Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    ''' <summary>
    ''' Always written. An unset RecordID goes out as 0.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public RecordID As Long
    
    ''' <summary>
    ''' Also dropped when Nothing, so a request without a table name sends only plGuid and RecordID.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
    Public TableName As String
    
    Public Sub New()
        MyBase.New()
    End Sub
    
    ''' <summary>
    ''' Arguments map by position. plGuid and TableName are both String, so swapping them compiles
    ''' without complaint.
    ''' </summary>
    Public Sub New(ByVal plGuid As String, ByVal RecordID As Long, ByVal TableName As String)
        MyBase.New()
        Me.plGuid = plGuid
        Me.RecordID = RecordID
        Me.TableName = TableName
    End Sub
End Class

''' <summary>
''' Reply message for a status read, with the unwrapped body element GetContainerStatusResponse.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class GetContainerStatusResponse
    
    ''' <summary>
    ''' Holds the reply body read from that element.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetContainerStatusResponse", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetContainerStatusResponseBody
    
    Public Sub New()
        MyBase.New()
    End Sub
    
    ''' <summary>
    ''' Keeps the passed body reference.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetContainerStatusResponseBody)
        MyBase.New()
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' The DataContract attribute names the contract explicitly. Renaming this class would not change
''' the contract name, unlike the bodies that take it from their class names.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="GetContainerStatusResponseBody", [Namespace]:="http://www.ZendaVex.com")>  _
Public Class GetContainerStatusResponseBody
    
    ''' <summary>
    ''' Returns the status as the same enum type that ChangeContainerStatusRequestBody sends. A
    ''' missing element leaves the enum's zero value.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
    Public GetContainerStatusResult As PluginWebService.PluginService.TLContainerStatus
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns the enum result. The parameter shares the field's name, so Me is needed.
    ''' </summary>
    Public Sub New(GetContainerStatusResult As PluginWebService.PluginService.TLContainerStatus)
        MyBase.New
        Me.GetContainerStatusResult = GetContainerStatusResult
    End Sub
End Class

''' <summary>
''' Request message asking for a new container URL. Its body element is GetNewContainerURL.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class GetNewContainerURLRequest
    
    ''' <summary>
    ''' Only this attribute sets the element name and namespace the service sees.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetNewContainerURL", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetNewContainerURLRequestBody
    
    Public Sub New()
        MyBase.New()
    End Sub
    
    ''' <summary>
    ''' Stores the body reference without copying.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetNewContainerURLRequestBody)
        MyBase.New()
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Two arguments: the plGuid string, then a Long CategoryID.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ZendaVex.com"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class GetNewContainerURLRequestBody
    
    ''' <summary>
    ''' Omitted from the XML when Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    ''' <summary>
    ''' Always written, so an unset CategoryID is sent as 0.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public CategoryID As Long
    
    Public Sub New()
        MyBase.New()
    End Sub
    
    ''' <summary>
    ''' Copies plGuid and CategoryID into their fields in order.
    ''' </summary>
    Public Sub New(ByVal plGuid As String, ByVal CategoryID As Long)
        MyBase.New()
        Me.plGuid = plGuid
        Me.CategoryID = CategoryID
    End Sub
End Class

''' <summary>
''' Reply message carrying the new URL, with the unwrapped body element GetNewContainerURLResponse.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class GetNewContainerURLResponse
    
    ''' <summary>
    ''' Holds the body deserialized from that element.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetNewContainerURLResponse", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetNewContainerURLResponseBody
    
    Public Sub New()
        MyBase.New()
    End Sub
    
    ''' <summary>
    ''' Keeps the given body object.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetNewContainerURLResponseBody)
        MyBase.New()
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Explicit contract Name, like GetContainerStatusResponseBody, so renaming the class leaves the
''' contract name unchanged.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="GetNewContainerURLResponseBody", [Namespace]:="http://www.ZendaVex.com")>  _
Public Class GetNewContainerURLResponseBody
    
    ''' <summary>
    ''' EmitDefaultValue is false, so a Nothing URL is not written. A reply without the element
    ''' leaves this field Nothing, and callers must check for that before using it.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public GetNewContainerURLResult As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns the URL string through Me to get past the parameter of the same name.
    ''' </summary>
    Public Sub New(GetNewContainerURLResult As String)
        MyBase.New
        Me.GetNewContainerURLResult = GetNewContainerURLResult
    End Sub
End Class

''' <summary>
''' Request message for an existing container's URL. Its body element is GetContainerURL.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class GetContainerURLRequest
    
    ''' <summary>
    ''' The element name and namespace come from here.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetContainerURL", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetContainerURLRequestBody
    
    Public Sub New()
        MyBase.New()
    End Sub
    
    ''' <summary>
    ''' Stores the body reference.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetContainerURLRequestBody)
        MyBase.New()
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' plGuid followed by a Long RecordID, in orders 0 and 1.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ZendaVex.com"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class GetContainerURLRequestBody
    
    ''' <summary>
    ''' Left out when Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    ''' <summary>
    ''' Written even when 0.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public RecordID As Long
    
    Public Sub New()
        MyBase.New()
    End Sub
    
    ''' <summary>
    ''' Sets both fields from the arguments.
    ''' </summary>
    Public Sub New(ByVal plGuid As String, ByVal RecordID As Long)
        MyBase.New()
        Me.plGuid = plGuid
        Me.RecordID = RecordID
    End Sub
End Class

''' <summary>
''' Reply message with the unwrapped body element GetContainerURLResponse.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class GetContainerURLResponse
    
    ''' <summary>
    ''' Holds the reply body for the URL lookup.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetContainerURLResponse", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetContainerURLResponseBody
    
    Public Sub New()
        MyBase.New()
    End Sub
    
    ''' <summary>
    ''' Keeps the passed body reference.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetContainerURLResponseBody)
        MyBase.New()
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' One string result. Unlike its GetNewContainerURL counterpart, it sets no explicit contract Name.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ZendaVex.com"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class GetContainerURLResponseBody
    
    ''' <summary>
    ''' Not written when Nothing, and left Nothing when the reply omits it, so check for Nothing
    ''' before use.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public GetContainerURLResult As String
    
    Public Sub New()
        MyBase.New()
    End Sub
    
    ''' <summary>
    ''' Copies the URL into the field through Me.
    ''' </summary>
    Public Sub New(ByVal GetContainerURLResult As String)
        MyBase.New()
        Me.GetContainerURLResult = GetContainerURLResult
    End Sub
End Class

''' <summary>
''' Request message that looks up a record ID from an attachment ID. Its body element is
''' GetRecordIDByAttachmentID.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class GetRecordIDByAttachmentIDRequest
    
    ''' <summary>
    ''' This attribute fixes the body element name and namespace.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetRecordIDByAttachmentID", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetRecordIDByAttachmentIDRequestBody
    
    Public Sub New()
        MyBase.New()
    End Sub
    
    ''' <summary>
    ''' Stores the body as given.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetRecordIDByAttachmentIDRequestBody)
        MyBase.New()
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Three arguments: plGuid, Attachment_ID and TableName, in orders 0 to 2.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ZendaVex.com"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class GetRecordIDByAttachmentIDRequestBody
    
    ''' <summary>
    ''' Omitted when Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    ''' <summary>
    ''' Element names come from field names, so this sends Attachment_ID, with an underscore, while
    ''' the delete bodies send AttachmentID. Renaming either field to match would change what the
    ''' service receives.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public Attachment_ID As Long
    
    ''' <summary>
    ''' Omitted when Nothing, like the TableName in GetContainerStatusRequestBody.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
    Public TableName As String
    
    Public Sub New()
        MyBase.New()
    End Sub
    
    ''' <summary>
    ''' Arguments map by position. The two String parameters can be swapped without a compile error.
    ''' </summary>
    Public Sub New(ByVal plGuid As String, ByVal Attachment_ID As Long, ByVal TableName As String)
        MyBase.New()
        Me.plGuid = plGuid
        Me.Attachment_ID = Attachment_ID
        Me.TableName = TableName
    End Sub
End Class

''' <summary>
''' Reply message for the record lookup, with the unwrapped body element
''' GetRecordIDByAttachmentIDResponse.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class GetRecordIDByAttachmentIDResponse
    
    ''' <summary>
    ''' Holds the reply body read from that element.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetRecordIDByAttachmentIDResponse", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetRecordIDByAttachmentIDResponseBody
    
    Public Sub New()
        MyBase.New()
    End Sub
    
    ''' <summary>
    ''' Keeps the passed body reference.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetRecordIDByAttachmentIDResponseBody)
        MyBase.New()
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' One Long result holding the looked-up record ID.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ZendaVex.com"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class GetRecordIDByAttachmentIDResponseBody
    
    ''' <summary>
    ''' Always written. A missing element leaves 0, which looks the same as a real 0 result.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
    Public GetRecordIDByAttachmentIDResult As Long
    
    Public Sub New()
        MyBase.New()
    End Sub
    
    ''' <summary>
    ''' Assigns the Long through Me, because the parameter has the field's name.
    ''' </summary>
    Public Sub New(ByVal GetRecordIDByAttachmentIDResult As Long)
        MyBase.New()
        Me.GetRecordIDByAttachmentIDResult = GetRecordIDByAttachmentIDResult
    End Sub
End Class

''' <summary>
''' Request message for a table definition. Its body element is GetTLTableDef.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class GetTLTableDefRequest
    
    ''' <summary>
    ''' The element name and namespace here must match the service.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetTLTableDef", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetTLTableDefRequestBody
    
    Public Sub New()
        MyBase.New()
    End Sub
    
    ''' <summary>
    ''' Stores the body reference.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetTLTableDefRequestBody)
        MyBase.New()
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' The only argument is plGuid.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ZendaVex.com"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class GetTLTableDefRequestBody
    
    ''' <summary>
    ''' Omitted when Nothing, which sends an empty body element.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    Public Sub New()
        MyBase.New()
    End Sub
    
    ''' <summary>
    ''' Copies the single string into the field.
    ''' </summary>
    Public Sub New(ByVal plGuid As String)
        MyBase.New()
        Me.plGuid = plGuid
    End Sub
End Class

''' <summary>
''' Reply message carrying the table definition, with the unwrapped body element
''' GetTLTableDefResponse.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class GetTLTableDefResponse
    
    ''' <summary>
    ''' Holds the reply body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetTLTableDefResponse", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetTLTableDefResponseBody
    
    Public Sub New()
        MyBase.New()
    End Sub
    
    ''' <summary>
    ''' Keeps the passed body reference.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetTLTableDefResponseBody)
        MyBase.New()
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' The result is raw bytes rather than a typed structure.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ZendaVex.com"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class GetTLTableDefResponseBody
    
    ''' <summary>
    ''' The byte array is written as base64 text. A Nothing array is left out, while a zero-length
    ''' array still produces an element.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public GetTLTableDefResult() As Byte
    
    Public Sub New()
        MyBase.New()
    End Sub
    
    ''' <summary>
    ''' Stores the caller's array reference with no copy, so later edits to that array change this
    ''' field too.
    ''' </summary>
    Public Sub New(ByVal GetTLTableDefResult() As Byte)
        MyBase.New()
        Me.GetTLTableDefResult = GetTLTableDefResult
    End Sub
End Class

''' <summary>
''' Request message for reading a system setting. Its body element is GetSystemSettingValue.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class GetSystemSettingValueRequest
    
    ''' <summary>
    ''' Holds the request body under the GetSystemSettingValue element.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetSystemSettingValue", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetSystemSettingValueRequestBody
    
    ''' <summary>
    ''' Leaves Body as Nothing until the caller assigns it.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub
    
    ''' <summary>
    ''' Stores the given body reference as is.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetSystemSettingValueRequestBody)
        MyBase.New()
        Me.Body = Body
    End Sub
End Class
