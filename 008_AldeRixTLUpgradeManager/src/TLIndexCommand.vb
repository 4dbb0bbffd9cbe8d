Imports AldeRix.TLUpgradeManager.TLUpgradeManagerConstants

<Serializable()>
Public Class TLIndexCommand
    Inherits TLCommand

    Private _indexName As String
    Private _columnName As String

    Public Property IndexName() As String
        Get
            Return Me._indexName
        End Get
        Set(ByVal value As String)
            Me._indexName = value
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

    ''' <summary>
    ''' The index name with its table's name prefix, as the database knows it.
    ''' </summary>
    Public ReadOnly Property FullIndexName() As String
        Get
            Return String.Format(NamePrefixPattern, Me.Table.NamePrefix, Me._indexName)
        End Get
    End Property

End Class
