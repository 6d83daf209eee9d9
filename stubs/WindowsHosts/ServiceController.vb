' Stand-in for System.ServiceProcess.ServiceController (the Windows service manager), for BackUp.vb
' and Module1.SqlAndUtilities StartSQL / RestartSQL. The only service here is the SQL Server stand-in
' (stubs/SqlServer) for its instance SQLEXPRESS01: ServiceName "MSSQL$SQLEXPRESS01", DisplayName
' "SQL Server (SQLEXPRESS01)"; any other name is not found, as on Windows. Environment:
'   SQLSTANDIN_PID       pid file the running stand-in writes once it serves (default /tmp/sqlstandin.pid);
'                        Status is Running while that pid is alive, Stopped otherwise
'   SQLSTANDIN_CMD       shell command that Start runs detached, its output appended to <pid file>.log
'                        (default: dotnet <repo>/stubs/bin/SqlServer.dll serve)
' Stop sends SIGTERM to the pid.
Imports System.IO
Imports System.Threading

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
        Private ReadOnly name As String

        Public Sub New(name As String)
            If String.IsNullOrEmpty(name) Then Throw New ArgumentException("Invalid value '' for parameter 'name'.")
            Me.name = name
        End Sub

        Private Const Instance As String = "SQLEXPRESS01"

        Private Shared ReadOnly Property PidFile As String
            Get
                Return If(Environment.GetEnvironmentVariable("SQLSTANDIN_PID"), "/tmp/sqlstandin.pid")
            End Get
        End Property

        Public Shared Function GetServices() As ServiceController()
            Return {New ServiceController("MSSQL$" & Instance)}
        End Function

        Public ReadOnly Property ServiceName As String
            Get
                Known()
                Return "MSSQL$" & Instance
            End Get
        End Property

        Public ReadOnly Property DisplayName As String
            Get
                Known()
                Return "SQL Server (" & Instance & ")"
            End Get
        End Property

        Private Sub Known()
            If String.Compare(name, "MSSQL$" & Instance, True) <> 0 AndAlso
               String.Compare(name, "SQL Server (" & Instance & ")", True) <> 0 Then
                Throw New InvalidOperationException("Service " & name & " was not found on computer '.'.")
            End If
        End Sub

        ' The pid in the pid file, if that process is alive (not a zombie); else 0.
        Private Shared Function LivePid() As Integer
            Dim pid As Integer
            If Not File.Exists(PidFile) OrElse Not Integer.TryParse(File.ReadAllText(PidFile).Trim, pid) Then Return 0
            Dim stat As String = "/proc/" & pid & "/stat"
            If Not File.Exists(stat) Then Return 0
            Dim s As String = File.ReadAllText(stat)
            If s.Substring(s.LastIndexOf(")"c) + 2, 1) = "Z" Then Return 0
            Return pid
        End Function

        Public ReadOnly Property Status As ServiceControllerStatus
            Get
                Known()
                Return If(LivePid() <> 0, ServiceControllerStatus.Running, ServiceControllerStatus.Stopped)
            End Get
        End Property

        ' Status is read live from the pid file, so there is nothing to refresh.
        Public Sub Refresh()
        End Sub

        Public Sub Start()
            If Status = ServiceControllerStatus.Running Then
                Throw New InvalidOperationException("Cannot start service " & name & " on computer '.'.")
            End If
            File.Delete(PidFile)
            Dim psi As New ProcessStartInfo("/bin/sh", "-c ""eval \""exec setsid $SQLSTANDIN_CMD\"" </dev/null >>\""$SQLSTANDIN_PID.log\"" 2>&1 &""")
            psi.UseShellExecute = False
            psi.EnvironmentVariables("SQLSTANDIN_PID") = PidFile
            If String.IsNullOrEmpty(Environment.GetEnvironmentVariable("SQLSTANDIN_CMD")) Then
                psi.EnvironmentVariables("SQLSTANDIN_CMD") = "dotnet '" & DefaultStandIn() & "' serve"
            End If
            Process.Start(psi).WaitForExit()
        End Sub

        ' SqlServer.dll as built into stubs/bin, found from this assembly's folder upwards.
        Private Shared Function DefaultStandIn() As String
            Dim dir As String = Path.GetDirectoryName(GetType(ServiceController).Assembly.Location)
            Do While dir IsNot Nothing
                If File.Exists(Path.Combine(dir, "stubs", "bin", "SqlServer.dll")) Then Return Path.Combine(dir, "stubs", "bin", "SqlServer.dll")
                dir = Path.GetDirectoryName(dir)
            Loop
            Throw New InvalidOperationException("Cannot start service " & Instance & ": stubs/bin/SqlServer.dll is not built and SQLSTANDIN_CMD is not set.")
        End Function

        Public Sub [Stop]()
            Dim pid As Integer = LivePid()
            If Status <> ServiceControllerStatus.Running Then
                Throw New InvalidOperationException("Cannot stop " & name & " service on computer '.'.")
            End If
            Process.Start("kill", "-TERM " & pid).WaitForExit()
        End Sub

        ' Like the framework's, this has no timeout.
        Public Sub WaitForStatus(desiredStatus As ServiceControllerStatus)
            Do Until Status = desiredStatus
                Thread.Sleep(250)
            Loop
        End Sub

        ' Gives up with an error once the timeout has passed.
        Public Sub WaitForStatus(desiredStatus As ServiceControllerStatus, timeout As TimeSpan)
            Dim giveUp As Date = Date.Now + timeout
            Do Until Status = desiredStatus
                If Date.Now > giveUp Then Throw New TimeoutException("Time out has expired and the operation has not been completed.")
                Thread.Sleep(250)
            Loop
        End Sub
    End Class

End Namespace
