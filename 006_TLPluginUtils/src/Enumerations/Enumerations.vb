Imports System.Xml.Serialization

Namespace Enumerations

''' <summary>
''' Every member after the first six in TLContainerDateType is an alias that reuses one of the six
''' stored Byte values, so comparisons treat an alias and its target as the same value. XmlIgnore
''' leaves only the six primary names for XmlSerializer to read and write.
''' </summary>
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
        <XmlIgnore> CreatedDate = Create
        <XmlIgnore> tlcreateddate = Create
        <XmlIgnore> __START_DATE = Create
        <XmlIgnore> EndDate = Complete
        <XmlIgnore> tlcompleteddate = Complete
        <XmlIgnore> __COMPLETE_DATE = Complete
        <XmlIgnore> ViewedDate = View
        <XmlIgnore> tlvieweddate = View
        <XmlIgnore> __VIEWED_DATE = View
        <XmlIgnore> DueDate = Due
        <XmlIgnore> tlduedate = Due
        <XmlIgnore> __DUE_DATE = Due
        <XmlIgnore> AssignedDate = Assigned
        <XmlIgnore> tlassigneddate = Assigned
        <XmlIgnore> __ASSIGNED_DATE = Assigned
        ''' <summary>
        ''' tlnodate equals None, which is 5.
        ''' </summary>
        <XmlIgnore> tlnodate = None
    End Enum
    ''' <summary>
    ''' TLSensitiveType has no explicit type or values, so it is an Integer that counts from 0
    ''' (stPublic).
    ''' </summary>
    Public Enum TLSensitiveType
        stPublic
        stPrivate
        stProtected
        ''' <summary>
        ''' Sensitivity none is the same value as stPublic (0), so an unset sensitivity reads as
        ''' public.
        ''' </summary>
        <XmlIgnore> cnsSensitivityNone = stPublic
    End Enum
    ''' <summary>
    ''' The values are explicit, so reordering the lines does not change what is stored.
    ''' </summary>
    Public Enum TLContainerUserType
        None = 0
        Requester = 1
        Owner = 2
        StageOwner = 3
        LastOwner = 4
        <XmlIgnore> __REQUESTOR = Requester
        <XmlIgnore> __USER = Owner
        <XmlIgnore> __STAGE_OWNER = StageOwner
        <XmlIgnore> __LAST_OWNER = LastOwner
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
        <XmlIgnore> __UNDEFINED = None
        <XmlIgnore> csOpen = Active
        <XmlIgnore> cnsActive = Active
        <XmlIgnore> Normal = Active
        <XmlIgnore> NotStarted = Active
        <XmlIgnore> csCompleted = Complete
        <XmlIgnore> Done = Complete
        <XmlIgnore> csInompleted = Incomplete
        <XmlIgnore> ChangeReqestedInService = Incomplete
        <XmlIgnore> csCancelled = Cancel
        <XmlIgnore> Deleted = Cancel
        <XmlIgnore> Removed = Cancel
        ''' <summary>
        ''' These three members continue past Incomplete (6) with explicit numbers. They have no
        ''' XmlIgnore, so XmlSerializer reads and writes them by name like the primary members. The
        ''' value 255 is the largest a Byte can hold.
        ''' </summary>
        __NEW = 7
        __UNSHARED = 8
        __ALL_CONTAINERS_EXCLUDE_UNSHARED = 255
    End Enum
End Module

''' <summary>
''' No is 0, so a zeroed RecurringType means no recurrence. None and rtNone are aliases of that same
''' 0.
''' </summary>
<Serializable()> Public Enum RecurringType
    No
    Daily
    Weekly
    Monthly
    Annually
    <XmlIgnore> None = No
    <XmlIgnore> rtNone = No
    <XmlIgnore> rtDaily = Daily
    <XmlIgnore> rtWeekly = Weekly
    <XmlIgnore> rtMonthly = Monthly
    <XmlIgnore> rtAnnual = Annually
    <XmlIgnore> Yearly = Annually
End Enum

''' <summary>
''' XmlEnum pins the name written to XML. Renaming a member keeps stored XML readable as long as the
''' attribute string stays the same.
''' </summary>
Public Enum TLRelations
    <XmlEnumAttribute("InnerJoin")> InnerJoin
    <XmlEnumAttribute("LeftOuterJoin")> LeftOuterJoin
    <XmlEnumAttribute("RightOuterJoin")> RightOuterJoin
    ''' <summary>
    ''' None, AllColumns and OnlyFirstColumn all equal InnerJoin (0). A default TLRelations
    ''' therefore reads as an inner join.
    ''' </summary>
    <XmlIgnore> None = InnerJoin
    <XmlIgnore> trInner = InnerJoin
    <XmlIgnore> AllColumns = InnerJoin
    <XmlIgnore> OnlyFirstColumn = InnerJoin
    <XmlIgnore> trLeftOuter = LeftOuterJoin
    <XmlIgnore> LeftJoin = LeftOuterJoin
    <XmlIgnore> __LEFT = LeftOuterJoin
    <XmlIgnore> trRIghtOuter = RightOuterJoin
End Enum

Public Enum TLBraketType
    ''' <summary>
    ''' Each XmlEnum string matches its member name, so the XML text and the code name stay in step
    ''' until one of them is changed.
    ''' </summary>
    <XmlEnumAttribute("btNone")> btNone
    <XmlEnumAttribute("btStart")> btStart
    <XmlEnumAttribute("btEnd")> btEnd
    <XmlEnumAttribute("btDoubleStart")> btDoubleStart
    <XmlEnumAttribute("btDoubleEnd")> btDoubleEnd
    <XmlIgnore> bktNone = btNone
    <XmlIgnore> bktOpen = btStart
    <XmlIgnore> tlbBraket = btStart
    <XmlIgnore> bktClose = btEnd
    <XmlIgnore> tlbAfterBraket = btEnd
    <XmlIgnore> tlbDoubleBraket = btDoubleStart
    <XmlIgnore> tlbAfterDoubleBraket = btDoubleEnd
End Enum

Public Enum TLLinkType
    <XmlEnum("ltAnd")> ltAnd
    <XmlEnum("ltOR")> ltOR
    <XmlIgnore> lnkAND = ltAnd
    <XmlIgnore> andLink = ltAnd
    ''' <summary>
    ''' linkNone is ltAnd (0), so a zeroed link type joins with And.
    ''' </summary>
    <XmlIgnore> linkNone = ltAnd
    <XmlIgnore> lnkOR = ltOR
End Enum

Public Enum TLCondType
    <XmlEnum("ctWhere")> ctWhere
    <XmlEnum("ctJoin")> ctJoin
    <XmlIgnore> tlcQuery = ctWhere
    ''' <summary>
    ''' conEmpty, ctAny and NoCondition are all ctWhere (0).
    ''' </summary>
    <XmlIgnore> conEmpty = ctWhere
    <XmlIgnore> ctAny = ctWhere
    <XmlIgnore> NoCondition = ctWhere
    <XmlIgnore> tlcJoin = ctJoin
    ''' <summary>
    ''' conAnd and __AND map to ctJoin (1), not to ctWhere.
    ''' </summary>
    <XmlIgnore> conAnd = ctJoin
    <XmlIgnore> __AND = ctJoin
End Enum

''' <summary>
''' TLCondition values run from CondLess = 0 to CondISNULL = 10. A zeroed condition is therefore
''' CondLess.
''' </summary>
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
    <XmlIgnore> Less = CondLess
    <XmlIgnore> Equal = CondEQ
    <XmlIgnore> tlcEqual = CondEQ
    <XmlIgnore> __EQUALS = CondEQ
    <XmlIgnore> Great = CondMore
    <XmlIgnore> Between = CondBetween
    <XmlIgnore> __BETWEEN = CondBetween
    ''' <summary>
    ''' __NOT_IN maps to CondOut (4).
    ''' </summary>
    <XmlIgnore> __NOT_IN = CondOut
    <XmlIgnore> LessEq = CondLessEQ
    <XmlIgnore> GreatEq = CondMoreEQ
    <XmlIgnore> NotEqual = CondNotEQ
    <XmlIgnore> __NOT_EQUALS = CondNotEQ
    <XmlIgnore> [Like] = CondLike
    <XmlIgnore> InList = CondIn
    <XmlIgnore> IsNull = CondISNULL
    ''' <summary>
    ''' __NULL_DATE and __EQUALS_EMPTY_FIELD both resolve to CondISNULL (10).
    ''' </summary>
    <XmlIgnore> __NULL_DATE = CondISNULL
    <XmlIgnore> __EQUALS_EMPTY_FIELD = CondISNULL
End Enum

''' <summary>
''' Here cvPrivate is 0, while TLSensitiveType puts public at 0. Casting one type to the other by
''' number does not keep the meaning: stPublic (0) becomes cvPrivate (0).
''' </summary>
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

''' <summary>
''' ptOnce is 0, so a default price type is ptOnce. Its XML name is fixed by XmlEnum.
''' </summary>
Public Enum TLPriceType
    <XmlEnum("ptOnce")> ptOnce
    <XmlEnum("ptMonth")> ptMonth
End Enum

End Namespace
