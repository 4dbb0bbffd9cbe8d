' Defines the serializable request shapes a service client sends, plus the application settings
' accessor. WSRequest is the root: it keeps unrecognized XML in ExtensionData and owns the
' PropertyChanged event. WSKeyRequest adds Key, and every other request type derives from it,
' directly or through WSGetDataRequest or WSGetItemRequest. Each property setter compares the new
' value with its backing field and calls the root's RaisePropertyChanged only on a change. The
' KnownType lists on the base classes let the DataContractSerializer accept a derived request
' wherever a base type is declared. DataMember Order, IsRequired and EmitDefaultValue decide
' element position and presence in the XML.
Option Strict On
Option Explicit On


Namespace My

    Partial Friend Class MyApplication
    End Class
End Namespace

Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "10.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        ''' <summary>
        ''' The Shared initializer runs once, the first time MySettings is used, and stores a
        ''' Synchronized wrapper. Because of the wrapper, reads and writes of settings from several
        ''' threads are serialized through one instance rather than racing on separate copies.
        ''' </summary>
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
        ''' <summary>
        ''' Returns the same wrapped instance on every call and never builds a new one, so changes
        ''' made through any caller are seen by all others.
        ''' </summary>
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property
    End Class
End Namespace

Namespace My
    
    ''' <summary>
    ''' HideModuleName lets callers write My.Settings without naming the MySettingsProperty module
    ''' in between.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.PluginWebService.PluginService.My.MySettings
            Get
                ' Forwards to MySettings.Default, so My.Settings and MySettings.Default are the
                ' same object and share its synchronization.
                Return Global.PluginWebService.PluginService.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace


<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Runtime.Serialization.DataContractAttribute(Name:="WSRequest", [Namespace]:="http://www.ZendaVex.com"),  _
 Global.System.Runtime.Serialization.KnownTypeAttribute(GetType(WSGetDataRequestEx)),  _
 Global.System.Runtime.Serialization.KnownTypeAttribute(GetType(WSGetDataRequest)),  _
 Global.System.Runtime.Serialization.KnownTypeAttribute(GetType(WSGetItemRequest)),  _
 Global.System.Runtime.Serialization.KnownTypeAttribute(GetType(WSKeyRequest)),  _
 Global.System.Runtime.Serialization.KnownTypeAttribute(GetType(WSSaveDataRequest)),  _
 Global.System.Runtime.Serialization.KnownTypeAttribute(GetType(WSPermissionData)),  _
 Global.System.Runtime.Serialization.KnownTypeAttribute(GetType(WSGetItemRequestPermission)),  _
 Global.System.Runtime.Serialization.KnownTypeAttribute(GetType(WSQueryDataRequest)),  _
 Global.System.Runtime.Serialization.KnownTypeAttribute(GetType(WSMailData))>  _
Partial Public Class WSRequest
    Inherits Object
    Implements Global.System.Runtime.Serialization.IExtensibleDataObject, Global.System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' NonSerialized keeps the extension data out of the binary form produced through
    ''' SerializableAttribute; it only carries data-contract round-trip content.
    ''' </summary>
    <Global.System.NonSerializedAttribute()>  _
    Private extensionDataField As Global.System.Runtime.Serialization.ExtensionDataObject
    
    ''' <summary>
    ''' On read, the DataContractSerializer puts any elements it does not recognize here, and it
    ''' writes them back out on the next serialization. Extra members from a newer peer therefore
    ''' survive a round trip through these classes even though they have no property of their own.
    ''' </summary>
    Public Property ExtensionData() As Global.System.Runtime.Serialization.ExtensionDataObject Implements Global.System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set
            Me.extensionDataField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Raised only through RaisePropertyChanged; in VB, RaiseEvent with no subscribers does
    ''' nothing, so no null check is needed.
    ''' </summary>
    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Protected because VB allows an event to be raised only inside the class that declares it.
    ''' Every derived setter must come through here to notify listeners.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' The name is passed through exactly as given, and each setter supplies its own property's
        ' spelling, for example lowercase "permissionName" from WSGetItemRequestPermission.
        RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Runtime.Serialization.DataContractAttribute(Name:="WSKeyRequest", [Namespace]:="http://www.ZendaVex.com"),  _
 Global.System.Runtime.Serialization.KnownTypeAttribute(GetType(WSGetDataRequestEx)),  _
 Global.System.Runtime.Serialization.KnownTypeAttribute(GetType(WSGetDataRequest)),  _
 Global.System.Runtime.Serialization.KnownTypeAttribute(GetType(WSGetItemRequestPermission)),  _
 Global.System.Runtime.Serialization.KnownTypeAttribute(GetType(WSSaveDataRequest)),  _
 Global.System.Runtime.Serialization.KnownTypeAttribute(GetType(WSPermissionData)),  _
 Global.System.Runtime.Serialization.KnownTypeAttribute(GetType(WSGetItemRequest)),  _
 Global.System.Runtime.Serialization.KnownTypeAttribute(GetType(WSQueryDataRequest)),  _
 Global.System.Runtime.Serialization.KnownTypeAttribute(GetType(WSMailData))>  _
Partial Public Class WSKeyRequest
    Inherits WSRequest
    
    ''' <summary>
    ''' OptionalField lets binary deserialization of an older stream that lacks this field succeed,
    ''' leaving Key as Nothing.
    ''' </summary>
    <Global.System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private KeyField As String
    
    ''' <summary>
    ''' With EmitDefaultValue false, a Key of Nothing is left out of the XML entirely rather than
    ''' written as a nil element.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
    Public Property Key() As String
        Get
            Return Me.KeyField
        End Get
        Set
            ' ReferenceEquals compares string instances, not text. Assigning an equal string held
            ' in a different instance still raises PropertyChanged, while assigning Nothing over
            ' Nothing raises nothing.
            If (Object.ReferenceEquals(Me.KeyField, value) <> true) Then
                Me.KeyField = value
                Me.RaisePropertyChanged("Key")
            End If
        End Set
    End Property
End Class

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Runtime.Serialization.DataContractAttribute(Name:="WSGetDataRequest", [Namespace]:="http://www.ZendaVex.com"),  _
 Global.System.Runtime.Serialization.KnownTypeAttribute(GetType(WSGetDataRequestEx))>  _
Partial Public Class WSGetDataRequest
    Inherits WSKeyRequest
    
    ''' <summary>
    ''' Not marked OptionalField, unlike the reference-typed fields below; the Boolean is always
    ''' present in a binary stream.
    ''' </summary>
    Private KernelTableField As Boolean
    
    <Global.System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private TableNameField As String
    
    <Global.System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private FieldNameField As String
    
    Private RecordIDField As Long
    
    <Global.System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private FieldsField As ArrayOfString
    
    Private CurrentWorkshopField As Boolean
    
    <Global.System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private DataFilterField As TLTableConditionList
    
    ''' <summary>
    ''' IsRequired means deserialization fails when the element is missing, and the value is always
    ''' written, even when it is False.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property KernelTable() As Boolean
        Get
            Return Me.KernelTableField
        End Get
        Set
            ' Value types are compared with Equals, so setting False when it is already False
            ' raises no event.
            If (Me.KernelTableField.Equals(value) <> true) Then
                Me.KernelTableField = value
                Me.RaisePropertyChanged("KernelTable")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Members without an Order come first in alphabetical order, after the base class's Key. The
    ''' full element sequence of this contract is therefore Key, KernelTable, TableName, FieldName,
    ''' RecordID, Fields, CurrentWorkshop, DataFilter. Changing any Order value moves its element,
    ''' and the DataContractSerializer reads in that order.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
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
    
    <Global.System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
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
    ''' Required, so a RecordID of 0 is still emitted, and incoming XML without it is rejected.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=3)>  _
    Public Property RecordID() As Long
        Get
            Return Me.RecordIDField
        End Get
        Set
            If (Me.RecordIDField.Equals(value) <> true) Then
                Me.RecordIDField = value
                Me.RaisePropertyChanged("RecordID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Fields is a List(Of String) serialized with item elements named "string". Only replacing the
    ''' whole list raises PropertyChanged; Add or Remove on the existing list raises nothing here.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
    Public Property Fields() As ArrayOfString
        Get
            Return Me.FieldsField
        End Get
        Set
            If (Object.ReferenceEquals(Me.FieldsField, value) <> true) Then
                Me.FieldsField = value
                Me.RaisePropertyChanged("Fields")
            End If
        End Set
    End Property
    
    <Global.System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=5)>  _
    Public Property CurrentWorkshop() As Boolean
        Get
            Return Me.CurrentWorkshopField
        End Get
        Set
            If (Me.CurrentWorkshopField.Equals(value) <> true) Then
                Me.CurrentWorkshopField = value
                Me.RaisePropertyChanged("CurrentWorkshop")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Compared by reference, so edits made inside the same TLTableConditionList raise that
    ''' object's own event, not one on this request.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
    Public Property DataFilter() As TLTableConditionList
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
End Class

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Runtime.Serialization.DataContractAttribute(Name:="WSGetDataRequestEx", [Namespace]:="http://www.ZendaVex.com")>  _
Partial Public Class WSGetDataRequestEx
    Inherits WSGetDataRequest
    
    ''' <summary>
    ''' Only CntVisibilityType is added here; all WSGetDataRequest members are serialized first, so
    ''' this element comes last.
    ''' </summary>
    Private CntVisibilityTypeField As WSVisibilityType
    
    ''' <summary>
    ''' IsRequired with no Order: the value is always written, and a missing element fails
    ''' deserialization.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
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

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Runtime.Serialization.DataContractAttribute(Name:="WSSaveDataRequest", [Namespace]:="http://www.ZendaVex.com")>  _
Partial Public Class WSSaveDataRequest
    Inherits WSKeyRequest
    
    ''' <summary>
    ''' This TableNameField is separate from the one in WSGetDataRequest; the two classes are
    ''' siblings under WSKeyRequest and share no storage.
    ''' </summary>
    <Global.System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private StrDataField As String
    
    <Global.System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private RecordPublicNameField As String
    
    <Global.System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private TableNameField As String
    
    <Global.System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ContainerHeaderField As ContainerData
    
    ''' <summary>
    ''' StrData has no Order, so it is written right after Key. It is followed by RecordPublicName
    ''' (1), TableName (2) and ContainerHeader (3).
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
    Public Property StrData() As String
        Get
            Return Me.StrDataField
        End Get
        Set
            If (Object.ReferenceEquals(Me.StrDataField, value) <> true) Then
                Me.StrDataField = value
                Me.RaisePropertyChanged("StrData")
            End If
        End Set
    End Property
    
    <Global.System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
    Public Property RecordPublicName() As String
        Get
            Return Me.RecordPublicNameField
        End Get
        Set
            If (Object.ReferenceEquals(Me.RecordPublicNameField, value) <> true) Then
                Me.RecordPublicNameField = value
                Me.RaisePropertyChanged("RecordPublicName")
            End If
        End Set
    End Property
    
    <Global.System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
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
    
    ''' <summary>
    ''' Compared by reference; changes made inside an existing ContainerData are not reported by
    ''' this setter.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
    Public Property ContainerHeader() As ContainerData
        Get
            Return Me.ContainerHeaderField
        End Get
        Set
            If (Object.ReferenceEquals(Me.ContainerHeaderField, value) <> true) Then
                Me.ContainerHeaderField = value
                Me.RaisePropertyChanged("ContainerHeader")
            End If
        End Set
    End Property
End Class

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Runtime.Serialization.DataContractAttribute(Name:="WSMailData", [Namespace]:="http://www.ZendaVex.com")>  _
Partial Public Class WSMailData
    Inherits WSKeyRequest
    
    ''' <summary>
    ''' Value-typed and not OptionalField; MailType is the only required member of WSMailData.
    ''' </summary>
    Private MailTypeField As WSMailType
    
    <Global.System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private MailBodyField As String
    
    <Global.System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private MailHeaderField As String
    
    <Global.System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private UserListField As ArrayOfLong
    
    ''' <summary>
    ''' With no Order, MailType is written right after Key, ahead of MailBody (1), MailHeader (2)
    ''' and UserList (3). Because it is required, it is emitted even when it holds its default
    ''' value.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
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
    
    <Global.System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
    Public Property MailBody() As String
        Get
            Return Me.MailBodyField
        End Get
        Set
            If (Object.ReferenceEquals(Me.MailBodyField, value) <> true) Then
                Me.MailBodyField = value
                Me.RaisePropertyChanged("MailBody")
            End If
        End Set
    End Property
    
    <Global.System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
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
    ''' Replacing the list raises PropertyChanged; mutating the existing list does not.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
    Public Property UserList() As ArrayOfLong
        Get
            Return Me.UserListField
        End Get
        Set
            If (Object.ReferenceEquals(Me.UserListField, value) <> true) Then
                Me.UserListField = value
                Me.RaisePropertyChanged("UserList")
            End If
        End Set
    End Property
End Class

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Runtime.Serialization.DataContractAttribute(Name:="WSPermissionData", [Namespace]:="http://www.ZendaVex.com")>  _
Partial Public Class WSPermissionData
    Inherits WSKeyRequest
    
    <Global.System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private PermissionNameField As String
    
    Private PermissionTypeField As WSPermissionType
    
    ''' <summary>
    ''' Both members of this class lack an Order, so they are placed alphabetically: PermissionName,
    ''' then PermissionType.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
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
    
    ''' <summary>
    ''' Required: always written, and a missing element fails deserialization, whereas an absent
    ''' PermissionName just stays Nothing.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property PermissionType() As WSPermissionType
        Get
            Return Me.PermissionTypeField
        End Get
        Set
            If (Me.PermissionTypeField.Equals(value) <> true) Then
                Me.PermissionTypeField = value
                Me.RaisePropertyChanged("PermissionType")
            End If
        End Set
    End Property
End Class

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Runtime.Serialization.DataContractAttribute(Name:="WSQueryDataRequest", [Namespace]:="http://www.ZendaVex.com")>  _
Partial Public Class WSQueryDataRequest
    Inherits WSKeyRequest
    
    ''' <summary>
    ''' Byte arrays are written by the DataContractSerializer as base64 text. ReferenceEquals
    ''' ignores contents, so changing bytes inside the existing array raises no event.
    ''' </summary>
    <Global.System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private QueryDataField() As Byte
    
    ''' <summary>
    ''' This DataFilter is a Byte array, while WSGetDataRequest's DataFilter is a
    ''' TLTableConditionList. The element names match, but the two contracts do not share a type.
    ''' </summary>
    <Global.System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private DataFilterField() As Byte
    
    Private CntVisibilityTypeField As WSVisibilityType
    
    <Global.System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
    Public Property QueryData() As Byte()
        Get
            Return Me.QueryDataField
        End Get
        Set
            If (Object.ReferenceEquals(Me.QueryDataField, value) <> true) Then
                Me.QueryDataField = value
                Me.RaisePropertyChanged("QueryData")
            End If
        End Set
    End Property
    
    <Global.System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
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
    ''' Order 2 puts this element after QueryData (no Order) and DataFilter (1); being required, it
    ''' is always emitted.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=2)>  _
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

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Runtime.Serialization.DataContractAttribute(Name:="WSGetItemRequest", [Namespace]:="http://www.ZendaVex.com"),  _
 Global.System.Runtime.Serialization.KnownTypeAttribute(GetType(WSGetItemRequestPermission))>  _
Partial Public Class WSGetItemRequest
    Inherits WSKeyRequest
    
    <Global.System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private TableNameField As String
    
    <Global.System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private FieldNameField As String
    
    Private RecordIDField As Long
    
    ''' <summary>
    ''' Element order for this contract is Key, TableName, FieldName (1), RecordID (2);
    ''' WSGetItemRequestPermission appends its member after these.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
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
    
    <Global.System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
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
    ''' Required Long, so 0 is written and a missing element fails the read.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=2)>  _
    Public Property RecordID() As Long
        Get
            Return Me.RecordIDField
        End Get
        Set
            If (Me.RecordIDField.Equals(value) <> true) Then
                Me.RecordIDField = value
                Me.RaisePropertyChanged("RecordID")
            End If
        End Set
    End Property
End Class

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Runtime.Serialization.DataContractAttribute(Name:="WSGetItemRequestPermission", [Namespace]:="http://www.ZendaVex.com")>  _
Partial Public Class WSGetItemRequestPermission
    Inherits WSGetItemRequest
    
    ''' <summary>
    ''' The lowercase spelling carries into the member name "permissionName". XML names are
    ''' case-sensitive, so this element does not match WSPermissionData's "PermissionName".
    ''' </summary>
    <Global.System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private permissionNameField As String
    
    <Global.System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
    Public Property permissionName() As String
        Get
            Return Me.permissionNameField
        End Get
        Set
            If (Object.ReferenceEquals(Me.permissionNameField, value) <> true) Then
                Me.permissionNameField = value
                ' The event reports "permissionName" in lowercase; a listener that filters on
                ' "PermissionName" will not match it.
                Me.RaisePropertyChanged("permissionName")
            End If
        End Set
    End Property
End Class

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Runtime.Serialization.DataContractAttribute(Name:="TLTableConditionList", [Namespace]:="http://www.ZendaVex.com")>  _
Partial Public Class TLTableConditionList
    Inherits Object
    Implements Global.System.Runtime.Serialization.IExtensibleDataObject, Global.System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' TLTableConditionList does not derive from WSRequest, so it keeps its own extension data,
    ''' event and raise method.
    ''' </summary>
    <Global.System.NonSerializedAttribute()>  _
    Private extensionDataField As Global.System.Runtime.Serialization.ExtensionDataObject
    
    <Global.System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ConditionListField() As TLJoinerCondition
    
    <Global.System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ConditionSortField() As TLConditionSort
    
    <Global.System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private KernelFilterField As TLKernelDataFilter
    
    ''' <summary>
    ''' Works like WSRequest.ExtensionData: unknown elements read into this object are kept here and
    ''' written back out.
    ''' </summary>
    Public Property ExtensionData() As Global.System.Runtime.Serialization.ExtensionDataObject Implements Global.System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set
            Me.extensionDataField = value
        End Set
    End Property
    
    ''' <summary>
    ''' None of the three members has an Order, so they are written alphabetically: ConditionList,
    ''' ConditionSort, KernelFilter.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
    Public Property ConditionList() As TLJoinerCondition()
        Get
            Return Me.ConditionListField
        End Get
        Set
            ' Only assigning a different array instance raises PropertyChanged; replacing an
            ' element inside the current array does not.
            If (Object.ReferenceEquals(Me.ConditionListField, value) <> true) Then
                Me.ConditionListField = value
                Me.RaisePropertyChanged("ConditionList")
            End If
        End Set
    End Property
    
    <Global.System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
    Public Property ConditionSort() As TLConditionSort()
        Get
            Return Me.ConditionSortField
        End Get
        Set
            If (Object.ReferenceEquals(Me.ConditionSortField, value) <> true) Then
                Me.ConditionSortField = value
                Me.RaisePropertyChanged("ConditionSort")
            End If
        End Set
    End Property
    
    <Global.System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
    Public Property KernelFilter() As TLKernelDataFilter
        Get
            Return Me.KernelFilterField
        End Get
        Set
            If (Object.ReferenceEquals(Me.KernelFilterField, value) <> true) Then
                Me.KernelFilterField = value
                Me.RaisePropertyChanged("KernelFilter")
            End If
        End Set
    End Property
    
    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' A separate copy of the raise helper, needed because this class's event can only be raised
    ''' from inside this class.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Runtime.Serialization.CollectionDataContractAttribute(Name:="ArrayOfString", [Namespace]:="http://www.ZendaVex.com", ItemName:="string")>  _
Partial Public Class ArrayOfString
    Inherits Global.System.Collections.Generic.List(Of String)
    
End Class
