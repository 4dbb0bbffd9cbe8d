' Declares the SOAP message classes a client uses to call a plugin web service about groups,
' spaces, users, permissions, online users, active gismos and workshop image paths. Each operation
' has a request wrapper and a response wrapper, and each wrapper holds one Body field whose
' data-contract class carries the call's arguments or its single result. Because every wrapper is
' unwrapped, the Body itself becomes the element directly inside the SOAP body, named after the
' operation or the operation plus "Response". Every request body shown begins with plGuid at Order
' 0, and some add one Long or String identifier at Order 1. The classes hold no logic: a caller
' fills a request body, puts it in its request wrapper and sends it, then reads the result field
' from the returned response wrapper's Body.
Option Strict On
Option Explicit On



''' <summary>
''' Holds the one String result returned by the GetAttachableObjects operation. The serializer reads
''' and writes only members marked DataMember, and the class-level namespace sets the XML namespace
''' of its child elements. DebuggerStepThrough makes the debugger step over its constructors, and
''' EditorBrowsable Advanced lets IntelliSense hide the type from normal member lists.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ZendaVex.com")>  _
Public Class GetAttachableObjectsResponseBody
    
    ''' <summary>
    ''' With EmitDefaultValue false, a Nothing value is left out of the XML entirely. When reading,
    ''' a missing element leaves this field Nothing, while an empty element yields an empty string,
    ''' so callers should test for Nothing and for empty separately.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public GetAttachableObjectsResult As String
    
    ''' <summary>
    ''' Leaves the result Nothing; the serializer or a caller fills the field afterwards.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Sets the result in one step; the parameter shadows the field, which is why Me is needed on
    ''' the assignment.
    ''' </summary>
    Public Sub New(ByVal GetAttachableObjectsResult As String)
        MyBase.New
        Me.GetAttachableObjectsResult = GetAttachableObjectsResult
    End Sub
End Class

''' <summary>
''' Request wrapper for GetGroupName. IsWrapped false means no extra operation-named wrapper element
''' is added around the body parts, so the Body member's own Name attribute decides the element that
''' goes into the SOAP body.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetGroupNameRequest
    
    ''' <summary>
    ''' Name and Namespace set the exact XML element for this body on the wire; changing either
    ''' changes what the service receives, so both have to stay in step with the service's contract.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetGroupName", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As GetGroupNameRequestBody
    
    ''' <summary>
    ''' Leaves Body Nothing; a Body must be assigned before the message is sent, or no argument
    ''' values are carried.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Typical use is New GetGroupNameRequest(New GetGroupNameRequestBody(guid, 5)), which puts the
    ''' arguments inside the GetGroupName element in one expression.
    ''' </summary>
    Public Sub New(ByVal Body As GetGroupNameRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Argument set for GetGroupName: the plGuid string and the numeric GroupID whose name is asked
''' for.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ZendaVex.com")>  _
Public Class GetGroupNameRequestBody
    
    ''' <summary>
    ''' Order 0 puts plGuid before GroupID in the XML, and a Nothing value drops the element, so a
    ''' call with no plGuid still sends GroupID.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    ''' <summary>
    ''' Unlike plGuid, GroupID has no EmitDefaultValue false, so it is always written. New(Nothing,
    ''' 7) sends only a GroupID element with 7, and New("g", 0) sends both, with GroupID 0 rather
    ''' than leaving it out.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public GroupID As Long
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Parameter order matches the DataMember Order values, plGuid first, then GroupID.
    ''' </summary>
    Public Sub New(ByVal plGuid As String, ByVal GroupID As Long)
        MyBase.New
        Me.plGuid = plGuid
        Me.GroupID = GroupID
    End Sub
End Class

''' <summary>
''' Response wrapper for GetGroupName; when a reply is read, the element named GetGroupNameResponse
''' is deserialized into Body.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetGroupNameResponse
    
    ''' <summary>
    ''' The element name is the operation name with "Response" appended; if the reply's element does
    ''' not match this name and namespace, Body is not filled from it.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetGroupNameResponse", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As GetGroupNameResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Builds a response around an existing body, which is useful when a stub or test returns a
    ''' canned reply.
    ''' </summary>
    Public Sub New(ByVal Body As GetGroupNameResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Carries the group name text returned by GetGroupName.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ZendaVex.com")>  _
Public Class GetGroupNameResponseBody
    
    ''' <summary>
    ''' A Nothing result is omitted when written and comes back as Nothing when the element is
    ''' absent, so Nothing does not by itself mean the call failed.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public GetGroupNameResult As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the given string as the result without changing it.
    ''' </summary>
    Public Sub New(ByVal GetGroupNameResult As String)
        MyBase.New
        Me.GetGroupNameResult = GetGroupNameResult
    End Sub
End Class

''' <summary>
''' Request wrapper for GetSpaceUsers, built the same unwrapped way as GetGroupNameRequest, with the
''' element named GetSpaceUsers.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetSpaceUsersRequest
    
    ''' <summary>
    ''' Must name the GetSpaceUsers element so that the service can find the plGuid argument inside
    ''' it.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetSpaceUsers", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As GetSpaceUsersRequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps an existing body; the body object is shared, not copied.
    ''' </summary>
    Public Sub New(ByVal Body As GetSpaceUsersRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' GetSpaceUsers takes only plGuid, with no space or user identifier in the body.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ZendaVex.com")>  _
Public Class GetSpaceUsersRequestBody
    
    ''' <summary>
    ''' If plGuid is Nothing, the GetSpaceUsers element is sent with no children at all.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' The only argument, so this constructor fully describes the call.
    ''' </summary>
    Public Sub New(ByVal plGuid As String)
        MyBase.New
        Me.plGuid = plGuid
    End Sub
End Class

''' <summary>
''' Response wrapper for GetSpaceUsers; its Body gives the array of user records.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetSpaceUsersResponse
    
    ''' <summary>
    ''' Reads the GetSpaceUsersResponse element into Body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetSpaceUsersResponse", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As GetSpaceUsersResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Keeps the given body reference as it is.
    ''' </summary>
    Public Sub New(ByVal Body As GetSpaceUsersResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' The only response body in this set whose result is an array of THUserData records rather than a
''' String or ArrayOfLong.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ZendaVex.com")>  _
Public Class GetSpaceUsersResponseBody
    
    ''' <summary>
    ''' EmitDefaultValue false only drops a Nothing array; an empty array is still written as an
    ''' empty element. When read, an absent element leaves Nothing and an empty one gives a
    ''' zero-length array, so test for Nothing before using Length or For Each.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public GetSpaceUsersResult() As THUserData
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' VB array assignment copies the reference, so later changes the caller makes to the array's
    ''' elements are visible through this field.
    ''' </summary>
    Public Sub New(ByVal GetSpaceUsersResult() As THUserData)
        MyBase.New
        Me.GetSpaceUsersResult = GetSpaceUsersResult
    End Sub
End Class

''' <summary>
''' Request wrapper for GetSpaceAdmins, sent as the GetSpaceAdmins element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetSpaceAdminsRequest
    
    ''' <summary>
    ''' Name must stay GetSpaceAdmins for the request to match that operation.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetSpaceAdmins", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As GetSpaceAdminsRequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Keeps the body as given; the body holds plGuid and WID.
    ''' </summary>
    Public Sub New(ByVal Body As GetSpaceAdminsRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Arguments for GetSpaceAdmins: plGuid plus the Long WID.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ZendaVex.com")>  _
Public Class GetSpaceAdminsRequestBody
    
    ''' <summary>
    ''' Written first; left out when Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    ''' <summary>
    ''' WID is always serialized, so 0 is sent as an explicit value instead of being dropped.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public WID As Long
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Example: New("g", 12) serializes plGuid "g" followed by WID 12.
    ''' </summary>
    Public Sub New(ByVal plGuid As String, ByVal WID As Long)
        MyBase.New
        Me.plGuid = plGuid
        Me.WID = WID
    End Sub
End Class

''' <summary>
''' Response wrapper for GetSpaceAdmins, holding the ArrayOfLong result in its Body.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetSpaceAdminsResponse
    
    ''' <summary>
    ''' Deserialized from the GetSpaceAdminsResponse element.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetSpaceAdminsResponse", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As GetSpaceAdminsResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps an existing body without copying it.
    ''' </summary>
    Public Sub New(ByVal Body As GetSpaceAdminsResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Carries the GetSpaceAdmins result as an ArrayOfLong.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ZendaVex.com")>  _
Public Class GetSpaceAdminsResponseBody
    
    ''' <summary>
    ''' Left out when Nothing, so a reply without this element leaves the field Nothing, and a
    ''' caller must check for that before reading it.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public GetSpaceAdminsResult As ArrayOfLong
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the given ArrayOfLong reference.
    ''' </summary>
    Public Sub New(ByVal GetSpaceAdminsResult As ArrayOfLong)
        MyBase.New
        Me.GetSpaceAdminsResult = GetSpaceAdminsResult
    End Sub
End Class

''' <summary>
''' Request wrapper for GetSystemAdmins, sent as the GetSystemAdmins element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetSystemAdminsRequest
    
    ''' <summary>
    ''' Name and Namespace tie this body to the GetSystemAdmins operation on the wire.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetSystemAdmins", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As GetSystemAdminsRequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps a body carrying plGuid and UserId.
    ''' </summary>
    Public Sub New(ByVal Body As GetSystemAdminsRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Arguments for GetSystemAdmins: plGuid and a Long UserId.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ZendaVex.com")>  _
Public Class GetSystemAdminsRequestBody
    
    ''' <summary>
    ''' Order 0 keeps plGuid ahead of UserId.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    ''' <summary>
    ''' Always written, including 0, because EmitDefaultValue is not turned off here.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public UserId As Long
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Parameter order follows the DataMember Order values.
    ''' </summary>
    Public Sub New(ByVal plGuid As String, ByVal UserId As Long)
        MyBase.New
        Me.plGuid = plGuid
        Me.UserId = UserId
    End Sub
End Class

''' <summary>
''' Response wrapper for GetSystemAdmins.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetSystemAdminsResponse
    
    ''' <summary>
    ''' Reads the GetSystemAdminsResponse element into Body; the body type below is a partial class
    ''' with its own data-contract namespace.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetSystemAdminsResponse", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As GetSystemAdminsResponseBody
    
    ''' <summary>
    ''' Leaves Body Nothing until it is filled.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps an existing response body.
    ''' </summary>
    Public Sub New(ByVal Body As GetSystemAdminsResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.plugin-platform.example")>  _
Partial Public Class GetSystemAdminsResponseBody
    
    '''<summary>
    '''Optional field
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public GetSystemAdminsResult As ArrayOfLong
    
    ''' <summary>
    ''' Leaves GetSystemAdminsResult Nothing; because the class is Partial, other declarations of it
    ''' may add further members.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Sets the ArrayOfLong result by reference.
    ''' </summary>
    Public Sub New(ByVal GetSystemAdminsResult As ArrayOfLong)
        MyBase.New
        Me.GetSystemAdminsResult = GetSystemAdminsResult
    End Sub
End Class

''' <summary>
''' Request wrapper for GetSpaceGroups, sent as the GetSpaceGroups element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetSpaceGroupsRequest
    
    ''' <summary>
    ''' Element name GetSpaceGroups must match the operation.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetSpaceGroups", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As GetSpaceGroupsRequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps a body holding plGuid and WID.
    ''' </summary>
    Public Sub New(ByVal Body As GetSpaceGroupsRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Arguments for GetSpaceGroups: plGuid and the Long WID, laid out the same way as
''' GetSpaceAdminsRequestBody.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ZendaVex.com")>  _
Public Class GetSpaceGroupsRequestBody
    
    ''' <summary>
    ''' Dropped from the XML when Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    ''' <summary>
    ''' Always sent, so WID 0 reaches the service as 0.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public WID As Long
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Example: New("g", 3) writes plGuid then WID 3.
    ''' </summary>
    Public Sub New(ByVal plGuid As String, ByVal WID As Long)
        MyBase.New
        Me.plGuid = plGuid
        Me.WID = WID
    End Sub
End Class

''' <summary>
''' Response wrapper for GetSpaceGroups.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetSpaceGroupsResponse
    
    ''' <summary>
    ''' Filled from the GetSpaceGroupsResponse element.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetSpaceGroupsResponse", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As GetSpaceGroupsResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps an existing body.
    ''' </summary>
    Public Sub New(ByVal Body As GetSpaceGroupsResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.plugin-platform.example")>  _
Partial Public Class GetSpaceGroupsResponseBody
    
    '''<summary>
    '''Optional field
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public GetSpaceGroupsResult As ArrayOfLong
    
    ''' <summary>
    ''' Partial class, so the parameterless constructor here is the one the declarations shown
    ''' provide; the result stays Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the ArrayOfLong result reference.
    ''' </summary>
    Public Sub New(ByVal GetSpaceGroupsResult As ArrayOfLong)
        MyBase.New
        Me.GetSpaceGroupsResult = GetSpaceGroupsResult
    End Sub
End Class

''' <summary>
''' Request wrapper for GetMyGroups, sent as the GetMyGroups element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetMyGroupsRequest
    
    ''' <summary>
    ''' Name ties the body to the GetMyGroups operation.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetMyGroups", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As GetMyGroupsRequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps a body holding only plGuid.
    ''' </summary>
    Public Sub New(ByVal Body As GetMyGroupsRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' GetMyGroups takes only plGuid; no user identifier appears in the body.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ZendaVex.com")>  _
Public Class GetMyGroupsRequestBody
    
    ''' <summary>
    ''' A Nothing plGuid leaves the GetMyGroups element empty.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Sets the single argument.
    ''' </summary>
    Public Sub New(ByVal plGuid As String)
        MyBase.New
        Me.plGuid = plGuid
    End Sub
End Class

''' <summary>
''' Response wrapper for GetMyGroups.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetMyGroupsResponse
    
    ''' <summary>
    ''' Read from the GetMyGroupsResponse element.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetMyGroupsResponse", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As GetMyGroupsResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps an existing body.
    ''' </summary>
    Public Sub New(ByVal Body As GetMyGroupsResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Carries the GetMyGroups result as an ArrayOfLong.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ZendaVex.com")>  _
Public Class GetMyGroupsResponseBody
    
    ''' <summary>
    ''' Absent in the reply means Nothing here, not an empty collection.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public GetMyGroupsResult As ArrayOfLong
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the given reference.
    ''' </summary>
    Public Sub New(ByVal GetMyGroupsResult As ArrayOfLong)
        MyBase.New
        Me.GetMyGroupsResult = GetMyGroupsResult
    End Sub
End Class

''' <summary>
''' Request wrapper for GetMyPermissionMap, sent as the GetMyPermissionMap element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetMyPermissionMapRequest
    
    ''' <summary>
    ''' Name must match GetMyPermissionMap on the service.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetMyPermissionMap", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As GetMyPermissionMapRequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps a body holding plGuid and UId.
    ''' </summary>
    Public Sub New(ByVal Body As GetMyPermissionMapRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Arguments for GetMyPermissionMap: plGuid and a Long UId.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ZendaVex.com")>  _
Public Class GetMyPermissionMapRequestBody
    
    ''' <summary>
    ''' Sent first and only when not Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    ''' <summary>
    ''' UId is always written, even when 0.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public UId As Long
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Example: New("g", 42) serializes plGuid "g" then UId 42.
    ''' </summary>
    Public Sub New(ByVal plGuid As String, ByVal UId As Long)
        MyBase.New
        Me.plGuid = plGuid
        Me.UId = UId
    End Sub
End Class

''' <summary>
''' Response wrapper for GetMyPermissionMap.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetMyPermissionMapResponse
    
    ''' <summary>
    ''' Filled from the GetMyPermissionMapResponse element.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetMyPermissionMapResponse", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As GetMyPermissionMapResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps an existing body.
    ''' </summary>
    Public Sub New(ByVal Body As GetMyPermissionMapResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Carries the permission map for the requested UId as an ArrayOfLong.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ZendaVex.com")>  _
Public Class GetMyPermissionMapResponseBody
    
    ''' <summary>
    ''' Omitted when Nothing; a reply without it leaves the field Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public GetMyPermissionMapResult As ArrayOfLong
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the result reference.
    ''' </summary>
    Public Sub New(ByVal GetMyPermissionMapResult As ArrayOfLong)
        MyBase.New
        Me.GetMyPermissionMapResult = GetMyPermissionMapResult
    End Sub
End Class

''' <summary>
''' Request wrapper for GetGroupPermissionMap, sent as the GetGroupPermissionMap element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetGroupPermissionMapRequest
    
    ''' <summary>
    ''' Name ties the body to the GetGroupPermissionMap operation.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetGroupPermissionMap", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As GetGroupPermissionMapRequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps a body holding plGuid and GroupID.
    ''' </summary>
    Public Sub New(ByVal Body As GetGroupPermissionMapRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Arguments for GetGroupPermissionMap: plGuid and a Long GroupID, the same layout as
''' GetGroupNameRequestBody.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ZendaVex.com")>  _
Public Class GetGroupPermissionMapRequestBody
    
    ''' <summary>
    ''' Order 0, so it comes before GroupID.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    ''' <summary>
    ''' Always serialized, so GroupID 0 is sent explicitly.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public GroupID As Long
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Example: New("g", 9) writes plGuid then GroupID 9.
    ''' </summary>
    Public Sub New(ByVal plGuid As String, ByVal GroupID As Long)
        MyBase.New
        Me.plGuid = plGuid
        Me.GroupID = GroupID
    End Sub
End Class

''' <summary>
''' Response wrapper for GetGroupPermissionMap.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetGroupPermissionMapResponse
    
    ''' <summary>
    ''' Read from the GetGroupPermissionMapResponse element.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetGroupPermissionMapResponse", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As GetGroupPermissionMapResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps an existing body.
    ''' </summary>
    Public Sub New(ByVal Body As GetGroupPermissionMapResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Carries the group's permission map as an ArrayOfLong.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ZendaVex.com")>  _
Public Class GetGroupPermissionMapResponseBody
    
    ''' <summary>
    ''' Nothing when the reply leaves the element out.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public GetGroupPermissionMapResult As ArrayOfLong
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the result reference.
    ''' </summary>
    Public Sub New(ByVal GetGroupPermissionMapResult As ArrayOfLong)
        MyBase.New
        Me.GetGroupPermissionMapResult = GetGroupPermissionMapResult
    End Sub
End Class

''' <summary>
''' Request wrapper for GetSystemOnlineUsers, sent as the GetSystemOnlineUsers element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetSystemOnlineUsersRequest
    
    ''' <summary>
    ''' Name must stay GetSystemOnlineUsers to match the operation.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetSystemOnlineUsers", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As GetSystemOnlineUsersRequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps a body holding only plGuid.
    ''' </summary>
    Public Sub New(ByVal Body As GetSystemOnlineUsersRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' GetSystemOnlineUsers takes only plGuid.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ZendaVex.com")>  _
Public Class GetSystemOnlineUsersRequestBody
    
    ''' <summary>
    ''' When Nothing, the request element carries no children.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Sets the single argument.
    ''' </summary>
    Public Sub New(ByVal plGuid As String)
        MyBase.New
        Me.plGuid = plGuid
    End Sub
End Class

''' <summary>
''' Response wrapper for GetSystemOnlineUsers.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetSystemOnlineUsersResponse
    
    ''' <summary>
    ''' Filled from the GetSystemOnlineUsersResponse element.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetSystemOnlineUsersResponse", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As GetSystemOnlineUsersResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps an existing body.
    ''' </summary>
    Public Sub New(ByVal Body As GetSystemOnlineUsersResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.plugin-platform.example")>  _
Partial Public Class GetSystemOnlineUsersResponseBody
    
    '''<summary>
    '''Optional field
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public GetSystemOnlineUsersResult As ArrayOfLong
    
    ''' <summary>
    ''' Leaves the ArrayOfLong result Nothing until it is set.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the result reference.
    ''' </summary>
    Public Sub New(ByVal GetSystemOnlineUsersResult As ArrayOfLong)
        MyBase.New
        Me.GetSystemOnlineUsersResult = GetSystemOnlineUsersResult
    End Sub
End Class

''' <summary>
''' Request wrapper for GetSpaceOnlineUsers, sent as the GetSpaceOnlineUsers element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetSpaceOnlineUsersRequest
    
    ''' <summary>
    ''' Name ties the body to GetSpaceOnlineUsers.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetSpaceOnlineUsers", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As GetSpaceOnlineUsersRequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps a body holding plGuid and UserId.
    ''' </summary>
    Public Sub New(ByVal Body As GetSpaceOnlineUsersRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Arguments for GetSpaceOnlineUsers: plGuid and a Long UserId, not a space identifier such as WID.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ZendaVex.com")>  _
Public Class GetSpaceOnlineUsersRequestBody
    
    ''' <summary>
    ''' Sent first; dropped when Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    ''' <summary>
    ''' UserId is always written, so 0 is sent as a real value.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public UserId As Long
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Example: New("g", 5) writes plGuid then UserId 5.
    ''' </summary>
    Public Sub New(ByVal plGuid As String, ByVal UserId As Long)
        MyBase.New
        Me.plGuid = plGuid
        Me.UserId = UserId
    End Sub
End Class

''' <summary>
''' Response wrapper for GetSpaceOnlineUsers.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetSpaceOnlineUsersResponse
    
    ''' <summary>
    ''' Read from the GetSpaceOnlineUsersResponse element.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetSpaceOnlineUsersResponse", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As GetSpaceOnlineUsersResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps an existing body.
    ''' </summary>
    Public Sub New(ByVal Body As GetSpaceOnlineUsersResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.plugin-platform.example")>  _
Partial Public Class GetSpaceOnlineUsersResponseBody
    
    '''<summary>
    '''Optional field
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public GetSpaceOnlineUsersResult As ArrayOfLong
    
    ''' <summary>
    ''' Leaves the result Nothing until it is set.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the ArrayOfLong result reference.
    ''' </summary>
    Public Sub New(ByVal GetSpaceOnlineUsersResult As ArrayOfLong)
        MyBase.New
        Me.GetSpaceOnlineUsersResult = GetSpaceOnlineUsersResult
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class GetActiveSpaceGismosRequest
    
    ''' <summary>
    ''' Named arguments may appear in any order, so listing Namespace before Name gives the same
    ''' element as in the other wrappers; the element is GetActiveSpaceGismos.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.plugin-platform.example", Name:="GetActiveSpaceGismos", Order:=0)>  _
    Public Body As GetActiveSpaceGismosRequestBody
    
    ''' <summary>
    ''' Leaves Body Nothing; a body must be set before sending.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps a body holding only plGuid.
    ''' </summary>
    Public Sub New(ByVal Body As GetActiveSpaceGismosRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.plugin-platform.example")>  _
Partial Public Class GetActiveSpaceGismosRequestBody
    
    '''<summary>
    '''Optional field
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    ''' <summary>
    ''' The body carries only plGuid, so no space identifier is sent with GetActiveSpaceGismos.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Sets the single argument.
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
Partial Public Class GetActiveSpaceGismosResponse
    
    ''' <summary>
    ''' Filled from the GetActiveSpaceGismosResponse element.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.plugin-platform.example", Name:="GetActiveSpaceGismosResponse", Order:=0)>  _
    Public Body As GetActiveSpaceGismosResponseBody
    
    ''' <summary>
    ''' Leaves Body Nothing until a reply is read.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps an existing body.
    ''' </summary>
    Public Sub New(ByVal Body As GetActiveSpaceGismosResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.plugin-platform.example")>  _
Partial Public Class GetActiveSpaceGismosResponseBody
    
    '''<summary>
    '''Optional field
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public GetActiveSpaceGismosResult As ArrayOfLong
    
    ''' <summary>
    ''' Leaves the ArrayOfLong result Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the result reference.
    ''' </summary>
    Public Sub New(ByVal GetActiveSpaceGismosResult As ArrayOfLong)
        MyBase.New
        Me.GetActiveSpaceGismosResult = GetActiveSpaceGismosResult
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class GetWorkshopImagesPathRequest
    
    ''' <summary>
    ''' Sends the body as the GetWorkshopImagesPath element.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.plugin-platform.example", Name:="GetWorkshopImagesPath", Order:=0)>  _
    Public Body As GetWorkshopImagesPathRequestBody
    
    ''' <summary>
    ''' Body stays Nothing until it is assigned.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps a body holding plGuid and WorkshopGUID.
    ''' </summary>
    Public Sub New(ByVal Body As GetWorkshopImagesPathRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.plugin-platform.example")>  _
Partial Public Class GetWorkshopImagesPathRequestBody
    
    '''<summary>
    '''Optional field
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    '''<summary>
    '''Optional field
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
    Public WorkshopGUID As String
    
    ''' <summary>
    ''' Both fields are Strings with EmitDefaultValue false, so either one can be left out of the
    ''' XML on its own; a body built this way sends an empty element.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Example: New("g", Nothing) sends plGuid only, while New(Nothing, "w") sends only
    ''' WorkshopGUID, and the order stays plGuid then WorkshopGUID.
    ''' </summary>
    Public Sub New(ByVal plGuid As String, ByVal WorkshopGUID As String)
        MyBase.New
        Me.plGuid = plGuid
        Me.WorkshopGUID = WorkshopGUID
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class GetWorkshopImagesPathResponse
    
    ''' <summary>
    ''' Read from the GetWorkshopImagesPathResponse element.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.plugin-platform.example", Name:="GetWorkshopImagesPathResponse", Order:=0)>  _
    Public Body As GetWorkshopImagesPathResponseBody
    
    ''' <summary>
    ''' Leaves Body Nothing until a reply is read.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps an existing body.
    ''' </summary>
    Public Sub New(ByVal Body As GetWorkshopImagesPathResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.plugin-platform.example")>  _
Partial Public Class GetWorkshopImagesPathResponseBody
    
    '''<summary>
    '''Optional field
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public GetWorkshopImagesPathResult As String
    
    ''' <summary>
    ''' The result is a single String path rather than an array, and it stays Nothing when the reply
    ''' leaves the element out.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the given path string as the result.
    ''' </summary>
    Public Sub New(ByVal GetWorkshopImagesPathResult As String)
        MyBase.New
        Me.GetWorkshopImagesPathResult = GetWorkshopImagesPathResult
    End Sub
End Class
