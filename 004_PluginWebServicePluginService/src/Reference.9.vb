' Defines the payload classes, data contracts and message contracts that a WCF client exchanges
' with a SOAP service. Payload classes such as WSMailData, WSPermissionData, WSQueryDataRequest
' and WSGetItemRequest hold the request data. Each payload sits in a field of a ...RequestBody
' data contract, and that body sits in the Body field of an unwrapped message contract named after
' the operation. Replies come back the same way, and the result is read from a ...ResponseBody
' field. Every payload property setter follows one pattern: check whether the value changed, write
' the field, then call the inherited RaisePropertyChanged with the property's name. The DataMember
' settings Order, IsRequired and EmitDefaultValue fix element order and presence on the wire, and
' they must match the service's schema.
Option Strict On
Option Explicit On



''' <summary>
''' Extends WSGetDataRequest with one required visibility value. DataContractSerializer writes
''' base-class members before derived ones, so CntVisibilityType follows every inherited member on
''' the wire.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="WSGetDataRequestEx", [Namespace]:="http://www.vendor-services.example"),  _
 System.SerializableAttribute()>  _
Public Class WSGetDataRequestEx
    Inherits WSGetDataRequest
    
    Private CntVisibilityTypeField As WSVisibilityType
    
    ''' <summary>
    ''' IsRequired makes deserialization fail with a SerializationException when the
    ''' CntVisibilityType element is missing, rather than leaving the default. EmitDefaultValue is
    ''' not turned off, so the value is written even when it equals the type's default.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property CntVisibilityType() As WSVisibilityType
        Get
            Return Me.CntVisibilityTypeField
        End Get
        Set
            ' Equals compares by value, so assigning the value already held does not raise a
            ' notification. For example, setting the same visibility twice in a row notifies only
            ' on the first call.
            If (Me.CntVisibilityTypeField.Equals(value) <> true) Then
                Me.CntVisibilityTypeField = value
                Me.RaisePropertyChanged("CntVisibilityType")
            End If
        End Set
    End Property
End Class

''' <summary>
''' Mail payload added on top of the WSKeyRequest members and sent inside SendMailRequestBody. After
''' the inherited members, the serialized order is MailType (no Order, so first), then MailBody (1),
''' MailHeader (2) and UserList (3).
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="WSMailData", [Namespace]:="http://www.vendor-services.example"),  _
 System.SerializableAttribute()>  _
Public Class WSMailData
    Inherits WSKeyRequest
    
    Private MailTypeField As WSMailType
    
    ''' <summary>
    ''' OptionalField lets binary deserialization accept a stream that lacks this field, leaving it
    ''' Nothing. It has no effect on the DataContract wire format.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private MailBodyField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private MailHeaderField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private UserListField As ArrayOfLong
    
    ''' <summary>
    ''' A message of this type that lacks MailType is rejected during deserialization. The three
    ''' members below may be absent.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property MailType() As WSMailType
        Get
            Return Me.MailTypeField
        End Get
        Set
            If (Me.MailTypeField.Equals(value) <> true) Then
                Me.MailTypeField = value
                Me.RaisePropertyChanged("MailType")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' EmitDefaultValue false drops the element entirely when MailBody is Nothing, so the receiver
    ''' sees no element at all rather than an explicit nil.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
    Public Property MailBody() As String
        Get
            Return Me.MailBodyField
        End Get
        Set
            ' ReferenceEquals compares object identity, not text. A different String instance with
            ' identical characters still counts as a change and raises the notification, while
            ' reassigning the very same instance does not.
            If (Object.ReferenceEquals(Me.MailBodyField, value) <> true) Then
                Me.MailBodyField = value
                Me.RaisePropertyChanged("MailBody")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
    Public Property MailHeader() As String
        Get
            Return Me.MailHeaderField
        End Get
        Set
            If (Object.ReferenceEquals(Me.MailHeaderField, value) <> true) Then
                Me.MailHeaderField = value
                Me.RaisePropertyChanged("MailHeader")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Like MailBody and MailHeader, this is omitted when Nothing. Order 3 puts it last among this
    ''' class's members.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
    Public Property UserList() As ArrayOfLong
        Get
            Return Me.UserListField
        End Get
        Set
            ' Only the list reference is checked. Changing items inside the current ArrayOfLong
            ' and assigning it back raises no notification; a new instance is needed for that.
            If (Object.ReferenceEquals(Me.UserListField, value) <> true) Then
                Me.UserListField = value
                Me.RaisePropertyChanged("UserList")
            End If
        End Set
    End Property
End Class

''' <summary>
''' Permission payload carried by GetPermissionIDRequestBody. Neither member sets an Order, so after
''' the inherited members they are written in alphabetical order of their names: PermissionName,
''' then PermissionType.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="WSPermissionData", [Namespace]:="http://www.vendor-services.example"),  _
 System.SerializableAttribute()>  _
Public Class WSPermissionData
    Inherits WSKeyRequest
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private PermissionNameField As String
    
    Private PermissionTypeField As WSPermissionType
    
    ''' <summary>
    ''' Optional and omitted when Nothing. PermissionType, by contrast, must be present in every
    ''' message of this type.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
    Public Property PermissionName() As String
        Get
            Return Me.PermissionNameField
        End Get
        Set
            If (Object.ReferenceEquals(Me.PermissionNameField, value) <> true) Then
                Me.PermissionNameField = value
                Me.RaisePropertyChanged("PermissionName")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property PermissionType() As WSPermissionType
        Get
            Return Me.PermissionTypeField
        End Get
        Set
            ' Compared by value with Equals, so reassigning the current permission type is a no-op
            ' with no notification.
            If (Me.PermissionTypeField.Equals(value) <> true) Then
                Me.PermissionTypeField = value
                Me.RaisePropertyChanged("PermissionType")
            End If
        End Set
    End Property
End Class

''' <summary>
''' Query payload made of two opaque byte arrays and a required visibility. The arrays travel as
''' base64 text in the XML body and are omitted when Nothing.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="WSQueryDataRequest", [Namespace]:="http://www.vendor-services.example"),  _
 System.SerializableAttribute()>  _
Public Class WSQueryDataRequest
    Inherits WSKeyRequest
    
    ''' <summary>
    ''' Also marked OptionalField, so binary deserialization of data without it leaves the array as
    ''' Nothing.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private QueryDataField() As Byte
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private DataFilterField() As Byte
    
    Private CntVisibilityTypeField As WSVisibilityType
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
    Public Property QueryData() As Byte()
        Get
            Return Me.QueryDataField
        End Get
        Set
            ' Array references are compared, not contents. Editing bytes inside the current array
            ' and reassigning the same array raises no notification.
            If (Object.ReferenceEquals(Me.QueryDataField, value) <> true) Then
                Me.QueryDataField = value
                Me.RaisePropertyChanged("QueryData")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Order 1 puts the filter after QueryData, which has no Order and so comes first among this
    ''' class's members.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
    Public Property DataFilter() As Byte()
        Get
            Return Me.DataFilterField
        End Get
        Set
            If (Object.ReferenceEquals(Me.DataFilterField, value) <> true) Then
                Me.DataFilterField = value
                Me.RaisePropertyChanged("DataFilter")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Order 2 puts this after QueryData and DataFilter, and IsRequired turns its absence into a
    ''' deserialization error.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=2)>  _
    Public Property CntVisibilityType() As WSVisibilityType
        Get
            Return Me.CntVisibilityTypeField
        End Get
        Set
            If (Me.CntVisibilityTypeField.Equals(value) <> true) Then
                Me.CntVisibilityTypeField = value
                Me.RaisePropertyChanged("CntVisibilityType")
            End If
        End Set
    End Property
End Class

''' <summary>
''' Item locator made of a table name, a field name and a record id, added to the WSKeyRequest
''' members. KnownType registers WSGetItemRequestPermission, so a member declared as
''' WSGetItemRequest, such as SetItemVisibityRequestBody.dataRequest, can carry that subclass. It is
''' tagged with an xsi:type attribute and read back as the subclass.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="WSGetItemRequest", [Namespace]:="http://www.vendor-services.example"),  _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(WSGetItemRequestPermission)),  _
 System.SerializableAttribute()>  _
Public Class WSGetItemRequest
    Inherits WSKeyRequest
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private TableNameField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private FieldNameField As String
    
    ''' <summary>
    ''' A Long has no absent state of its own: a new instance holds 0. Because RecordID is required
    ''' and emits defaults, that 0 is sent explicitly.
    ''' </summary>
    Private RecordIDField As Long
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
    Public Property TableName() As String
        Get
            Return Me.TableNameField
        End Get
        Set
            If (Object.ReferenceEquals(Me.TableNameField, value) <> true) Then
                Me.TableNameField = value
                Me.RaisePropertyChanged("TableName")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
    Public Property FieldName() As String
        Get
            Return Me.FieldNameField
        End Get
        Set
            If (Object.ReferenceEquals(Me.FieldNameField, value) <> true) Then
                Me.FieldNameField = value
                Me.RaisePropertyChanged("FieldName")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Order 2 puts RecordID after TableName (no Order) and FieldName (1), and IsRequired makes a
    ''' missing element a deserialization error.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=2)>  _
    Public Property RecordID() As Long
        Get
            Return Me.RecordIDField
        End Get
        Set
            ' Long.Equals compares numerically. For example, setting 42 when RecordID is already
            ' 42 changes nothing and raises nothing.
            If (Me.RecordIDField.Equals(value) <> true) Then
                Me.RecordIDField = value
                Me.RaisePropertyChanged("RecordID")
            End If
        End Set
    End Property
End Class

''' <summary>
''' Adds a permission name to the item locator and serves as the payload type of
''' SetItemPermissionTypeRequestBody. Its member is written after all WSGetItemRequest members.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="WSGetItemRequestPermission", [Namespace]:="http://www.vendor-services.example"),  _
 System.SerializableAttribute()>  _
Public Class WSGetItemRequestPermission
    Inherits WSGetItemRequest
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private permissionNameField As String
    
    ''' <summary>
    ''' The element name comes from the property name and XML names are case-sensitive. This element
    ''' is therefore permissionName with a lower-case p, distinct from PermissionName in
    ''' WSPermissionData.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
    Public Property permissionName() As String
        Get
            Return Me.permissionNameField
        End Get
        Set
            If (Object.ReferenceEquals(Me.permissionNameField, value) <> true) Then
                Me.permissionNameField = value
                Me.RaisePropertyChanged("permissionName")
            End If
        End Set
    End Property
End Class

''' <summary>
''' Body of the SetItemVisibity request, holding the item to change and the visibility to give it.
''' It uses public fields instead of properties, so assigning them raises no change notification.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.vendor-services.example")>  _
Public Class SetItemVisibityRequestBody
    
    ''' <summary>
    ''' Omitted when Nothing. Through the KnownType on WSGetItemRequest, it may also hold a
    ''' WSGetItemRequestPermission.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public dataRequest As WSGetItemRequest
    
    ''' <summary>
    ''' EmitDefaultValue is left on, so the visibility is always written, even at its default value.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public VisibilityType As WSVisibilityType
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Fills both fields at once. The parameterless constructor leaves dataRequest as Nothing,
    ''' which is then left out of the message.
    ''' </summary>
    Public Sub New(ByVal dataRequest As WSGetItemRequest, ByVal VisibilityType As WSVisibilityType)
        MyBase.New
        Me.dataRequest = dataRequest
        Me.VisibilityType = VisibilityType
    End Sub
End Class

''' <summary>
''' Reply message for SetItemVisibity. IsWrapped false adds no wrapper element, so Body is written
''' directly as the SOAP body child named SetItemVisibityResponse.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SetItemVisibityResponse
    
    ''' <summary>
    ''' The Name and Namespace given here must match the element the service sends for the reply
    ''' body to be read into this field.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.vendor-services.example", Name:="SetItemVisibityResponse", Order:=0)>  _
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
''' Request message for GetItemPermissionType. The body element carries the operation name and holds
''' a GetItemPermissionTypeRequestBody.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetItemPermissionTypeRequest
    
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.vendor-services.example", Name:="GetItemPermissionType", Order:=0)>  _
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
''' Reply message for GetItemPermissionType. The result is read from
''' Body.GetItemPermissionTypeResult.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetItemPermissionTypeResponse
    
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.vendor-services.example", Name:="GetItemPermissionTypeResponse", Order:=0)>  _
    Public Body As GetItemPermissionTypeResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As GetItemPermissionTypeResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Reply body for GetItemPermissionType. Its single result is typed as WSVisibilityType.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.vendor-services.example")>  _
Public Class GetItemPermissionTypeResponseBody
    
    ''' <summary>
    ''' Not marked IsRequired, so a reply without this element still deserializes and leaves the
    ''' field at its default value.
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
''' Request message for SetItemPermissionType. Its reply comes back as
''' SetItemPermissionTypeResponse.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SetItemPermissionTypeRequest
    
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.vendor-services.example", Name:="SetItemPermissionType", Order:=0)>  _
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
''' Pairs a WSGetItemRequestPermission with the visibility to apply. Because dataRequest is typed to
''' the subclass here, a plain WSGetItemRequest cannot be assigned to it.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.vendor-services.example")>  _
Public Class SetItemPermissionTypeRequestBody
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public dataRequest As WSGetItemRequestPermission
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public VisibilityType As WSVisibilityType
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Sets both members at once. As in SetItemVisibityRequestBody, a Nothing dataRequest is
    ''' dropped from the serialized body.
    ''' </summary>
    Public Sub New(ByVal dataRequest As WSGetItemRequestPermission, ByVal VisibilityType As WSVisibilityType)
        MyBase.New
        Me.dataRequest = dataRequest
        Me.VisibilityType = VisibilityType
    End Sub
End Class

''' <summary>
''' Reply message for SetItemPermissionType. As with the other unwrapped contracts, Body maps
''' directly to the response element named below.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SetItemPermissionTypeResponse
    
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.vendor-services.example", Name:="SetItemPermissionTypeResponse", Order:=0)>  _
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
''' Request message for GetRecordsEx. Its reply arrives as GetRecordsExResponse.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetRecordsExRequest
    
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.vendor-services.example", Name:="GetRecordsEx", Order:=0)>  _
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
''' Reply message for GetRecordsEx. The unwrapped body element is GetRecordsExResponse in the
''' service namespace.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetRecordsExResponse
    
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.vendor-services.example", Name:="GetRecordsExResponse", Order:=0)>  _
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
''' Request message for SaveTable. Its content is a SaveTableRequestBody wrapping one
''' WSSaveDataRequest.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SaveTableRequest
    
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.vendor-services.example", Name:="SaveTable", Order:=0)>  _
    Public Body As SaveTableRequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As SaveTableRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.vendor-services.example")>  _
Public Class SaveTableRequestBody
    
    ''' <summary>
    ''' Omitted when Nothing, so a request built with the parameterless constructor sends a
    ''' SaveTable element with no SaveData child.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public SaveData As WSSaveDataRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal SaveData As WSSaveDataRequest)
        MyBase.New
        Me.SaveData = SaveData
    End Sub
End Class

''' <summary>
''' Reply message for SaveTable. Its body type carries no members.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SaveTableResponse
    
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.vendor-services.example", Name:="SaveTableResponse", Order:=0)>  _
    Public Body As SaveTableResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As SaveTableResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Empty reply body, so a successful SaveTable call yields an instance with no data. Unlike the
''' other bodies it names no namespace, so DataContractSerializer uses the namespace it derives from
''' the CLR namespace.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute()>  _
Public Class SaveTableResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
End Class

''' <summary>
''' Request message for SendMail. Its body carries one WSMailData.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SendMailRequest
    
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.vendor-services.example", Name:="SendMail", Order:=0)>  _
    Public Body As SendMailRequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As SendMailRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.vendor-services.example")>  _
Public Class SendMailRequestBody
    
    ''' <summary>
    ''' Left out when Nothing. A request without mail data still sends a SendMail element, but with
    ''' no MailData child.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public MailData As WSMailData
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal MailData As WSMailData)
        MyBase.New
        Me.MailData = MailData
    End Sub
End Class

''' <summary>
''' Request message for GetPermissionID. Its reply returns a Long through
''' GetPermissionIDResponseBody.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetPermissionIDRequest
    
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.vendor-services.example", Name:="GetPermissionID", Order:=0)>  _
    Public Body As GetPermissionIDRequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As GetPermissionIDRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.vendor-services.example")>  _
Public Class GetPermissionIDRequestBody
    
    ''' <summary>
    ''' Omitted when Nothing. When present, it is written with the WSKeyRequest members first, then
    ''' PermissionName and PermissionType.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public dataRequest As WSPermissionData
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal dataRequest As WSPermissionData)
        MyBase.New
        Me.dataRequest = dataRequest
    End Sub
End Class

''' <summary>
''' Reply message for GetPermissionID. The unwrapped body element is GetPermissionIDResponse.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetPermissionIDResponse
    
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.vendor-services.example", Name:="GetPermissionIDResponse", Order:=0)>  _
    Public Body As GetPermissionIDResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As GetPermissionIDResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Reply body for GetPermissionID, holding the single Long result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.vendor-services.example")>  _
Public Class GetPermissionIDResponseBody
    
    ''' <summary>
    ''' Not required and of type Long, so a reply that lacks this element leaves 0 here. After
    ''' deserialization, that case looks the same as a returned 0.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
    Public GetPermissionIDResult As Long
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the result directly. The parameterless constructor leaves it at 0.
    ''' </summary>
    Public Sub New(ByVal GetPermissionIDResult As Long)
        MyBase.New
        Me.GetPermissionIDResult = GetPermissionIDResult
    End Sub
End Class
