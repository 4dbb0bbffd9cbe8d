' Defines the request and filter shapes that carry a keyed data query and its filter tree, and a
' record of container scheduling and ownership values, as data contracts. A caller fills a
' WSGetDataRequest, and may attach a TLTableConditionList in DataFilter. That list in turn holds
' TLJoinerCondition and TLConditionSort arrays and a TLKernelDataFilter. Each property setter
' stores the new value only when it differs from the current one, then raises PropertyChanged with
' the property's own name. The contract names, namespaces, IsRequired flags and Order values set
' the serialized layout, so both ends of an exchange must agree on them.
Option Strict On
Option Explicit On



''' <summary>
''' The serializer writes base-class members before this class's members. Within this class, members
''' without an Order come first, in alphabetical order, followed by those with an Order, in
''' ascending order. The element sequence after WSKeyRequest's members is therefore KernelTable,
''' TableName, FieldName (2), RecordID (3), CurrentWorkshop (4), DataFilter (5). Renaming a property
''' or changing its Order changes the element names or sequence the other side sees.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="WSGetDataRequest", [Namespace]:="http://www.ZendaVex.com"),  _
 System.SerializableAttribute()>  _
Public Class WSGetDataRequest
    Inherits WSKeyRequest
    
    ''' <summary>
    ''' The backing fields are what a runtime formatter serializes under Serializable, so renaming
    ''' one changes that format. A field without OptionalField, like this Boolean, must be present
    ''' when such a stream is deserialized, or deserialization fails.
    ''' </summary>
    Private KernelTableField As Boolean
    
    ''' <summary>
    ''' OptionalField lets a formatter stream that lacks this field still deserialize, leaving it
    ''' Nothing. Because EmitDefaultValue is false, a Nothing table name is left out of the data
    ''' contract output entirely.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private TableNameField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private FieldNameField As String
    
    ''' <summary>
    ''' This field is required, so it is always written, even when never set. A request built
    ''' without assigning RecordID therefore sends 0 rather than omitting the element.
    ''' </summary>
    Private RecordIDField As Long
    
    Private CurrentWorkshopField As Boolean
    
    ''' <summary>
    ''' The whole nested filter graph travels inside the request. When DataFilter is Nothing, it is
    ''' omitted from output because EmitDefaultValue is false.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private DataFilterField As TLTableConditionList
    
    '''<summary>
    '''Gets or sets the KernelTable property.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property KernelTable() As Boolean
        Get
            Return Me.KernelTableField
        End Get
        Set
            ' The value is compared with Equals, so reassigning the current value is a no-op.
            ' Example: with KernelTable False, setting False raises nothing, and setting True
            ' stores the value and raises one PropertyChanged.
            If (Me.KernelTableField.Equals(value) <> true) Then
                Me.KernelTableField = value
                ' The event fires only after the field is updated, so a handler that reads
                ' KernelTable sees the new value. RaisePropertyChanged is not declared in this
                ' class and is reached through WSKeyRequest.
                Me.RaisePropertyChanged("KernelTable")
            End If
        End Set
    End Property
    
    '''<summary>
    '''Gets or sets the TableName property.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
    Public Property TableName() As String
        Get
            Return Me.TableNameField
        End Get
        Set
            ' Strings are compared by reference, not content. Assigning a different String
            ' instance with the same text still counts as a change and raises the event. Assigning
            ' the identical instance does not.
            If (Object.ReferenceEquals(Me.TableNameField, value) <> true) Then
                Me.TableNameField = value
                Me.RaisePropertyChanged("TableName")
            End If
        End Set
    End Property
    
    '''<summary>
    '''Gets or sets the FieldName property.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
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
    
    '''<summary>
    '''Gets or sets the RecordID property.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=3)>  _
    Public Property RecordID() As Long
        Get
            ' An unset RecordID reads as 0, the Long default, and that 0 is what gets serialized.
            Return Me.RecordIDField
        End Get
        Set
            If (Me.RecordIDField.Equals(value) <> true) Then
                Me.RecordIDField = value
                Me.RaisePropertyChanged("RecordID")
            End If
        End Set
    End Property
    
    '''<summary>
    '''Gets or sets the CurrentWorkshop property.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=4)>  _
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
    
    '''<summary>
    '''Gets or sets the DataFilter property.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
    Public Property DataFilter() As TLTableConditionList
        Get
            Return Me.DataFilterField
        End Get
        Set
            ' Only replacing the whole filter object raises this event. Changing properties on the
            ' existing TLTableConditionList raises that object's own PropertyChanged, not this
            ' request's.
            If (Object.ReferenceEquals(Me.DataFilterField, value) <> true) Then
                Me.DataFilterField = value
                Me.RaisePropertyChanged("DataFilter")
            End If
        End Set
    End Property
End Class

''' <summary>
''' All three data members lack an Order and have EmitDefaultValue false. They are written
''' alphabetically, as ConditionList, ConditionSort, KernelFilter, and any that are Nothing are
''' skipped. Every member is optional on input.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="TLTableConditionList", [Namespace]:="http://www.ZendaVex.com"),  _
 System.SerializableAttribute()>  _
Public Class TLTableConditionList
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Under IExtensibleDataObject, the data contract serializer stores here any incoming elements
    ''' this contract does not declare, and writes them back on reserialization, so unknown data
    ''' survives a round trip. NonSerialized keeps this field out of runtime formatter streams.
    ''' </summary>
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    ''' <summary>
    ''' The array is treated as one value. Its elements are not watched for changes.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ConditionListField() As TLJoinerCondition
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ConditionSortField() As TLConditionSort
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private KernelFilterField As TLKernelDataFilter
    
    ''' <summary>
    ''' Browsable(false) hides this property from property grids and designers; the serializer still
    ''' uses it.
    ''' </summary>
    <Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set
            ' The setter neither compares nor raises PropertyChanged, because ExtensionData is
            ' serializer state rather than a bindable value.
            Me.extensionDataField = value
        End Set
    End Property
    
    '''<summary>
    '''Gets or sets the ConditionList property.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
    Public Property ConditionList() As TLJoinerCondition()
        Get
            Return Me.ConditionListField
        End Get
        Set
            ' Arrays are compared by reference. Writing ConditionList(0) = x on the existing array
            ' raises nothing, while assigning a new array, even with identical contents, raises
            ' the event.
            If (Object.ReferenceEquals(Me.ConditionListField, value) <> true) Then
                Me.ConditionListField = value
                Me.RaisePropertyChanged("ConditionList")
            End If
        End Set
    End Property
    
    '''<summary>
    '''Gets or sets the ConditionSort property.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
    Public Property ConditionSort() As TLConditionSort()
        Get
            Return Me.ConditionSortField
        End Get
        Set
            ' The same reference rule applies to the sort array: only swapping in a different
            ' array instance raises the event.
            If (Object.ReferenceEquals(Me.ConditionSortField, value) <> true) Then
                Me.ConditionSortField = value
                Me.RaisePropertyChanged("ConditionSort")
            End If
        End Set
    End Property
    
    '''<summary>
    '''Gets or sets the KernelFilter property.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
    Public Property KernelFilter() As TLKernelDataFilter
        Get
            Return Me.KernelFilterField
        End Get
        Set
            ' Setting KernelFilter to Nothing raises the event when a filter was present, and the
            ' member is then dropped from output.
            If (Object.ReferenceEquals(Me.KernelFilterField, value) <> true) Then
                Me.KernelFilterField = value
                Me.RaisePropertyChanged("KernelFilter")
            End If
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' RaiseEvent does nothing when no handler is attached, so setters can call this
    ''' unconditionally. It is Protected so derived classes can signal their own properties.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Serialized order is StartDate (no Order, so first), then DueDate through OwnerID by Order 1 to
''' 10. Every member except Comments is required and always written. The enum-like and ID members
''' are all value-typed fields compared with Equals in their setters.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="ContainerData", [Namespace]:="http://www.ZendaVex.com"),  _
 System.SerializableAttribute()>  _
Public Class ContainerData
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    ''' <summary>
    ''' An unassigned Date holds the type's default value, and because StartDate is required, that
    ''' default is sent rather than omitted.
    ''' </summary>
    Private StartDateField As Date
    
    Private DueDateField As Date
    
    ''' <summary>
    ''' A required Boolean is always written, so False is transmitted explicitly rather than implied
    ''' by absence.
    ''' </summary>
    Private FirmTargetDateField As Boolean
    
    Private RecurringField As RecurringType
    
    Private SensitiveField As TLSensitiveType
    
    Private PriorityIDField As Long
    
    Private FolderIDField As Long
    
    ''' <summary>
    ''' Comments is the only optional member here. It may be Nothing and is then left out of output.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private CommentsField As String
    
    ''' <summary>
    ''' LifecycleIDField, StageIDField and OwnerIDField follow the same pattern: required, always
    ''' written, and 0 when never assigned.
    ''' </summary>
    Private LifecycleIDField As Long
    
    Private StageIDField As Long
    
    Private OwnerIDField As Long
    
    <Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set
            Me.extensionDataField = value
        End Set
    End Property
    
    '''<summary>
    '''Gets or sets the StartDate property.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property StartDate() As Date
        Get
            Return Me.StartDateField
        End Get
        Set
            ' Date.Equals compares ticks only and ignores Kind. Assigning the same tick count with
            ' a different Kind therefore raises nothing, and the stored Kind stays unchanged.
            If (Me.StartDateField.Equals(value) <> true) Then
                Me.StartDateField = value
                Me.RaisePropertyChanged("StartDate")
            End If
        End Set
    End Property
    
    '''<summary>
    '''Gets or sets the DueDate property.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=1)>  _
    Public Property DueDate() As Date
        Get
            Return Me.DueDateField
        End Get
        Set
            ' The same tick-only comparison governs DueDate, so only a different moment in ticks
            ' counts as a change.
            If (Me.DueDateField.Equals(value) <> true) Then
                Me.DueDateField = value
                Me.RaisePropertyChanged("DueDate")
            End If
        End Set
    End Property
    
    '''<summary>
    '''Gets or sets the FirmTargetDate property.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=2)>  _
    Public Property FirmTargetDate() As Boolean
        Get
            Return Me.FirmTargetDateField
        End Get
        Set
            If (Me.FirmTargetDateField.Equals(value) <> true) Then
                Me.FirmTargetDateField = value
                Me.RaisePropertyChanged("FirmTargetDate")
            End If
        End Set
    End Property
    
    '''<summary>
    '''Gets or sets the Recurring property.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=3)>  _
    Public Property Recurring() As RecurringType
        Get
            Return Me.RecurringField
        End Get
        Set
            ' Recurring is checked with Equals on its own type, so the event fires only when that
            ' comparison reports a difference.
            If (Me.RecurringField.Equals(value) <> true) Then
                Me.RecurringField = value
                Me.RaisePropertyChanged("Recurring")
            End If
        End Set
    End Property
    
    '''<summary>
    '''Gets or sets the Sensitive property.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=4)>  _
    Public Property Sensitive() As TLSensitiveType
        Get
            Return Me.SensitiveField
        End Get
        Set
            If (Me.SensitiveField.Equals(value) <> true) Then
                Me.SensitiveField = value
                Me.RaisePropertyChanged("Sensitive")
            End If
        End Set
    End Property
    
    '''<summary>
    '''Gets or sets the PriorityID property.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=5)>  _
    Public Property PriorityID() As Long
        Get
            Return Me.PriorityIDField
        End Get
        Set
            ' With PriorityID at 5, setting 5 again is skipped, and setting 6 updates the field
            ' and raises PropertyChanged("PriorityID").
            If (Me.PriorityIDField.Equals(value) <> true) Then
                Me.PriorityIDField = value
                Me.RaisePropertyChanged("PriorityID")
            End If
        End Set
    End Property
    
    '''<summary>
    '''Gets or sets the FolderID property.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=6)>  _
    Public Property FolderID() As Long
        Get
            Return Me.FolderIDField
        End Get
        Set
            If (Me.FolderIDField.Equals(value) <> true) Then
                Me.FolderIDField = value
                Me.RaisePropertyChanged("FolderID")
            End If
        End Set
    End Property
    
    '''<summary>
    '''Gets or sets the Comments property.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=7)>  _
    Public Property Comments() As String
        Get
            Return Me.CommentsField
        End Get
        Set
            ' Comment text is compared by reference, so an equal string held in a separate
            ' instance still raises the event.
            If (Object.ReferenceEquals(Me.CommentsField, value) <> true) Then
                Me.CommentsField = value
                Me.RaisePropertyChanged("Comments")
            End If
        End Set
    End Property
    
    '''<summary>
    '''Gets or sets the LifecycleID property.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=8)>  _
    Public Property LifecycleID() As Long
        Get
            Return Me.LifecycleIDField
        End Get
        Set
            If (Me.LifecycleIDField.Equals(value) <> true) Then
                Me.LifecycleIDField = value
                Me.RaisePropertyChanged("LifecycleID")
            End If
        End Set
    End Property
    
    '''<summary>
    '''Gets or sets the StageID property.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=9)>  _
    Public Property StageID() As Long
        Get
            Return Me.StageIDField
        End Get
        Set
            If (Me.StageIDField.Equals(value) <> true) Then
                Me.StageIDField = value
                Me.RaisePropertyChanged("StageID")
            End If
        End Set
    End Property
    
    '''<summary>
    '''Gets or sets the OwnerID property.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=10)>  _
    Public Property OwnerID() As Long
        Get
            Return Me.OwnerIDField
        End Get
        Set
            If (Me.OwnerIDField.Equals(value) <> true) Then
                Me.OwnerIDField = value
                Me.RaisePropertyChanged("OwnerID")
            End If
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Handlers receive Me as sender and the property name exactly as passed by each setter.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Serialized order is SensitiveColumns first (no Order), then FirstCount (1), DateFilters (2),
''' UserFilters (3) and Status (4). The two filter arrays are optional and skipped when Nothing. The
''' Boolean, Integer and status members are required and always written.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="TLKernelDataFilter", [Namespace]:="http://www.ZendaVex.com"),  _
 System.SerializableAttribute()>  _
Public Class TLKernelDataFilter
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    Private SensitiveColumnsField As Boolean
    
    ''' <summary>
    ''' Unset, FirstCount is 0, and 0 is serialized because the member is required.
    ''' </summary>
    Private FirstCountField As Integer
    
    ''' <summary>
    ''' The date and user filter arrays are both optional in formatter streams and in data contract
    ''' input.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private DateFiltersField() As TLKernelDateFilter
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private UserFiltersField() As TLKernelUserFilter
    
    Private StatusField As TLContainerStatus
    
    <Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set
            Me.extensionDataField = value
        End Set
    End Property
    
    '''<summary>
    '''Gets or sets the SensitiveColumns property.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property SensitiveColumns() As Boolean
        Get
            Return Me.SensitiveColumnsField
        End Get
        Set
            If (Me.SensitiveColumnsField.Equals(value) <> true) Then
                Me.SensitiveColumnsField = value
                Me.RaisePropertyChanged("SensitiveColumns")
            End If
        End Set
    End Property
    
    '''<summary>
    '''Gets or sets the FirstCount property.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=1)>  _
    Public Property FirstCount() As Integer
        Get
            Return Me.FirstCountField
        End Get
        Set
            ' Example: with FirstCount 0, assigning 0 raises nothing, and assigning 10 stores 10
            ' and raises PropertyChanged("FirstCount") once.
            If (Me.FirstCountField.Equals(value) <> true) Then
                Me.FirstCountField = value
                Me.RaisePropertyChanged("FirstCount")
            End If
        End Set
    End Property
    
    '''<summary>
    '''Gets or sets the DateFilters property.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
    Public Property DateFilters() As TLKernelDateFilter()
        Get
            Return Me.DateFiltersField
        End Get
        Set
            ' Replacing the array raises the event. Editing its elements in place does not, so
            ' callers that need notification must assign a new array.
            If (Object.ReferenceEquals(Me.DateFiltersField, value) <> true) Then
                Me.DateFiltersField = value
                Me.RaisePropertyChanged("DateFilters")
            End If
        End Set
    End Property
    
    '''<summary>
    '''Gets or sets the UserFilters property.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
    Public Property UserFilters() As TLKernelUserFilter()
        Get
            Return Me.UserFiltersField
        End Get
        Set
            If (Object.ReferenceEquals(Me.UserFiltersField, value) <> true) Then
                Me.UserFiltersField = value
                Me.RaisePropertyChanged("UserFilters")
            End If
        End Set
    End Property
    
    '''<summary>
    '''Gets or sets the Status property.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=4)>  _
    Public Property Status() As TLContainerStatus
        Get
            Return Me.StatusField
        End Get
        Set
            ' Status changes are detected with Equals; reassigning the current status is ignored.
            If (Me.StatusField.Equals(value) <> true) Then
                Me.StatusField = value
                Me.RaisePropertyChanged("Status")
            End If
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Because the event is raised after the field is stored, listeners always see the updated
    ''' value.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<summary>
'''Condizione di join di una tabella
'''</summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="TLJoinerCondition", [Namespace]:="http://www.ZendaVex.com"),  _
 System.SerializableAttribute()>  _
Public Class TLJoinerCondition
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' This holds unknown incoming elements for round-tripping, and is excluded from formatter
    ''' serialization by NonSerialized.
    ''' </summary>
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private CommentField As String
    
    ''' <summary>
    ''' CoalesceValue is optional and omitted when Nothing, like Comment.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private CoalesceValueField As String
    
    ''' <summary>
    ''' BraketField and the other required value-typed fields below are always present on the wire
    ''' in Order 2 to 8 positions.
    ''' </summary>
    Private BraketField As TLBraketType
    
    Private CoreField As Boolean
    
    Private LinkTypeField As TLLinkType
    
    ''' <summary>
    ''' No explicit Name is given, so the element name is the property name exactly, including the
    ''' lower-case first letter: "column" on the wire, not "Column". The same holds for condType.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private columnField As String
    
    Private SQLConditionField As TLCondition
    
    ''' <summary>
    ''' The parameter holder is compared by reference in its setter, so only assigning a different
    ''' instance is reported.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private SQLParametersField As ArrayOfString
    
    Private condTypeField As TLCondType
    
    <Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set
            Me.extensionDataField = value
        End Set
    End Property
    
    '''<summary>
    '''Gets or sets the Comment property.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
    Public Property Comment() As String
        Get
            Return Me.CommentField
        End Get
        Set
            If (Object.ReferenceEquals(Me.CommentField, value) <> true) Then
                Me.CommentField = value
                Me.RaisePropertyChanged("Comment")
            End If
        End Set
    End Property
    
    '''<summary>
    '''Gets or sets the CoalesceValue property.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
    Public Property CoalesceValue() As String
        Get
            ' Order 1 places CoalesceValue right after Comment, which has no Order and is written
            ' first.
            Return Me.CoalesceValueField
        End Get
        Set
            If (Object.ReferenceEquals(Me.CoalesceValueField, value) <> true) Then
                Me.CoalesceValueField = value
                Me.RaisePropertyChanged("CoalesceValue")
            End If
        End Set
    End Property
    
    '''<summary>
    '''Gets or sets the Braket property.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=2)>  _
    Public Property Braket() As TLBraketType
        Get
            Return Me.BraketField
        End Get
        Set
            If (Me.BraketField.Equals(value) <> true) Then
                Me.BraketField = value
                Me.RaisePropertyChanged("Braket")
            End If
        End Set
    End Property
    
    '''<summary>
    '''Gets or sets the Core property.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=3)>  _
    Public Property Core() As Boolean
        Get
            Return Me.CoreField
        End Get
        Set
            ' Core is a required Boolean. False is still written explicitly.
            If (Me.CoreField.Equals(value) <> true) Then
                Me.CoreField = value
                Me.RaisePropertyChanged("Core")
            End If
        End Set
    End Property
    
    '''<summary>
    '''Gets or sets the LinkType property.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=4)>  _
    Public Property LinkType() As TLLinkType
        Get
            Return Me.LinkTypeField
        End Get
        Set
            If (Me.LinkTypeField.Equals(value) <> true) Then
                Me.LinkTypeField = value
                Me.RaisePropertyChanged("LinkType")
            End If
        End Set
    End Property
    
    '''<summary>
    '''Gets or sets the column property.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
    Public Property column() As String
        Get
            Return Me.columnField
        End Get
        Set
            If (Object.ReferenceEquals(Me.columnField, value) <> true) Then
                Me.columnField = value
                ' The name passed here must match the property's exact casing, or binding
                ' listeners looking up "column" will not match the notification.
                Me.RaisePropertyChanged("column")
            End If
        End Set
    End Property
    
    '''<summary>
    '''Gets or sets the SQLCondition property.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=6)>  _
    Public Property SQLCondition() As TLCondition
        Get
            Return Me.SQLConditionField
        End Get
        Set
            ' SQLCondition uses Equals, so only a value that compares unequal to the current one
            ' is stored and announced.
            If (Me.SQLConditionField.Equals(value) <> true) Then
                Me.SQLConditionField = value
                Me.RaisePropertyChanged("SQLCondition")
            End If
        End Set
    End Property
    
    '''<summary>
    '''Gets or sets the SQLParameters property.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=7)>  _
    Public Property SQLParameters() As ArrayOfString
        Get
            Return Me.SQLParametersField
        End Get
        Set
            ' Changing the contents of the existing parameter holder does not reach this setter,
            ' so no event is raised for this object.
            If (Object.ReferenceEquals(Me.SQLParametersField, value) <> true) Then
                Me.SQLParametersField = value
                Me.RaisePropertyChanged("SQLParameters")
            End If
        End Set
    End Property
    
    '''<summary>
    '''Gets or sets the condType property.
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=8)>  _
    Public Property condType() As TLCondType
        Get
            Return Me.condTypeField
        End Get
        Set
            If (Me.condTypeField.Equals(value) <> true) Then
                Me.condTypeField = value
                ' The notification string "condType" keeps the property's lower-case spelling for
                ' the same reason as "column".
                Me.RaisePropertyChanged("condType")
            End If
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' A new PropertyChangedEventArgs is created on each raise, and nothing is cached between
        ' calls.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
