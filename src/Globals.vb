''' <summary>
''' Holds the shared flag that scan loops check to stop early, then clear.
''' </summary>
Module Globals

    Public GlobalCancelScan As Boolean = False

End Module
