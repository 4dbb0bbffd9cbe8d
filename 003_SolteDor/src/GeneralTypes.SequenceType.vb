Public Module GeneralTypes
    ''' <summary>
    ''' The explicit values keep each member's number fixed.
    ''' </summary>
    Public Enum WFSequenceType
        stSequental = 0 'items are transferred in sequential order of their appearence in the list
        stParallel = 1 'items are transferred to and from their sequence in other list
    End Enum
End Module
