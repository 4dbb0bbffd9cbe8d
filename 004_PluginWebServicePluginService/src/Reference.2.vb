' Defines the data shapes a client exchanges with a web service through WCF serialization: a sort
' condition, date and user filters, a list of strings, user details, a response base with two
' result kinds, and single-body request and response messages. Each data class keeps its values in
' private fields behind properties whose setters store a value only when it differs from the
' current one and then raise PropertyChanged, so bound views refresh once per real change.
' WSResponse carries no data of its own; it supplies extension data and change notification to
' WSSaveDataResponse and WSGetDataResponse. The message classes hold one Body object, which the
' serializer writes as the whole SOAP body.
Option Strict On
Option Explicit On



''' <summary>
''' A sort condition with a required Descent flag and an optional Column name. Descent has no Order
''' and so is written before Column, which has Order 1.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="TLConditionSort", [Namespace]:="http://www.ZendaVex.com"),  _
 System.SerializableAttribute()>  _
Public Class TLConditionSort
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Holds any incoming XML elements that match no data member, so they survive when the object
    ''' is deserialized and later serialized again. NonSerialized keeps this buffer out of binary
    ''' serialization, which the Serializable attribute otherwise allows.
    ''' </summary>
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    Private DescentField As Boolean
    
    ''' <summary>
    ''' OptionalField lets binary deserialization accept a stream that lacks this field; the field
    ''' then stays Nothing.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ColumnField As String
    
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
    ''' IsRequired makes deserialization fail when the Descent element is absent, instead of
    ''' silently reading False.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property Descent() As Boolean
        Get
            Return Me.DescentField
        End Get
        Set
            ' Equals suppresses redundant notifications: setting True twice in a row raises
            ' PropertyChanged only for the first call.
            If (Me.DescentField.Equals(value) <> true) Then
                Me.DescentField = value
                Me.RaisePropertyChanged("Descent")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' EmitDefaultValue:=false omits the Column element entirely when the value is Nothing, rather
    ''' than writing a nil element.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
    Public Property Column() As String
        Get
            Return Me.ColumnField
        End Get
        Set
            ' ReferenceEquals compares object identity, not text, so assigning a different String
            ' instance with the same characters still raises PropertyChanged. Assigning Nothing
            ' when the field is already Nothing raises nothing.
            If (Object.ReferenceEquals(Me.ColumnField, value) <> true) Then
                Me.ColumnField = value
                Me.RaisePropertyChanged("Column")
            End If
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' PropertyChangedEvent is the hidden backing delegate of the PropertyChanged event.
        ' Copying it to a local first means a handler removed on another thread between the check
        ' and the call cannot turn the call into a null invocation.
        Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (handler) Is Nothing) Then
            handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' A list of strings whose serialized form is an ArrayOfString element with one string element per
''' item. It adds no members, so all list behavior comes from List(Of String).
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.CollectionDataContractAttribute(Name:="ArrayOfString", [Namespace]:="http://www.ZendaVex.com", ItemName:="string"),  _
 System.SerializableAttribute()>  _
Public Class ArrayOfString
    Inherits System.Collections.Generic.List(Of String)
    
End Class

''' <summary>
''' A date filter made of a start, an end and the kind of date to test. All three members are
''' required and go out in the order DateStart, DateEnd, DateField. Nothing here checks that
''' DateStart comes before DateEnd.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="TLKernelDateFilter", [Namespace]:="http://www.ZendaVex.com"),  _
 System.SerializableAttribute()>  _
Public Class TLKernelDateFilter
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    ''' <summary>
    ''' An unset Date holds the type's minimum value, and because the member is required and not
    ''' marked EmitDefaultValue:=false, that value is still written to the message.
    ''' </summary>
    Private DateStartField As Date
    
    Private DateEndField As Date
    
    Private DateFieldField As TLContainerDateType
    
    <Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set
            Me.extensionDataField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property DateStart() As Date
        Get
            Return Me.DateStartField
        End Get
        Set
            ' Date.Equals compares the stored ticks, so two values at the same instant count as
            ' equal and raise no event.
            If (Me.DateStartField.Equals(value) <> true) Then
                Me.DateStartField = value
                Me.RaisePropertyChanged("DateStart")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=1)>  _
    Public Property DateEnd() As Date
        Get
            Return Me.DateEndField
        End Get
        Set
            If (Me.DateEndField.Equals(value) <> true) Then
                Me.DateEndField = value
                Me.RaisePropertyChanged("DateEnd")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=2)>  _
    Public Property DateField() As TLContainerDateType
        Get
            Return Me.DateFieldField
        End Get
        Set
            ' The same equality guard as the other setters: only a different TLContainerDateType
            ' value is stored and announced.
            If (Me.DateFieldField.Equals(value) <> true) Then
                Me.DateFieldField = value
                Me.RaisePropertyChanged("DateField")
            End If
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (handler) Is Nothing) Then
            handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' A user filter holding a user type and a user ID, both required, with UserType written before
''' UserID.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="TLKernelUserFilter", [Namespace]:="http://www.ZendaVex.com"),  _
 System.SerializableAttribute()>  _
Public Class TLKernelUserFilter
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    Private UserTypeField As TLContainerUserType
    
    ''' <summary>
    ''' An unset UserID is 0, and because the member is required it is still sent as 0 rather than
    ''' left out.
    ''' </summary>
    Private UserIDField As Long
    
    <Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set
            Me.extensionDataField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property UserType() As TLContainerUserType
        Get
            Return Me.UserTypeField
        End Get
        Set
            If (Me.UserTypeField.Equals(value) <> true) Then
                Me.UserTypeField = value
                Me.RaisePropertyChanged("UserType")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=1)>  _
    Public Property UserID() As Long
        Get
            Return Me.UserIDField
        End Get
        Set
            If (Me.UserIDField.Equals(value) <> true) Then
                Me.UserIDField = value
                Me.RaisePropertyChanged("UserID")
            End If
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (handler) Is Nothing) Then
            handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' The KnownType attributes register WSGetDataResponse and WSSaveDataResponse, so a payload
''' declared as WSResponse can arrive as either subclass, marked with an xsi:type attribute. Without
''' these attributes, deserializing a subclass where the base type is declared fails.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="WSResponse", [Namespace]:="http://www.ZendaVex.com"),  _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(WSGetDataResponse)),  _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(WSSaveDataResponse)),  _
 System.SerializableAttribute()>  _
Public Class WSResponse
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    <Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set
            Me.extensionDataField = value
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Protected so that the two derived response classes can raise the base class's
    ''' PropertyChanged event from their own setters.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (handler) Is Nothing) Then
            handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' The result of a save: WSResponse plus a required RecordID. ExtensionData and change notification
''' are inherited from the base.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="WSSaveDataResponse", [Namespace]:="http://www.ZendaVex.com"),  _
 System.SerializableAttribute()>  _
Public Class WSSaveDataResponse
    Inherits WSResponse
    
    Private RecordIDField As Long
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property RecordID() As Long
        Get
            Return Me.RecordIDField
        End Get
        Set
            ' Long.Equals compares the numeric value, so writing the same RecordID again raises
            ' nothing.
            If (Me.RecordIDField.Equals(value) <> true) Then
                Me.RecordIDField = value
                Me.RaisePropertyChanged("RecordID")
            End If
        End Set
    End Property
End Class

''' <summary>
''' The result of a fetch: WSResponse plus an optional StrData string, which is omitted from the XML
''' when it is Nothing.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="WSGetDataResponse", [Namespace]:="http://www.ZendaVex.com"),  _
 System.SerializableAttribute()>  _
Public Class WSGetDataResponse
    Inherits WSResponse
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private StrDataField As String
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
    Public Property StrData() As String
        Get
            Return Me.StrDataField
        End Get
        Set
            ' Like Column above, this setter tests identity, so an equal but separately built
            ' string still counts as a change.
            If (Object.ReferenceEquals(Me.StrDataField, value) <> true) Then
                Me.StrDataField = value
                Me.RaisePropertyChanged("StrData")
            End If
        End Set
    End Property
End Class

''' <summary>
''' User details with a required numeric UserID and three optional name strings, written in the
''' order UserID, Name, FirstName, LastName.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="THUserData", [Namespace]:="http://www.ZendaVex.com"),  _
 System.SerializableAttribute()>  _
Public Class THUserData
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    ''' <summary>
    ''' Left unset, this is 0 and is still written, because the member is required.
    ''' </summary>
    Private UserIDField As Long
    
    ''' <summary>
    ''' The three name fields are OptionalField, so older binary streams that lack any of them still
    ''' deserialize and leave those names as Nothing.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private NameField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private FirstNameField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private LastNameField As String
    
    <Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set
            Me.extensionDataField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property UserID() As Long
        Get
            Return Me.UserIDField
        End Get
        Set
            If (Me.UserIDField.Equals(value) <> true) Then
                Me.UserIDField = value
                Me.RaisePropertyChanged("UserID")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
    Public Property Name() As String
        Get
            Return Me.NameField
        End Get
        Set
            If (Object.ReferenceEquals(Me.NameField, value) <> true) Then
                Me.NameField = value
                Me.RaisePropertyChanged("Name")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
    Public Property FirstName() As String
        Get
            Return Me.FirstNameField
        End Get
        Set
            If (Object.ReferenceEquals(Me.FirstNameField, value) <> true) Then
                Me.FirstNameField = value
                Me.RaisePropertyChanged("FirstName")
            End If
        End Set
    End Property
    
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
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (handler) Is Nothing) Then
            handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' A message contract with IsWrapped:=false, so no extra wrapper element is added and the Body
''' member itself becomes the GetCompanyName element of the SOAP body. EditorBrowsable Advanced
''' hides the class from default IntelliSense lists.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetCompanyNameRequest
    
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetCompanyName", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As GetCompanyNameRequestBody
    
    ''' <summary>
    ''' The parameterless constructor lets the serializer create an empty message before it fills
    ''' Body; built this way, Body stays Nothing until it is assigned.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the given body as it is; a Nothing argument produces a message whose body element is
    ''' empty.
    ''' </summary>
    Public Sub New(ByVal Body As GetCompanyNameRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' The reply message for GetCompanyName. Its single body member is read from the
''' GetCompanyNameResponse element, because IsWrapped:=false adds no outer wrapper.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetCompanyNameResponse
    
    ''' <summary>
    ''' Order:=0 makes Body the first and only body part of the message.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetCompanyNameResponse", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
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
''' The request message for a row deletion, built the same way as GetCompanyNameRequest: one
''' unwrapped body member named DeleteRow.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class DeleteRowRequest
    
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="DeleteRow", [Namespace]:="http://www.ZendaVex.com", Order:=0)>  _
    Public Body As DeleteRowRequestBody
    
    ''' <summary>
    ''' Needed by the serializer to construct the message before it assigns Body.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Lets a caller build the whole request in one step from a ready DeleteRowRequestBody.
    ''' </summary>
    Public Sub New(ByVal Body As DeleteRowRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class
