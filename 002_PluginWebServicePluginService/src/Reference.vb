
''' <summary>
''' Defines the data contracts exchanged with a web service: a kernel data filter that bundles date
''' filters, user filters and a status, joiner and sort conditions for building queries, a container
''' record, a list of longs, and a response hierarchy whose base type carries no data of its own.
''' Each class keeps every value in a private field behind a property, and each data setter stores
''' the value and raises PropertyChanged only when the new value differs from the stored one. The
''' DataContractSerializer reads and writes the DataMember properties in ascending Order, so
''' deserializing assigns through these same setters. Every class except ArrayOfLong also carries an
''' ExtensionData bag, so elements this code does not know about survive a read-modify-write round
''' trip.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="TLKernelDataFilter", [Namespace]:="http://www.ZendaVex.com"),  _
 System.SerializableAttribute()>  _
Public Class TLKernelDataFilter
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Holds incoming XML elements that match no data member here, so the serializer can write them
    ''' back out; NonSerialized keeps the bag out of binary serialization driven by the Serializable
    ''' attribute.
    ''' </summary>
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    Private SensitiveColumnsField As Boolean
    
    Private FirstCountField As Integer
    
    ''' <summary>
    ''' OptionalField lets binary deserialization of an older stream that lacks this field succeed,
    ''' leaving the array as Nothing.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private DateFiltersField() As TLKernelDateFilter
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private UserFiltersField() As TLKernelUserFilter
    
    Private StatusField As TLContainerStatus
    
    ''' <summary>
    ''' Browsable(false) hides the bag from property grids; the setter assigns without a change
    ''' check or PropertyChanged, so replacing it notifies no one.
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
    ''' No Order is given, so this member sorts before every ordered one and is written first;
    ''' IsRequired makes deserialization fail if the element is absent, even though False is its
    ''' default.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property SensitiveColumns() As Boolean
        Get
            Return Me.SensitiveColumnsField
        End Get
        Set
            ' Comparing with Equals makes assigning the current value a no-op: setting True twice
            ' raises PropertyChanged only once.
            If (Me.SensitiveColumnsField.Equals(value) <> true) Then
                Me.SensitiveColumnsField = value
                Me.RaisePropertyChanged("SensitiveColumns")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Order 1 places this right after SensitiveColumns; because it is required, a missing element
    ''' fails the read instead of leaving 0.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=1)>  _
    Public Property FirstCount() As Integer
        Get
            Return Me.FirstCountField
        End Get
        Set
            ' Setting FirstCount from 10 to 10 returns without notifying; from 10 to 11 it stores
            ' 11 and raises PropertyChanged with the name FirstCount.
            If (Me.FirstCountField.Equals(value) <> true) Then
                Me.FirstCountField = value
                Me.RaisePropertyChanged("FirstCount")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' With EmitDefaultValue false, a Nothing array is left out of the message entirely, while an
    ''' empty array is still written as an empty element, so a receiver can tell the two apart.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
    Public Property DateFilters() As TLKernelDateFilter()
        Get
            Return Me.DateFiltersField
        End Get
        Set
            ' Arrays are compared by reference, so replacing an element inside the current array
            ' raises nothing; assign a new array to notify listeners.
            If (Object.ReferenceEquals(Me.DateFiltersField, value) <> true) Then
                Me.DateFiltersField = value
                Me.RaisePropertyChanged("DateFilters")
            End If
        End Set
    End Property
    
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
    
    ''' <summary>
    ''' Status comes last, at Order 4, after the two optional arrays, and must be present in any
    ''' message this class reads.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=4)>  _
    Public Property Status() As TLContainerStatus
        Get
            Return Me.StatusField
        End Get
        Set
            If (Me.StatusField.Equals(value) <> true) Then
                Me.StatusField = value
                Me.RaisePropertyChanged("Status")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Listeners subscribe here; every notifying setter in the class funnels through
    ''' RaisePropertyChanged below.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Protected so derived contracts can reuse it; RaiseEvent does nothing when no handler is
    ''' attached, so callers need no null check.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="TLJoinerCondition", [Namespace]:="http://www.ZendaVex.com"),  _
 System.SerializableAttribute()>  _
Public Class TLJoinerCondition
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Same round-trip bag as in the other contracts, kept out of binary serialization.
    ''' </summary>
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private CommentField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private CoalesceValueField As String
    
    ''' <summary>
    ''' Braket, Core, LinkType, SQLCondition and condType are all marked IsRequired, so all five
    ''' must appear in any message this class reads.
    ''' </summary>
    Private BraketField As TLBraketType
    
    Private CoreField As Boolean
    
    Private LinkTypeField As TLLinkType
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private columnField As String
    
    Private SQLConditionField As TLCondition
    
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
    
    ''' <summary>
    ''' Comment has no Order and therefore serializes before CoalesceValue at Order 1; when it is
    ''' Nothing it is omitted because EmitDefaultValue is false.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
    Public Property Comment() As String
        Get
            Return Me.CommentField
        End Get
        Set
            ' Strings are compared by reference here, not by content: assigning a different String
            ' instance holding the same text stores it and raises PropertyChanged again, while
            ' reassigning the same instance does not.
            If (Object.ReferenceEquals(Me.CommentField, value) <> true) Then
                Me.CommentField = value
                Me.RaisePropertyChanged("Comment")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' CoalesceValue sits at Order 1, between Comment and the required Braket, and is left out of
    ''' the message when Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
    Public Property CoalesceValue() As String
        Get
            Return Me.CoalesceValueField
        End Get
        Set
            If (Object.ReferenceEquals(Me.CoalesceValueField, value) <> true) Then
                Me.CoalesceValueField = value
                Me.RaisePropertyChanged("CoalesceValue")
            End If
        End Set
    End Property
    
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
    
    ''' <summary>
    ''' Core is a required Boolean at Order 3; False is still written, because required members are
    ''' emitted whatever their value.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=3)>  _
    Public Property Core() As Boolean
        Get
            Return Me.CoreField
        End Get
        Set
            If (Me.CoreField.Equals(value) <> true) Then
                Me.CoreField = value
                Me.RaisePropertyChanged("Core")
            End If
        End Set
    End Property
    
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
    
    ''' <summary>
    ''' The contract member is named column in lower case; XML element names are case-sensitive, so
    ''' it does not match the Column member of TLConditionSort.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
    Public Property column() As String
        Get
            Return Me.columnField
        End Get
        Set
            If (Object.ReferenceEquals(Me.columnField, value) <> true) Then
                Me.columnField = value
                Me.RaisePropertyChanged("column")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Required at Order 6; the Equals guard below suppresses notification when an equal condition
    ''' value is reassigned.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=6)>  _
    Public Property SQLCondition() As TLCondition
        Get
            Return Me.SQLConditionField
        End Get
        Set
            If (Me.SQLConditionField.Equals(value) <> true) Then
                Me.SQLConditionField = value
                Me.RaisePropertyChanged("SQLCondition")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Optional at Order 7 and omitted when Nothing; changes made inside the existing object raise
    ''' no PropertyChanged, because only the reference is compared.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=7)>  _
    Public Property SQLParameters() As ArrayOfString
        Get
            Return Me.SQLParametersField
        End Get
        Set
            If (Object.ReferenceEquals(Me.SQLParametersField, value) <> true) Then
                Me.SQLParametersField = value
                Me.RaisePropertyChanged("SQLParameters")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Last member, at Order 8; a message without it fails to deserialize.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=8)>  _
    Public Property condType() As TLCondType
        Get
            Return Me.condTypeField
        End Get
        Set
            If (Me.condTypeField.Equals(value) <> true) Then
                Me.condTypeField = value
                Me.RaisePropertyChanged("condType")
            End If
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Shared notification helper, behaving the same as in the other contracts.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="TLConditionSort", [Namespace]:="http://www.ZendaVex.com"),  _
 System.SerializableAttribute()>  _
Public Class TLConditionSort
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    Private DescentField As Boolean
    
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
    ''' Descent has no Order, so it precedes Column in the serialized sort; being required, it is
    ''' always written, even when False.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property Descent() As Boolean
        Get
            Return Me.DescentField
        End Get
        Set
            If (Me.DescentField.Equals(value) <> true) Then
                Me.DescentField = value
                Me.RaisePropertyChanged("Descent")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Optional at Order 1; a sort whose column was never set serializes with only Descent, since
    ''' Nothing is not emitted.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
    Public Property Column() As String
        Get
            Return Me.ColumnField
        End Get
        Set
            If (Object.ReferenceEquals(Me.ColumnField, value) <> true) Then
                Me.ColumnField = value
                Me.RaisePropertyChanged("Column")
            End If
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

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
    ''' An unset Date holds Date.MinValue, and since both dates are required they are always
    ''' written, so an unassigned bound is sent as that minimum value rather than left out.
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
            If (Me.DateStartField.Equals(value) <> true) Then
                Me.DateStartField = value
                Me.RaisePropertyChanged("DateStart")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Neither setter compares DateEnd with DateStart, so any pairing, including an end before the
    ''' start, is accepted and sent as given.
    ''' </summary>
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
    
    ''' <summary>
    ''' Required at Order 2; the Equals guard skips notification when the same value is reassigned.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=2)>  _
    Public Property DateField() As TLContainerDateType
        Get
            Return Me.DateFieldField
        End Get
        Set
            If (Me.DateFieldField.Equals(value) <> true) Then
                Me.DateFieldField = value
                Me.RaisePropertyChanged("DateField")
            End If
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="TLKernelUserFilter", [Namespace]:="http://www.ZendaVex.com"),  _
 System.SerializableAttribute()>  _
Public Class TLKernelUserFilter
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    ''' <summary>
    ''' UserType, at the default Order, and UserID, at Order 1, are both required, so each user
    ''' filter always carries both.
    ''' </summary>
    Private UserTypeField As TLContainerUserType
    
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
            ' Setting UserID to the value it already holds, say 42 over 42, neither stores nor
            ' notifies.
            If (Me.UserIDField.Equals(value) <> true) Then
                Me.UserIDField = value
                Me.RaisePropertyChanged("UserID")
            End If
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="ContainerData", [Namespace]:="http://www.ZendaVex.com"),  _
 System.SerializableAttribute()>  _
Public Class ContainerData
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    ''' <summary>
    ''' Every member of this contract except Comments is required, so unset dates go out as
    ''' Date.MinValue and unset numbers as 0 rather than being omitted.
    ''' </summary>
    Private StartDateField As Date
    
    Private DueDateField As Date
    
    Private FirmTargetDateField As Boolean
    
    Private RecurringField As RecurringType
    
    Private SensitiveField As TLSensitiveType
    
    Private PriorityIDField As Long
    
    Private FolderIDField As Long
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private CommentsField As String
    
    Private LifecycleIDField As Long
    
    Private StageIDField As Long
    
    Private OwnerIDField As Long
    
    Private VisibilityTypeField As TLContainerVisibility
    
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
    ''' StartDate has no Order, so it is written first; the remaining members follow from Order 1
    ''' (DueDate) through Order 11 (VisibilityType).
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property StartDate() As Date
        Get
            Return Me.StartDateField
        End Get
        Set
            If (Me.StartDateField.Equals(value) <> true) Then
                Me.StartDateField = value
                Me.RaisePropertyChanged("StartDate")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' No setter here checks DueDate against StartDate; the pair is stored exactly as assigned.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=1)>  _
    Public Property DueDate() As Date
        Get
            Return Me.DueDateField
        End Get
        Set
            If (Me.DueDateField.Equals(value) <> true) Then
                Me.DueDateField = value
                Me.RaisePropertyChanged("DueDate")
            End If
        End Set
    End Property
    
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
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=3)>  _
    Public Property Recurring() As RecurringType
        Get
            Return Me.RecurringField
        End Get
        Set
            If (Me.RecurringField.Equals(value) <> true) Then
                Me.RecurringField = value
                Me.RaisePropertyChanged("Recurring")
            End If
        End Set
    End Property
    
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
    
    ''' <summary>
    ''' PriorityID, FolderID, LifecycleID, StageID and OwnerID are all required Longs, so an
    ''' identifier never assigned is sent as 0.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=5)>  _
    Public Property PriorityID() As Long
        Get
            Return Me.PriorityIDField
        End Get
        Set
            If (Me.PriorityIDField.Equals(value) <> true) Then
                Me.PriorityIDField = value
                Me.RaisePropertyChanged("PriorityID")
            End If
        End Set
    End Property
    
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
    
    ''' <summary>
    ''' Comments is the only optional member of this contract: Nothing is left out of the message,
    ''' and OptionalField on its field lets older binary streams without it load.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=7)>  _
    Public Property Comments() As String
        Get
            Return Me.CommentsField
        End Get
        Set
            ' Compared by reference, so a distinct string instance with equal text still triggers
            ' a change notification.
            If (Object.ReferenceEquals(Me.CommentsField, value) <> true) Then
                Me.CommentsField = value
                Me.RaisePropertyChanged("Comments")
            End If
        End Set
    End Property
    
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
    
    ''' <summary>
    ''' Final member, at Order 11; the Equals guard below keeps a repeated assignment silent.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=11)>  _
    Public Property VisibilityType() As TLContainerVisibility
        Get
            Return Me.VisibilityTypeField
        End Get
        Set
            If (Me.VisibilityTypeField.Equals(value) <> true) Then
                Me.VisibilityTypeField = value
                Me.RaisePropertyChanged("VisibilityType")
            End If
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' A collection contract rather than a data contract: the list itself is the message element and
''' each Long is written as an item element named long; it has no ExtensionData bag and raises no
''' change events.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.CollectionDataContractAttribute(Name:="ArrayOfLong", [Namespace]:="http://www.ZendaVex.com", ItemName:="long"),  _
 System.SerializableAttribute()>  _
Public Class ArrayOfLong
    Inherits System.Collections.Generic.List(Of Long)
End Class

''' <summary>
''' KnownType registers WSGetDataResponse and WSSaveDataResponse, so the serializer can accept
''' either subtype where a WSResponse is declared.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(WSGetDataResponse)),  _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(WSSaveDataResponse)),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="WSResponse", [Namespace]:="http://www.ZendaVex.com"),  _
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
    ''' Protected so the two derived responses can raise notifications for their own members through
    ''' this base event.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Adds a required RecordID to the base response and is one of the two subtypes registered on
''' WSResponse.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="WSSaveDataResponse", [Namespace]:="http://www.ZendaVex.com"),  _
 System.SerializableAttribute()>  _
Public Class WSSaveDataResponse
    Inherits WSResponse
    
    ''' <summary>
    ''' Holds 0 until assigned; since RecordID is required, 0 is sent if nothing sets it.
    ''' </summary>
    Private RecordIDField As Long
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property RecordID() As Long
        Get
            Return Me.RecordIDField
        End Get
        Set
            ' Calls the helper inherited from WSResponse, because a derived class cannot raise the
            ' base class's event directly.
            If (Me.RecordIDField.Equals(value) <> true) Then
                Me.RecordIDField = value
                Me.RaisePropertyChanged("RecordID")
            End If
        End Set
    End Property
End Class

''' <summary>
''' Adds a single optional string payload to the base response.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="WSGetDataResponse", [Namespace]:="http://www.ZendaVex.com"),  _
 System.SerializableAttribute()>  _
Public Class WSGetDataResponse
    Inherits WSResponse
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private StrDataField As String
    
    ''' <summary>
    ''' When StrData is Nothing the element is omitted from the message; an empty string is still
    ''' written.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
    Public Property StrData() As String
        Get
            Return Me.StrDataField
        End Get
        Set
            ' Compared by reference, so a new String with unchanged text raises PropertyChanged
            ' again.
            If (Object.ReferenceEquals(Me.StrDataField, value) <> true) Then
                Me.StrDataField = value
                Me.RaisePropertyChanged("StrData")
            End If
        End Set
    End Property
End Class
