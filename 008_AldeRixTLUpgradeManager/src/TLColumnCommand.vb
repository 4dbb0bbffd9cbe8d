''' <summary>
''' Adds, drops or renames a column. A rename keeps the old name in ColumnName and the new one in
''' AltColumnName; only an add carries a data type.
''' </summary>
<Serializable()>
Public Class TLColumnCommand
    Inherits TLCommand

    Private _columnName As String
    Private _altColumnName As String
    Private _columnDataType As TLColumnDataType
    Private _isFirstTableCommand As Boolean

    Public Property ColumnName() As String
        Get
            Return Me._columnName
        End Get
        Set(ByVal value As String)
            Me._columnName = value
        End Set
    End Property

    Public Property AltColumnName() As String
        Get
            Return Me._altColumnName
        End Get
        Set(ByVal value As String)
            Me._altColumnName = value
        End Set
    End Property

    Public Property ColumnDataType() As TLColumnDataType
        Get
            Return Me._columnDataType
        End Get
        Set(ByVal value As TLColumnDataType)
            Me._columnDataType = value
        End Set
    End Property

    ''' <summary>
    ''' True on the column add that creates the table.
    ''' </summary>
    Public Property IsFirstTableCommand() As Boolean
        Get
            Return Me._isFirstTableCommand
        End Get
        Set(ByVal value As Boolean)
            Me._isFirstTableCommand = value
        End Set
    End Property

End Class
