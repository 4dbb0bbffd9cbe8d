Imports System.Xml.Serialization

Namespace Enumerations

Public Module Defines
    ''' <summary>
    ''' Create is 0 and None is last (5), so a zeroed value means Create, not None. Inserting a
    ''' member before None shifts None's value.
    ''' </summary>
    Public Enum TLContainerDateType As Byte
        'Тип поля даты
        Create
        Complete
        View
        Due
        Assigned
        None
    End Enum
    Public Enum TLSensitiveType
        stPublic
        stPrivate
        stProtected
    End Enum
    Public Enum TLContainerUserType
        None = 0
        Requester = 1
        Owner = 2
        StageOwner = 3
        LastOwner = 4
    End Enum
    ''' <summary>
    ''' None is 0, so a new or zeroed status reads as None, which IsClean relies on.
    ''' </summary>
    Public Enum TLContainerStatus As Byte
        None
        Active
        Complete
        Waiting
        Deffered
        Cancel
        Incomplete
    End Enum
End Module

<Serializable()> Public Enum RecurringType
    No
    Daily
    Weekly
    Monthly
    Annually
End Enum

''' <summary>
''' XmlEnum pins the name written to XML. Renaming a member keeps stored XML readable as long as the
''' attribute string stays the same.
''' </summary>
Public Enum TLRelations
    <XmlEnumAttribute("InnerJoin")> InnerJoin
    <XmlEnumAttribute("LeftOuterJoin")> LeftOuterJoin
    <XmlEnumAttribute("RightOuterJoin")> RightOuterJoin
End Enum

Public Enum TLBraketType
    <XmlEnumAttribute("btNone")> btNone
    <XmlEnumAttribute("btStart")> btStart
    <XmlEnumAttribute("btEnd")> btEnd
    <XmlEnumAttribute("btDoubleStart")> btDoubleStart
    <XmlEnumAttribute("btDoubleEnd")> btDoubleEnd
End Enum

Public Enum TLLinkType
    <XmlEnum("ltAnd")> ltAnd
    <XmlEnum("ltOR")> ltOR
End Enum

Public Enum TLCondType
    <XmlEnum("ctWhere")> ctWhere
    <XmlEnum("ctJoin")> ctJoin
End Enum

Public Enum TLCondition
    <XmlEnum("CondLess")> CondLess
    <XmlEnum("CondEQ")> CondEQ
    <XmlEnum("CondMore")> CondMore
    <XmlEnum("CondBetween")> CondBetween
    <XmlEnum("CondOut")> CondOut
    <XmlEnum("CondLessEQ")> CondLessEQ
    <XmlEnum("CondMoreEQ")> CondMoreEQ
    <XmlEnum("CondNotEQ")> CondNotEQ
    <XmlEnum("CondLike")> CondLike
    <XmlEnum("CondIn")> CondIn
    <XmlEnum("CondISNULL")> CondISNULL
End Enum

<Serializable()> Public Enum TLContainerVisibility As Byte
    cvPrivate
    cvProtected
    cvPublic
End Enum
End Namespace

Namespace PluginKit
''' <summary>
''' Values are set explicitly, so ptMaster stays 0 even if the members are reordered.
''' </summary>
Public Enum TLPluginOpenType
    ptMaster = 0
    ptNonMaster = 1
End Enum

Public Enum TLPriceType
    <XmlEnum("ptOnce")> ptOnce
    <XmlEnum("ptMonth")> ptMonth
End Enum

End Namespace
