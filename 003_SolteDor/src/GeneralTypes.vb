Imports System.Collections.Generic

#Region " GeneralTypes "

''' <summary>
''' Thrown by WFActivity.AddUser for an empty user key; the WFUser constructor throws
''' EZeroUserKey instead.
''' </summary>
Public Class EEmptyUserKey
    Inherits Exception
End Class

''' <summary>
''' Thrown by WFActivity.AddPermission for an empty pKey; the WFPermission constructor throws
''' EZeroPermissionKey instead.
''' </summary>
Public Class EPermissionKey
    Inherits Exception
End Class

''' <summary>
''' Thrown by the WFActivity Name setter and by WFSegment.AddActivity.
''' </summary>
Public Class EEmptyActivityName
    Inherits Exception
End Class

Public Class EEmptyActivityRoleKey
    Inherits Exception
End Class

''' <summary>
''' This and the next two are raised by WFActivity.Validate, with the activity name in the
''' message.
''' </summary>
Public Class ERoleKeyActivityEmpty
    Inherits Exception
    Public Sub New(ByVal Message As String)
        MyBase.New(Message)
    End Sub
End Class

Public Class EUsersActivityEmpty
    Inherits Exception
    Public Sub New(ByVal Message As String)
        MyBase.New(Message)
    End Sub
End Class

Public Class EPermissionsActivityEmpty
    Inherits Exception
    Public Sub New(ByVal Message As String)
        MyBase.New(Message)
    End Sub
End Class

#End Region

''' <summary>
''' Class represintig a workflow activity item.
''' </summary>
Public Class WFActivity
    Inherits WFStepItem
    Private m_Description As String
    Private m_Duration As Integer
    Private m_UserList As List(Of WFUser)
    Private m_PermissionList As List(Of WFPermission)
    Private m_RoleName As String
    Private m_RoleKey As String

    ''' <summary>
    ''' Activity reference to the role name
    ''' </summary>
    <Xml.Serialization.XmlAttribute("RoleName")> _
    Public Overridable Property RoleName() As String
        Get
            Return m_RoleName
        End Get
        Set(ByVal value As String)
            m_RoleName = value
        End Set
    End Property

    ''' <summary>
    ''' User defined activity description
    ''' </summary>
    <Xml.Serialization.XmlAttribute("Description")> _
    Public Overridable Property Description() As String
        Get
            Return m_Description
        End Get
        Set(ByVal value As String)
            m_Description = value
        End Set
    End Property

    ''' <summary>
    ''' Activity reference to the role key
    ''' </summary>
    <Xml.Serialization.XmlAttribute("RoleKey")> _
    Public Overridable Property RoleKey() As String
        Get
            Return m_RoleKey
        End Get
        Set(ByVal value As String)
            ' A RoleKey attribute that is present but empty throws here while FromXML
            ' deserializes; an absent one leaves the key Nothing for Validate to catch.
            If String.IsNullOrEmpty(value) Then
                Throw New EEmptyActivityRoleKey
            Else
                m_RoleKey = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Estimated time for the activity execution
    ''' </summary>
    <Xml.Serialization.XmlAttribute("Duration")> _
    Public Property Duration() As Integer
        Get
            Return m_Duration
        End Get
        Set(ByVal value As Integer)
            ' No range check; zero and negative durations are stored as given.
            m_Duration = value
        End Set
    End Property

    ''' <summary>
    ''' Activity name
    ''' </summary>
    <Xml.Serialization.XmlAttribute("Name")> _
    Public Overrides Property Name() As String
        Get
            Return MyBase.Name
        End Get
        Set(ByVal value As String)
            ' The same rule holds for Name: an empty Name attribute makes deserialization
            ' fail.
            If String.IsNullOrEmpty(value) Then
                Throw New EEmptyActivityName
            Else
                MyBase.Name = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' List of permissions granted for the activity
    ''' </summary>
    <Xml.Serialization.XmlArray("PermissionList")> _
    <Xml.Serialization.XmlArrayItem("WFPermission")> _
    Public ReadOnly Property PermissionList() As List(Of WFPermission)
        Get
            ' The live list is returned, so permissions added through it skip the pKey check
            ' in AddPermission.
            Return m_PermissionList
        End Get
    End Property

    ''' <summary>
    ''' List of users assigned for the activity
    ''' </summary>
    <Xml.Serialization.XmlArray("UserList")> _
    <Xml.Serialization.XmlArrayItem("WFUser")> _
    Public ReadOnly Property UserList() As List(Of WFUser)
        Get
            ' The live list is returned, so users added through it skip the uKey check in
            ' AddUser.
            Return m_UserList
        End Get
    End Property

    ''' <summary>
    ''' Checking for the activity has users and permissions
    ''' </summary>
    Public Function isEmpty() As Boolean
        ' True when either list is empty, not only when both are.
        Return (m_PermissionList.Count = 0) Or (m_UserList.Count = 0)
    End Function

    ''' <summary>
    ''' Zero parameters of the activity
    ''' </summary>
    Private Sub InitActivity()
        ' Description starts as "" rather than Nothing, which matters to Equals, since
        ' String.Compare treats Nothing and "" as different.
        m_Description = ""
        m_Duration = 0
        m_PermissionList = New List(Of WFPermission)
        m_UserList = New List(Of WFUser)
    End Sub

    ''' <summary>
    ''' Equality operator
    ''' </summary>
    Public Overrides Function Equals(ByVal _activity As Object) As Boolean
        If Not (TypeOf _activity Is WFActivity) Then Return False
        Dim temp As WFActivity = CType(_activity, WFActivity)
        ' These comparisons are case-sensitive and culture-sensitive, unlike the key lookups
        ' in WFSegment.
        If String.Compare(Me.Key, temp.Key) <> 0 Then Return False
        If String.Compare(Me.Name, temp.Name) <> 0 Then Return False
        If String.Compare(Me.Description, temp.Description) <> 0 Then Return False
        ' A parent key set on only one side makes the activities unequal; two Nothing keys
        ' pass, since String.Compare treats two Nothing values as equal.
        If Me.ParentStepKey Is Nothing And Not (temp.ParentStepKey Is Nothing) Then Return False
        If Not (Me.ParentStepKey Is Nothing) And (temp.ParentStepKey Is Nothing) Then Return False
        If String.Compare(Me.ParentStepKey, temp.ParentStepKey) <> 0 Then Return False
        If Me.isEmpty = True And Not (temp.isEmpty) Then Return False
        If Not (Me.isEmpty) And temp.isEmpty Then Return False
        If m_Duration <> temp.Duration Then Return False
        If m_UserList.Count <> temp.UserList.Count Then Return False
        If m_PermissionList.Count <> temp.PermissionList.Count Then Return False
        If String.Compare(m_RoleName, temp.RoleName) <> 0 Then Return False
        If String.Compare(m_RoleKey, temp.RoleKey) <> 0 Then Return False
        ' Users and permissions are matched by position, so the same items in a different
        ' order make the activities unequal.
        If m_UserList.Count > 0 Then
            Dim user1 As WFUser = Nothing
            Dim user2 As WFUser = Nothing
            For i As Integer = 0 To m_UserList.Count - 1
                user1 = UserList.Item(i)
                user2 = temp.UserList.Item(i)
                If Not (user1.Equals(user2)) Then Return False
            Next
        End If
        If m_PermissionList.Count > 0 Then
            Dim perm1 As WFPermission = Nothing
            Dim perm2 As WFPermission = Nothing
            For i As Integer = 0 To m_PermissionList.Count - 1
                perm1 = PermissionList.Item(i)
                perm2 = temp.PermissionList.Item(i)
                If Not (perm1.Equals(perm2)) Then Return False
            Next
        End If
        Return True
    End Function

    ''' <summary>
    ''' Default constructor
    ''' </summary>
    Protected Sub New()
        ' The lists must exist before use: XmlSerializer fills the read-only UserList and
        ' PermissionList by adding to the instances their getters return.
        InitActivity()
    End Sub

    ''' <summary>
    ''' Custom constructor
    ''' </summary>
    ''' <param name="_activityName">Activity name</param>
    ''' <param name="_activityKey">Activity key</param>
    ''' <param name="rName">Role name for activity reference</param>
    ''' <param name="rKey">Role key for activity reference</param>
    Public Sub New(ByVal _activityName As String, ByVal _activityKey As String, ByVal rKey As String, Optional ByVal rName As String = "")
        ' The base constructor stores the name without the Name setter's check, and rKey goes
        ' straight to the field, so an empty name or role key is accepted here; AddActivity
        ' and Validate reject them later.
        MyBase.New(_activityName, _activityKey)
        m_RoleKey = rKey : m_RoleName = rName
        ' InitActivity creates the lists and resets description and duration but leaves the
        ' role fields alone, so running it after they are set keeps them.
        InitActivity()
    End Sub

    ''' <summary>
    ''' Adding of the user with permissions into the activity.
    ''' For operation success the user key parameter must not be empty.
    ''' </summary>
    ''' <param name="User">Object of type WFUser</param>
    ''' <returns>Index of the added user in the UserList list</returns>
    Public Function AddUser(ByVal User As WFUser) As Integer
        ' A Nothing user fails here with NullReferenceException. Duplicates are not checked,
        ' so adding the same key twice gives two entries.
        If String.IsNullOrEmpty(User.uKey) Then
            Throw New EEmptyUserKey
        Else
            m_UserList.Add(User)
            ' The index is the new last position, e.g. 0 for the first user added.
            Return m_UserList.Count - 1
        End If
    End Function

    ''' <summary>
    ''' Adding of the permisson into the activity.
    ''' For operation success the permission key parameter must not be empty.
    ''' </summary>
    ''' <param name="Permission">Object of the type WFPermission</param>
    ''' <returns>Index of the permission added in the PermissionList list</returns>
    Public Function AddPermission(ByVal Permission As WFPermission) As Integer
        ' A Nothing permission fails here with NullReferenceException; the same key can be
        ' granted twice.
        If String.IsNullOrEmpty(Permission.pKey) Then
            Throw New EPermissionKey
        Else
            m_PermissionList.Add(Permission)
            Return m_PermissionList.Count - 1
        End If
    End Function

    ''' <summary>
    ''' Removing of the user from activity
    ''' </summary>
    ''' <param name="uIndex">Index of the user</param>
    Public Sub DeleteUser(ByVal uIndex As Long)
        ' Only the upper bound is checked: an index at or past Count is ignored, while a
        ' negative one reaches RemoveAt, which throws ArgumentOutOfRangeException.
        If (uIndex < UserList.Count) Then UserList.RemoveAt(CInt(uIndex))
    End Sub

    ''' <summary>
    ''' Removing of the permission from activity
    ''' </summary>
    ''' <param name="pIndex">Index of the permission</param>
    Public Sub DeletePermission(ByVal pIndex As Integer)
        ' Same bounds rule as DeleteUser.
        If (pIndex < PermissionList.Count) Then m_PermissionList.RemoveAt(pIndex)
    End Sub

    ''' <summary>
    ''' Getter for the activity user object
    ''' </summary>
    ''' <param name="uIndex">Index of the user object</param>
    ''' <returns>Object of type WFUser</returns>
    Public Function GetUserByIndex(ByVal uIndex As Integer) As WFUser
        ' An index past the end gives Nothing; a negative index reaches Item, which throws.
        If uIndex < UserList.Count Then
            Return UserList.Item(uIndex)
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Getter for the activity permission object
    ''' </summary>
    ''' <param name="pIndex">Index of the permission object</param>
    ''' <returns>Onjecto of type WFPermission</returns>
    Public Function GetPermissionByIndex(ByVal pIndex As Integer) As WFPermission
        If pIndex < PermissionList.Count Then
            Return PermissionList.Item(pIndex)
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Role, name and key are kept; only the lists empty, so isEmpty becomes True afterwards.
    ''' </summary>
    Public Sub Clear()
        m_UserList.Clear()
        PermissionList.Clear()
    End Sub

    ''' <summary>
    ''' Checking of the activity set-up correctness. Generates exceptions occures on incorrect activity set-up.
    ''' </summary>
    Public Sub Validate()
        ' Checks run in this order and stop at the first failure, so an activity lacking both
        ' permissions and users reports only the missing permissions.
        If PermissionList.Count = 0 Then
            Throw New EPermissionsActivityEmpty(String.Format("Activity '{0}' does not contain permissions", Name))
        ElseIf UserList.Count = 0 Then
            Throw New EUsersActivityEmpty(String.Format("Activity '{0}' does not contain users", Name))
        ElseIf String.IsNullOrEmpty(RoleKey) Then
            Throw New ERoleKeyActivityEmpty(String.Format("Role key is not defined for activity '{0}'", Name))
        End If
    End Sub

    ''' <summary>
    ''' Serialize WFActivity object to XML stream
    ''' </summary>
    Public Shared Function toXML(ByVal wf As WFActivity) As Byte()
        Dim memStr As New IO.MemoryStream
        Dim xmlWriter = New Xml.XmlTextWriter(memStr, System.Text.Encoding.UTF8)
        Dim xs As New Xml.Serialization.XmlSerializer(GetType(WFActivity))
        xs.Serialize(xmlWriter, wf)

        ' ToArray copies the whole stream whatever its position, so no rewind is needed here.
        Dim arrBuffer As Byte() = memStr.ToArray()
        memStr.Close()
        Return arrBuffer
    End Function

    ''' <summary>
    ''' Deserialize XML stream to WFActivity object
    ''' </summary>
    Public Shared Function FromXML(ByVal b() As Byte) As WFActivity
        Dim memStr As New IO.MemoryStream
        memStr.Write(b, 0, b.Length)
        ' Writing leaves the stream positioned at its end; without rewinding, the reader would
        ' start past the data and find no document.
        memStr.Position = 0
        Dim xmlReader As New Xml.XmlTextReader(memStr)
        If xmlReader Is Nothing Then Throw New EBadXMLStream
        ' With no resolver, external DTDs and entities referenced by the XML are not fetched
        ' while reading.
        xmlReader.XmlResolver = Nothing
        Dim xs As New Xml.Serialization.XmlSerializer(GetType(WFActivity))
        Dim oWF As Object = xs.Deserialize(xmlReader)
        xmlReader.Close()

        memStr.Close()
        Return CType(oWF, WFActivity)
    End Function
End Class

#Region "GeneralTypes"

Public Class EZeroPermissionKey
    Inherits Exception
End Class

#End Region

''' <summary>
''' Class defines activity permission.
''' </summary>
Public Class WFPermission

    Private m_Name, m_Key As String

    ''' <summary>
    ''' Permission key.
    ''' </summary>
    <Xml.Serialization.XmlAttribute("pKey")> _
    Public Property pKey() As String
        Get
            Return m_Key
        End Get
        Set(ByVal Value As String)
            m_Key = Value
        End Set
    End Property

    ''' <summary>
    ''' User defined permission name.
    ''' </summary>
    <Xml.Serialization.XmlAttribute("Name")> _
    Public Property Name() As String
        Get
            Return m_Name
        End Get
        Set(ByVal value As String)
            m_Name = value
        End Set
    End Property

    ''' <summary>
    ''' Default constructor
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Custom constructor
    ''' </summary>
    ''' <param name="pKey">Permission key.</param>
    ''' <param name="pName">Permission name.</param>
    Public Sub New(ByVal pKey As String, Optional ByVal pName As String = vbNullString)
        ' Only this constructor enforces a non-empty key; the parameterless one leaves pKey
        ' Nothing, which AddPermission later rejects.
        If String.IsNullOrEmpty(pKey) Then Throw New EZeroPermissionKey
        m_Key = pKey
        ' vbNullString is Nothing and Is compares references, so an explicit "" is stored
        ' while an omitted name leaves Name Nothing. Equals tells these apart, as
        ' String.Compare orders Nothing before "".
        If Not (pName Is vbNullString) Then
            m_Name = pName
        End If
    End Sub

    ''' <summary>
    ''' Operator of equality
    ''' </summary>
    Public Overrides Function Equals(ByVal _permission As Object) As Boolean
        If TypeOf _permission Is WFPermission Then
            Dim temp As WFPermission = CType(_permission, WFPermission)
            If String.Compare(m_Name, temp.Name) <> 0 Then Return False
            If String.Compare(m_Key, temp.pKey) <> 0 Then Return False
        Else
            Return False
        End If
        Return True
    End Function
End Class

#Region "GeneralTypes"

''' <summary>
''' Raised by WFSegment.Validate with the segment name in the message.
''' </summary>
Public Class EWorkflowSegmentEmpty
    Inherits Exception
    Public Sub New(ByVal Message As String)
        MyBase.New(Message)
    End Sub
End Class

''' <summary>
''' Raised by WFSegment.AddActivity with the clashing key in the message.
''' </summary>
Public Class EActivityExists
    Inherits Exception
    Public Sub New(ByVal Message As String)
        MyBase.New(Message)
    End Sub
End Class

Public Class EActivityEmpty
    Inherits Exception
    Public Sub New(ByVal Message As String)
        MyBase.New(Message)
    End Sub
End Class

#End Region

''' <summary>
''' Class describes composite workflow activity.
''' </summary>
Public Class WFSegment
    Inherits WFStepItem
    Private m_StepItemList As List(Of WFActivity)
    Private m_SequenceType As GeneralTypes.WFSequenceType

    ''' <summary>
    ''' Check for segment contain activities.
    ''' </summary>
    ''' <returns>True if does not contain any activity.</returns>
    Public Function IsEmpty() As Boolean
        If (m_StepItemList Is Nothing) Then Return False
        Return (m_StepItemList.Count = 0)
    End Function

    ''' <summary>
    ''' Sequence type of the segment
    ''' </summary>
    <Xml.Serialization.XmlAttribute("SequenceType")> _
    Public Property SequenceType() As GeneralTypes.WFSequenceType
        Get
            Return m_SequenceType
        End Get
        Set(ByVal value As GeneralTypes.WFSequenceType)
            m_SequenceType = value
        End Set
    End Property

    ''' <summary>
    ''' Activity list of the segment
    ''' </summary>
    <Xml.Serialization.XmlArray("StepItemList")> _
    <Xml.Serialization.XmlArrayItem("WFActivity")> _
    Public ReadOnly Property StepItemList() As List(Of WFActivity)
        Get
            Return m_StepItemList
        End Get
    End Property

    ''' <summary>
    ''' Returns the number of steps in the workflow
    ''' </summary>
    ''' <returns>Number of steps</returns>
    Public Function GetStepItemCount() As Integer
        Return m_StepItemList.Count
    End Function

    ''' <summary>
    ''' Adds the new activity to the segment.
    ''' Activity name and role key must be not empty.  
    ''' </summary>
    ''' <param name="activity"></param>
    Public Sub AddActivity(ByVal activity As WFActivity)
        Dim exActivity As WFActivity
        ' A Nothing activity fails here with NullReferenceException. These checks are needed
        ' because the constructors let an empty name or role key through.
        If String.IsNullOrEmpty(activity.Name) Then Throw New EEmptyActivityName
        If String.IsNullOrEmpty(activity.RoleKey) Then Throw New EEmptyActivityRoleKey
        For Each exActivity In m_StepItemList
            ' Keys are matched ignoring case, so "A1" and "a1" count as the same activity,
            ' although Equals compares keys case-sensitively.
            If String.Compare(exActivity.Key, activity.Key, True) = 0 Then
                Throw New EActivityExists(String.Format("Activity with key '{0}' already exists", exActivity.Key))
            End If
        Next
        m_StepItemList.Add(activity)
        ' The parent link is set only after the add succeeds. An activity held by another
        ' segment stays in that list; only its ParentStepKey is overwritten.
        activity.ParentStepKey = Key
    End Sub

    ''' <summary>
    ''' Returns activity by SQL key
    ''' </summary>
    ''' <param name="activityKey">Activity key</param>
    Public Function GetActivityByKey(ByVal activityKey As String) As WFActivity
        Dim stepItem As WFStepItem
        For Each stepItem In m_StepItemList
            If String.Compare(stepItem.Key, activityKey, True) = 0 Then
                Return CType(stepItem, WFActivity)
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Removes an activity from the segment
    ''' </summary>
    ''' <param name="activityKey">Activity SQL key</param>
    Public Sub DeleteActivity(ByVal activityKey As String)
        Dim stepItem As WFStepItem
        For Each stepItem In m_StepItemList
            If String.Compare(stepItem.Key, activityKey, True) = 0 Then
                ' The removed activity is detached first so its ParentStepKey no longer names
                ' this segment. An unknown key removes nothing and raises nothing.
                stepItem.ParentStepKey = Nothing
                ' Leaving the loop right after Remove matters: changing a List while For Each
                ' walks it makes the enumerator throw InvalidOperationException on its next
                ' step.
                m_StepItemList.Remove(DirectCast(stepItem, WFActivity))
                Return
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns an activity by the index
    ''' </summary>
    ''' <param name="index">Index value</param>
    Public Function GetActivityByIndex(ByVal index As Integer) As WFActivity
        ' Both bounds are checked, so any out-of-range index gives Nothing instead of an
        ' exception.
        If index < 0 Or index > m_StepItemList.Count - 1 Then Return Nothing
        Return m_StepItemList.Item(index)
    End Function

    ''' <summary>
    ''' Removes all items from the segment
    ''' </summary>
    Public Sub Clear()
        Dim stepItem As WFActivity
        For Each stepItem In m_StepItemList
            ' Children are detached before the list is emptied so none keeps pointing at this
            ' segment.
            stepItem.ParentStepKey = Nothing
        Next
        m_StepItemList.Clear()
    End Sub

    ''' <summary>
    ''' Equaity operator
    ''' </summary>
    Public Overrides Function Equals(ByVal _segment As Object) As Boolean
        If Not (TypeOf _segment Is WFSegment) Then Return False
        Dim temp As WFSegment = CType(_segment, WFSegment)
        If Me.IsEmpty And Not (temp.IsEmpty) Then Return False
        If Not (Me.IsEmpty) And temp.IsEmpty Then Return False
        If Me.m_SequenceType <> temp.SequenceType Then Return False
        If String.Compare(Me.Name, temp.Name) <> 0 Then Return False
        If String.Compare(Me.Key, temp.Key) <> 0 Then Return False
        If Me.m_StepItemList.Count <> temp.StepItemList.Count Then Return False
        If Not (Me.IsEmpty) Then
            Dim stIt1 As WFActivity = Nothing
            Dim stIt2 As WFActivity = Nothing
            ' Activities are compared in list order; the segment's own ParentStepKey takes no
            ' part in equality.
            For i As Integer = 0 To m_StepItemList.Count - 1
                stIt1 = m_StepItemList.Item(i)
                stIt2 = temp.StepItemList(i)
                If stIt1.Equals(stIt2) = False Then Return False
            Next
        End If
        Return True
    End Function

    ''' <summary>
    ''' Zero all fileds
    ''' </summary>
    Private Sub InitSegment(Optional ByVal seqType As GeneralTypes.WFSequenceType = GeneralTypes.WFSequenceType.stSequental)
        ' The list is created here so the StepItemList getter is never Nothing for
        ' XmlSerializer to fill.
        m_StepItemList = New List(Of WFActivity)
        m_SequenceType = seqType
    End Sub

    ''' <summary>
    ''' Default constructor
    ''' </summary>
    Protected Sub New()
        ' SequenceType is read before InitSegment assigns the field, so the enum's zero value
        ' is what gets passed.
        InitSegment(SequenceType)
    End Sub

    ''' <summary>
    ''' Custom constructor
    ''' </summary>
    ''' <param name="sequenceType">Segment sequence type</param>
    ''' <param name="_segmentName">User defined segment name</param>
    ''' <param name="_segmentKey">SQL key for the segment item.</param>
    Public Sub New(ByVal sequenceType As GeneralTypes.WFSequenceType, ByVal _segmentName As String, ByVal _segmentKey As String)
        MyBase.New(_segmentName, _segmentKey)
        InitSegment(sequenceType)
    End Sub

    ''' <summary>
    ''' Validates step item by checking every step in activity.
    ''' </summary>
    Public Sub Validate()
        Dim i As Integer
        Dim activity As WFActivity
        ' An empty segment is rejected before any activity is checked; after that the first
        ' invalid activity's exception propagates and later activities are not checked.
        If Me.IsEmpty Then Throw New EWorkflowSegmentEmpty(String.Format("Workflow segment '{0}' does not contain activities", Name))
        For i = 0 To Me.GetStepItemCount - 1
            activity = Me.GetActivityByIndex(i)
            activity.Validate()
        Next
    End Sub
End Class

#Region "GeneralTypes"

''' <summary>
''' This and EErrorStepKeySymbol are raised only by the WFStepItem constructor.
''' </summary>
Public Class EEmptyStepKey
    Inherits Exception
End Class

Public Class EErrorStepKeySymbol
    Inherits Exception
    Public Sub New(ByVal Message As String)
        MyBase.New(Message)
    End Sub
End Class
#End Region

''' <summary>
''' Abstract step in the workflow.
''' </summary>
Public MustInherit Class WFStepItem
    Private m_name As String = Nothing
    Private m_Key As String
    Private m_ParentStepKey As String

    ''' <summary>
    ''' SQL step key
    ''' </summary>
    <Xml.Serialization.XmlAttribute("Key")> _
    Public Property Key() As String
        Get
            Return m_Key
        End Get
        Set(ByVal Value As String)
            m_Key = Value
        End Set
    End Property

    ''' <summary>
    ''' User defined step name
    ''' </summary>
    <Xml.Serialization.XmlAttribute("Name")> _
    Public Overridable Property Name() As String
        Get
            Return m_name
        End Get
        Set(ByVal Value As String)
            m_name = Value
        End Set
    End Property

    ''' <summary>
    ''' SQL key of the parent workflow step
    ''' </summary>
    <Xml.Serialization.XmlAttribute("ParentStepKey")> _
    Public Property ParentStepKey() As String
        Get
            Return m_ParentStepKey
        End Get
        Set(ByVal value As String)
            m_ParentStepKey = value
        End Set
    End Property

    ''' <summary>
    ''' Zeroing variables
    ''' </summary>
    Private Sub InitItemStep()
        m_ParentStepKey = Nothing
    End Sub

    ''' <summary>
    ''' Default constructor
    ''' </summary>
    Protected Sub New()
    End Sub

    ''' <summary>
    ''' Custom constructor
    ''' </summary>
    ''' <param name="_name">User defined step name.</param>
    ''' <param name="_key">SQL key for the step item.</param>
    Public Sub New(ByVal _name As String, ByVal _key As String)
        ' The name is not checked; WFActivity checks names only in its Name setter, which this
        ' constructor does not call.
        m_name = _name
        ' Key rules are enforced only here; the Key setter and deserialization store any
        ' value. Example: for "A;B" InStr returns 2, so it is rejected; InStr returns 0 when
        ' ";" is absent.
        If String.IsNullOrEmpty(_key) Then
            Throw New EEmptyStepKey
        ElseIf InStr(_key, ";") > 0 Then
            Throw New EErrorStepKeySymbol(String.Format("Step key expression contains inadmissible symbol: '{0}'", ";"))
        End If
        m_Key = _key
    End Sub
End Class


#Region "GeneralTypes "

Public Class EZeroUserKey
    Inherits Exception
End Class

#End Region

''' <summary>
''' Class definsing a user for the activity
''' </summary>
Public Class WFUser

    Private m_UserKey As String
    Private m_Name As String
    Private m_Desc As String

    ''' <summary>
    ''' User defined user name
    ''' </summary>
    <Xml.Serialization.XmlAttribute("UserName")> _
    Public Property UserName() As String
        Get
            Return m_Name
        End Get
        Set(ByVal Value As String)
            m_Name = Value
        End Set
    End Property

    ''' <summary>
    ''' User defined user description
    ''' </summary>
    <Xml.Serialization.XmlAttribute("UserDesc")> _
    Public Property UserDesc() As String
        Get
            Return m_Desc
        End Get
        Set(ByVal Value As String)
            m_Desc = Value
        End Set
    End Property

    ''' <summary>
    ''' SQL user key
    ''' </summary>
    <Xml.Serialization.XmlAttribute("uKey")> _
    Public Property uKey() As String
        Get
            Return m_UserKey
        End Get
        Set(ByVal Value As String)
            m_UserKey = Value
        End Set
    End Property

    ''' <summary>
    ''' Default constructor
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Custom constructor
    ''' </summary>
    ''' <param name="uKey">SQL key. Can't be empty</param>
    ''' <param name="uName">Optional parameter User name</param>
    ''' <param name="uDesc">Optional parameter User description</param>
    Public Sub New(ByVal uKey As String, Optional ByVal uName As String = "", Optional ByVal uDesc As String = "")
        If String.IsNullOrEmpty(uKey) Then Throw New EZeroUserKey
        m_UserKey = uKey
        ' The optional defaults are "", not Nothing, so a user built here differs under Equals
        ' from one made with the parameterless constructor and given only a uKey.
        m_Name = uName
        m_Desc = uDesc
    End Sub

    ''' <summary>
    ''' Equality operator
    ''' </summary>
    Public Overrides Function Equals(ByVal _user As Object) As Boolean
        If TypeOf (_user) Is WFUser Then
            Dim Temp As WFUser = CType(_user, WFUser)
            ' Name, key and description must all match, case-sensitively.
            If String.Compare(m_Name, Temp.UserName) <> 0 Then Return False
            If String.Compare(m_UserKey, Temp.uKey) <> 0 Then Return False
            If String.Compare(m_Desc, Temp.UserDesc) <> 0 Then Return False
        Else
            Return False
        End If
        Return True
    End Function
End Class
