' Schema command actions, serialized by name; tl-prefixed members alias Add and Drop.
Imports System.Xml.Serialization

Public Enum TLCommandAction
    <XmlEnum("Add")> Add
    <XmlEnum("Drop")> Drop
    <XmlEnum("Alter")> Alter
    tlAdd = Add
    tlDrop = Drop
End Enum
