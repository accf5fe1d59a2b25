Option Explicit On

Module modMain

    ''' <summary>
    ''' Single module-level instance through which this form reads and saves settings.
    ''' </summary>
    Friend cMain As ClassMain = New ClassMain

End Module
