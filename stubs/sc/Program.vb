' Stand-in for Windows' sc.exe (service control tool). "create <name>" installs a stand-in service
' (Stopped, start mode demand); "config <name> start=<mode>" records its start mode.
Imports System.ServiceProcess

Module Program

    Function Main(ByVal args As String()) As Integer
        If args.Length = 2 AndAlso args(0) = "create" Then
            If IO.File.Exists(ServiceState.StateFile(args(1))) Then
                Console.WriteLine("[SC] CreateService FAILED 1073: The specified service already exists.")
                Return 1073
            End If
            ServiceState.Create(args(1))
            Console.WriteLine("[SC] CreateService SUCCESS")
            Return 0
        End If
        If args.Length = 3 AndAlso args(0) = "config" AndAlso args(2).StartsWith("start=") Then
            Try
                ServiceState.Write(args(1), "StartMode", args(2).Substring("start=".Length))
                Console.WriteLine("[SC] ChangeServiceConfig SUCCESS")
                Return 0
            Catch ex As Exception
                Console.WriteLine("[SC] OpenService FAILED 1060: " & ex.Message)
                Return 1060
            End Try
        End If
        Console.WriteLine("Usage: sc create <service name> | sc config <service name> start=<mode>")
        Return 1
    End Function

End Module
