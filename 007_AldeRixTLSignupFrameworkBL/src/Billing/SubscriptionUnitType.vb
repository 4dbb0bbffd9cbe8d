' Defines two time units, days and months, for billing subscriptions.
Namespace Billing
    Public Enum SubscriptionUnitType
        ''' <summary>
        ''' Implicitly 0, so months is 1; reordering changes stored values.
        ''' </summary>
        days
        months
    End Enum
End Namespace
