' Kinds of schema object a command targets, serialized by name; tl-prefixed members alias four of
' them.
Imports System.Xml.Serialization

Public Enum TLCommandType
    <XmlEnum("Column")> Column
    <XmlEnum("Index")> Index
    <XmlEnum("PrimaryKey")> PrimaryKey
    <XmlEnum("ForeignKey")> ForeignKey
    <XmlEnum("Table")> Table
    <XmlEnum("Constraint")> Constraint
    <XmlEnum("Script")> Script
    tlColumn = Column
    tlIndex = Index
    tlPrimaryKey = PrimaryKey
    tlTable = Table
End Enum
