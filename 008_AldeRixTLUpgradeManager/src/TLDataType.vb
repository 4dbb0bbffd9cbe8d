Imports System.Xml.Serialization

''' <summary>
''' Foreign key checks compare these values through TLColumnDataType.Equals, which takes an
''' Identity key as the BigInt every translator stores it as. Brackets escape VB keywords.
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
    ' Names the schemas in 005 and 007 use, each joined to the type whose SQL it needs. Long and
    ' the counters are the tables' generated keys; the Int columns that reference them are BigInt.
    ' NText columns are read and written as bytes, so they are unbounded binary like EntireData.
    Int = BigInt
    [Long] = Identity
    [Boolean] = Bit
    DateTimeType = DateTime
    VarString = VarChar
    EntireData = VarBinary
    MultiLineText = SmallInt
    UniqueIdentifier = GUID
    NText = VarBinary
    tlInt = BigInt
    tlCounter = Identity
    tlString = VarChar
    tlMemo = VarChar
    tlDateTime = DateTime
    tlYesNo = Bit
    tlCurrency = [Decimal]
    dtBigInt64 = BigInt
    tlgChar = [Char]
    tlgVarChar = VarChar
    tlgNChar = NChar
    tlgNVarChar = NVarChar
    tlgBigInt = BigInt
    tlgInt64 = BigInt
End Enum
