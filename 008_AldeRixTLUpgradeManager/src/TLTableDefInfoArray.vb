' Holds table name, version and optional owner records in a hashtable keyed by the upper-cased
' name, so lookups, membership tests and removals ignore letter case.
Imports System
Imports System.Collections

Public Class TLTableDefInfo
    Private _name As String
    Private _version As Integer
    Private _ownerID As Long?

    Public Property Name() As String
        Get
            Return Me._name
        End Get
        Set(ByVal value As String)
            Me._name = value
        End Set
    End Property

    Public Property Version() As Integer
        Get
            Return Me._version
        End Get
        Set(ByVal value As Integer)
            Me._version = value
        End Set
    End Property

    Public Property OwnerID() As Long?
        Get
            Return Me._ownerID
        End Get
        Set(ByVal value As Long?)
            Me._ownerID = value
        End Set
    End Property

End Class

Public Class TLTableDefInfoArray
    Private ht As Hashtable = New Hashtable()

    Public Sub New()
    End Sub

    Public ReadOnly Property Count() As Integer
        Get
            Return Me.ht.Count
        End Get
    End Property

    Public ReadOnly Property Keys() As System.Collections.ICollection
        Get
            Return Me.ht.Keys
        End Get
    End Property

    Public ReadOnly Property Values() As System.Collections.ICollection
        Get
            Return Me.ht.Values
        End Get
    End Property

    ''' <summary>
    ''' Adding a second entry whose name matches an existing one in any letter case throws
    ''' ArgumentException from Hashtable.Add.
    ''' </summary>
    Public Sub Add(td As TLTableDefInfo)
        Me.ht.Add(td.Name.ToUpper(), td)
    End Sub

    Public Sub Add(name As String, version As Integer, ownerID As Long?)
        Dim td As New TLTableDefInfo()
        td.Name = name
        td.Version = version
        td.OwnerID = ownerID
        Me.Add(td)
    End Sub

    Public Sub Add(name As String, version As Integer)
        Me.Add(name, version, Nothing)
    End Sub

    Default Public ReadOnly Property Item(name As String) As TLTableDefInfo
        Get
            ' An unknown name returns Nothing rather than throwing.
            Return CType(Me.ht(name.ToUpper()), TLTableDefInfo)
        End Get
    End Property

    Public Function ContainsKey(key As Object) As Boolean
        ' The key is converted with ToString before upper-casing, so any object whose text is the
        ' table name matches.
        Return ht.ContainsKey(key.ToString().ToUpper())
    End Function

    Public Sub Remove(key As Object)
        ' Removing a name that is not present does nothing.
        Me.ht.Remove(key.ToString().ToUpper())
    End Sub

End Class
