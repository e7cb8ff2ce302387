'The forms share one UI thread, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A test's own scratch home, a PATH whose explorer.exe, Explorer.exe and NotePad record what
''' they are asked to open, the console output, and a timer that closes and records message boxes.
''' Mono reads MONO_REGISTRY_PATH once, at the first registry access, so the run has one scratch
''' registry and each test starts with no Bentley keys in it.
''' </summary>
Friend NotInheritable Class Scratch
    Implements IDisposable

    Public ReadOnly Home As String = IO.Path.Combine(IO.Path.GetTempPath(), "scrub-" & Guid.NewGuid().ToString("N"))
    Public ReadOnly Local As String = Home & "/.local/share"
    Public ReadOnly Roaming As String = Home & "/.config"
    Public ReadOnly Bin As String = Home & "/bin"
    Public ReadOnly Output As New IO.StringWriter()
    Public ReadOnly MessageBoxes As New List(Of String)
    Private ReadOnly consoleOut As IO.TextWriter = Console.Out
    Private ReadOnly path As String = Environment.GetEnvironmentVariable("PATH")
    Private ReadOnly standIns As New List(Of Process)
    Private WithEvents Closer As New Timer With {.Interval = 200}

    Shared Sub New()
        Dim registry = IO.Path.Combine(IO.Path.GetTempPath(), "scrub-registry-" & Guid.NewGuid().ToString("N"))
        Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", registry)
    End Sub

    Public Sub New()
        IO.Directory.CreateDirectory(Bin)
        Environment.SetEnvironmentVariable("HOME", Home)
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", Local)
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Roaming)
        Environment.SetEnvironmentVariable("PELTELIN_ORGANIZATION", Nothing)
        Environment.SetEnvironmentVariable("PELTELIN_WORKSETS", Nothing)
        Environment.SetEnvironmentVariable("PATH", Bin & ":" & path)
        For Each name In {"explorer.exe", "Explorer.exe", "NotePad"}
            IO.File.WriteAllText(Bin & "/" & name, "#!/bin/sh" & vbLf & "echo ""$(basename ""$0"") $# $*"" >> """ & Bin & "/started.log""" & vbLf)
        Next
        Run("chmod", "+x explorer.exe Explorer.exe NotePad")
        Microsoft.Win32.Registry.LocalMachine.DeleteSubKeyTree("SOFTWARE\Bentley", False)
        Console.SetOut(Output)
        Closer.Start()
    End Sub

    ''' <summary>Creates a file, and its folders, under the scratch home.</summary>
    Public Sub MakeFile(file As String)
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(file))
        IO.File.WriteAllText(file, "x")
    End Sub

    ''' <summary>Starts a copy of /bin/sleep, for two minutes, under the given process name and waits until it is seen.</summary>
    Public Function StartStandIn(name As String, Optional ignoresClose As Boolean = False) As Process
        IO.File.Copy("/bin/sleep", Bin & "/" & name)
        Run("chmod", "+x " & name)
        Dim started = Process.Start(Bin & "/" & name, "120")
        standIns.Add(started)
        Assert.True(WaitFor(Function() Process.GetProcessesByName(name).Any(Function(p) p.Id = started.Id)))
        'Stopped, it holds the close request (SIGTERM under Mono) for 90 seconds, as a program at a prompt would.
        If ignoresClose Then
            Run("kill", "-STOP " & started.Id)
            Process.Start("/bin/sh", "-c ""sleep 90; kill -CONT " & started.Id & """")
        End If
        Return started
    End Function

    ''' <summary>The lines "name argument-count arguments" of the programs started from PATH.</summary>
    Public Function Started(count As Integer) As String()
        Dim log = Bin & "/started.log"
        WaitFor(Function() IO.File.Exists(log) AndAlso IO.File.ReadAllLines(log).Length >= count)
        Return If(IO.File.Exists(log), IO.File.ReadAllLines(log), New String() {})
    End Function

    ''' <summary>Pumps the UI thread until the condition holds, for up to 15 seconds.</summary>
    Public Shared Function WaitFor(condition As Func(Of Boolean)) As Boolean
        Dim timeout = Stopwatch.StartNew()
        Do Until condition()
            If timeout.Elapsed.TotalSeconds > 15 Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Loop
        Return True
    End Function

    ''' <summary>Raises a protected On... event method, as a click or F1 would.</summary>
    Public Shared Sub Raise(target As Control, method As String, e As EventArgs)
        GetType(Control).GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {e})
    End Sub

    Private Sub Run(program As String, arguments As String)
        Dim info As New ProcessStartInfo(program, arguments) With {.WorkingDirectory = Bin, .UseShellExecute = False}
        Process.Start(info).WaitForExit()
    End Sub

    Private Sub Closer_Tick(sender As Object, e As EventArgs) Handles Closer.Tick
        For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToArray()
            MessageBoxes.Add(CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)))
            box.Close()
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Closer.Stop()
        For Each open In Application.OpenForms.Cast(Of Form)().ToArray()
            open.Dispose()
        Next
        Application.DoEvents()
        For Each standIn In standIns.Where(Function(p) Not p.HasExited)
            standIn.Kill()
        Next
        Console.SetOut(consoleOut)
        Environment.SetEnvironmentVariable("PATH", path)
        IO.Directory.Delete(Home, True)
    End Sub
End Class
