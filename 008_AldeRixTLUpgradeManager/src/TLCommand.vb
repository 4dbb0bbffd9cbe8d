Imports System.Xml.Serialization

''' <summary>
''' One versioned change of a table. TLTableDef serializes its history as a List(Of TLCommand), so
''' every subclass is named here for XmlSerializer. Table is not written; TLTableDefArray.ReadXml
''' sets it again.
''' </summary>
<Serializable()>
<XmlInclude(GetType(TLColumnCommand)), XmlInclude(GetType(TLIndexCommand)), XmlInclude(GetType(TLPrimaryKeyCommand)), _
 XmlInclude(GetType(TLForeignKeyCommand)), XmlInclude(GetType(TLConstraintCommand)), XmlInclude(GetType(TLTableCommand)), _
 XmlInclude(GetType(TLScriptCommand))>
Public Class TLCommand
    Private _commandType As TLCommandType
    Private _commandAction As TLCommandAction
    Private _version As Integer
    Private _deleted As Boolean
    Private _table As TLTableDef

    Public Property CommandType() As TLCommandType
        Get
            Return Me._commandType
        End Get
        Set(ByVal value As TLCommandType)
            Me._commandType = value
        End Set
    End Property

    Public Property CommandAction() As TLCommandAction
        Get
            Return Me._commandAction
        End Get
        Set(ByVal value As TLCommandAction)
            Me._commandAction = value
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

    Public Property Deleted() As Boolean
        Get
            Return Me._deleted
        End Get
        Set(ByVal value As Boolean)
            Me._deleted = value
        End Set
    End Property

    <XmlIgnore()>
    Public Property Table() As TLTableDef
        Get
            Return Me._table
        End Get
        Set(ByVal value As TLTableDef)
            Me._table = value
        End Set
    End Property

End Class
