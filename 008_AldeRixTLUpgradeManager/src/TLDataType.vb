Imports System.Xml.Serialization

''' <summary>
''' Foreign key checks compare these values, so a referencing column must use exactly the same
''' member as the column it references. Brackets escape VB keywords.
''' </summary>
Public Enum TLDataType
    <XmlEnum("Integer")> [Integer]
    <XmlEnum("BigInt")> BigInt
    <XmlEnum("TinyInt")> TinyInt
    <XmlEnum("Bit")> Bit
    <XmlEnum("Decimal")> [Decimal]
    <XmlEnum("DateTime")> DateTime
    <XmlEnum("VarChar")> VarChar
    <XmlEnum("NVarChar")> NVarChar
    <XmlEnum("Char")> [Char]
    <XmlEnum("NChar")> NChar
    <XmlEnum("Binary")> Binary
    <XmlEnum("VarBinary")> VarBinary
    <XmlEnum("GUID")> GUID
    <XmlEnum("Identity")> Identity
    <XmlEnum("SmallInt")> SmallInt
End Enum
