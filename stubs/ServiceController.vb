' Stand-in for the Windows service manager (System.ServiceProcess.ServiceController), which this
' machine lacks. It hands the service on to Debian's mono-service, which hosts PRService1.exe (found
' beside the program, in its folder) under a lock file holding the service's pid. Only the members the program calls.
Public Class ServiceController

    Public Property ServiceName As String
    Public Property MachineName As String = "."
    Private paused As Boolean

    Private ReadOnly Property LockFile As String
        Get
            Return IO.Path.Combine(IO.Path.GetTempPath(), ServiceName & ".lock")
        End Get
    End Property

    ''' <summary>
    ''' The pid in the lock file while that process lives and is the service started on that lock file
    ''' (a pid left in a stale lock may since belong to another program), else 0.
    ''' </summary>
    Private Function ServicePid() As Integer
        Try
            Dim pid As Integer = CInt(IO.File.ReadAllText(LockFile).Trim())
            If Not Process.GetProcessById(pid).HasExited And IO.File.ReadAllText("/proc/" & pid & "/cmdline").Contains("-l:" & LockFile) Then Return pid
        Catch ex As Exception
        End Try
        Return 0
    End Function

    Public ReadOnly Property Status As System.ServiceProcess.ServiceControllerStatus
        Get
            If ServicePid() = 0 Then Return System.ServiceProcess.ServiceControllerStatus.Stopped
            If paused Then Return System.ServiceProcess.ServiceControllerStatus.Paused
            Return System.ServiceProcess.ServiceControllerStatus.Running
        End Get
    End Property

    ''' <summary>
    ''' Each argument is passed whole: quoted, with the backslashes before a quote or the end doubled.
    ''' </summary>
    Private Shared Function Quote(ByVal argument As String) As String
        Dim quoted As String = Text.RegularExpressions.Regex.Replace(argument, "(\\*)""", "$1$1\""")
        Return """" & Text.RegularExpressions.Regex.Replace(quoted, "(\\+)$", "$1$1") & """"
    End Function

    Public Sub Start(ByVal args() As String)
        ' mono-service refuses to start while the lock file is there, even one left by a service that ended.
        If ServicePid() = 0 Then IO.File.Delete(LockFile)
        Dim arguments As New List(Of String) From {"/usr/lib/mono/4.5/mono-service.exe", "-d:" & AppDomain.CurrentDomain.BaseDirectory, "-l:" & LockFile, "-n:" & ServiceName, "PRService1.exe"}
        arguments.AddRange(args)
        Dim host As Process = Process.Start(New ProcessStartInfo("mono", String.Join(" ", arguments.Select(AddressOf Quote))) With {.UseShellExecute = False})
        paused = False
        Do Until ServicePid() <> 0 Or host.HasExited
            Threading.Thread.Sleep(100)
        Loop
        ' The lock file is written before OnStart runs; a service failing there ends within a second.
        If host.HasExited OrElse host.WaitForExit(2000) Then Throw New InvalidOperationException("The service " & ServiceName & " ended before it started (exit code " & host.ExitCode & ").")
    End Sub

    ''' <summary>
    ''' Never signals pid 0, which would reach every process in the caller's process group.
    ''' </summary>
    Private Sub Signal(ByVal name As String)
        Dim pid As Integer = ServicePid()
        If pid = 0 Then Throw New InvalidOperationException("The service " & ServiceName & " is not running.")
        Process.Start("kill", "-" & name & " " & pid).WaitForExit()
    End Sub

    Public Sub [Stop]()
        Signal("TERM")
    End Sub

    Public Sub Pause()
        Signal("USR1")
        paused = True
    End Sub

    Public Sub [Continue]()
        Signal("USR2")
        paused = False
    End Sub

    ''' <summary>
    ''' The status is read afresh on every call, so there is nothing to refresh.
    ''' </summary>
    Public Sub Refresh()
    End Sub

    Public Sub WaitForStatus(ByVal desiredStatus As System.ServiceProcess.ServiceControllerStatus, ByVal timeout As TimeSpan)
        Dim waited As Stopwatch = Stopwatch.StartNew()
        Do Until Status = desiredStatus
            If waited.Elapsed > timeout Then Throw New System.ServiceProcess.TimeoutException("The service " & ServiceName & " did not reach " & desiredStatus.ToString() & " in time.")
            Threading.Thread.Sleep(100)
        Loop
    End Sub

End Class
