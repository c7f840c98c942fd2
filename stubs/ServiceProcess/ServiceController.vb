' Stand-in for System.ServiceProcess.ServiceController: controls a stand-in service whose state
' lives in the file kept by ServiceState. Only the members the program calls.
Imports System.ComponentModel

Namespace System.ServiceProcess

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
        Inherits Component

        Public Property ServiceName As String = String.Empty
        Public Property MachineName As String = "."

        Public ReadOnly Property Status As ServiceControllerStatus
            Get
                Return CType([Enum].Parse(GetType(ServiceControllerStatus), ServiceState.Read(ServiceName, "Status")), ServiceControllerStatus)
            End Get
        End Property

        ''' <summary>
        ''' Sets Running at once and never throws; the real Start throws InvalidOperationException
        ''' for a service that is already running.
        ''' </summary>
        Public Sub Start()
            ServiceState.Write(ServiceName, "Status", ServiceControllerStatus.Running.ToString)
        End Sub

        Public Sub [Stop]()
            ServiceState.Write(ServiceName, "Status", ServiceControllerStatus.Stopped.ToString)
        End Sub

        Public Sub WaitForStatus(ByVal desiredStatus As ServiceControllerStatus)
            Do Until Status = desiredStatus
                Threading.Thread.Sleep(250)
            Loop
        End Sub

    End Class

End Namespace
