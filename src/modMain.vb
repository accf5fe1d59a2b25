Option Explicit On

Module modMain

    ''' <summary>
    ''' Single module-level instance through which both forms read and save the settings.
    ''' </summary>
    Friend cMain As ClassMain = New ClassMain

End Module
