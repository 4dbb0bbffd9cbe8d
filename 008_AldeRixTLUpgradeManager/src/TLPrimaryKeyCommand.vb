Imports AldeRix.TLUpgradeManager.TLUpgradeManagerConstants

<Serializable()>
Public Class TLPrimaryKeyCommand
    Inherits TLCommand

    Private _keyName As String
    Private _columnNames As String()

    Public Property KeyName() As String
        Get
            Return Me._keyName
        End Get
        Set(ByVal value As String)
            Me._keyName = value
        End Set
    End Property

    Public Property ColumnNames() As String()
        Get
            Return Me._columnNames
        End Get
        Set(ByVal value As String())
            Me._columnNames = value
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

    ''' <summary>
    ''' Ignores case, like the table and column lookups that foreign keys go through.
    ''' </summary>
    Public Function ContainsColumnName(ByVal colName As String) As Boolean
        For Each col As String In Me._columnNames
            If String.Equals(col, colName, StringComparison.InvariantCultureIgnoreCase) Then Return True
        Next
        Return False
    End Function

End Class
