Imports AldeRix.TLUpgradeManager.TLUpgradeManagerConstants

''' <summary>
''' ColumnName of TableName references DepColumnName of DepTableName. Both table names are bare;
''' PrefixDepTableName says whether the referenced table carries this table's name prefix too.
''' </summary>
<Serializable()>
Public Class TLForeignKeyCommand
    Inherits TLCommand

    Private _keyName As String
    Private _columnName As String
    Private _tableName As String
    Private _depTableName As String
    Private _depColumnName As String
    Private _prefixDepTableName As Boolean

    Public Property KeyName() As String
        Get
            Return Me._keyName
        End Get
        Set(ByVal value As String)
            Me._keyName = value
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

    Public Property TableName() As String
        Get
            Return Me._tableName
        End Get
        Set(ByVal value As String)
            Me._tableName = value
        End Set
    End Property

    Public Property DepTableName() As String
        Get
            Return Me._depTableName
        End Get
        Set(ByVal value As String)
            Me._depTableName = value
        End Set
    End Property

    Public Property DepColumnName() As String
        Get
            Return Me._depColumnName
        End Get
        Set(ByVal value As String)
            Me._depColumnName = value
        End Set
    End Property

    Public Property PrefixDepTableName() As Boolean
        Get
            Return Me._prefixDepTableName
        End Get
        Set(ByVal value As Boolean)
            Me._prefixDepTableName = value
        End Set
    End Property

    ''' <summary>
    ''' The key name with its table's name prefix, as the database knows it.
    ''' </summary>
    Public ReadOnly Property FullKeyName() As String
        Get
            Return String.Format(NamePrefixPattern, Me.Table.NamePrefix, Me._keyName)
        End Get
    End Property

    Public ReadOnly Property FullDepTableName() As String
        Get
            If Me._prefixDepTableName Then Return String.Format(NamePrefixPattern, Me.Table.NamePrefix, Me._depTableName)
            Return Me._depTableName
        End Get
    End Property

End Class
