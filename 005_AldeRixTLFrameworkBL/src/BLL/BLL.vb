' Groups three enumerations: password-expiry check outcomes, a two-way TLPelsalioType choice, and
' status report schedules with srtNotSet at -1.
Namespace BLL
    Public Enum CheckPasswordExpireStatus
        cpePasswordOk
        cpePasswordShouldBeUpdated
        cpePasswordExpired
    End Enum
    Public Enum TLPelsalioType
        ntOwner
        ntRole
    End Enum
    Public Enum TStatusReportType
        srtNotSet = -1
        srtOnce = 0
        srtDaily = 1
        srtWeekly = 2
    End Enum

End Namespace
