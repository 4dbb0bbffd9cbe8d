Imports System.Xml.Serialization

''' <summary>
''' Selects the translator; the XML text must match the XmlEnum strings.
''' </summary>
Public Enum TLServerType
    <XmlEnum("MsSql")> MsSql
    <XmlEnum("Oracle")> Oracle
    <XmlEnum("MySql")> MySql
    <XmlEnum("Firebird")> Firebird
    <XmlEnum("Access")> Access
    ' Scripts only: every translator runs a script marked All.
    <XmlEnum("All")> All
    tlServerFirebird = Firebird
End Enum
