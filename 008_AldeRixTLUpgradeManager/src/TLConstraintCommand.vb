Imports AldeRix.TLUpgradeManager.TLUpgradeManagerConstants

<Serializable()>
Public Class TLConstraintCommand
    Inherits TLCommand

    Private _constraintName As String
    Private _columnName As String
    Private _unique As Boolean

    Public Property ConstraintName() As String
        Get
            Return Me._constraintName
        End Get
        Set(ByVal value As String)
            Me._constraintName = value
        End Set
    End Property

    Public Property ColumnName() As String
        Get
            Return Me._columnName
        End Get
        Set(ByVal value As String)
            Me._columnName = value
        End Set
    End Property

    Public Property Unique() As Boolean
        Get
            Return Me._unique
        End Get
        Set(ByVal value As Boolean)
            Me._unique = value
        End Set
    End Property

    ''' <summary>
    ''' The constraint name with its table's name prefix, as the database knows it.
    ''' </summary>
    Public ReadOnly Property FullConstraintName() As String
        Get
            Return String.Format(NamePrefixPattern, Me.Table.NamePrefix, Me._constraintName)
        End Get
    End Property

End Class
