' Describes one tree view node setting as a serializable object whose type, root, condition and
' mandatory flag are fixed at construction and exposed read-only.
Imports AldeRix.TLFrameworkBL.Enumerations

<Serializable()> _
Public Class TLTreeViewNode
    Private m_Condition    As Int64
    Private m_Root    As Int64
    Private m_Type    As TLTreeViewType
    Private m_Mandatory    As Boolean = False

#Region " Properties "


    ''' <summary>
    ''' Only a positive condition counts, so 0 and negative IDs both mean no condition.
    ''' </summary>
    Public ReadOnly Property HasCondition() As Boolean
        Get
            Return m_Condition > 0
        End Get
    End Property

    Public ReadOnly Property IsMandatory() As Boolean
        Get
            Return m_Mandatory
        End Get
    End Property
    Public ReadOnly Property NodeType() As TLTreeViewType
        Get
            Return m_Type
        End Get

    End Property
    Public ReadOnly Property Condition() As Int64
        Get
            Return m_Condition
        End Get
    End Property
    Public ReadOnly Property Root() As Int64
        Get
            Return m_Root
        End Get
    End Property


#End Region
    ''' <summary>
    ''' The parameterless constructor makes a user-type node with mandatory set to True, while the
    ''' other constructor's default for bShowAll leaves it False, so the two constructors don't give
    ''' the same node.
    ''' </summary>
    Public Sub New()
        m_Type = TLTreeViewType.tvtUser
        m_Root = 0
        m_Condition = 0
        m_Mandatory = True
    End Sub
    Sub New(ByVal Node_Type As TLTreeViewType, Optional ByVal Root_ID As Int64 = 0, Optional ByVal Condition_ID As Int64 = 0, Optional ByVal bShowAll As Boolean = False)
        m_Type = Node_Type
        m_Root = Root_ID
        m_Condition = Condition_ID
        m_Mandatory = bShowAll

    End Sub
End Class
