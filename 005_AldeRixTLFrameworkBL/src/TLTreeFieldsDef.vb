Imports AldeRix.TLUpgradeManager
Imports AldeRix.TLPluginUtils

''' <summary>
''' A table name and field name pair; the default constructor sets both to empty strings.
''' </summary>
Public Class TLNodeDef

    ''' <summary>
    ''' Holds whatever the constructor or setter supplies; the default constructor sets it to an
    ''' empty string, and the other constructor stores its argument unchanged, Nothing included.
    ''' </summary>
    Private m_table As String
    Public Property table() As String
        Get
            Return m_table
        End Get
        Set(ByVal Value As String)
            m_table = Value
        End Set
    End Property

    Private m_field As String
    Public Property field() As String
        Get
            Return m_field
        End Get
        Set(ByVal value As String)
            m_field = value
        End Set
    End Property

    Public Sub New()
        m_table = ""
        m_field = ""
    End Sub

    ''' <summary>
    ''' Stores both names exactly as given, with no trimming or validation; the TLTreeNodeDef and
    ''' TLListItemDef constructors pass their names through here.
    ''' </summary>
    Public Sub New(ByVal table_Name As String, ByVal field_Name As String)
        m_table = table_Name
        m_field = field_Name
    End Sub
End Class

''' <summary>
''' A tree level definition; mandatory, primarykey and recurse all default to False.
''' </summary>
Public Class TLTreeNodeDef
    Inherits TLNodeDef

    Private m_mandatory As Boolean
    ''' <summary>
    ''' No constructor assigns this field, so it stays Nothing until the pkFieldName setter runs,
    ''' and readers must allow for that.
    ''' </summary>
    Private m_pkFieldName As TLPrimaryKeyCommand
    Private m_primarykey As Boolean
    Private m_recurse As Boolean

    Public Property pkFieldName() As TLPrimaryKeyCommand
        Get
            Return m_pkFieldName
        End Get
        Set(ByVal Value As TLPrimaryKeyCommand)
            m_pkFieldName = Value
        End Set
    End Property

    Public Property mandatory() As Boolean
        Get
            Return m_mandatory
        End Get
        Set(ByVal Value As Boolean)
            m_mandatory = Value
        End Set
    End Property

    Public Property primarykey() As Boolean
        Get
            Return m_primarykey
        End Get
        Set(ByVal value As Boolean)
            m_primarykey = value
        End Set
    End Property

    Public Property recurse() As Boolean
        Get
            Return m_recurse
        End Get
        Set(ByVal value As Boolean)
            m_recurse = value
        End Set
    End Property

    ''' <summary>
    ''' Leaves the inherited table and field as empty strings and pkFieldName as Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        m_primarykey = False
        m_recurse = False
        m_mandatory = False
        m_primarykey = False
        m_recurse = False
    End Sub

    ''' <summary>
    ''' The three flags are optional, so New("t", "f", True) gives mandatory True with primarykey
    ''' and recurse False.
    ''' </summary>
    Public Sub New(ByVal table_Name As String, ByVal field_Name As String, Optional ByVal is_mandatory As Boolean = False, Optional ByVal is_primarykey As Boolean = False, Optional ByVal is_recurse As Boolean = False)
        MyBase.New(table_Name, field_Name)
        m_primarykey = False
        m_recurse = False

        ' These assignments replace the False values set just above, so the arguments always
        ' decide the final flags.
        m_mandatory = is_mandatory
        m_primarykey = is_primarykey
        m_recurse = is_recurse
    End Sub
End Class

''' <summary>
''' A listed column. The default constructor gives Visible False, while TLTableJoiner.AddColumn
''' makes columns visible by default.
''' </summary>
Public Class TLListItemDef
    Inherits TLNodeDef
    ''' <summary>
    ''' Holds the column's alias; the four-argument constructor fills it from field_Name when the
    ''' given alias is empty.
    ''' </summary>
    Private m_itemalias As String
    Public Property ItemAlias() As String
        Get
            Return m_itemalias
        End Get
        Set(ByVal Value As String)
            m_itemalias = Value
        End Set
    End Property

    Private m_visible As Boolean
    Public Property Visible() As Boolean
        Get
            Return m_visible
        End Get
        Set(ByVal Value As Boolean)
            m_visible = Value
        End Set
    End Property

    ''' <summary>
    ''' Both the alias and the inherited field are empty here, so no fallback applies and ItemAlias
    ''' stays empty until it is set.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        m_itemalias = ""
        m_visible = False
        m_itemalias = ""
    End Sub

    ''' <summary>
    ''' For example, New("orders", "id", "", True) yields ItemAlias "id" and Visible True; because
    ''' VB's = treats Nothing as equal to "", a Nothing alias also falls back to the field name.
    ''' </summary>
    Public Sub New(ByVal table_Name As String, ByVal field_Name As String, ByVal itemalias As String, ByVal bVisible As Boolean)
        MyBase.New(table_Name, field_Name)
        m_itemalias = itemalias
        m_visible = bVisible
        ' An empty alias falls back to the field name.
        If m_itemalias = "" Then m_itemalias = field_Name
    End Sub
End Class

''' <summary>
''' Both lists are created here and the properties are read-only, so they are never Nothing; callers
''' change their contents directly.
''' </summary>
Public Class TLTreeFieldsDef
    ''' <summary>
    ''' A List keeps insertion order, so callers read the levels back in the order they were added.
    ''' </summary>
    Private m_treeNodesDef As List(Of TLTreeNodeDef)
    Public ReadOnly Property treeNodesDef() As List(Of TLTreeNodeDef)
        Get
            Return m_treeNodesDef
        End Get
    End Property

    Private m_treeListItemsDef As List(Of TLListItemDef)
    Public ReadOnly Property treeListItemsDef() As List(Of TLListItemDef)
        Get
            Return m_treeListItemsDef
        End Get
    End Property

    ''' <summary>
    ''' Both lists start empty; each is a separate instance, so changing one never affects the
    ''' other.
    ''' </summary>
    Public Sub New()
        m_treeNodesDef = New List(Of TLTreeNodeDef)
        m_treeListItemsDef = New List(Of TLListItemDef)
    End Sub
End Class
