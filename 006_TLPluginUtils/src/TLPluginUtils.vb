' Holds the filter settings that a kernel data request carries: date ranges keyed by date type,
' user IDs keyed by user type, a first-count, a container status and a sensitive-columns flag.
' TLKernelDataFilter owns two lists of TLKernelDateFilter and TLKernelUserFilter entries. It fills
' them through AddDateFilter and AddUserFilter, which replace any entry of the same type, so when
' only those methods are used each type appears at most once. The constructor sets every member to
' the state that IsClean checks for, and Copy returns to that state before it takes values from a
' source.
Imports System.Xml.Serialization
Imports TLPluginUtils.Enumerations.Defines

<Serializable> Public Class TLKernelDataFilter
    Private m_FirstCount As Integer
    Private m_Status As TLContainerStatus
    Private m_DateFilters As List(Of TLKernelDateFilter)
    Private m_UserFilters As List(Of TLKernelUserFilter)
    Private m_SensitiveColumns As Boolean

    Public Property SensitiveColumns() As Boolean
        Get
            Return m_SensitiveColumns
        End Get
        Set(ByVal value As Boolean)
            m_SensitiveColumns = value
        End Set
    End Property
    Public Property FirstCount As Integer
        Get
            Return m_FirstCount
        End Get
        Set(ByVal value As Integer)
            m_FirstCount = value
        End Set
    End Property
    ''' <summary>
    ''' Returns the internal list itself, so entries added through it skip the one-per-type
    ''' replacement that AddDateFilter performs.
    ''' </summary>
    Public ReadOnly Property DateFilters() As List(Of TLKernelDateFilter)
        Get
            Return m_DateFilters
        End Get
    End Property
    Public ReadOnly Property UserFilters() As List(Of TLKernelUserFilter)
        Get
            Return m_UserFilters
        End Get
    End Property
    Public Property Status() As TLContainerStatus
        Get
            Return m_Status
        End Get
        Set(ByVal value As TLContainerStatus)
            m_Status = value
        End Set
    End Property
    Public Sub ClearDateFilter()
        m_DateFilters.Clear()
    End Sub
    ''' <summary>
    ''' True only when every member still holds its constructor value: both lists empty, Status
    ''' None, FirstCount 0 and SensitiveColumns False.
    ''' </summary>
    Public Function IsClean() As Boolean
        Return ((m_DateFilters.Count = 0) AndAlso (m_UserFilters.Count = 0) AndAlso _
             (m_Status = TLContainerStatus.None) AndAlso (m_FirstCount = 0) AndAlso (m_SensitiveColumns = False))
    End Function
    ''' <summary>
    ''' Resets this filter first, so a Nothing source leaves it clean. Otherwise entries are rebuilt
    ''' through AddDateFilter and AddUserFilter, so this filter holds its own entry objects and
    ''' lists rather than the source's.
    ''' </summary>
    Public Sub Copy(ByVal source As TLKernelDataFilter)
        Call ClearDateFilter()
        Call ClearUserFilter()
        m_Status = TLContainerStatus.None
        m_SensitiveColumns = False
        m_FirstCount = 0
        If (Not source Is Nothing) Then
            Dim dFilter As TLKernelDateFilter
            For Each dFilter In source.DateFilters
                Call AddDateFilter(dFilter.DateStart, dFilter.DateEnd, dFilter.DateField)
            Next
            Dim UsFilter As TLKernelUserFilter
            For Each UsFilter In source.UserFilters
                Call AddUserFilter(UsFilter.UserID, UsFilter.UserType)
            Next
            m_FirstCount = source.FirstCount
            m_SensitiveColumns = source.SensitiveColumns
            m_Status = source.Status
        End If
    End Sub
    Public Sub RemoveDateFilter(ByVal DateType As TLContainerDateType)
        Dim dFilter As TLKernelDateFilter
        ' Removes only the first entry of the given type and does nothing if none matches. Exiting
        ' right after Remove is required because changing a List during For Each makes the
        ' enumerator throw on its next step.
        For Each dFilter In m_DateFilters
            If (dFilter.DateField = DateType) Then
                m_DateFilters.Remove(dFilter)
                Exit Sub
            End If
        Next
    End Sub
    ''' <summary>
    ''' Replaces rather than duplicates. With a Create range A already present, adding Create range
    ''' B removes A and appends B, leaving one Create entry. Start and end are stored as given, with
    ''' no check of their order.
    ''' </summary>
    Public Sub AddDateFilter(ByVal DateStart As Date, ByVal DateEnd As Date, Optional ByVal DateType As TLContainerDateType = TLContainerDateType.Create)
        Dim dFilter As TLKernelDateFilter
        For Each dFilter In m_DateFilters
            If (dFilter.DateField = DateType) Then
                m_DateFilters.Remove(dFilter)
                ' Leaving the loop here keeps the changed list from being enumerated further.
                Exit For
            End If
        Next
        dFilter = New TLKernelDateFilter
        dFilter.DateField = DateType
        dFilter.DateStart = DateStart
        dFilter.DateEnd = DateEnd
        m_DateFilters.Add(dFilter)
    End Sub
    Public Sub ClearUserFilter()
        m_UserFilters.Clear()
    End Sub
    Public Sub RemoveUserFilter(ByVal UserType As TLContainerUserType)
        Dim fUser As TLKernelUserFilter
        For Each fUser In m_UserFilters
            If (fUser.UserType = UserType) Then
                m_UserFilters.Remove(fUser)
                Exit Sub
            End If
        Next
    End Sub
    ''' <summary>
    ''' Follows the same replace-by-type rule as AddDateFilter. Adding UserID 7 as Owner while an
    ''' Owner entry with UserID 3 exists leaves a single Owner entry with UserID 7, appended at the
    ''' end.
    ''' </summary>
    Public Sub AddUserFilter(ByVal UserID As Long, Optional ByVal UserType As TLContainerUserType = TLContainerUserType.Owner)
        Dim fUser As TLKernelUserFilter
        For Each fUser In m_UserFilters
            If (fUser.UserType = UserType) Then
                m_UserFilters.Remove(fUser)
                Exit For
            End If
        Next
        fUser = New TLKernelUserFilter
        fUser.UserType = UserType
        fUser.UserID = UserID
        m_UserFilters.Add(fUser)
    End Sub
    ''' <summary>
    ''' Creates the lists here, so the other methods use them without a Nothing check.
    ''' </summary>
    Public Sub New()
        Me.FirstCount = 0
        m_Status = TLContainerStatus.None
        m_DateFilters = New List(Of TLKernelDateFilter)
        m_UserFilters = New List(Of TLKernelUserFilter)
        m_SensitiveColumns = False
    End Sub
End Class

<Serializable> Public Class TLKernelDateFilter
    Private m_DateStart As Date
    Private m_DateEnd As Date
    ''' <summary>
    ''' Stays None until set; AddDateFilter always overwrites it with the requested type.
    ''' </summary>
    Private m_DateType As TLContainerDateType = TLContainerDateType.None
    Public Property DateStart() As Date
        Get
            Return m_DateStart
        End Get
        Set(ByVal value As Date)
            m_DateStart = value
        End Set
    End Property
    Public Property DateEnd() As Date
        Get
            Return m_DateEnd
        End Get
        Set(ByVal value As Date)
            m_DateEnd = value
        End Set
    End Property
    Public Property DateField() As TLContainerDateType
        Get
            Return m_DateType
        End Get
        Set(ByVal value As TLContainerDateType)
            m_DateType = value
        End Set
    End Property
    Public Sub New()

    End Sub
End Class

<Serializable> Public Class TLKernelUserFilter
    Private m_UserID As Long
    Private m_UserType As TLContainerUserType = TLContainerUserType.None
    Public Property UserType As TLContainerUserType
        Get
            Return m_UserType
        End Get
        Set(ByVal value As TLContainerUserType)
            m_UserType = value
        End Set
    End Property
    Public Property UserID As Long
        Get
            Return m_UserID
        End Get
        Set(ByVal value As Long)
            m_UserID = value
        End Set
    End Property
    Public Sub New()

    End Sub
End Class

Public Class TLPluginCustomizableAreaDef

    ''' <summary>
    ''' XmlSerializer writes and reads this field as an attribute named Name instead of a child
    ''' element.
    ''' </summary>
    <XmlAttribute("Name")> _
    Public Name As String

End Class

''' <summary>
''' As a value type, copies made by assignment are independent, and its fields default to False and
''' Nothing.
''' </summary>
<Serializable> Public Structure ContainerDateOption
    Public Visible As Boolean
    Public [ReadOnly] As Boolean
    Public Caption As String
    Public ShowTimePicker As Boolean
    Public Mandatory As Boolean
End Structure
