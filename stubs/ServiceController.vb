' Stand-in for System.ServiceProcess.ServiceController. Mono's own class throws
' NotImplementedException on Linux, and the Windows service manager is a host these machines lack.
' It keeps each service's status in this process only: Start makes it Running, Stop makes it
' Stopped, Pause makes it Paused and Continue makes it Running. Only the members the program calls
' are here.
Namespace Global.System.ServiceProcess

    ''' <summary>
    ''' Numbered as the Windows service state codes, like ModServ.SERVICE.
    ''' </summary>
    Public Enum ServiceControllerStatus
        Stopped = 1
        StartPending = 2
        StopPending = 3
        Running = 4
        ContinuePending = 5
        PausePending = 6
        Paused = 7
    End Enum

    Public Class ServiceController
        Private Shared ReadOnly Statuses As New Dictionary(Of String, ServiceControllerStatus)
        Private ReadOnly mServiceName As String

        Public Sub New(ByVal name As String)
            mServiceName = name
        End Sub

        Public ReadOnly Property Status() As ServiceControllerStatus
            Get
                SyncLock Statuses
                    If Statuses.ContainsKey(mServiceName) Then Return Statuses(mServiceName)
                End SyncLock
                Return ServiceControllerStatus.Stopped
            End Get
        End Property

        Public Sub Start()
            SetStatus(ServiceControllerStatus.Running)
        End Sub

        Public Sub [Stop]()
            SetStatus(ServiceControllerStatus.Stopped)
        End Sub

        Public Sub Pause()
            SetStatus(ServiceControllerStatus.Paused)
        End Sub

        Public Sub [Continue]()
            SetStatus(ServiceControllerStatus.Running)
        End Sub

        ''' <summary>
        ''' The status changes at once in this process, so a status that is not there now never comes.
        ''' </summary>
        Public Sub WaitForStatus(ByVal desiredStatus As ServiceControllerStatus, ByVal timeout As TimeSpan)
            If Status <> desiredStatus Then
                Throw New TimeoutException(mServiceName & ": " & Status.ToString())
            End If
        End Sub

        Private Sub SetStatus(ByVal newStatus As ServiceControllerStatus)
            SyncLock Statuses
                Statuses(mServiceName) = newStatus
            End SyncLock
        End Sub
    End Class

End Namespace
