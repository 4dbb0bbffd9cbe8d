''' <summary>
''' Defines the SOAP message shapes a WCF client uses to call the plugin service. An operation is
''' split into an outer message-contract class holding one Body field and an inner data-contract
''' class carrying that call's parameters or result. A call flows by filling a body object, usually
''' through its all-fields constructor, wrapping it in the matching request message, and letting WCF
''' serialize it; the reply is deserialized into a response message whose Body carries the result
''' field. The message contracts are unwrapped, so the element named in MessageBodyMemberAttribute
''' sits directly inside the SOAP body, and all of these types use the same XML namespace. The
''' classes share no state; each instance only holds data.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
<System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.plugin-host.example")> _
Public Class DeleteRowRequestBody

    ''' <summary>
    ''' plGuid is written first (Order 0). With EmitDefaultValue set to False, a Nothing value
    ''' leaves the element out of the XML entirely rather than sending a nil element, so the service
    ''' sees the field as absent.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=0)> _
    Public plGuid As String

    ''' <summary>
    ''' Order fixes the element's position regardless of declaration order or alphabetical name
    ''' order. The DataContractSerializer writes members by Order and the receiver reads them in
    ''' that sequence, so renumbering changes the wire format.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=1)> _
    Public TableName As String

    ''' <summary>
    ''' The data member name becomes the XML element name, so FiledName must stay spelled exactly as
    ''' it is; renaming the field renames the element unless a Name is added to the attribute.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=2)> _
    Public FiledName As String

    ''' <summary>
    ''' No EmitDefaultValue setting here, so RecordID is always serialized, including a value of 0.
    ''' Because a Long cannot be Nothing, every request carries a number in this element.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=3)> _
    Public RecordID As Long

    ''' <summary>
    ''' bSingleItem is also always emitted, so False is sent explicitly instead of being dropped
    ''' like a Nothing string.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=4)> _
    Public bSingleItem As Boolean

    ''' <summary>
    ''' Leaves every field at its default. For example, an instance built this way and sent
    ''' unchanged produces only RecordID as 0 and bSingleItem as False, because the three Nothing
    ''' strings are omitted.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Parameters share the field names, so Me. is what targets the fields; without it each line
    ''' would assign a parameter to itself and the fields would keep their defaults. Values are
    ''' stored as passed, with no check for Nothing or range.
    ''' </summary>
    Public Sub New(ByVal plGuid As String, ByVal TableName As String, ByVal FiledName As String, ByVal RecordID As Long, ByVal bSingleItem As Boolean)
        MyBase.New()
        Me.plGuid = plGuid
        Me.TableName = TableName
        Me.FiledName = FiledName
        Me.RecordID = RecordID
        Me.bSingleItem = bSingleItem
    End Sub
End Class

''' <summary>
''' Reply message for the delete call. Being unwrapped, its single DeleteRowResponse body element is
''' the whole content of the SOAP body.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
<System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
Public Class DeleteRowResponse

    ''' <summary>
    ''' The reply element is matched to Body by this Name and namespace, so both must agree with
    ''' what the service sends.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.plugin-host.example", Name:="DeleteRowResponse", Order:=0)> _
    Public Body As DeleteRowResponseBody

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Body As DeleteRowResponseBody)
        MyBase.New()
        Me.Body = Body
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
<System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
Public Class GetRecordsRequest

    ''' <summary>
    ''' Request message whose GetRecords element is produced from the data-contract body below.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.plugin-host.example", Name:="GetRecords", Order:=0)> _
    Public Body As GetRecordsRequestBody

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Body As GetRecordsRequestBody)
        MyBase.New()
        Me.Body = Body
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
<System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.plugin-host.example")> _
Public Class GetRecordsRequestBody

    ''' <summary>
    ''' dataRequest is the entire query for GetRecords. When it is Nothing, the element is omitted
    ''' and GetRecords goes out with no children.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=0)> _
    Public dataRequest As WSGetDataRequest

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal dataRequest As WSGetDataRequest)
        MyBase.New()
        Me.dataRequest = dataRequest
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
<System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
Public Class GetRowsDSPluginRequest

    ''' <summary>
    ''' Carries the GetRowsDSPlugin element. Its body has the widest parameter list in this set.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.plugin-host.example", Name:="GetRowsDSPlugin", Order:=0)> _
    Public Body As GetRowsDSPluginRequestBody

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Body As GetRowsDSPluginRequestBody)
        MyBase.New()
        Me.Body = Body
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
<System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.plugin-host.example")> _
Public Class GetRowsDSPluginRequestBody

    ''' <summary>
    ''' Same plGuid convention as the other bodies: first in order and dropped when Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=0)> _
    Public plGuid As String

    ''' <summary>
    ''' PluginName comes second and is optional on the wire in the same way as the other strings.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=1)> _
    Public PluginName As String

    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=2)> _
    Public TableName As String

    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=3)> _
    Public FiledName As String

    ''' <summary>
    ''' RecordID sits at Order 4, between the string fields and the condition list, and is always
    ''' sent, 0 included.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=4)> _
    Public RecordID As Long

    ''' <summary>
    ''' EmitDefaultValue is left at its default, so a Nothing TLTableConditionList is still written,
    ''' as an element marked nil. This differs from the string members above, which disappear when
    ''' Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=5)> _
    Public TLTableConditionList As TLTableConditionList

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Argument order mirrors Orders 0 through 5, so a positional call lines up with the wire
    ''' order. For example, passing Nothing for PluginName and for the list omits the PluginName
    ''' element but sends a nil TLTableConditionList element.
    ''' </summary>
    Public Sub New(ByVal plGuid As String, ByVal PluginName As String, ByVal TableName As String, ByVal FiledName As String, ByVal RecordID As Long, ByVal TLTableConditionList As TLTableConditionList)
        MyBase.New()
        Me.plGuid = plGuid
        Me.PluginName = PluginName
        Me.TableName = TableName
        Me.FiledName = FiledName
        Me.RecordID = RecordID
        Me.TLTableConditionList = TLTableConditionList
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
<System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.plugin-host.example")> _
Public Class GetTableDefRequestBody

    ''' <summary>
    ''' The only parameter of the table-definition call. If it is Nothing, the body element is sent
    ''' empty.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=0)> _
    Public plGuid As String

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal plGuid As String)
        MyBase.New()
        Me.plGuid = plGuid
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
<System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
Public Class GetTableDefResponse

    ''' <summary>
    ''' Element name for the table-definition reply. Body is filled from the element carrying this
    ''' name in the shared namespace.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.plugin-host.example", Name:="GetTableDefResponse", Order:=0)> _
    Public Body As GetTableDefResponseBody

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Body As GetTableDefResponseBody)
        MyBase.New()
        Me.Body = Body
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
<System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.plugin-host.example")> _
Public Class GetTableDefResponseBody

    ''' <summary>
    ''' The result is a byte array, which the DataContractSerializer carries as base64 text inside
    ''' the element. An absent element leaves this field Nothing, so callers should check for
    ''' Nothing before reading its length.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=0)> _
    Public GetTableDefResult() As Byte

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Stores the array reference it is given.
    ''' </summary>
    Public Sub New(ByVal GetTableDefResult() As Byte)
        MyBase.New()
        Me.GetTableDefResult = GetTableDefResult
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
<System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
Public Class GetRowsDSSchemaRequest

    ''' <summary>
    ''' Request message for the GetRowsDSSchema operation, unwrapped like the others.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.plugin-host.example", Name:="GetRowsDSSchema", Order:=0)> _
    Public Body As GetRowsDSSchemaRequestBody

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Body As GetRowsDSSchemaRequestBody)
        MyBase.New()
        Me.Body = Body
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
<System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.plugin-host.example")> _
Public Class GetRowsDSSchemaRequestBody

    ''' <summary>
    ''' plGuid is followed by TableName at Order 1. Either one is dropped from the XML when it is
    ''' Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=0)> _
    Public plGuid As String

    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=1)> _
    Public TableName As String

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Fills both fields in their wire order.
    ''' </summary>
    Public Sub New(ByVal plGuid As String, ByVal TableName As String)
        MyBase.New()
        Me.plGuid = plGuid
        Me.TableName = TableName
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
<System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
Public Class GetRowsDSSchemaResponse

    ''' <summary>
    ''' Reply wrapper whose body element is named GetRowsDSSchemaResponse.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.plugin-host.example", Name:="GetRowsDSSchemaResponse", Order:=0)> _
    Public Body As GetRowsDSSchemaResponseBody

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Body As GetRowsDSSchemaResponseBody)
        MyBase.New()
        Me.Body = Body
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
<System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.plugin-host.example")> _
Public Class GetRowsDSSchemaResponseBody

    ''' <summary>
    ''' The schema result arrives as one string. An absent element leaves it Nothing, which callers
    ''' need to handle before using it.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=0)> _
    Public GetRowsDSSchemaResult As String

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal GetRowsDSSchemaResult As String)
        MyBase.New()
        Me.GetRowsDSSchemaResult = GetRowsDSSchemaResult
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
<System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.plugin-host.example")> _
Public Class SaveRecordRequestBody

    ''' <summary>
    ''' SaveData is the complete save payload, held as a nested data contract. Like dataRequest, it
    ''' is omitted when Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=0)> _
    Public SaveData As WSSaveDataRequest

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal SaveData As WSSaveDataRequest)
        MyBase.New()
        Me.SaveData = SaveData
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
<System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
Public Class SaveRecordResponse

    ''' <summary>
    ''' Reply wrapper for the save call. Its Body carries a structured result instead of a scalar.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.plugin-host.example", Name:="SaveRecordResponse", Order:=0)> _
    Public Body As SaveRecordResponseBody

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Body As SaveRecordResponseBody)
        MyBase.New()
        Me.Body = Body
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
<System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.plugin-host.example")> _
Public Class SaveRecordResponseBody

    ''' <summary>
    ''' SaveRecordResult is deserialized as a nested object. When the service sends no element it
    ''' stays Nothing rather than becoming an empty object.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=0)> _
    Public SaveRecordResult As WSSaveDataResponse

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal SaveRecordResult As WSSaveDataResponse)
        MyBase.New()
        Me.SaveRecordResult = SaveRecordResult
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
<System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
Public Class GetPluginNameRequest

    ''' <summary>
    ''' Request message for GetPluginName. It carries only the plGuid body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.plugin-host.example", Name:="GetPluginName", Order:=0)> _
    Public Body As GetPluginNameRequestBody

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Body As GetPluginNameRequestBody)
        MyBase.New()
        Me.Body = Body
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
<System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.plugin-host.example")> _
Public Class GetPluginNameRequestBody

    ''' <summary>
    ''' plGuid is the only parameter for this call. It is omitted when Nothing, leaving an empty
    ''' GetPluginName element.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=0)> _
    Public plGuid As String

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal plGuid As String)
        MyBase.New()
        Me.plGuid = plGuid
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
<System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
Public Class GetPluginNameResponse

    ''' <summary>
    ''' Reply wrapper whose body element name is GetPluginNameResponse.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.plugin-host.example", Name:="GetPluginNameResponse", Order:=0)> _
    Public Body As GetPluginNameResponseBody

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Body As GetPluginNameResponseBody)
        MyBase.New()
        Me.Body = Body
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
<System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
Public Class GetPluginVersionRequest

    ''' <summary>
    ''' Request message for GetPluginVersion, built the same way as the name request.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.plugin-host.example", Name:="GetPluginVersion", Order:=0)> _
    Public Body As GetPluginVersionRequestBody

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Body As GetPluginVersionRequestBody)
        MyBase.New()
        Me.Body = Body
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
<System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.plugin-host.example")> _
Public Class GetPluginVersionRequestBody

    ''' <summary>
    ''' Single optional plGuid element, following the same omission rule as the other bodies.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=0)> _
    Public plGuid As String

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal plGuid As String)
        MyBase.New()
        Me.plGuid = plGuid
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
<System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
Public Class GetPluginVersionResponse

    ''' <summary>
    ''' Reply wrapper for the version call, matched by the GetPluginVersionResponse element name.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.plugin-host.example", Name:="GetPluginVersionResponse", Order:=0)> _
    Public Body As GetPluginVersionResponseBody

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Body As GetPluginVersionResponseBody)
        MyBase.New()
        Me.Body = Body
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
<System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
Public Class GetSubDomainRequest

    ''' <summary>
    ''' Wraps the GetSubDomain element.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.plugin-host.example", Name:="GetSubDomain", Order:=0)> _
    Public Body As GetSubDomainRequestBody

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Body As GetSubDomainRequestBody)
        MyBase.New()
        Me.Body = Body
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
<System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
Public Class GetSubDomainResponse

    ''' <summary>
    ''' Reply wrapper for the sub-domain call. Its Body holds a single string result.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.plugin-host.example", Name:="GetSubDomainResponse", Order:=0)> _
    Public Body As GetSubDomainResponseBody

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Body As GetSubDomainResponseBody)
        MyBase.New()
        Me.Body = Body
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
<System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.plugin-host.example")> _
Public Class GetSubDomainResponseBody

    ''' <summary>
    ''' A string result that is Nothing when the reply omits the element.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=0)> _
    Public GetSubDomainResult As String

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal GetSubDomainResult As String)
        MyBase.New()
        Me.GetSubDomainResult = GetSubDomainResult
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
<System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
Public Class GetPluginIconRequest

    ''' <summary>
    ''' Request message for GetPluginIcon. It takes only plGuid in its body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.plugin-host.example", Name:="GetPluginIcon", Order:=0)> _
    Public Body As GetPluginIconRequestBody

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Body As GetPluginIconRequestBody)
        MyBase.New()
        Me.Body = Body
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
<System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.plugin-host.example")> _
Public Class GetPluginIconRequestBody

    ''' <summary>
    ''' The icon request has only plGuid. A Nothing value sends an empty GetPluginIcon element.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=0)> _
    Public plGuid As String

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal plGuid As String)
        MyBase.New()
        Me.plGuid = plGuid
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
<System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
Public Class GetPluginIconResponse

    ''' <summary>
    ''' Reply wrapper whose body element is named GetPluginIconResponse.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.plugin-host.example", Name:="GetPluginIconResponse", Order:=0)> _
    Public Body As GetPluginIconResponseBody

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Body As GetPluginIconResponseBody)
        MyBase.New()
        Me.Body = Body
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
<System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
Public Class DeletePluginPermissionIDRequest

    ''' <summary>
    ''' Request message for DeletePluginPermissionID. Its body pairs plGuid with a permission name.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.plugin-host.example", Name:="DeletePluginPermissionID", Order:=0)> _
    Public Body As DeletePluginPermissionIDRequestBody

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Body As DeletePluginPermissionIDRequestBody)
        MyBase.New()
        Me.Body = Body
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
<System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.plugin-host.example")> _
Public Class DeletePluginPermissionIDRequestBody

    ''' <summary>
    ''' plGuid comes first at Order 0 and is omitted when Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=0)> _
    Public plGuid As String

    ''' <summary>
    ''' Permission_Name follows at Order 1, and its underscore is part of the XML element name. A
    ''' Nothing value drops the element, so the service gets only plGuid.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=1)> _
    Public Permission_Name As String

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Assigns both fields in their wire order, without checking either value.
    ''' </summary>
    Public Sub New(ByVal plGuid As String, ByVal Permission_Name As String)
        MyBase.New()
        Me.plGuid = plGuid
        Me.Permission_Name = Permission_Name
    End Sub
End Class
