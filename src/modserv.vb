''' <summary>
''' Groups service state codes and control codes as Friend enums; their numbers follow the Windows
''' service status and control values.
''' </summary>
Module ModServ
#Region "IEC"
    Friend Enum SERVICE
        UNKNOWN = 0
        STOPPED = 1
        START_PENDING = 2
        STOP_PENDING = 3
        RUNNING = 4
        CONTINUE_PENDING = 5
        PAUSE_PENDING = 6
        PAUSED = 7
    End Enum

    Friend Enum SERVICE_CONTROL
        SVC_STOP = &H1
        SVC_PAUSE = &H2
        SVC_CONTINUE = &H3
    End Enum

#End Region

End Module
