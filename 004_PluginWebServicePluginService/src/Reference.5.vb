' Defines the SOAP message shapes for calling a remote plugin service, one set per operation: a
' request body holds the call's arguments, a message contract wraps that body, and a response body
' holds the single return value. A caller builds a body with its argument constructor, passes it
' to the matching request wrapper, sends it, then reads the result field from the response
' wrapper's Body. Each wrapper is unwrapped, so the element name on its Body member becomes the
' outermost element inside the SOAP body, and that name and the contract namespace must match the
' service exactly. Field names double as XML element names and the Order values fix their
' sequence, so renaming or reordering fields changes the wire format even though the code still
' compiles.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization


''' <summary>
''' Data contract for the arguments of the permanent-delete call. Name and Namespace set the XML
''' element name and namespace apart from the class name, so renaming the class leaves the wire
''' format alone while editing these values stops the service from matching the element.
''' DebuggerStepThrough makes the debugger step over these members, and EditorBrowsable Advanced
''' hides the class from default IntelliSense lists.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="PermanentDeleteMainContainerRequestBody", [Namespace]:="http://www.ZendaVex.com")>  _
Public Class PermanentDeleteMainContainerRequestBody
    
    ''' <summary>
    ''' Serialized first (Order 0). With EmitDefaultValue false, a value of Nothing produces no
    ''' element at all, so the service sees the argument as absent rather than empty.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    ''' <summary>
    ''' Serialized second. EmitDefaultValue keeps its default of true here, so an unset value still
    ''' goes out as an explicit 0 element.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public AttachmentID As Long
    
    ''' <summary>
    ''' The serializer needs this parameterless constructor to create the object before it fills the
    ''' fields from XML. Until a field is set, plGuid is Nothing and AttachmentID is 0.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Sets both arguments in one step so the body is ready to wrap in a request message. Parameter
    ''' order follows the Order values, but the wire order comes from the attributes, not from this
    ''' signature.
    ''' </summary>
    Public Sub New(plGuid As String, AttachmentID As Long)
        MyBase.New
        Me.plGuid = plGuid
        Me.AttachmentID = AttachmentID
    End Sub
End Class

''' <summary>
''' Response message contract for the permanent-delete call. IsWrapped false means no extra wrapper
''' element is written, so the element named on Body is the top element of the SOAP body, and the
''' result is read through that Body.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class PermanentDeleteMainContainerResponse
    
    '''<summary>
    '''Optional. The XML body for a SOAP 1.1 or SOAP 1.2 message.
    '''</summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="PermanentDeleteMainContainerResponse", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PermanentDeleteMainContainerResponseBody
    
    ''' <summary>
    ''' Leaves Body as Nothing. The serializer uses this when it reads a reply and then sets Body
    ''' from the decoded XML.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the given body reference as is, so later changes to that body object show through
    ''' this message.
    ''' </summary>
    Public Sub New(Body As PermanentDeleteMainContainerResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Body of the permanent-delete reply, carrying only the Boolean outcome of the call.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="PermanentDeleteMainContainerResponseBody", [Namespace]:="http://www.ZendaVex.com")>  _
Public Class PermanentDeleteMainContainerResponseBody
    
    ''' <summary>
    ''' Written even when False, because EmitDefaultValue stays true. On reading, a reply that lacks
    ''' this element leaves the field at False, so a missing element cannot be told apart from a
    ''' False result.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
    Public PermanentDeleteMainContainerResult As Boolean
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Used when a reply is built by hand, for example in tests. The serializer itself goes through
    ''' the parameterless constructor.
    ''' </summary>
    Public Sub New(PermanentDeleteMainContainerResult As Boolean)
        MyBase.New
        Me.PermanentDeleteMainContainerResult = PermanentDeleteMainContainerResult
    End Sub
End Class

''' <summary>
''' Same field layout as the permanent-delete request body, a string then a Long. It is registered
''' under its own contract name, so the two classes cannot stand in for each other on the wire.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="DeleteMainContainerByAttachmentIDRequestBody", [Namespace]:="http://www.ZendaVex.com")>  _
Public Class DeleteMainContainerByAttachmentIDRequestBody
    
    ''' <summary>
    ''' First element; left out of the XML entirely when Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    ''' <summary>
    ''' Follows plGuid because of Order 1; zero is still sent as an explicit element.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public AttachmentID As Long
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Fills both arguments before the body is handed to its message contract.
    ''' </summary>
    Public Sub New(plGuid As String, AttachmentID As Long)
        MyBase.New
        Me.plGuid = plGuid
        Me.AttachmentID = AttachmentID
    End Sub
End Class

''' <summary>
''' Reply wrapper for deleting by attachment ID. The Body element name here must equal the response
''' element the service returns, or Body stays Nothing after the call.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class DeleteMainContainerByAttachmentIDResponse
    
    '''<summary>
    '''Optional. The XML body for a SOAP 1.1 or SOAP 1.2 message.
    '''</summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="DeleteMainContainerByAttachmentIDResponse", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As DeleteMainContainerByAttachmentIDResponseBody
    
    ''' <summary>
    ''' Body starts as Nothing and is only filled when a reply is read.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Keeps a reference to the supplied body rather than a copy.
    ''' </summary>
    Public Sub New(Body As DeleteMainContainerByAttachmentIDResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Body of the delete-by-attachment reply with a single Boolean result.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="DeleteMainContainerByAttachmentIDResponseBody", [Namespace]:="http://www.ZendaVex.com")>  _
Public Class DeleteMainContainerByAttachmentIDResponseBody
    
    ''' <summary>
    ''' Always emitted, since EmitDefaultValue is not turned off; if it is absent from a reply, the
    ''' field reads back as False.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
    Public DeleteMainContainerByAttachmentIDResult As Boolean
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(DeleteMainContainerByAttachmentIDResult As Boolean)
        MyBase.New
        Me.DeleteMainContainerByAttachmentIDResult = DeleteMainContainerByAttachmentIDResult
    End Sub
End Class

''' <summary>
''' Request message contract for changing a container's status. Its Body element is named
''' ChangeContainerStatus, after the operation rather than the body class, so that element name is
''' what identifies the arguments inside the SOAP body.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class ChangeContainerStatusRequest
    
    '''<summary>
    '''Optional. The XML body for a SOAP 1.1 or SOAP 1.2 message.
    '''</summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="ChangeContainerStatus", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As ChangeContainerStatusRequestBody
    
    ''' <summary>
    ''' Body is Nothing until assigned, so a request sent from this constructor alone carries no
    ''' arguments.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Normal entry point: wrap a filled ChangeContainerStatusRequestBody here before sending.
    ''' </summary>
    Public Sub New(Body As ChangeContainerStatusRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Arguments for a status change, sent as three elements in Order 0, 1, 2. A receiver that expects
''' this sequence may not read elements that arrive out of order, which is why the Order values must
''' not be reshuffled.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="ChangeContainerStatusRequestBody", [Namespace]:="http://www.ZendaVex.com")>  _
Public Class ChangeContainerStatusRequestBody
    
    ''' <summary>
    ''' Omitted from the XML when Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    ''' <summary>
    ''' Record to change; sent as 0 if never set.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public RecordID As Long
    
    ''' <summary>
    ''' Serialized third. Its XML form comes from the TLContainerStatus type in the PluginService
    ''' namespace, so any change to that type's members also changes what this field can carry.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
    Public NewStatus As PluginWebService.PluginService.TLContainerStatus
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Sets all three arguments in their wire order.
    ''' </summary>
    Public Sub New(plGuid As String, RecordID As Long, NewStatus As PluginWebService.PluginService.TLContainerStatus)
        MyBase.New
        Me.plGuid = plGuid
        Me.RecordID = RecordID
        Me.NewStatus = NewStatus
    End Sub
End Class

''' <summary>
''' Body of the status-change reply; its one Boolean reports the service's outcome.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="ChangeContainerStatusResponseBody", [Namespace]:="http://www.ZendaVex.com")>  _
Public Class ChangeContainerStatusResponseBody
    
    ''' <summary>
    ''' Written even when False; a missing element also leaves False.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
    Public ChangeContainerStatusResult As Boolean
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Builds a reply body directly from a known result.
    ''' </summary>
    Public Sub New(ChangeContainerStatusResult As Boolean)
        MyBase.New
        Me.ChangeContainerStatusResult = ChangeContainerStatusResult
    End Sub
End Class

''' <summary>
''' Request message contract for reading a container's status; its body element is named
''' GetContainerStatus.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetContainerStatusRequest
    
    '''<summary>
    '''Optional. The XML body for a SOAP 1.1 or SOAP 1.2 message.
    '''</summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetContainerStatus", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As GetContainerStatusRequestBody
    
    ''' <summary>
    ''' Leaves Body empty for the serializer or for later assignment.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps the argument body built by the caller.
    ''' </summary>
    Public Sub New(Body As GetContainerStatusRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Arguments for the status lookup. Unlike most request bodies here, it also carries a table name
''' after the record ID.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="GetContainerStatusRequestBody", [Namespace]:="http://www.ZendaVex.com")>  _
Public Class GetContainerStatusRequestBody
    
    ''' <summary>
    ''' Left out of the XML when Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    ''' <summary>
    ''' Always sent, with 0 as the default value.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public RecordID As Long
    
    ''' <summary>
    ''' Serialized last (Order 2). When Nothing, the element is dropped, so the service receives no
    ''' table name at all.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
    Public TableName As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Sets the identifier, the record and the table in their wire order.
    ''' </summary>
    Public Sub New(plGuid As String, RecordID As Long, TableName As String)
        MyBase.New
        Me.plGuid = plGuid
        Me.RecordID = RecordID
        Me.TableName = TableName
    End Sub
End Class

''' <summary>
''' Reply wrapper for the status lookup, with the result reached through Body.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetContainerStatusResponse
    
    '''<summary>
    '''Optional. The XML body for a SOAP 1.1 or SOAP 1.2 message.
    '''</summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetContainerStatusResponse", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As GetContainerStatusResponseBody
    
    ''' <summary>
    ''' Body is filled by the serializer when the reply is read.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the supplied body reference.
    ''' </summary>
    Public Sub New(Body As GetContainerStatusResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Request message contract for obtaining a URL for a new container. Its body element is
''' GetNewContainerURL.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetNewContainerURLRequest
    
    '''<summary>
    '''Optional. The XML body for a SOAP 1.1 or SOAP 1.2 message.
    '''</summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetNewContainerURL", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As GetNewContainerURLRequestBody
    
    ''' <summary>
    ''' Body stays Nothing until set.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps a GetNewContainerURLRequestBody.
    ''' </summary>
    Public Sub New(Body As GetNewContainerURLRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Arguments for the new-container URL call. It takes a category ID where the other URL call takes
''' a record ID.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="GetNewContainerURLRequestBody", [Namespace]:="http://www.ZendaVex.com")>  _
Public Class GetNewContainerURLRequestBody
    
    ''' <summary>
    ''' Dropped from the XML when Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    ''' <summary>
    ''' Serialized second; an unset category goes out as 0.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public CategoryID As Long
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Sets both arguments in wire order.
    ''' </summary>
    Public Sub New(plGuid As String, CategoryID As Long)
        MyBase.New
        Me.plGuid = plGuid
        Me.CategoryID = CategoryID
    End Sub
End Class

''' <summary>
''' Reply wrapper for the new-container URL call.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetNewContainerURLResponse
    
    '''<summary>
    '''Optional. The XML body for a SOAP 1.1 or SOAP 1.2 message.
    '''</summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetNewContainerURLResponse", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As GetNewContainerURLResponseBody
    
    ''' <summary>
    ''' The serializer calls this, then assigns Body from the reply.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Keeps the given body reference.
    ''' </summary>
    Public Sub New(Body As GetNewContainerURLResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Request message contract for fetching the URL of an existing container record.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetContainerURLRequest
    
    '''<summary>
    '''Optional. The XML body for a SOAP 1.1 or SOAP 1.2 message.
    '''</summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetContainerURL", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As GetContainerURLRequestBody
    
    ''' <summary>
    ''' Body is Nothing until assigned.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps a filled GetContainerURLRequestBody.
    ''' </summary>
    Public Sub New(Body As GetContainerURLRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Arguments for the existing-container URL call: the identifier string, then the record ID.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="GetContainerURLRequestBody", [Namespace]:="http://www.ZendaVex.com")>  _
Public Class GetContainerURLRequestBody
    
    ''' <summary>
    ''' Left out when Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    ''' <summary>
    ''' Follows plGuid; 0 is sent if never set.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public RecordID As Long
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Fills both arguments before wrapping.
    ''' </summary>
    Public Sub New(plGuid As String, RecordID As Long)
        MyBase.New
        Me.plGuid = plGuid
        Me.RecordID = RecordID
    End Sub
End Class

''' <summary>
''' Reply wrapper whose Body carries the container URL string.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetContainerURLResponse
    
    '''<summary>
    '''Optional. The XML body for a SOAP 1.1 or SOAP 1.2 message.
    '''</summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetContainerURLResponse", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As GetContainerURLResponseBody
    
    ''' <summary>
    ''' Body is set during deserialization.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the supplied body reference.
    ''' </summary>
    Public Sub New(Body As GetContainerURLResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Body of the URL reply with a single string result.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="GetContainerURLResponseBody", [Namespace]:="http://www.ZendaVex.com")>  _
Public Class GetContainerURLResponseBody
    
    ''' <summary>
    ''' With EmitDefaultValue false, a Nothing result is sent as no element. Reading a reply without
    ''' the element leaves the field Nothing, so callers must handle Nothing before using the
    ''' string.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public GetContainerURLResult As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Builds a reply body from a known URL string.
    ''' </summary>
    Public Sub New(GetContainerURLResult As String)
        MyBase.New
        Me.GetContainerURLResult = GetContainerURLResult
    End Sub
End Class

''' <summary>
''' Request message contract for mapping an attachment ID to a record ID; its body element is
''' GetRecordIDByAttachmentID.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetRecordIDByAttachmentIDRequest
    
    '''<summary>
    '''Optional. The XML body for a SOAP 1.1 or SOAP 1.2 message.
    '''</summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetRecordIDByAttachmentID", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As GetRecordIDByAttachmentIDRequestBody
    
    ''' <summary>
    ''' Body stays Nothing until set.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps the argument body.
    ''' </summary>
    Public Sub New(Body As GetRecordIDByAttachmentIDRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Arguments for the attachment-to-record lookup, in the order identifier, attachment ID, table
''' name.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="GetRecordIDByAttachmentIDRequestBody", [Namespace]:="http://www.ZendaVex.com")>  _
Public Class GetRecordIDByAttachmentIDRequestBody
    
    ''' <summary>
    ''' Omitted when Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    ''' <summary>
    ''' The underscore is part of the XML element name because no DataMember Name is given. This
    ''' element is therefore not the same as the AttachmentID elements in the delete bodies above.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public Attachment_ID As Long
    
    ''' <summary>
    ''' Third element; dropped when Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
    Public TableName As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Sets all three arguments in wire order.
    ''' </summary>
    Public Sub New(plGuid As String, Attachment_ID As Long, TableName As String)
        MyBase.New
        Me.plGuid = plGuid
        Me.Attachment_ID = Attachment_ID
        Me.TableName = TableName
    End Sub
End Class

''' <summary>
''' Reply wrapper for the attachment-to-record lookup.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetRecordIDByAttachmentIDResponse
    
    '''<summary>
    '''Optional. The XML body for a SOAP 1.1 or SOAP 1.2 message.
    '''</summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetRecordIDByAttachmentIDResponse", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As GetRecordIDByAttachmentIDResponseBody
    
    ''' <summary>
    ''' The serializer fills Body after construction.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Keeps the given body reference.
    ''' </summary>
    Public Sub New(Body As GetRecordIDByAttachmentIDResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Body of the lookup reply, holding a single Long.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="GetRecordIDByAttachmentIDResponseBody", [Namespace]:="http://www.ZendaVex.com")>  _
Public Class GetRecordIDByAttachmentIDResponseBody
    
    ''' <summary>
    ''' Always written because EmitDefaultValue is left true. A missing element reads back as 0,
    ''' which cannot be told apart from a returned 0.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
    Public GetRecordIDByAttachmentIDResult As Long
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Builds a reply body from a known record ID.
    ''' </summary>
    Public Sub New(GetRecordIDByAttachmentIDResult As Long)
        MyBase.New
        Me.GetRecordIDByAttachmentIDResult = GetRecordIDByAttachmentIDResult
    End Sub
End Class

''' <summary>
''' Request message contract for reading a table definition; its body element is GetTLTableDef.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetTLTableDefRequest
    
    '''<summary>
    '''Optional. The XML body for a SOAP 1.1 or SOAP 1.2 message.
    '''</summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetTLTableDef", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As GetTLTableDefRequestBody
    
    ''' <summary>
    ''' Body is Nothing until set.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps a GetTLTableDefRequestBody.
    ''' </summary>
    Public Sub New(Body As GetTLTableDefRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Arguments for the table-definition call: only the identifier string.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="GetTLTableDefRequestBody", [Namespace]:="http://www.ZendaVex.com")>  _
Public Class GetTLTableDefRequestBody
    
    ''' <summary>
    ''' The only argument; when it is Nothing the body element is sent with no children.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Sets the single argument.
    ''' </summary>
    Public Sub New(plGuid As String)
        MyBase.New
        Me.plGuid = plGuid
    End Sub
End Class

''' <summary>
''' Reply wrapper whose Body carries the table definition as raw bytes.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetTLTableDefResponse
    
    '''<summary>
    '''Optional. The XML body for a SOAP 1.1 or SOAP 1.2 message.
    '''</summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetTLTableDefResponse", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As GetTLTableDefResponseBody
    
    ''' <summary>
    ''' Body is assigned during deserialization.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the supplied body reference.
    ''' </summary>
    Public Sub New(Body As GetTLTableDefResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Body of the table-definition reply with one byte-array result.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="GetTLTableDefResponseBody", [Namespace]:="http://www.ZendaVex.com")>  _
Public Class GetTLTableDefResponseBody
    
    ''' <summary>
    ''' The data contract serializer writes a byte array as base64 text in a single element. With
    ''' EmitDefaultValue false, a Nothing array is omitted, and reading such a reply leaves the
    ''' field Nothing, not an empty array.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public GetTLTableDefResult() As Byte
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns the array reference, so the caller and this body share one array and later writes to
    ''' it show up here.
    ''' </summary>
    Public Sub New(GetTLTableDefResult() As Byte)
        MyBase.New
        Me.GetTLTableDefResult = GetTLTableDefResult
    End Sub
End Class

''' <summary>
''' Request message contract for reading a named system setting; its body element is
''' GetSystemSettingValue.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetSystemSettingValueRequest
    
    '''<summary>
    '''Optional. The XML body for a SOAP 1.1 or SOAP 1.2 message.
    '''</summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetSystemSettingValue", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As GetSystemSettingValueRequestBody
    
    ''' <summary>
    ''' Body starts as Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps the argument body.
    ''' </summary>
    Public Sub New(Body As GetSystemSettingValueRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Arguments for the setting lookup: the identifier string, then the setting name.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="GetSystemSettingValueRequestBody", [Namespace]:="http://www.ZendaVex.com")>  _
Public Class GetSystemSettingValueRequestBody
    
    ''' <summary>
    ''' Omitted when Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    ''' <summary>
    ''' Also has EmitDefaultValue false, so a Nothing setting name sends no element for the lookup
    ''' key.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
    Public SettingName As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Sets both strings in wire order.
    ''' </summary>
    Public Sub New(plGuid As String, SettingName As String)
        MyBase.New
        Me.plGuid = plGuid
        Me.SettingName = SettingName
    End Sub
End Class

''' <summary>
''' Reply wrapper for the setting lookup.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetSystemSettingValueResponse
    
    '''<summary>
    '''Optional. The XML body for a SOAP 1.1 or SOAP 1.2 message.
    '''</summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetSystemSettingValueResponse", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As GetSystemSettingValueResponseBody
    
    ''' <summary>
    ''' The serializer fills Body after calling this.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Keeps the given body reference.
    ''' </summary>
    Public Sub New(Body As GetSystemSettingValueResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Body of the setting reply with a single string value.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="GetSystemSettingValueResponseBody", [Namespace]:="http://www.ZendaVex.com")>  _
Public Class GetSystemSettingValueResponseBody
    
    ''' <summary>
    ''' Nothing is omitted on the wire and a missing element reads back as Nothing, so callers
    ''' should test for Nothing before using the value.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public GetSystemSettingValueResult As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Builds a reply body from a known setting value.
    ''' </summary>
    Public Sub New(GetSystemSettingValueResult As String)
        MyBase.New
        Me.GetSystemSettingValueResult = GetSystemSettingValueResult
    End Sub
End Class

''' <summary>
''' Request message contract for the current UID call; its body element is GetCurrentUID.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetCurrentUIDRequest
    
    '''<summary>
    '''Optional. The XML body for a SOAP 1.1 or SOAP 1.2 message.
    '''</summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetCurrentUID", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As GetCurrentUIDRequestBody
    
    ''' <summary>
    ''' Body is Nothing until set.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps a GetCurrentUIDRequestBody.
    ''' </summary>
    Public Sub New(Body As GetCurrentUIDRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Arguments for the current UID call: only the identifier string.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="GetCurrentUIDRequestBody", [Namespace]:="http://www.ZendaVex.com")>  _
Public Class GetCurrentUIDRequestBody
    
    ''' <summary>
    ''' Sole argument; left out when Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Sets the single argument.
    ''' </summary>
    Public Sub New(plGuid As String)
        MyBase.New
        Me.plGuid = plGuid
    End Sub
End Class

''' <summary>
''' Body of the current UID reply, holding one Long.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="GetCurrentUIDResponseBody", [Namespace]:="http://www.ZendaVex.com")>  _
Public Class GetCurrentUIDResponseBody
    
    ''' <summary>
    ''' Emitted even at 0; if the element is missing, the field stays 0.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
    Public GetCurrentUIDResult As Long
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Builds a reply body from a known value.
    ''' </summary>
    Public Sub New(GetCurrentUIDResult As Long)
        MyBase.New
        Me.GetCurrentUIDResult = GetCurrentUIDResult
    End Sub
End Class

''' <summary>
''' Request message contract for the current WID call; its body element is GetCurrentWID, carried
''' unwrapped like the others.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetCurrentWIDRequest
    
    '''<summary>
    '''Optional. The XML body for a SOAP 1.1 or SOAP 1.2 message.
    '''</summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetCurrentWID", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As GetCurrentWIDRequestBody
    
    ''' <summary>
    ''' Body is Nothing until assigned, so sending it unchanged carries no arguments.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps a GetCurrentWIDRequestBody built by the caller.
    ''' </summary>
    Public Sub New(Body As GetCurrentWIDRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class
