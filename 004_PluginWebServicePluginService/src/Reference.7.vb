' Defines the SOAP message and payload types a client uses to call the plugin web service. Each
' request or response class holds one Body object. Because IsWrapped is false, that Body is
' serialized directly as the only element of the message body. Body classes are data contracts
' whose elements are written in the sequence set by Order, with the optional plGuid first and a
' numeric identifier after it where one exists. A caller builds a body, hands it to the matching
' request constructor, sends it, and reads the result field through the response's Body.
Option Strict On
Option Explicit On



<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.plugin-platform.example")>  _
Partial Public Class GetSystemAdminsRequestBody
    
    '''<summary>
    '''Optional field
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    ''' <summary>
    ''' EmitDefaultValue is left at its default of true, so this element is written even when UserId
    ''' is 0. Order:=1 keeps it after plGuid, and the data contract serializer expects elements in
    ''' that sequence when reading.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public UserId As Long
    
    ''' <summary>
    ''' Leaves plGuid as Nothing and UserId as 0. Serializing this instance produces only a UserId
    ''' element holding 0, because the null plGuid is skipped.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores both arguments without checks. For example, (Nothing, 7) serializes to a body with
    ''' just a UserId element of 7.
    ''' </summary>
    Public Sub New(ByVal plGuid As String, ByVal UserId As Long)
        MyBase.New
        Me.plGuid = plGuid
        Me.UserId = UserId
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class GetSpaceGroupsRequest
    
    ''' <summary>
    ''' With wrapping off, this Name and Namespace become the serialized element itself, here
    ''' GetSpaceGroups. Renaming either changes the XML the service receives.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.plugin-platform.example", Name:="GetSpaceGroups", Order:=0)>  _
    Public Body As GetSpaceGroupsRequestBody
    
    ''' <summary>
    ''' Body stays Nothing until a caller assigns it, so this form is for filling the field after
    ''' construction.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Keeps a reference to the given body object rather than a copy. Changes made to that object
    ''' before sending therefore appear in the outgoing message.
    ''' </summary>
    Public Sub New(ByVal Body As GetSpaceGroupsRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.plugin-platform.example")>  _
Partial Public Class GetSpaceGroupsRequestBody
    
    '''<summary>
    '''Optional field
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    ''' <summary>
    ''' Always emitted, even when zero. A body built with (Nothing, 42) serializes to a single WID
    ''' element holding 42.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public WID As Long
    
    ''' <summary>
    ''' Produces plGuid Nothing and WID 0, which still serializes one WID element because zero is
    ''' not suppressed here.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns in Order sequence; the serialized output follows Order, not the assignment order.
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
Partial Public Class GetSpaceGroupsResponse
    
    ''' <summary>
    ''' The result is reached only through Body, whose element name repeats the request operation
    ''' name with Response appended, in the same namespace.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.plugin-platform.example", Name:="GetSpaceGroupsResponse", Order:=0)>  _
    Public Body As GetSpaceGroupsResponseBody
    
    ''' <summary>
    ''' Body starts as Nothing and is filled when a reply is read into this message.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the given response body reference, for example when building a reply by hand.
    ''' </summary>
    Public Sub New(ByVal Body As GetSpaceGroupsResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class GetMyGroupsRequest
    
    ''' <summary>
    ''' The element name GetMyGroups must match the request operation's name for the payload to be
    ''' recognised under this namespace.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.plugin-platform.example", Name:="GetMyGroups", Order:=0)>  _
    Public Body As GetMyGroupsRequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Holds the caller's body reference directly; it is not validated or copied.
    ''' </summary>
    Public Sub New(ByVal Body As GetMyGroupsRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class GetMyGroupsResponse
    
    ''' <summary>
    ''' The reply payload element GetMyGroupsResponse is mapped onto Body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.plugin-platform.example", Name:="GetMyGroupsResponse", Order:=0)>  _
    Public Body As GetMyGroupsResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As GetMyGroupsResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class GetMyPermissionMapRequest
    
    ''' <summary>
    ''' The element for this request is named GetMyPermissionMap; wrapping off means no further
    ''' outer element is added around it.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.plugin-platform.example", Name:="GetMyPermissionMap", Order:=0)>  _
    Public Body As GetMyPermissionMapRequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As GetMyPermissionMapRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.plugin-platform.example")>  _
Partial Public Class GetMyPermissionMapRequestBody
    
    '''<summary>
    '''Optional field
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    ''' <summary>
    ''' Sent even when 0. It sits after plGuid because of Order:=1.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public UId As Long
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' For example, ("abc", 5) serializes plGuid then UId 5. With Nothing in place of "abc", only
    ''' UId is written.
    ''' </summary>
    Public Sub New(ByVal plGuid As String, ByVal UId As Long)
        MyBase.New
        Me.plGuid = plGuid
        Me.UId = UId
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class GetMyPermissionMapResponse
    
    ''' <summary>
    ''' Carries the permission map reply; the list itself sits one level down in Body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.plugin-platform.example", Name:="GetMyPermissionMapResponse", Order:=0)>  _
    Public Body As GetMyPermissionMapResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As GetMyPermissionMapResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.plugin-platform.example")>  _
Partial Public Class GetMyPermissionMapResponseBody
    
    '''<summary>
    '''Optional field
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public GetMyPermissionMapResult As ArrayOfLong
    
    ''' <summary>
    ''' GetMyPermissionMapResult stays Nothing. Because EmitDefaultValue is false, serializing this
    ''' instance writes an empty GetMyPermissionMapResponse element.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Passing Nothing gives the same output as the parameterless form: the result element is
    ''' omitted. Readers of a received body should test the field for Nothing before using it.
    ''' </summary>
    Public Sub New(ByVal GetMyPermissionMapResult As ArrayOfLong)
        MyBase.New
        Me.GetMyPermissionMapResult = GetMyPermissionMapResult
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class GetGroupPermissionMapRequest
    
    ''' <summary>
    ''' Names the payload element GetGroupPermissionMap in the shared namespace.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.plugin-platform.example", Name:="GetGroupPermissionMap", Order:=0)>  _
    Public Body As GetGroupPermissionMapRequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the reference as given, so one body object can be shared by several requests.
    ''' </summary>
    Public Sub New(ByVal Body As GetGroupPermissionMapRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.plugin-platform.example")>  _
Partial Public Class GetGroupPermissionMapRequestBody
    
    '''<summary>
    '''Optional field
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    ''' <summary>
    ''' GroupID 0 is still written because defaults are not suppressed for this member.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public GroupID As Long
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' No range check is made on GroupID; negative values are serialized as given in the 64-bit
    ''' field.
    ''' </summary>
    Public Sub New(ByVal plGuid As String, ByVal GroupID As Long)
        MyBase.New
        Me.plGuid = plGuid
        Me.GroupID = GroupID
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class GetGroupPermissionMapResponse
    
    ''' <summary>
    ''' The reply payload is read from the GetGroupPermissionMapResponse element into Body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.plugin-platform.example", Name:="GetGroupPermissionMapResponse", Order:=0)>  _
    Public Body As GetGroupPermissionMapResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As GetGroupPermissionMapResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.plugin-platform.example")>  _
Partial Public Class GetGroupPermissionMapResponseBody
    
    '''<summary>
    '''Optional field
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public GetGroupPermissionMapResult As ArrayOfLong
    
    ''' <summary>
    ''' The result field stays Nothing, and serialization leaves out its element.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' If the message lacked the result element, a body read from it holds Nothing here, just as if
    ''' this constructor had been given Nothing.
    ''' </summary>
    Public Sub New(ByVal GetGroupPermissionMapResult As ArrayOfLong)
        MyBase.New
        Me.GetGroupPermissionMapResult = GetGroupPermissionMapResult
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class GetSystemOnlineUsersRequest
    
    ''' <summary>
    ''' Maps Body to the GetSystemOnlineUsers element; unlike most request bodies here, this one
    ''' carries no numeric identifier.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.plugin-platform.example", Name:="GetSystemOnlineUsers", Order:=0)>  _
    Public Body As GetSystemOnlineUsersRequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Keeps the caller's body object as is.
    ''' </summary>
    Public Sub New(ByVal Body As GetSystemOnlineUsersRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.plugin-platform.example")>  _
Partial Public Class GetSystemOnlineUsersRequestBody
    
    '''<summary>
    '''Optional field
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    ''' <summary>
    ''' With plGuid Nothing, the body serializes as an empty GetSystemOnlineUsers element, because
    ''' its only member is skipped.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Takes only plGuid, since that is the sole data member of this body.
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
Partial Public Class GetSpaceOnlineUsersRequest
    
    ''' <summary>
    ''' Payload element GetSpaceOnlineUsers in the same namespace as the other operations.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.plugin-platform.example", Name:="GetSpaceOnlineUsers", Order:=0)>  _
    Public Body As GetSpaceOnlineUsersRequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the reference without copying or validation.
    ''' </summary>
    Public Sub New(ByVal Body As GetSpaceOnlineUsersRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.plugin-platform.example")>  _
Partial Public Class GetSpaceOnlineUsersRequestBody
    
    '''<summary>
    '''Optional field
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    ''' <summary>
    ''' Always written, even when 0, at position 1 after the optional plGuid.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public UserId As Long
    
    ''' <summary>
    ''' Default instance: plGuid Nothing and UserId 0, serializing to one UserId element of 0.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' For example, (Nothing, 12) yields a body containing only UserId 12.
    ''' </summary>
    Public Sub New(ByVal plGuid As String, ByVal UserId As Long)
        MyBase.New
        Me.plGuid = plGuid
        Me.UserId = UserId
    End Sub
End Class
