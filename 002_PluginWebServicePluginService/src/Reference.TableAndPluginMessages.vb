' Typed SOAP messages for eleven plugin service operations, each built from four classes: a
' request message, its body, a response message and its body. A caller fills a body object, wraps
' it in the matching request and hands it to the service proxy. The reply comes back as a response
' whose Body field holds the result fields. Because every message contract is unwrapped, the XML
' element under the SOAP body is named by the Body member's attribute: the operation name for
' requests and the operation name plus "Response" for replies. The classes share no state and need
' no call order beyond setting Body before sending.
Option Strict On
Option Explicit On



''' <summary>
''' IsWrapped false stops WCF from adding an outer element named after this class, so the SOAP body
''' holds the GetTableDef element directly. DebuggerStepThrough makes the debugger step over these
''' trivial members, and EditorBrowsable Advanced hides the type from default IntelliSense lists.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetTableDefRequest
    
    ''' <summary>
    ''' The element name and namespace on the wire come from this attribute, not from the field
    ''' name, so renaming the field leaves the message unchanged. Changing Name or Namespace breaks
    ''' the match with the service's operation.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetTableDef", [Namespace]:="http://www.pluginplatform.example", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetTableDefRequestBody
    
    ''' <summary>
    ''' Leaves Body as Nothing, so Body must be assigned before the message is sent.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Keeps the caller's body object by reference, so changes made to it before sending still
    ''' reach the serialized message.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetTableDefRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' The fields of this data contract become child elements of the GetTableDef element, in the
''' service namespace and in ascending Order.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.pluginplatform.example")>  _
Public Class GetTableDefRequestBody
    
    ''' <summary>
    ''' With EmitDefaultValue false, a Nothing value is left out of the XML entirely instead of
    ''' being written as a nil element. The service then sees the plugin identifier as absent.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Lets the identifier be set in one step when the body is built inline for the request
    ''' constructor.
    ''' </summary>
    Public Sub New(ByVal plGuid As String)
        MyBase.New
        Me.plGuid = plGuid
    End Sub
End Class

''' <summary>
''' Reply counterpart of GetTableDefRequest. It is also unwrapped, so the reply element
''' GetTableDefResponse sits directly in the SOAP body and is read into Body.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetTableDefResponse
    
    ''' <summary>
    ''' The reply element must carry this exact name and namespace for WCF to map it onto Body; a
    ''' mismatch leaves the reply unread.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetTableDefResponse", [Namespace]:="http://www.pluginplatform.example", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetTableDefResponseBody
    
    ''' <summary>
    ''' Used when the reply is deserialized or built by hand; Body stays Nothing until it is
    ''' assigned.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the given body as is; the constructor makes no check for Nothing.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetTableDefResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Holds the single result of GetTableDef as raw bytes rather than as a structured type, so the
''' caller must interpret the byte content itself.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.pluginplatform.example")>  _
Public Class GetTableDefResponseBody
    
    ''' <summary>
    ''' DataContractSerializer writes a byte array as base64 text. Because of EmitDefaultValue
    ''' false, a Nothing array is omitted, and an absent element leaves the field Nothing after
    ''' reading, so callers should check it before using its length.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public GetTableDefResult() As Byte
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns the array reference, not a copy, so later writes into the caller's array change what
    ''' this field holds.
    ''' </summary>
    Public Sub New(ByVal GetTableDefResult() As Byte)
        MyBase.New
        Me.GetTableDefResult = GetTableDefResult
    End Sub
End Class

''' <summary>
''' Request message for GetRowsDSSchema. Its body carries two parameters instead of one, which the
''' Order values keep in a fixed sequence.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetRowsDSSchemaRequest
    
    ''' <summary>
    ''' The GetRowsDSSchema name ties this body to its operation; the body type decides which child
    ''' elements appear under it.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetRowsDSSchema", [Namespace]:="http://www.pluginplatform.example", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetRowsDSSchemaRequestBody
    
    ''' <summary>
    ''' Body starts as Nothing and must be filled before the request is passed to the proxy.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps an already built body; the constructor does no validation of its fields.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetRowsDSSchemaRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Carries the plugin identifier and a table name. The element sequence follows Order, not the
''' position of the declarations.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.pluginplatform.example")>  _
Public Class GetRowsDSSchemaRequestBody
    
    ''' <summary>
    ''' Order 0 puts the plugin identifier before TableName in the XML. A Nothing value is omitted
    ''' because EmitDefaultValue is false.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    ''' <summary>
    ''' Order 1 puts TableName after plGuid. Swapping the Order values changes the element sequence
    ''' on the wire and can break the service's schema check.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
    Public TableName As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' The parameter order matches the element Order, plGuid first and TableName second, which
    ''' makes positional calls easy to line up with the wire format.
    ''' </summary>
    Public Sub New(ByVal plGuid As String, ByVal TableName As String)
        MyBase.New
        Me.plGuid = plGuid
        Me.TableName = TableName
    End Sub
End Class

''' <summary>
''' Reply message for GetRowsDSSchema; its Body is filled from the GetRowsDSSchemaResponse element.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetRowsDSSchemaResponse
    
    ''' <summary>
    ''' The element name GetRowsDSSchemaResponse must match the reply exactly for Body to be
    ''' populated.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetRowsDSSchemaResponse", [Namespace]:="http://www.pluginplatform.example", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetRowsDSSchemaResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the body reference with no copy or check.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetRowsDSSchemaResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' The result arrives as a single string, so any structure in it has to be parsed by the caller.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.pluginplatform.example")>  _
Public Class GetRowsDSSchemaResponseBody
    
    ''' <summary>
    ''' Omitted from the XML when Nothing. An absent element and a reply carrying Nothing both leave
    ''' this field Nothing after reading, so the two cases cannot be told apart.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public GetRowsDSSchemaResult As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal GetRowsDSSchemaResult As String)
        MyBase.New
        Me.GetRowsDSSchemaResult = GetRowsDSSchemaResult
    End Sub
End Class

''' <summary>
''' Request message for SaveTable. Unlike the plugin lookups, it carries a structured save payload
''' instead of a plugin identifier.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SaveTableRequest
    
    ''' <summary>
    ''' SaveTable names the request element, and the SaveData payload nests inside it.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="SaveTable", [Namespace]:="http://www.pluginplatform.example", Order:=0)>  _
    Public Body As PluginWebService.PluginService.SaveTableRequestBody
    
    ''' <summary>
    ''' Body is Nothing until assigned; the proxy serializes whatever is set at send time.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Keeps the body reference, so the payload can still be changed up to the moment of sending.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.SaveTableRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Has a single member holding a WSSaveDataRequest, which is written as a nested complex element
''' under SaveTable.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.pluginplatform.example")>  _
Public Class SaveTableRequestBody
    
    ''' <summary>
    ''' When SaveData is Nothing it is omitted, so the service receives a SaveTable element with no
    ''' payload.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public SaveData As PluginWebService.PluginService.WSSaveDataRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the payload reference; the same WSSaveDataRequest instance can be shared with a
    ''' SaveRecord call.
    ''' </summary>
    Public Sub New(ByVal SaveData As PluginWebService.PluginService.WSSaveDataRequest)
        MyBase.New
        Me.SaveData = SaveData
    End Sub
End Class

''' <summary>
''' Reply message for SaveTable; its body has no fields.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SaveTableResponse
    
    ''' <summary>
    ''' The reply element SaveTableResponse is still matched by name even though it carries no data.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="SaveTableResponse", [Namespace]:="http://www.pluginplatform.example", Order:=0)>  _
    Public Body As PluginWebService.PluginService.SaveTableResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Accepts the empty body type, so this constructor exists only for symmetry with the other
    ''' responses.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.SaveTableResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' This data contract has no members and no namespace argument, so the reply element is empty and a
''' SaveTable caller gets nothing to read beyond the fact that a reply arrived.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute()>  _
Public Class SaveTableResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
End Class

''' <summary>
''' Request message for SaveRecord. It uses the same payload type as SaveTable but returns a result.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SaveRecordRequest
    
    ''' <summary>
    ''' SaveRecord names the request element that wraps the WSSaveDataRequest payload.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="SaveRecord", [Namespace]:="http://www.pluginplatform.example", Order:=0)>  _
    Public Body As PluginWebService.PluginService.SaveRecordRequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps the prepared body without inspecting it.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.SaveRecordRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Its shape is identical to SaveTableRequestBody, so the two request bodies can be filled the same
''' way.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.pluginplatform.example")>  _
Public Class SaveRecordRequestBody
    
    ''' <summary>
    ''' Omitted when Nothing because of EmitDefaultValue false; otherwise serialized as a nested
    ''' WSSaveDataRequest element.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public SaveData As PluginWebService.PluginService.WSSaveDataRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns the payload reference directly.
    ''' </summary>
    Public Sub New(ByVal SaveData As PluginWebService.PluginService.WSSaveDataRequest)
        MyBase.New
        Me.SaveData = SaveData
    End Sub
End Class

''' <summary>
''' Reply message for SaveRecord; its Body carries a WSSaveDataResponse.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SaveRecordResponse
    
    ''' <summary>
    ''' SaveRecordResponse must match the reply element name for the result to be read into Body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="SaveRecordResponse", [Namespace]:="http://www.pluginplatform.example", Order:=0)>  _
    Public Body As PluginWebService.PluginService.SaveRecordResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As PluginWebService.PluginService.SaveRecordResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Unlike the SaveTable reply, this one returns a structured WSSaveDataResponse as its only member.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.pluginplatform.example")>  _
Public Class SaveRecordResponseBody
    
    ''' <summary>
    ''' Nothing when the reply omits the element, so callers should check it before reading its
    ''' fields.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public SaveRecordResult As PluginWebService.PluginService.WSSaveDataResponse
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the result reference as given.
    ''' </summary>
    Public Sub New(ByVal SaveRecordResult As PluginWebService.PluginService.WSSaveDataResponse)
        MyBase.New
        Me.SaveRecordResult = SaveRecordResult
    End Sub
End Class

''' <summary>
''' Request message for GetPluginName, keyed only by the plugin identifier.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetPluginNameRequest
    
    ''' <summary>
    ''' GetPluginName names the request element in the service namespace.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetPluginName", [Namespace]:="http://www.pluginplatform.example", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetPluginNameRequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the body reference; Body is not checked for Nothing.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetPluginNameRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Body for GetPluginName with a single plugin identifier field.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.pluginplatform.example")>  _
Public Class GetPluginNameRequestBody
    
    ''' <summary>
    ''' Left out of the XML when Nothing, which sends a GetPluginName element with no children.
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
''' Reply message for GetPluginName.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetPluginNameResponse
    
    ''' <summary>
    ''' The element name must be GetPluginNameResponse for Body to be filled from the reply.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetPluginNameResponse", [Namespace]:="http://www.pluginplatform.example", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetPluginNameResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetPluginNameResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Returns the plugin name as a plain string.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.pluginplatform.example")>  _
Public Class GetPluginNameResponseBody
    
    ''' <summary>
    ''' Nothing whenever the reply has no GetPluginNameResult element, because the element is
    ''' optional on both sides.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public GetPluginNameResult As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal GetPluginNameResult As String)
        MyBase.New
        Me.GetPluginNameResult = GetPluginNameResult
    End Sub
End Class

''' <summary>
''' Request message for GetPluginVersion, keyed by the plugin identifier.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetPluginVersionRequest
    
    ''' <summary>
    ''' GetPluginVersion names the request element.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetPluginVersion", [Namespace]:="http://www.pluginplatform.example", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetPluginVersionRequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetPluginVersionRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Body for GetPluginVersion with one identifier field.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.pluginplatform.example")>  _
Public Class GetPluginVersionRequestBody
    
    ''' <summary>
    ''' A Nothing identifier is omitted from the XML rather than sent as nil.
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
''' Reply message for GetPluginVersion; its Body holds an integer result.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetPluginVersionResponse
    
    ''' <summary>
    ''' GetPluginVersionResponse must match the reply element name.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetPluginVersionResponse", [Namespace]:="http://www.pluginplatform.example", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetPluginVersionResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetPluginVersionResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' The only reply here whose result is an Integer, a value type that can never be Nothing.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.pluginplatform.example")>  _
Public Class GetPluginVersionResponseBody
    
    ''' <summary>
    ''' Without EmitDefaultValue false, the value is always written, so 0 goes on the wire
    ''' explicitly. Since the member is not required, a missing element also reads as 0, so a
    ''' version of 0 and an absent result look the same.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
    Public GetPluginVersionResult As Integer
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Sets the version directly, for example 3 is serialized as the text 3 inside
    ''' GetPluginVersionResult.
    ''' </summary>
    Public Sub New(ByVal GetPluginVersionResult As Integer)
        MyBase.New
        Me.GetPluginVersionResult = GetPluginVersionResult
    End Sub
End Class

''' <summary>
''' Request message for GetSubDomain, keyed by the plugin identifier.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetSubDomainRequest
    
    ''' <summary>
    ''' GetSubDomain names the request element.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetSubDomain", [Namespace]:="http://www.pluginplatform.example", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetSubDomainRequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetSubDomainRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Body for GetSubDomain with a single identifier field.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.pluginplatform.example")>  _
Public Class GetSubDomainRequestBody
    
    ''' <summary>
    ''' Omitted from the XML when Nothing.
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
''' Reply message for GetSubDomain.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetSubDomainResponse
    
    ''' <summary>
    ''' GetSubDomainResponse must match the reply element name.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetSubDomainResponse", [Namespace]:="http://www.pluginplatform.example", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetSubDomainResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetSubDomainResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Returns the result as one string.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.pluginplatform.example")>  _
Public Class GetSubDomainResponseBody
    
    ''' <summary>
    ''' Reads as Nothing when the element is missing from the reply.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public GetSubDomainResult As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal GetSubDomainResult As String)
        MyBase.New
        Me.GetSubDomainResult = GetSubDomainResult
    End Sub
End Class

''' <summary>
''' Request message for GetPluginIcon, keyed by the plugin identifier.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetPluginIconRequest
    
    ''' <summary>
    ''' GetPluginIcon names the request element.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetPluginIcon", [Namespace]:="http://www.pluginplatform.example", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetPluginIconRequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetPluginIconRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Body for GetPluginIcon with one identifier field.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.pluginplatform.example")>  _
Public Class GetPluginIconRequestBody
    
    ''' <summary>
    ''' Omitted from the XML when Nothing.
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
''' Reply message for GetPluginIcon.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetPluginIconResponse
    
    ''' <summary>
    ''' GetPluginIconResponse must match the reply element name.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetPluginIconResponse", [Namespace]:="http://www.pluginplatform.example", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetPluginIconResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetPluginIconResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' The icon result is typed as a String, not as a byte array as in GetTableDef, so any binary
''' content would have to be carried as text.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.pluginplatform.example")>  _
Public Class GetPluginIconResponseBody
    
    ''' <summary>
    ''' Nothing when the reply omits the element.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public GetPluginIconResult As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal GetPluginIconResult As String)
        MyBase.New
        Me.GetPluginIconResult = GetPluginIconResult
    End Sub
End Class

''' <summary>
''' Request message for DeletePluginPermissionID, which names both a plugin and a permission.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class DeletePluginPermissionIDRequest
    
    ''' <summary>
    ''' DeletePluginPermissionID names the request element.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="DeletePluginPermissionID", [Namespace]:="http://www.pluginplatform.example", Order:=0)>  _
    Public Body As PluginWebService.PluginService.DeletePluginPermissionIDRequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As PluginWebService.PluginService.DeletePluginPermissionIDRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Carries the plugin identifier and the permission name in the sequence fixed by Order.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.pluginplatform.example")>  _
Public Class DeletePluginPermissionIDRequestBody
    
    ''' <summary>
    ''' Order 0 writes the plugin identifier first; Nothing is omitted.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    ''' <summary>
    ''' Order 1 writes Permission_Name second; Nothing is omitted, leaving only plGuid under the
    ''' request element.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
    Public Permission_Name As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' The parameters follow the Order sequence, plugin identifier before permission name.
    ''' </summary>
    Public Sub New(ByVal plGuid As String, ByVal Permission_Name As String)
        MyBase.New
        Me.plGuid = plGuid
        Me.Permission_Name = Permission_Name
    End Sub
End Class

''' <summary>
''' Reply message for DeletePluginPermissionID; its body is empty.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class DeletePluginPermissionIDResponse
    
    ''' <summary>
    ''' The empty reply is still matched by the element name DeletePluginPermissionIDResponse.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="DeletePluginPermissionIDResponse", [Namespace]:="http://www.pluginplatform.example", Order:=0)>  _
    Public Body As PluginWebService.PluginService.DeletePluginPermissionIDResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As PluginWebService.PluginService.DeletePluginPermissionIDResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Has no members and no namespace argument, so the reply carries no result for the caller to read.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute()>  _
Public Class DeletePluginPermissionIDResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
End Class

''' <summary>
''' Request message for SendMail. It carries a WSMailData payload and no plugin identifier.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SendMailRequest
    
    ''' <summary>
    ''' SendMail names the request element that wraps the mail payload.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="SendMail", [Namespace]:="http://www.pluginplatform.example", Order:=0)>  _
    Public Body As PluginWebService.PluginService.SendMailRequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As PluginWebService.PluginService.SendMailRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Has a single member that holds the structured mail payload.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.pluginplatform.example")>  _
Public Class SendMailRequestBody
    
    ''' <summary>
    ''' Omitted when Nothing, which sends a SendMail element with no payload.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public MailData As PluginWebService.PluginService.WSMailData
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the payload reference; later changes to the object before sending are serialized.
    ''' </summary>
    Public Sub New(ByVal MailData As PluginWebService.PluginService.WSMailData)
        MyBase.New
        Me.MailData = MailData
    End Sub
End Class

''' <summary>
''' Reply message for SendMail; its body is empty.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SendMailResponse
    
    ''' <summary>
    ''' SendMailResponse must match the reply element name even though no data follows.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="SendMailResponse", [Namespace]:="http://www.pluginplatform.example", Order:=0)>  _
    Public Body As PluginWebService.PluginService.SendMailResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As PluginWebService.PluginService.SendMailResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Has no members and no namespace argument, so the reply holds no status or result.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute()>  _
Public Class SendMailResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
End Class

''' <summary>
''' Request message for CheckPluginPermission, carrying the same two fields as the delete request.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class CheckPluginPermissionRequest
    
    ''' <summary>
    ''' CheckPluginPermission names the request element.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="CheckPluginPermission", [Namespace]:="http://www.pluginplatform.example", Order:=0)>  _
    Public Body As PluginWebService.PluginService.CheckPluginPermissionRequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As PluginWebService.PluginService.CheckPluginPermissionRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Same field layout and Order as DeletePluginPermissionIDRequestBody: the plugin identifier first,
''' then the permission name.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.pluginplatform.example")>  _
Public Class CheckPluginPermissionRequestBody
    
    ''' <summary>
    ''' Order 0; omitted from the XML when Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    ''' <summary>
    ''' Order 1; omitted from the XML when Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
    Public Permission_Name As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' The parameters follow the element Order.
    ''' </summary>
    Public Sub New(ByVal plGuid As String, ByVal Permission_Name As String)
        MyBase.New
        Me.plGuid = plGuid
        Me.Permission_Name = Permission_Name
    End Sub
End Class

''' <summary>
''' Reply message for CheckPluginPermission; its Body holds a Boolean.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class CheckPluginPermissionResponse
    
    ''' <summary>
    ''' CheckPluginPermissionResponse must match the reply element name.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="CheckPluginPermissionResponse", [Namespace]:="http://www.pluginplatform.example", Order:=0)>  _
    Public Body As PluginWebService.PluginService.CheckPluginPermissionResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As PluginWebService.PluginService.CheckPluginPermissionResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Returns a Boolean, a value type that is written even when it is False.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.pluginplatform.example")>  _
Public Class CheckPluginPermissionResponseBody
    
    ''' <summary>
    ''' Always emitted because EmitDefaultValue is not set to false. Since the member is not
    ''' required, a missing element reads as False, so a denial and an absent result cannot be told
    ''' apart.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
    Public CheckPluginPermissionResult As Boolean
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Sets the flag directly; True is written as the text true.
    ''' </summary>
    Public Sub New(ByVal CheckPluginPermissionResult As Boolean)
        MyBase.New
        Me.CheckPluginPermissionResult = CheckPluginPermissionResult
    End Sub
End Class
