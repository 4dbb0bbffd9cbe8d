' Defines the request and response messages for a SOAP service's permission checks, plugin lookups
' by attachment, a structure fetch, plugin-data queries and container deletion. Each operation has
' an outer message class and an inner body class. The outer class is an unwrapped message contract
' whose one Body member becomes the element inside the SOAP body. The inner body class is a data
' contract that carries either the operation's parameters or its one result field. A caller fills
' a RequestBody, wraps it in its Request and hands it to the client channel; the reply is read
' back into the matching Response, and the result is taken from Response.Body.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization


<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class GetPermissionIDRequest
    
    ''' <summary>
    ''' Because the message is unwrapped, this member is the top element of the SOAP body, and the
    ''' Name given here supplies the operation-named element the service expects. Renaming the
    ''' member or changing Name or Namespace changes the XML on the wire. The service would then no
    ''' longer match it to GetPermissionID.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetPermissionID", Namespace:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetPermissionIDRequestBody
    
    ''' <summary>
    ''' The empty constructor leaves Body as Nothing, so a caller using it must assign Body before
    ''' sending. A request with no body carries no parameters.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the given body reference directly, so changes made to that body object later, before
    ''' the send, still travel with the message.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetPermissionIDRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ZendaVex.com")>  _
Partial Public Class GetPermissionIDRequestBody
    
    ''' <summary>
    ''' The permission request is carried as one WSPermissionData object rather than as separate
    ''' fields. With EmitDefaultValue false, a Nothing value is left out of the XML entirely instead
    ''' of being sent as a nil element.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public dataRequest As PluginWebService.PluginService.WSPermissionData
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Keeps the caller's WSPermissionData reference as is, so the body and the caller share one
    ''' object until the message is serialized.
    ''' </summary>
    Public Sub New(ByVal dataRequest As PluginWebService.PluginService.WSPermissionData)
        MyBase.New
        Me.dataRequest = dataRequest
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class GetPermissionIDResponse
    
    ''' <summary>
    ''' The element name GetPermissionIDResponse must match the element the service writes in its
    ''' reply. Otherwise Body stays Nothing after deserialization and the result can't be read.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetPermissionIDResponse", Namespace:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetPermissionIDResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetPermissionIDResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ZendaVex.com")>  _
Partial Public Class GetPermissionIDResponseBody
    
    ''' <summary>
    ''' The ID comes back as a 64-bit Long (xs:long). No EmitDefaultValue is set, so it keeps the
    ''' default of true, and a result of 0 is still written and read as an explicit value. A caller
    ''' therefore can't tell a missing element from a real 0.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
    Public GetPermissionIDResult As Long
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Lets a reply body be built directly from a known ID, for example 42, with no separate field
    ''' assignment.
    ''' </summary>
    Public Sub New(ByVal GetPermissionIDResult As Long)
        MyBase.New
        Me.GetPermissionIDResult = GetPermissionIDResult
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class HasContainerPermissionRequest
    
    ''' <summary>
    ''' The request element is named HasContainerPermission. Its body carries the four-part key
    ''' defined in HasContainerPermissionRequestBody.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="HasContainerPermission", Namespace:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.HasContainerPermissionRequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As PluginWebService.PluginService.HasContainerPermissionRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ZendaVex.com")>  _
Partial Public Class HasContainerPermissionRequestBody
    
    ''' <summary>
    ''' plGuid comes first (Order 0) in the body. Being a String with EmitDefaultValue false, a
    ''' Nothing value is dropped from the XML, while an empty string is still sent as an empty
    ''' element.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    ''' <summary>
    ''' RecordID is a Long value type and keeps the default EmitDefaultValue of true, so it is
    ''' written even when it is 0. For example, ("g", 0, Nothing, "7") yields plGuid, RecordID=0 and
    ''' PermissionID, but no TableName element.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public RecordID As Long
    
    ''' <summary>
    ''' TableName is serialized third (Order 2). Members are written by ascending Order, so swapping
    ''' these numbers reorders the XML, and a receiver that reads elements in sequence can then miss
    ''' fields.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
    Public TableName As String
    
    ''' <summary>
    ''' PermissionID is typed as a String here, while GetPermissionIDResponseBody returns a Long. A
    ''' caller that feeds one into the other must convert the number to text first.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
    Public PermissionID As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns all four fields in declaration order. Nothing is validated, so Nothing strings pass
    ''' through and are simply omitted on the wire.
    ''' </summary>
    Public Sub New(ByVal plGuid As String, ByVal RecordID As Long, ByVal TableName As String, ByVal PermissionID As String)
        MyBase.New
        Me.plGuid = plGuid
        Me.RecordID = RecordID
        Me.TableName = TableName
        Me.PermissionID = PermissionID
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class HasContainerPermissionResponse
    
    ''' <summary>
    ''' Holds the reply element HasContainerPermissionResponse. After a call, Body is the only route
    ''' to the Boolean result.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="HasContainerPermissionResponse", Namespace:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.HasContainerPermissionResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As PluginWebService.PluginService.HasContainerPermissionResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ZendaVex.com")>  _
Partial Public Class HasContainerPermissionResponseBody
    
    ''' <summary>
    ''' The answer is a single Boolean. Since EmitDefaultValue is left at true, False is written
    ''' explicitly rather than dropped.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
    Public HasContainerPermissionResult As Boolean
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Builds a reply body from a known Boolean, for example True for a granted check.
    ''' </summary>
    Public Sub New(ByVal HasContainerPermissionResult As Boolean)
        MyBase.New
        Me.HasContainerPermissionResult = HasContainerPermissionResult
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class GetContainerPermissionRequest
    
    ''' <summary>
    ''' GetContainerPermission uses the same request shape as HasContainerPermission but its own
    ''' element name, so the service tells the two apart only by that name.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetContainerPermission", Namespace:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetContainerPermissionRequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetContainerPermissionRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ZendaVex.com")>  _
Partial Public Class GetContainerPermissionRequestBody
    
    ''' <summary>
    ''' The fields and their Order values mirror HasContainerPermissionRequestBody exactly: plGuid
    ''' 0, RecordID 1, TableName 2, PermissionID 3. A change to one of the two bodies does not carry
    ''' over to the other.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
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
    ''' Copies the four arguments into the fields. As with the other bodies, a 0 RecordID is sent,
    ''' while Nothing strings are left out.
    ''' </summary>
    Public Sub New(ByVal plGuid As String, ByVal RecordID As Long, ByVal TableName As String, ByVal PermissionID As String)
        MyBase.New
        Me.plGuid = plGuid
        Me.RecordID = RecordID
        Me.TableName = TableName
        Me.PermissionID = PermissionID
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class GetContainerPermissionResponse
    
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetContainerPermissionResponse", Namespace:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetContainerPermissionResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetContainerPermissionResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ZendaVex.com")>  _
Partial Public Class GetContainerPermissionResponseBody
    
    ''' <summary>
    ''' Returns a Boolean, like HasContainerPermissionResponseBody, under its own element name
    ''' GetContainerPermissionResult. Both are read the same way: through Response.Body, then this
    ''' field.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
    Public GetContainerPermissionResult As Boolean
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal GetContainerPermissionResult As Boolean)
        MyBase.New
        Me.GetContainerPermissionResult = GetContainerPermissionResult
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class GetPluginIDByAttachmentIDRequest
    
    ''' <summary>
    ''' Starts the first of three lookups that find plugin details from an attachment. All three
    ''' send a plGuid plus a numeric attachment key and differ only in element names and result
    ''' type.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetPluginIDByAttachmentID", Namespace:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetPluginIDByAttachmentIDRequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetPluginIDByAttachmentIDRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ZendaVex.com")>  _
Partial Public Class GetPluginIDByAttachmentIDRequestBody
    
    ''' <summary>
    ''' plGuid is optional on the wire: when it is Nothing, no element is written. The service then
    ''' receives the attachment key alone.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    ''' <summary>
    ''' Attachment_ID, with an underscore, is the serialized member name for this operation and for
    ''' GetPluginVersionByAttachmentID. GetPluginNameByAttachmentID instead uses AttachmentID, so
    ''' the spellings can't be swapped between bodies.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public Attachment_ID As Long
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Fills plGuid and Attachment_ID in that order, matching Order 0 and 1.
    ''' </summary>
    Public Sub New(ByVal plGuid As String, ByVal Attachment_ID As Long)
        MyBase.New
        Me.plGuid = plGuid
        Me.Attachment_ID = Attachment_ID
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class GetPluginIDByAttachmentIDResponse
    
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetPluginIDByAttachmentIDResponse", Namespace:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetPluginIDByAttachmentIDResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetPluginIDByAttachmentIDResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ZendaVex.com")>  _
Partial Public Class GetPluginIDByAttachmentIDResponseBody
    
    ''' <summary>
    ''' The plugin ID comes back as a Long and, with the default EmitDefaultValue, 0 is sent
    ''' explicitly rather than omitted.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
    Public GetPluginIDByAttachmentIDResult As Long
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal GetPluginIDByAttachmentIDResult As Long)
        MyBase.New
        Me.GetPluginIDByAttachmentIDResult = GetPluginIDByAttachmentIDResult
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class GetPluginVersionByAttachmentIDRequest
    
    ''' <summary>
    ''' Same request pattern as the ID lookup, under the element name
    ''' GetPluginVersionByAttachmentID.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetPluginVersionByAttachmentID", Namespace:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetPluginVersionByAttachmentIDRequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetPluginVersionByAttachmentIDRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ZendaVex.com")>  _
Partial Public Class GetPluginVersionByAttachmentIDRequestBody
    
    ''' <summary>
    ''' Identical in layout to GetPluginIDByAttachmentIDRequestBody, including the Attachment_ID
    ''' spelling. Only the enclosing element name differs.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public Attachment_ID As Long
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal plGuid As String, ByVal Attachment_ID As Long)
        MyBase.New
        Me.plGuid = plGuid
        Me.Attachment_ID = Attachment_ID
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class GetPluginVersionByAttachmentIDResponse
    
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetPluginVersionByAttachmentIDResponse", Namespace:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetPluginVersionByAttachmentIDResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetPluginVersionByAttachmentIDResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ZendaVex.com")>  _
Partial Public Class GetPluginVersionByAttachmentIDResponseBody
    
    ''' <summary>
    ''' The version is a 32-bit Integer (xs:int), unlike the Long IDs elsewhere here. Assigning it
    ''' from a Long needs a range check under Option Strict.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
    Public GetPluginVersionByAttachmentIDResult As Integer
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal GetPluginVersionByAttachmentIDResult As Integer)
        MyBase.New
        Me.GetPluginVersionByAttachmentIDResult = GetPluginVersionByAttachmentIDResult
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class GetPluginNameByAttachmentIDRequest
    
    ''' <summary>
    ''' The name lookup uses the element GetPluginNameByAttachmentID. Its body names the key
    ''' AttachmentID without an underscore.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetPluginNameByAttachmentID", Namespace:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetPluginNameByAttachmentIDRequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetPluginNameByAttachmentIDRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ZendaVex.com")>  _
Partial Public Class GetPluginNameByAttachmentIDRequestBody
    
    ''' <summary>
    ''' An optional plGuid, omitted from the XML when it is Nothing, as in the other attachment
    ''' lookups.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    ''' <summary>
    ''' The serialized name is AttachmentID. Sending a body whose key is spelled Attachment_ID would
    ''' not fill this member.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public AttachmentID As Long
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal plGuid As String, ByVal AttachmentID As Long)
        MyBase.New
        Me.plGuid = plGuid
        Me.AttachmentID = AttachmentID
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class GetPluginNameByAttachmentIDResponse
    
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetPluginNameByAttachmentIDResponse", Namespace:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetPluginNameByAttachmentIDResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetPluginNameByAttachmentIDResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ZendaVex.com")>  _
Partial Public Class GetPluginNameByAttachmentIDResponseBody
    
    ''' <summary>
    ''' The name result is a String with EmitDefaultValue false. A Nothing name produces no element,
    ''' so the caller reads back Nothing, not an empty string. Code using the result should check
    ''' for Nothing before calling string methods on it.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public GetPluginNameByAttachmentIDResult As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal GetPluginNameByAttachmentIDResult As String)
        MyBase.New
        Me.GetPluginNameByAttachmentIDResult = GetPluginNameByAttachmentIDResult
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class GetTHDbStuctRequest
    
    ''' <summary>
    ''' Requests the GetTHDbStuct payload. Its body carries only a plGuid.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetTHDbStuct", Namespace:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetTHDbStuctRequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetTHDbStuctRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ZendaVex.com")>  _
Partial Public Class GetTHDbStuctRequestBody
    
    ''' <summary>
    ''' plGuid is the only parameter. When it is Nothing, the request body element goes out with no
    ''' children.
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

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class GetTHDbStuctResponse
    
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetTHDbStuctResponse", Namespace:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetTHDbStuctResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetTHDbStuctResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ZendaVex.com")>  _
Partial Public Class GetTHDbStuctResponseBody
    
    ''' <summary>
    ''' The result is a raw Byte array, which is carried as base64 text inside the XML. With
    ''' EmitDefaultValue false, a Nothing array is not written, and the caller then reads back
    ''' Nothing rather than a zero-length array.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public GetTHDbStuctResult() As Byte
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Keeps the given array reference as is; later edits to that array before serialization show
    ''' up in the message.
    ''' </summary>
    Public Sub New(ByVal GetTHDbStuctResult() As Byte)
        MyBase.New
        Me.GetTHDbStuctResult = GetTHDbStuctResult
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class QueryPluginDataRequest
    
    ''' <summary>
    ''' QueryPluginData sends its query as opaque bytes. The structure of those bytes is defined
    ''' elsewhere, not by this contract.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="QueryPluginData", Namespace:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.QueryPluginDataRequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As PluginWebService.PluginService.QueryPluginDataRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ZendaVex.com")>  _
Partial Public Class QueryPluginDataRequestBody
    
    ''' <summary>
    ''' Identifies the caller's plugin context and is written first (Order 0). It is skipped when it
    ''' is Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    ''' <summary>
    ''' The query is passed as a Byte array, base64-encoded on the wire. A Nothing array is omitted,
    ''' while a zero-length array is still sent as an empty element.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
    Public QueryData() As Byte
    
    ''' <summary>
    ''' The optional container filter comes third (Order 2) and is also base64 bytes. Leaving it
    ''' Nothing drops the element, so the service receives only plGuid and QueryData.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
    Public ContainerFilterData() As Byte
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns the three fields in their Order sequence. The arrays are stored by reference.
    ''' </summary>
    Public Sub New(ByVal plGuid As String, ByVal QueryData() As Byte, ByVal ContainerFilterData() As Byte)
        MyBase.New
        Me.plGuid = plGuid
        Me.QueryData = QueryData
        Me.ContainerFilterData = ContainerFilterData
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class QueryPluginDataResponse
    
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="QueryPluginDataResponse", Namespace:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.QueryPluginDataResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As PluginWebService.PluginService.QueryPluginDataResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ZendaVex.com")>  _
Partial Public Class QueryPluginDataResponseBody
    
    ''' <summary>
    ''' The query result comes back as a String and is omitted when it is Nothing. Callers get
    ''' Nothing, not an empty string, in that case.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public QueryPluginDataResult As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal QueryPluginDataResult As String)
        MyBase.New
        Me.QueryPluginDataResult = QueryPluginDataResult
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class QueryPluginDataExRequest
    
    ''' <summary>
    ''' QueryPluginDataEx is the variant that carries a single WSQueryDataRequest object in place of
    ''' separate plGuid and byte-array fields.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="QueryPluginDataEx", Namespace:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.QueryPluginDataExRequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As PluginWebService.PluginService.QueryPluginDataExRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ZendaVex.com")>  _
Partial Public Class QueryPluginDataExRequestBody
    
    ''' <summary>
    ''' The whole query travels as one WSQueryDataRequest under the member name dataRequest, and it
    ''' is left out when it is Nothing. The same member name appears in GetPermissionIDRequestBody
    ''' with a different type.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public dataRequest As PluginWebService.PluginService.WSQueryDataRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal dataRequest As PluginWebService.PluginService.WSQueryDataRequest)
        MyBase.New
        Me.dataRequest = dataRequest
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class QueryPluginDataExResponse
    
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="QueryPluginDataExResponse", Namespace:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.QueryPluginDataExResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As PluginWebService.PluginService.QueryPluginDataExResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ZendaVex.com")>  _
Partial Public Class QueryPluginDataExResponseBody
    
    ''' <summary>
    ''' Like QueryPluginDataResult, this is a String that is absent from the XML when it is Nothing,
    ''' so the caller must check the result for Nothing.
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

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class DeleteMainContainerRequest
    
    ''' <summary>
    ''' DeleteMainContainer sends the element of that name. Its body identifies the target by record
    ''' and table.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="DeleteMainContainer", Namespace:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As PluginWebService.PluginService.DeleteMainContainerRequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As PluginWebService.PluginService.DeleteMainContainerRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ZendaVex.com")>  _
Partial Public Class DeleteMainContainerRequestBody
    
    ''' <summary>
    ''' An optional plGuid, dropped from the XML when it is Nothing, written first.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    ''' <summary>
    ''' RecordID is written even when it is 0, because EmitDefaultValue keeps its default of true. A
    ''' body built with the empty constructor therefore sends RecordID 0, not an absent value.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public RecordID As Long
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
    Public TableName As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Takes plGuid, RecordID and TableName in serialization order. Unlike the permission bodies,
    ''' there is no PermissionID field.
    ''' </summary>
    Public Sub New(ByVal plGuid As String, ByVal RecordID As Long, ByVal TableName As String)
        MyBase.New
        Me.plGuid = plGuid
        Me.RecordID = RecordID
        Me.TableName = TableName
    End Sub
End Class
