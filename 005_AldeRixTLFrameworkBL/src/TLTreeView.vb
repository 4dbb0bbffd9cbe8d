' Two small data holders for tree display. TLRootCategory pairs a UID and a CID that can only be
' set through its constructor and then read back; the parameterless constructor leaves both at 0.
' TLFolderTree is a fully settable record of an ID, a parent ID, a node type from the
' TLTreeViewType enumeration and display text, with no checks between the values.
Imports AldeRix.TLDBUtils


Public Class TLRootCategory
    Private m_UID As Int64
    Private m_CID As Int64

#Region " Properties "

    Public ReadOnly Property UID() As Int64
        Get
            Return m_UID
        End Get
    End Property
    Public ReadOnly Property CID() As Int64
        Get
            Return m_CID
        End Get
    End Property
#End Region
    Public Sub New()

    End Sub
    Public Sub New(ByVal u_id As Int64, ByVal c_id As Int64)
        m_UID = u_id
        m_CID = c_id
    End Sub

End Class

Public Class TLFolderTree

    Private m_ID As Int64
    Private m_Type As Enumerations.TLTreeViewType
    Private m_ParentID As Int64
    Private m_Text As String
#Region " Properties "
    Public Property NodeType() As Enumerations.TLTreeViewType
        Get
            Return m_Type
        End Get
        Set(ByVal Value As Enumerations.TLTreeViewType)
            m_Type = Value
        End Set
    End Property

    Public Property Text() As String
        Get
            Return m_Text
        End Get
        Set(ByVal Value As String)
            m_Text = Value
        End Set
    End Property
    Public Property ID() As Int64
        Get
            Return m_ID
        End Get
        Set(ByVal Value As Int64)
            m_ID = Value
        End Set
    End Property
    Public Property ParentID() As Int64
        Get
            Return m_ParentID
        End Get
        Set(ByVal Value As Int64)
            m_ParentID = Value
        End Set
    End Property

#End Region

End Class
