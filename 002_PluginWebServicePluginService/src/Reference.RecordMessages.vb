' Defines the SOAP message shapes for a set of service operations, plus one standalone user
' record. Each operation has a request class and a response class. Both are unwrapped message
' contracts holding a single Body field, and the Name and Namespace on that field set the element
' that stands for the operation. Each Body is a data-contract class whose public fields become
' child elements in the order their Order values give, and EmitDefaultValue decides which empty
' values are left out of the XML. A caller builds a body, hands it to the request's constructor,
' and reads the result field from the response's Body. THUserData is a data contract that raises
' PropertyChanged from its setters and keeps unknown XML elements so it can write them back out.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization


''' <summary>
''' Marked both as a data contract and as Serializable, so it can be written by
''' DataContractSerializer or by the classic runtime formatters. The NonSerialized and OptionalField
''' markings below only affect the runtime formatters. The DataMember attributes only affect the
''' data-contract path.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="THUserData", [Namespace]:="http://www.ZendaVex.example"),  _
 System.SerializableAttribute()>  _
Public Class THUserData
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Holds any elements read from the XML that have no matching member here, so they are written
    ''' back out when this instance is serialized again. Runtime formatters skip this field because
    ''' of the NonSerialized mark.
    ''' </summary>
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    ''' <summary>
    ''' Unlike the three string fields, this one has no OptionalField mark, so the runtime
    ''' formatters treat it as expected when reading a stream.
    ''' </summary>
    Private UserIDField As Long
    
    ''' <summary>
    ''' OptionalField lets a runtime-formatter stream that lacks this field still load; the field is
    ''' then left as Nothing.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private NameField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private FirstNameField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private LastNameField As String
    
    ''' <summary>
    ''' Hidden from property grids; the serializer reads and sets it through the
    ''' IExtensibleDataObject interface instead.
    ''' </summary>
    <Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set
            Me.extensionDataField = value
        End Set
    End Property
    
    ''' <summary>
    ''' IsRequired makes deserialization fail when the UserID element is absent, rather than quietly
    ''' leaving 0. It has no Order, and unordered members come first, so the element order is
    ''' UserID, Name, FirstName, LastName.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property UserID() As Long
        Get
            Return Me.UserIDField
        End Get
        Set
            ' A Long is compared by value, so setting 42 when the field already holds 42 raises no
            ' event.
            If (Me.UserIDField.Equals(value) <> true) Then
                Me.UserIDField = value
                Me.RaisePropertyChanged("UserID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' With EmitDefaultValue off, a Name that is Nothing is left out of the XML entirely rather
    ''' than written as a nil element. Any non-Nothing string is written.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
    Public Property Name() As String
        Get
            Return Me.NameField
        End Get
        Set
            ' ReferenceEquals compares instances, not text. A different string object with the
            ' same characters counts as a change and raises the event, while Nothing over Nothing
            ' raises none.
            If (Object.ReferenceEquals(Me.NameField, value) <> true) Then
                Me.NameField = value
                Me.RaisePropertyChanged("Name")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Order 2 places FirstName after Name and before LastName; when it is Nothing, it is omitted
    ''' just like Name.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
    Public Property FirstName() As String
        Get
            Return Me.FirstNameField
        End Get
        Set
            ' Same instance test as Name: the event fires for any new string object, even one with
            ' equal contents.
            If (Object.ReferenceEquals(Me.FirstNameField, value) <> true) Then
                Me.FirstNameField = value
                Me.RaisePropertyChanged("FirstName")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Last member in the element order; reading XML that lacks it leaves the field at Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
    Public Property LastName() As String
        Get
            Return Me.LastNameField
        End Get
        Set
            If (Object.ReferenceEquals(Me.LastNameField, value) <> true) Then
                Me.LastNameField = value
                Me.RaisePropertyChanged("LastName")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Raised by each setter only when its value test above detects a change.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' VB's RaiseEvent does nothing when no handler is attached, so the setters work with no
    ''' subscribers. Being Protected, it lets derived classes raise the event for their own
    ''' properties.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' With IsWrapped false, no extra element is made for the message itself. The Body field is written
''' as the direct child of the SOAP body, so the element named by the Body attribute acts as the
''' operation element.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetCompanyNameRequest
    
    ''' <summary>
    ''' The Name and Namespace here, not the field name, decide the XML element. Renaming the field
    ''' leaves the wire format alone, but editing these values changes what the service sees.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetCompanyName", [Namespace]:="http://www.ZendaVex.example", Order:=0)>  _
    Public Body As GetCompanyNameRequestBody
    
    ''' <summary>
    ''' Leaves Body as Nothing; the caller must set Body before the message is sent.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the given body object itself, so later changes to that object are seen through this
    ''' request.
    ''' </summary>
    Public Sub New(ByVal Body As GetCompanyNameRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Its public fields become the child elements of the operation element, in the namespace given
''' here.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ZendaVex.example")>  _
Public Class GetCompanyNameRequestBody
    
    ''' <summary>
    ''' When plGUID is Nothing, EmitDefaultValue false leaves the element out rather than sending a
    ''' nil value.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGUID As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' The one-argument form lets a caller build the body inline when making the request, for
    ''' example New GetCompanyNameRequest(New GetCompanyNameRequestBody(id)).
    ''' </summary>
    Public Sub New(ByVal plGUID As String)
        MyBase.New
        Me.plGUID = plGUID
    End Sub
End Class

''' <summary>
''' The reply is bound by element name and namespace: only a child element called
''' GetCompanyNameResponse in the namespace given on Body is read into Body.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetCompanyNameResponse
    
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetCompanyNameResponse", [Namespace]:="http://www.ZendaVex.example", Order:=0)>  _
    Public Body As GetCompanyNameResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As GetCompanyNameResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' The namespace set on this contract decides the namespace of the result element inside the reply.
''' It is set separately from the request body's namespace, and it must match the reply for the
''' result to bind.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ZendaVex.com")>  _
Public Class GetCompanyNameResponseBody
    
    ''' <summary>
    ''' Stays Nothing when the reply leaves this element out, so callers get Nothing rather than an
    ''' error for a missing result.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public GetCompanyNameResult As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal GetCompanyNameResult As String)
        MyBase.New
        Me.GetCompanyNameResult = GetCompanyNameResult
    End Sub
End Class

''' <summary>
''' Unwrapped message for DeleteRow; the Body field supplies the DeleteRow element in the SOAP body.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class DeleteRowRequest
    
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="DeleteRow", [Namespace]:="http://www.ZendaVex.example", Order:=0)>  _
    Public Body As DeleteRowRequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As DeleteRowRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Five parameters written in Order 0 through 4, so the element sequence is plGuid, TableName,
''' FiledName, RecordID, bSingleItem.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ZendaVex.example")>  _
Public Class DeleteRowRequestBody
    
    ''' <summary>
    ''' String members here are omitted from the XML when Nothing, because EmitDefaultValue is
    ''' false.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
    Public TableName As String
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
    Public FiledName As String
    
    ''' <summary>
    ''' No EmitDefaultValue setting, so this value is always written, even at its default. RecordID
    ''' 0 goes out as 0 rather than being dropped.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
    Public RecordID As Long
    
    ''' <summary>
    ''' Always written as well: a False flag is sent as false, not omitted.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
    Public bSingleItem As Boolean
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Parameter order matches the element order, so a positional call lines up with the Order
    ''' values above.
    ''' </summary>
    Public Sub New(ByVal plGuid As String, ByVal TableName As String, ByVal FiledName As String, ByVal RecordID As Long, ByVal bSingleItem As Boolean)
        MyBase.New
        Me.plGuid = plGuid
        Me.TableName = TableName
        Me.FiledName = FiledName
        Me.RecordID = RecordID
        Me.bSingleItem = bSingleItem
    End Sub
End Class

''' <summary>
''' Reads the DeleteRowResponse element from the SOAP body into Body.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class DeleteRowResponse
    
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="DeleteRowResponse", [Namespace]:="http://www.ZendaVex.example", Order:=0)>  _
    Public Body As DeleteRowResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As DeleteRowResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' The result element's namespace comes from this contract and must match the reply for
''' DeleteRowResult to bind.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ZendaVex.com")>  _
Public Class DeleteRowResponseBody
    
    ''' <summary>
    ''' A Boolean result. If the reply lacks this element, the field stays False, which cannot be
    ''' told apart from an explicit false.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
    Public DeleteRowResult As Boolean
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal DeleteRowResult As Boolean)
        MyBase.New
        Me.DeleteRowResult = DeleteRowResult
    End Sub
End Class

''' <summary>
''' Attribute order on the class makes no difference. Body maps to the GetExternalItemLink element
''' in the namespace given on the field below.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetExternalItemLinkRequest
    
    ''' <summary>
    ''' Name and Namespace together must match the operation element exactly; the namespace here is
    ''' separate from the one the body contract uses for its members.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.vendor-services.example", Name:="GetExternalItemLink", Order:=0)>  _
    Public Body As GetExternalItemLinkRequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As GetExternalItemLinkRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Holds the single dataRequest parameter for GetExternalItemLink.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ZendaVex.example")>  _
Public Class GetExternalItemLinkRequestBody
    
    ''' <summary>
    ''' Left out of the XML when Nothing; otherwise the object is serialized as a nested element
    ''' under its own data contract.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public dataRequest As WSGetItemRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal dataRequest As WSGetItemRequest)
        MyBase.New
        Me.dataRequest = dataRequest
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetExternalItemLinkResponse
    
    ''' <summary>
    ''' Only a GetExternalItemLinkResponse element in this namespace is read into Body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.vendor-services.example", Name:="GetExternalItemLinkResponse", Order:=0)>  _
    Public Body As GetExternalItemLinkResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As GetExternalItemLinkResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ZendaVex.example")>  _
Public Class GetExternalItemLinkResponseBody
    
    ''' <summary>
    ''' The link comes back as a string and stays Nothing when the reply has no such element.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public GetExternalItemLinkResult As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal GetExternalItemLinkResult As String)
        MyBase.New
        Me.GetExternalItemLinkResult = GetExternalItemLinkResult
    End Sub
End Class

''' <summary>
''' The element name is written as SetItemVisibity, and it is matched exactly on the wire, so the
''' spelling in the attribute must stay as the service defines it.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SetItemVisibityRequest
    
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.vendor-services.example", Name:="SetItemVisibity", Order:=0)>  _
    Public Body As SetItemVisibityRequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As SetItemVisibityRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Sends the same item request type as GetExternalItemLink, plus the visibility to apply.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ZendaVex.example")>  _
Public Class SetItemVisibityRequestBody
    
    ''' <summary>
    ''' Omitted when Nothing; ordered before VisibilityType.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public dataRequest As WSGetItemRequest
    
    ''' <summary>
    ''' No EmitDefaultValue setting, so VisibilityType is written even when it holds its default
    ''' value.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public VisibilityType As WSVisibilityType
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Both values go straight into the fields; nothing is checked, so a Nothing dataRequest is
    ''' simply left out when the message is written.
    ''' </summary>
    Public Sub New(ByVal dataRequest As WSGetItemRequest, ByVal VisibilityType As WSVisibilityType)
        MyBase.New
        Me.dataRequest = dataRequest
        Me.VisibilityType = VisibilityType
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SetItemVisibityResponse
    
    ''' <summary>
    ''' The reply is expected under the SetItemVisibityResponse element name.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="SetItemVisibityResponse", [Namespace]:="http://www.ZendaVex.example", Order:=0)>  _
    Public Body As SetItemVisibityResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As SetItemVisibityResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Has no members and no namespace, so the serializer falls back to its default namespace taken
''' from the type's CLR namespace. The reply carries no data, and a normal return is the only sign
''' the call succeeded.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute()>  _
Public Class SetItemVisibityResponseBody
    
    ''' <summary>
    ''' Only constructor; there is nothing to set.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
End Class

''' <summary>
''' Unwrapped message whose Body maps to the GetItemPermissionType element.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetItemPermissionTypeRequest
    
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetItemPermissionType", [Namespace]:="http://www.ZendaVex.example", Order:=0)>  _
    Public Body As GetItemPermissionTypeRequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As GetItemPermissionTypeRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Takes a permission-specific item request, a different type from the one SetItemVisibity and
''' GetExternalItemLink use.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ZendaVex.example")>  _
Public Class GetItemPermissionTypeRequestBody
    
    ''' <summary>
    ''' Left out when Nothing; it is the only parameter of this operation.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public dataRequest As WSGetItemRequestPermission
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal dataRequest As WSGetItemRequestPermission)
        MyBase.New
        Me.dataRequest = dataRequest
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetItemPermissionTypeResponse
    
    ''' <summary>
    ''' Only a GetItemPermissionTypeResponse element is read into Body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetItemPermissionTypeResponse", [Namespace]:="http://www.ZendaVex.example", Order:=0)>  _
    Public Body As GetItemPermissionTypeResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As GetItemPermissionTypeResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ZendaVex.example")>  _
Public Class GetItemPermissionTypeResponseBody
    
    ''' <summary>
    ''' Its result type is the same as the VisibilityType parameter of SetItemPermissionType, so a
    ''' value read here can be sent back unchanged. It is always written, and a missing element
    ''' leaves it at its default.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
    Public GetItemPermissionTypeResult As WSVisibilityType
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal GetItemPermissionTypeResult As WSVisibilityType)
        MyBase.New
        Me.GetItemPermissionTypeResult = GetItemPermissionTypeResult
    End Sub
End Class

''' <summary>
''' Unwrapped message whose Body maps to the SetItemPermissionType element.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SetItemPermissionTypeRequest
    
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="SetItemPermissionType", [Namespace]:="http://www.ZendaVex.example", Order:=0)>  _
    Public Body As SetItemPermissionTypeRequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As SetItemPermissionTypeRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Pairs the permission request with the VisibilityType to store; this mirrors the shape of
''' SetItemVisibityRequestBody, but with the permission request type.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ZendaVex.example")>  _
Public Class SetItemPermissionTypeRequestBody
    
    ''' <summary>
    ''' Omitted when Nothing; written first, at Order 0.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public dataRequest As WSGetItemRequestPermission
    
    ''' <summary>
    ''' Always written, even at its default, at Order 1 after dataRequest.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public VisibilityType As WSVisibilityType
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns both fields in order; the element order comes from the Order values, not from the
    ''' order of these assignments.
    ''' </summary>
    Public Sub New(ByVal dataRequest As WSGetItemRequestPermission, ByVal VisibilityType As WSVisibilityType)
        MyBase.New
        Me.dataRequest = dataRequest
        Me.VisibilityType = VisibilityType
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SetItemPermissionTypeResponse
    
    ''' <summary>
    ''' The reply is matched under the SetItemPermissionTypeResponse element.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="SetItemPermissionTypeResponse", [Namespace]:="http://www.ZendaVex.example", Order:=0)>  _
    Public Body As SetItemPermissionTypeResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As SetItemPermissionTypeResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Empty reply body: no members, and the default data-contract namespace; success is shown only by
''' the call returning normally.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute()>  _
Public Class SetItemPermissionTypeResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
End Class

''' <summary>
''' Unwrapped message for GetRecords; Body supplies the GetRecords element.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetRecordsRequest
    
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetRecords", [Namespace]:="http://www.ZendaVex.example", Order:=0)>  _
    Public Body As GetRecordsRequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As GetRecordsRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Wraps a single data request object as the only parameter.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ZendaVex.example")>  _
Public Class GetRecordsRequestBody
    
    ''' <summary>
    ''' Left out of the XML when Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public dataRequest As WSGetDataRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal dataRequest As WSGetDataRequest)
        MyBase.New
        Me.dataRequest = dataRequest
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetRecordsResponse
    
    ''' <summary>
    ''' Only a GetRecordsResponse element in the given namespace is read into Body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetRecordsResponse", [Namespace]:="http://www.ZendaVex.example", Order:=0)>  _
    Public Body As GetRecordsResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As GetRecordsResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Written with one attribute per line, but the attributes mean the same as the combined form used
''' elsewhere. The namespace here governs the result element inside the reply.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
<System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.plugin-host.example")> _
Public Class GetRecordsResponseBody

    ''' <summary>
    ''' Stays Nothing when the reply has no GetRecordsResult element.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=0)> _
    Public GetRecordsResult As WSGetDataResponse

    ''' <summary>
    ''' Parameterless form; it leaves GetRecordsResult as Nothing until it is set.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal GetRecordsResult As WSGetDataResponse)
        MyBase.New()
        Me.GetRecordsResult = GetRecordsResult
    End Sub
End Class

''' <summary>
''' Extended form of GetRecords: it takes a different request type but returns the same response
''' type, so one handler can process results from either operation.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetRecordsExRequest
    
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetRecordsEx", [Namespace]:="http://www.ZendaVex.example", Order:=0)>  _
    Public Body As GetRecordsExRequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As GetRecordsExRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' The contract namespace here applies to the dataRequest element inside GetRecordsEx.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.vendor-services.example")>  _
Public Class GetRecordsExRequestBody
    
    ''' <summary>
    ''' Omitted when Nothing; the only parameter of this operation.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public dataRequest As WSGetDataRequestEx
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal dataRequest As WSGetDataRequestEx)
        MyBase.New
        Me.dataRequest = dataRequest
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetRecordsExResponse
    
    ''' <summary>
    ''' The reply is expected under the GetRecordsExResponse element.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetRecordsExResponse", [Namespace]:="http://www.ZendaVex.example", Order:=0)>  _
    Public Body As GetRecordsExResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As GetRecordsExResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Its namespace must match the reply's result element for GetRecordsExResult to bind.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.vendor-services.example")>  _
Public Class GetRecordsExResponseBody
    
    ''' <summary>
    ''' Same result type as GetRecordsResult; it stays Nothing if the reply omits it.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public GetRecordsExResult As WSGetDataResponse
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal GetRecordsExResult As WSGetDataResponse)
        MyBase.New
        Me.GetRecordsExResult = GetRecordsExResult
    End Sub
End Class

''' <summary>
''' Unwrapped message whose Body maps to the GetRowsDSPlugin element.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetRowsDSPluginRequest
    
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetRowsDSPlugin", [Namespace]:="http://www.ZendaVex.example", Order:=0)>  _
    Public Body As GetRowsDSPluginRequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As GetRowsDSPluginRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Six parameters in Order 0 through 5: plGuid, PluginName, TableName, FiledName, RecordID,
''' TLTableConditionList.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ZendaVex.example")>  _
Public Class GetRowsDSPluginRequestBody
    
    ''' <summary>
    ''' The four string members are each omitted when Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public plGuid As String
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
    Public PluginName As String
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
    Public TableName As String
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
    Public FiledName As String
    
    ''' <summary>
    ''' Always written, even at its default, so 0 is sent explicitly.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
    Public RecordID As Long
    
    ''' <summary>
    ''' The field shares its name with its type. With no EmitDefaultValue setting, it is written
    ''' even when it holds its default value.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
    Public TLTableConditionList As TLTableConditionList
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' The parameters have the same names as the fields and hide them inside this constructor. The
    ''' Me. prefix is what makes each line write to the field; without it, each assignment would
    ''' just set a parameter to itself.
    ''' </summary>
    Public Sub New(ByVal plGuid As String, ByVal PluginName As String, ByVal TableName As String, ByVal FiledName As String, ByVal RecordID As Long, ByVal TLTableConditionList As TLTableConditionList)
        MyBase.New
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
<System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
Public Class GetRowsDSPluginResponse

    ''' <summary>
    ''' Only a GetRowsDSPluginResponse element in this namespace is read into Body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.plugin-host.example", Name:="GetRowsDSPluginResponse", Order:=0)> _
    Public Body As GetRowsDSPluginResponseBody

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Body As GetRowsDSPluginResponseBody)
        MyBase.New()
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' The rows come back as a single string result rather than a structured type.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ZendaVex.example")>  _
Public Class GetRowsDSPluginResponseBody
    
    ''' <summary>
    ''' Stays Nothing when the reply leaves this element out; callers should expect Nothing as well
    ''' as a string.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public GetRowsDSPluginResult As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal GetRowsDSPluginResult As String)
        MyBase.New
        Me.GetRowsDSPluginResult = GetRowsDSPluginResult
    End Sub
End Class
