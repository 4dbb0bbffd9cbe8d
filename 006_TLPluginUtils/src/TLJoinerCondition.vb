Imports TLPluginUtils.Enumerations

''' <summary>
''' One condition of a joined table: the column, the comparison and its values, whether it goes into
''' the join (ctJoin) or the WHERE clause (ctWhere), how it links to the previous condition and the
''' brackets around it.
''' </summary>
<Serializable> Public Class TLJoinerCondition
    Public Property column As String
    Public Property SQLCondition As TLCondition
    Public Property SQLParameters As List(Of String)
    Public Property condType As TLCondType
    Public Property LinkType As TLLinkType
    Public Property Braket As TLBraketType
    Public Property CoalesceValue As String
    Public Property Comment As String
    Public Property Core As Boolean

    Public Sub New()
    End Sub

    ''' <summary>
    ''' A whole condition text, kept as the column.
    ''' </summary>
    Public Sub New(ByVal conditionText As String)
        column = conditionText
    End Sub

    Public Sub New(ByVal column_Name As String, ByVal tl_Condition As TLCondition, ByVal sqlParams As List(Of String), ByVal cond_Type As TLCondType, ByVal link_Type As TLLinkType, ByVal bBraket As TLBraketType, ByVal coalesce_Value As String, ByVal additionalInfo As String)
        column = column_Name
        SQLCondition = tl_Condition
        SQLParameters = sqlParams
        condType = cond_Type
        LinkType = link_Type
        Braket = bBraket
        CoalesceValue = coalesce_Value
    End Sub
End Class

''' <summary>
''' One ORDER BY column; Descent sorts it descending.
''' </summary>
<Serializable> Public Class TLConditionSort
    Public Property Column As String
    Public Property Descent As Boolean

    Public Sub New()
    End Sub

    Public Sub New(ByVal col As String, ByVal desc As Boolean)
        Column = col
        Descent = desc
    End Sub
End Class

''' <summary>
''' The extra conditions, sort and kernel filter a plugin passes with a query. Every part starts
''' empty, never Nothing.
''' </summary>
<Serializable> Public Class TLTableConditionList
    Public Property ConditionList As New List(Of TLJoinerCondition)
    Public Property ConditionSort As New List(Of TLConditionSort)
    Public Property KernelFilter As New TLKernelDataFilter
End Class

''' <summary>
''' Container settings a plugin passes with a saved row.
''' </summary>
<Serializable> Public Class ContainerData
    Public Property Sensitive As Defines.TLSensitiveType
    Public Property FolderID As Long
End Class
