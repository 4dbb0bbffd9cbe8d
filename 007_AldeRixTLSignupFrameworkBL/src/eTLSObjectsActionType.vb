''' <summary>
''' Kinds of action logged in SObjectsAction_type. A removal is stored as the negated code, so
''' every code here must be non-zero.
''' </summary>
Public Enum eTLSObjectsActionType
    actTLSinstall = 1
End Enum
