' Defines the SOAP messages a WCF client exchanges with a plugin web service. For most operations
' there is an outer message class and an inner body class. The outer class holds a single Body
' field, and because the message contract is unwrapped, that body is written straight under the
' SOAP body as the element named in MessageBodyMemberAttribute, in the service namespace. The
' inner body classes are data contracts whose fields go out in their Order values. String and
' array fields are left out when Nothing, while Long, Integer and Boolean fields are always
' written. A caller builds a body, wraps it in the request class, and reads the reply's Body
' field, and no class validates what it holds.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.Xml.Serialization


''' <summary>
''' Reply message for DeletePluginPermissionID. With IsWrapped false no extra wrapper element is
''' added, so the Body appears directly as the DeletePluginPermissionIDResponse element, and that
''' Name must match the service's reply element for the body to be read.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class DeletePluginPermissionIDResponse
    
    '''<remarks/>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="DeletePluginPermissionIDResponse", [Namespace]:="http://www.platform-vendor.example", Order:=0)>  _
    Public Body As PluginWebService.PluginService.DeletePluginPermissionIDResponseBody
    
    ''' <summary>
    ''' Leaves Body as Nothing, so any code reading Body from an instance built this way must check
    ''' for Nothing first.
    ''' </summary>
    Public Sub New()
        ' Only the Object constructor runs here, and no field gets a value other than its type
        ' default.
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the given body reference without copying or checking it, so passing Nothing gives the
    ''' same state as the parameterless constructor.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.DeletePluginPermissionIDResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class CheckPluginPermissionRequest
    
    '''<remarks/>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="CheckPluginPermission", [Namespace]:="http://www.platform-vendor.example", Order:=0)>  _
    Public Body As PluginWebService.PluginService.CheckPluginPermissionRequestBody
    
    ''' <summary>
    ''' Request message for CheckPluginPermission, starting with Body as Nothing; a body must be
    ''' assigned before the request is sent.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Keeps a reference to the caller's body, so changes made to its plGuid or Permission_Name
    ''' after wrapping but before the call are what get sent.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.CheckPluginPermissionRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.platform-vendor.example")>  _
Public Class CheckPluginPermissionRequestBody
    
    '''<remarks/>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    '''<remarks/>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
    Public Permission_Name As String
    
    ''' <summary>
    ''' Both strings start as Nothing, and because each is marked EmitDefaultValue false,
    ''' serializing this instance as is writes an element with no children.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Fields are written plGuid first (Order 0), then Permission_Name (Order 1). For example,
    ''' New("abc", Nothing) writes only the plGuid element, because a Nothing string is skipped.
    ''' </summary>
    Public Sub New(ByVal plGuid As String, ByVal Permission_Name As String)
        MyBase.New
        Me.plGuid = plGuid
        Me.Permission_Name = Permission_Name
    End Sub
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class CheckPluginPermissionResponse
    
    '''<remarks/>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="CheckPluginPermissionResponse", [Namespace]:="http://www.platform-vendor.example", Order:=0)>  _
    Public Body As PluginWebService.PluginService.CheckPluginPermissionResponseBody
    
    ''' <summary>
    ''' Reply for CheckPluginPermission. Its Body is read from the CheckPluginPermissionResponse
    ''' element under the SOAP body.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns the body reference directly; the Boolean outcome is read through
    ''' Body.CheckPluginPermissionResult.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.CheckPluginPermissionResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.platform-vendor.example")>  _
Public Class CheckPluginPermissionResponseBody
    
    '''<remarks/>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
    Public CheckPluginPermissionResult As Boolean
    
    ''' <summary>
    ''' CheckPluginPermissionResult starts False. If the reply lacks that element the field also
    ''' stays False, so a False value alone does not show the service answered no.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' The Boolean is always written, even when False, because its DataMember does not set
    ''' EmitDefaultValue false.
    ''' </summary>
    Public Sub New(ByVal CheckPluginPermissionResult As Boolean)
        MyBase.New
        Me.CheckPluginPermissionResult = CheckPluginPermissionResult
    End Sub
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class HasContainerPermissionRequest
    
    '''<remarks/>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="HasContainerPermission", [Namespace]:="http://www.platform-vendor.example", Order:=0)>  _
    Public Body As PluginWebService.PluginService.HasContainerPermissionRequestBody
    
    ''' <summary>
    ''' Request message for HasContainerPermission, with Body unset until assigned.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps the given body by reference; it is carried as the HasContainerPermission element.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.HasContainerPermissionRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.platform-vendor.example")>  _
Public Class HasContainerPermissionRequestBody
    
    '''<remarks/>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    '''<remarks/>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public RecordID As Long
    
    '''<remarks/>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
    Public TableName As String
    
    '''<remarks/>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
    Public PermissionID As String
    
    ''' <summary>
    ''' RecordID is a Long that starts at 0 and is always written. The three string fields start as
    ''' Nothing and are skipped on the wire while they stay Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wire order is plGuid, RecordID, TableName, PermissionID. Example: New("g", 42, Nothing, "P")
    ''' writes plGuid, RecordID = 42 and PermissionID, but no TableName element. PermissionID is a
    ''' String here, not a number.
    ''' </summary>
    Public Sub New(ByVal plGuid As String, ByVal RecordID As Long, ByVal TableName As String, ByVal PermissionID As String)
        MyBase.New
        Me.plGuid = plGuid
        Me.RecordID = RecordID
        Me.TableName = TableName
        Me.PermissionID = PermissionID
    End Sub
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class HasContainerPermissionResponse
    
    '''<remarks/>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="HasContainerPermissionResponse", [Namespace]:="http://www.platform-vendor.example", Order:=0)>  _
    Public Body As PluginWebService.PluginService.HasContainerPermissionResponseBody
    
    ''' <summary>
    ''' Reply for HasContainerPermission. Body starts as Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the reply body reference as given.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.HasContainerPermissionResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetPluginIDByAttachmentIDRequest
    
    '''<remarks/>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetPluginIDByAttachmentID", [Namespace]:="http://www.platform-vendor.example", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetPluginIDByAttachmentIDRequestBody
    
    ''' <summary>
    ''' Request message for GetPluginIDByAttachmentID, with an empty Body until one is assigned.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps a body that carries plGuid and Attachment_ID; the reference is kept, not copied.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetPluginIDByAttachmentIDRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.platform-vendor.example")>  _
Public Class GetPluginIDByAttachmentIDRequestBody
    
    '''<remarks/>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    '''<remarks/>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public Attachment_ID As Long
    
    ''' <summary>
    ''' No DataMember sets a Name, so element names are the field names. Renaming Attachment_ID or
    ''' plGuid would change the XML and break matching with the service.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Writes plGuid (when not Nothing), then Attachment_ID. Attachment_ID is always written, so
    ''' New(Nothing, 0) still sends an Attachment_ID element with 0.
    ''' </summary>
    Public Sub New(ByVal plGuid As String, ByVal Attachment_ID As Long)
        MyBase.New
        Me.plGuid = plGuid
        Me.Attachment_ID = Attachment_ID
    End Sub
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetPluginIDByAttachmentIDResponse
    
    '''<remarks/>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetPluginIDByAttachmentIDResponse", [Namespace]:="http://www.platform-vendor.example", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetPluginIDByAttachmentIDResponseBody
    
    ''' <summary>
    ''' Reply for GetPluginIDByAttachmentID. Body is filled from the
    ''' GetPluginIDByAttachmentIDResponse element.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Keeps the given body reference unchanged.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetPluginIDByAttachmentIDResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.platform-vendor.example")>  _
Public Class GetPluginIDByAttachmentIDResponseBody
    
    '''<remarks/>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
    Public GetPluginIDByAttachmentIDResult As Long
    
    ''' <summary>
    ''' The Long result starts at 0 and remains 0 when the reply has no result element, which makes
    ''' that case look the same as a real 0.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' The result is always serialized, including 0, because EmitDefaultValue is left at its
    ''' default.
    ''' </summary>
    Public Sub New(ByVal GetPluginIDByAttachmentIDResult As Long)
        MyBase.New
        Me.GetPluginIDByAttachmentIDResult = GetPluginIDByAttachmentIDResult
    End Sub
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.platform-vendor.example")>  _
Public Class GetPluginVersionByAttachmentIDRequestBody
    
    '''<remarks/>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    '''<remarks/>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public Attachment_ID As Long
    
    ''' <summary>
    ''' Has the same field names, types and order as GetPluginIDByAttachmentIDRequestBody, but it is
    ''' a separate class, so instances of one cannot be passed where the other is expected.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Example: New("g", 7) writes plGuid "g", then Attachment_ID 7, in that order.
    ''' </summary>
    Public Sub New(ByVal plGuid As String, ByVal Attachment_ID As Long)
        MyBase.New
        Me.plGuid = plGuid
        Me.Attachment_ID = Attachment_ID
    End Sub
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetPluginVersionByAttachmentIDResponse
    
    '''<remarks/>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetPluginVersionByAttachmentIDResponse", [Namespace]:="http://www.platform-vendor.example", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetPluginVersionByAttachmentIDResponseBody
    
    ''' <summary>
    ''' Reply for GetPluginVersionByAttachmentID. Body stays Nothing until assigned.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns the reply body reference directly, with no null check.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetPluginVersionByAttachmentIDResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.platform-vendor.example")>  _
Public Class GetPluginVersionByAttachmentIDResponseBody
    
    '''<remarks/>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
    Public GetPluginVersionByAttachmentIDResult As Integer
    
    ''' <summary>
    ''' Unlike the Long results of the ID lookup, this result is an Integer, and it defaults to 0
    ''' when absent.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' The Integer is always written, even when 0.
    ''' </summary>
    Public Sub New(ByVal GetPluginVersionByAttachmentIDResult As Integer)
        MyBase.New
        Me.GetPluginVersionByAttachmentIDResult = GetPluginVersionByAttachmentIDResult
    End Sub
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetPluginNameByAttachmentIDRequest
    
    '''<remarks/>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetPluginNameByAttachmentID", [Namespace]:="http://www.platform-vendor.example", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetPluginNameByAttachmentIDRequestBody
    
    ''' <summary>
    ''' Request message for GetPluginNameByAttachmentID. Body starts as Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps the body by reference under the GetPluginNameByAttachmentID element.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetPluginNameByAttachmentIDRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.platform-vendor.example")>  _
Public Class GetPluginNameByAttachmentIDRequestBody
    
    '''<remarks/>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    '''<remarks/>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public AttachmentID As Long
    
    ''' <summary>
    ''' This field is spelled AttachmentID, without the underscore used by the other two attachment
    ''' lookups, so its XML element name differs from theirs.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Example: New("g", 5) writes plGuid and then an AttachmentID element holding 5.
    ''' </summary>
    Public Sub New(ByVal plGuid As String, ByVal AttachmentID As Long)
        MyBase.New
        Me.plGuid = plGuid
        Me.AttachmentID = AttachmentID
    End Sub
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetPluginNameByAttachmentIDResponse
    
    '''<remarks/>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetPluginNameByAttachmentIDResponse", [Namespace]:="http://www.platform-vendor.example", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetPluginNameByAttachmentIDResponseBody
    
    ''' <summary>
    ''' Reply for GetPluginNameByAttachmentID. Body is read from the matching response element.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the reply body reference as given.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetPluginNameByAttachmentIDResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.platform-vendor.example")>  _
Public Class GetPluginNameByAttachmentIDResponseBody
    
    '''<remarks/>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public GetPluginNameByAttachmentIDResult As String
    
    ''' <summary>
    ''' The String result is skipped on the wire when Nothing, and it stays Nothing when the reply
    ''' lacks it, so callers should expect Nothing as well as text.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns the name as is, with no trimming or null check.
    ''' </summary>
    Public Sub New(ByVal GetPluginNameByAttachmentIDResult As String)
        MyBase.New
        Me.GetPluginNameByAttachmentIDResult = GetPluginNameByAttachmentIDResult
    End Sub
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetTHDbStuctRequest
    
    '''<remarks/>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetTHDbStuct", [Namespace]:="http://www.platform-vendor.example", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetTHDbStuctRequestBody
    
    ''' <summary>
    ''' Request message for GetTHDbStuct, sent as the GetTHDbStuct element once Body is assigned.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Keeps a reference to the given request body.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetTHDbStuctRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetTHDbStuctResponse
    
    '''<remarks/>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetTHDbStuctResponse", [Namespace]:="http://www.platform-vendor.example", Order:=0)>  _
    Public Body As PluginWebService.PluginService.GetTHDbStuctResponseBody
    
    ''' <summary>
    ''' Reply for GetTHDbStuct. Body starts as Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns the reply body, whose result is a byte array.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.GetTHDbStuctResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.platform-vendor.example")>  _
Public Class GetTHDbStuctResponseBody
    
    '''<remarks/>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public GetTHDbStuctResult() As Byte
    
    ''' <summary>
    ''' The Byte array result is skipped when Nothing, and the data contract serializer carries byte
    ''' arrays as base64 text. An absent element leaves the field Nothing rather than an empty
    ''' array.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the array reference, not a copy, so later changes to the caller's array show through
    ''' this field.
    ''' </summary>
    Public Sub New(ByVal GetTHDbStuctResult() As Byte)
        MyBase.New
        Me.GetTHDbStuctResult = GetTHDbStuctResult
    End Sub
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class QueryPluginDataRequest
    
    '''<remarks/>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="QueryPluginData", [Namespace]:="http://www.platform-vendor.example", Order:=0)>  _
    Public Body As PluginWebService.PluginService.QueryPluginDataRequestBody
    
    ''' <summary>
    ''' Request message for QueryPluginData. Body must be set before sending.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps the query body by reference under the QueryPluginData element.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.QueryPluginDataRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.platform-vendor.example")>  _
Public Class QueryPluginDataRequestBody
    
    '''<remarks/>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    '''<remarks/>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
    Public QueryData() As Byte
    
    '''<remarks/>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
    Public ContainerFilterData() As Byte
    
    ''' <summary>
    ''' Both byte array fields start as Nothing and are left out of the XML while they stay Nothing.
    ''' When set, they are sent as base64.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wire order is plGuid, QueryData, ContainerFilterData. Example: New("g", q, Nothing) sends
    ''' plGuid and QueryData only. Both arrays are kept by reference, so changing them before the
    ''' call changes what is sent.
    ''' </summary>
    Public Sub New(ByVal plGuid As String, ByVal QueryData() As Byte, ByVal ContainerFilterData() As Byte)
        MyBase.New
        Me.plGuid = plGuid
        Me.QueryData = QueryData
        Me.ContainerFilterData = ContainerFilterData
    End Sub
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class QueryPluginDataResponse
    
    '''<remarks/>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="QueryPluginDataResponse", [Namespace]:="http://www.platform-vendor.example", Order:=0)>  _
    Public Body As PluginWebService.PluginService.QueryPluginDataResponseBody
    
    ''' <summary>
    ''' Reply for QueryPluginData. Body starts as Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the reply body reference as given.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.QueryPluginDataResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.platform-vendor.example")>  _
Public Class QueryPluginDataResponseBody
    
    '''<remarks/>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public QueryPluginDataResult As String
    
    ''' <summary>
    ''' The String result is skipped when Nothing and stays Nothing if the reply omits it.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns the result string without checking it.
    ''' </summary>
    Public Sub New(ByVal QueryPluginDataResult As String)
        MyBase.New
        Me.QueryPluginDataResult = QueryPluginDataResult
    End Sub
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class DeleteMainContainerRequest
    
    '''<remarks/>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="DeleteMainContainer", [Namespace]:="http://www.platform-vendor.example", Order:=0)>  _
    Public Body As PluginWebService.PluginService.DeleteMainContainerRequestBody
    
    ''' <summary>
    ''' Request message for DeleteMainContainer. Body starts as Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps the given body by reference under the DeleteMainContainer element.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.DeleteMainContainerRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.platform-vendor.example")>  _
Public Class DeleteMainContainerRequestBody
    
    '''<remarks/>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    '''<remarks/>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public RecordID As Long
    
    '''<remarks/>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
    Public TableName As String
    
    ''' <summary>
    ''' Has the first three fields of HasContainerPermissionRequestBody, in the same order, but no
    ''' PermissionID. RecordID defaults to 0 and is always written.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Example: New("g", 9, "T") writes plGuid, RecordID = 9 and TableName, in that order. A
    ''' Nothing TableName would be left out.
    ''' </summary>
    Public Sub New(ByVal plGuid As String, ByVal RecordID As Long, ByVal TableName As String)
        MyBase.New
        Me.plGuid = plGuid
        Me.RecordID = RecordID
        Me.TableName = TableName
    End Sub
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class DeleteMainContainerResponse
    
    '''<remarks/>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="DeleteMainContainerResponse", [Namespace]:="http://www.platform-vendor.example", Order:=0)>  _
    Public Body As PluginWebService.PluginService.DeleteMainContainerResponseBody
    
    ''' <summary>
    ''' Reply for DeleteMainContainer. Body is read from the DeleteMainContainerResponse element.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the reply body reference directly.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.DeleteMainContainerResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.platform-vendor.example")>  _
Public Class RaiseContainerErrorRequestBody
    
    '''<remarks/>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    '''<remarks/>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
    Public errString As String
    
    ''' <summary>
    ''' Both strings start as Nothing and are skipped on the wire while unset, so an instance left
    ''' this way sends no plGuid or errString.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Writes plGuid (Order 0) before errString (Order 1), each only when not Nothing.
    ''' </summary>
    Public Sub New(ByVal plGuid As String, ByVal errString As String)
        MyBase.New
        Me.plGuid = plGuid
        Me.errString = errString
    End Sub
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.platform-vendor.example")>  _
Public Class RaiseContainerErrorResponseBody
    
    '''<remarks/>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
    Public RaiseContainerErrorResult As Boolean
    
    ''' <summary>
    ''' The Boolean result starts False and stays False if the reply omits the element.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' The Boolean is always written, even when False.
    ''' </summary>
    Public Sub New(ByVal RaiseContainerErrorResult As Boolean)
        MyBase.New
        Me.RaiseContainerErrorResult = RaiseContainerErrorResult
    End Sub
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class PermanentDeleteMainContainerRequest
    
    '''<remarks/>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="PermanentDeleteMainContainer", [Namespace]:="http://www.platform-vendor.example", Order:=0)>  _
    Public Body As PluginWebService.PluginService.PermanentDeleteMainContainerRequestBody
    
    ''' <summary>
    ''' Request message for PermanentDeleteMainContainer. Body starts as Nothing and must be
    ''' assigned before sending.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps the given body by reference, to be sent as the PermanentDeleteMainContainer element.
    ''' </summary>
    Public Sub New(ByVal Body As PluginWebService.PluginService.PermanentDeleteMainContainerRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class
