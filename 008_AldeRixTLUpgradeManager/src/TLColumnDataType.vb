''' <summary>
''' A column's type as the translators read it. -1 leaves Length or Precision unset. For Decimal,
''' Length is the precision and Precision the scale; for Identity they are seed and increment.
''' </summary>
<Serializable()>
Public Class TLColumnDataType
    Private _type As TLDataType
    Private _length As Integer = -1
    Private _precision As Integer = -1
    Private _nullable As Boolean = True

    Public Sub New()
    End Sub

    Public Sub New(ByVal type As TLDataType, ByVal length As Integer, ByVal precision As Integer, ByVal nullable As Boolean)
        Me._type = type
        Me._length = length
        Me._precision = precision
        Me._nullable = nullable
    End Sub

    Public Property Type() As TLDataType
        Get
            Return Me._type
        End Get
        Set(ByVal value As TLDataType)
            Me._type = value
        End Set
    End Property

    Public Property Length() As Integer
        Get
            Return Me._length
        End Get
        Set(ByVal value As Integer)
            Me._length = value
        End Set
    End Property

    Public Property Precision() As Integer
        Get
            Return Me._precision
        End Get
        Set(ByVal value As Integer)
            Me._precision = value
        End Set
    End Property

    Public Property Nullable() As Boolean
        Get
            Return Me._nullable
        End Get
        Set(ByVal value As Boolean)
            Me._nullable = value
        End Set
    End Property

    Public Function IsLengthSpecified() As Boolean
        Return Me._length > 0
    End Function

    Public Function IsPrecisionSpecified() As Boolean
        Return Me._precision >= 0
    End Function

    ''' <summary>
    ''' A variable-length text column needs a length: Firebird has no VARCHAR without one, and MS
    ''' SQL would make it one character long.
    ''' </summary>
    Public Sub Validate(ByVal tableName As String, ByVal columnName As String)
        If (Me._type = TLDataType.VarChar OrElse Me._type = TLDataType.NVarChar) AndAlso Not Me.IsLengthSpecified() Then
            Throw New TLValidateCommandException(String.Format("Column '{0}' in table '{1}' has no length", columnName, tableName))
        End If
    End Sub

    ''' <summary>
    ''' Equal when a foreign key may join the two columns, that is when the translators give both
    ''' the same SQL type: an Identity key is the BigInt every translator stores it as, a length or
    ''' precision counts only where the type's SQL carries it, and nullability never counts.
    ''' </summary>
    Public Overrides Function Equals(ByVal obj As Object) As Boolean
        Dim other As TLColumnDataType = TryCast(obj, TLColumnDataType)
        If other Is Nothing OrElse Me.StoredType() <> other.StoredType() Then Return False
        Select Case Me.StoredType()
            Case TLDataType.Decimal
                Return Me._length = other._length AndAlso Me._precision = other._precision
            Case TLDataType.Char, TLDataType.NChar, TLDataType.VarChar, TLDataType.NVarChar, TLDataType.Binary, TLDataType.VarBinary
                Return Me._length = other._length
        End Select
        Return True
    End Function

    Private Function StoredType() As TLDataType
        If Me._type = TLDataType.Identity Then Return TLDataType.BigInt
        Return Me._type
    End Function

End Class
