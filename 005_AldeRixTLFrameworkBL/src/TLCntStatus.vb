''' <summary>
''' Tracks a save lifecycle: created, save sent, then success or error.
''' </summary>
Public Enum TLCntStatus
    cnsCreated
    cnsSaveSent
    cnsSaveSuccess
    cnsSaveError
End Enum
