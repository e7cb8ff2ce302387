''' <summary>
''' Drives the frmSuperScrubORD main window inside a Scratch environment. Each test sets the
''' PELTELIN variables and scratch files, shows a new form, and clicks buttons or raises protected
''' event methods. It then checks the form's controls, the files left on disk, the lines logged by
''' the PATH scripts and the message boxes caught by Scratch's timer. The Escape test runs the built
''' program under mono and sends the key with xdotool. Disposing Scratch resets the home, PATH and
''' console output after each test.
''' </summary>
Public Class MainWindowTests

    <Fact>
    Public Sub StartShowsTheVariablesRoundsTheCornersAndRunsTheClock()
        Using s As New Scratch()
            Environment.SetEnvironmentVariable("PELTELIN_ORGANIZATION", s.Home & "/org/")
            ' An empty value removes the variable, so the second box should read the not-set text.
            Environment.SetEnvironmentVariable("PELTELIN_WORKSETS", "")
            Dim form As New frmSuperScrubORD()
            form.Show()
            Assert.Equal(s.Home & "/org/", form.TextBox1.Text)
            Assert.Equal("Variable is not set", form.TextBox2.Text)
            ' The region leaves out the top-left pixel but contains the centre, which shows the
            ' corners are cut.
            Assert.False(form.Region.IsVisible(0, 0))
            Assert.True(form.Region.IsVisible(form.Width \ 2, form.Height \ 2))
            ' A timer fills the clock label, so WaitFor pumps the UI thread until it shows a
            ' two-digit day and month, a four-digit year, then hours, minutes and seconds.
            Assert.True(Scratch.WaitFor(Function() Text.RegularExpressions.Regex.IsMatch(form.Label7.Text, "^\d\d/\d\d/\d{4} - \d\d:\d\d:\d\d$")))

            ' This reverses the first case: the organization variable is cleared and the worksets
            ' one is set.
            Environment.SetEnvironmentVariable("PELTELIN_ORGANIZATION", Nothing)
            Environment.SetEnvironmentVariable("PELTELIN_WORKSETS", s.Home & "/ws/")
            Dim second As New frmSuperScrubORD()
            second.Show()
            Assert.Equal("Variable is not set", second.TextBox1.Text)
            Assert.Equal(s.Home & "/ws/", second.TextBox2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SelectAllSelectNoneAndInvertSetTheStepBoxes()
        Using s As New Scratch()
            Dim form As New frmSuperScrubORD()
            form.Show()
            ' The order matters for the Invert assertion below.
            Dim boxes = {form.CheckBox1, form.CheckBox7, form.CheckBox2, form.CheckBox4, form.CheckBox6}
            form.cmdSelectAll.PerformClick()
            Assert.All(boxes, Sub(box) Assert.True(box.Checked))
            form.cmdSelectNone.PerformClick()
            Assert.All(boxes, Sub(box) Assert.False(box.Checked))
            form.CheckBox1.Checked = True
            form.CheckBox2.Checked = True
            form.cmdInvert.PerformClick()
            ' Boxes 1 and 2 were checked, so Invert leaves 7, 4 and 6 checked: False, True, False,
            ' True, True.
            Assert.Equal({False, True, False, True, True}, boxes.Select(Function(box) box.Checked))
        End Using
    End Sub

    <Fact>
    Public Sub RunWithEveryStepEndsTheProgramsCleansTheHomeAndCloses()
        Using s As New Scratch()
            Dim L = s.Local & "/Bentley/"
            Dim files = {L & "OpenRoadsDesigner/10.0.0/prefs/Personal.ucf", L & "Microstation/10.0/prefs/Personal.ucf",
                         L & "OpenRoadsDesigner/10.0.0/prefs/Personal.upf", L & "OpenBridgeModeler/10.0/prefs/OpenRoads_Imperial.upf",
                         L & "Microstation/10.0/prefs/OpenRoads_Imperial.upf", s.Roaming & "/Microsoft/Forms/OpenRoadsDesigner.box"}
            Dim folders = {L & "SUDA/10", L & "SUE/10", L & "EngineeringLibraries", s.Local & "/Temp", s.Roaming & "/Bentley/EngineeringLibraries",
                           L & "OpenRoadsDesigner", L & "OpenBridgeModeler", L & "MicroStation", L & "SUDA", L & "SUE"}
            ' Each folder gets a cache.dat, so it is not empty and must be removed with its
            ' contents.
            For Each file In files.Concat(folders.Select(Function(folder) folder & "/cache.dat"))
                s.MakeFile(file)
            Next
            ' These copies of sleep run 120 seconds under the process names the run has to end.
            Dim programs = {s.StartStandIn("OpenRoadsDesigner"), s.StartStandIn("Excel")}
            Dim form As New frmSuperScrubORD()
            form.Show()
            form.cmdSelectAll.PerformClick()

            Dim run = Stopwatch.StartNew()
            form.cmdCleanAll.PerformClick()

            'The programs are ended, not waited out.
            Assert.True(run.Elapsed.TotalSeconds < 60)
            Assert.All(programs, Sub(program) Assert.True(program.HasExited))
            Assert.All(files, Sub(file) Assert.False(IO.File.Exists(file), file))
            Assert.All(folders, Sub(folder) Assert.False(IO.Directory.Exists(folder), folder))
            'The OpenBridgeModeler Personal.ucf was never there: that step is only logged.
            Assert.Contains("FileNotFoundException", s.Output.ToString())
            ' The completion box is the only one raised, caught and closed by Scratch's timer.
            Assert.Equal({"Operation Complete"}, s.MessageBoxes)
            Assert.True(form.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub RunGoesOnWhenAProgramIgnoresTheCloseRequest()
        Using s As New Scratch()
            ' The process is stopped, so it cannot act on the close request until it is continued
            ' 90 seconds later.
            Dim program = s.StartStandIn("OpenRoadsDesigner", ignoresClose:=True)
            Dim form As New frmSuperScrubORD()
            form.Show()
            ' Only the first step is ticked.
            form.CheckBox1.Checked = True

            Dim run = Stopwatch.StartNew()
            form.cmdCleanAll.PerformClick()

            'The wait for the program gives up well before the stopped stand-in is let go, 90 seconds on.
            Assert.True(run.Elapsed.TotalSeconds < 60)
            ' The run moved on without ending it.
            Assert.False(program.HasExited)
            Assert.Equal({"Operation Complete"}, s.MessageBoxes)
        End Using
    End Sub

    <Fact>
    Public Sub RunWithThePersonalFilesStepRecyclesThemAndMovesTheExplorerSettings()
        Using s As New Scratch()
            Dim ord = s.Local & "/Bentley/OpenRoadsDesigner/10.0.0/"
            Dim files = {ord & "prefs/Personal.ucf", ord & "prefs/Personal.upf", s.Local & "/Bentley/OpenBridgeModeler/10.0/prefs/Personal.ucf"}
            ' These two files are left out of files because they must survive: one moves into
            ' prefs, and the Temp step is not ticked.
            For Each file In files.Concat({ord & "OpenRoads_Imperial.explorer-settings.xml", s.Local & "/Temp/keep.tmp"})
                s.MakeFile(file)
            Next
            Dim form As New frmSuperScrubORD()
            form.Show()
            ' Only the personal files step is ticked.
            form.CheckBox2.Checked = True

            form.cmdCleanAll.PerformClick()

            Assert.All(files, Sub(file) Assert.False(IO.File.Exists(file), file))
            Assert.False(IO.File.Exists(ord & "OpenRoads_Imperial.explorer-settings.xml"))
            ' The settings file is moved, not deleted.
            Assert.True(IO.File.Exists(ord & "prefs/OpenRoads_Imperial.explorer-settings.xml"))
            Assert.True(IO.File.Exists(s.Local & "/Temp/keep.tmp"))
        End Using
    End Sub

    <Fact>
    Public Sub EscapeEndsTheProgram()
        Using s As New Scratch()
            Dim exe = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ProfileScrubber.exe")
            ' The real executable runs as its own process, so the key reaches the window through
            ' the display.
            Using program = Process.Start(New ProcessStartInfo("mono", """" & exe & """") With {.UseShellExecute = False})
                ' xdotool waits for a visible window whose title starts with Workspace Doctor,
                ' focuses it and sends Escape; it is killed if that takes over 60 seconds.
                Using key = Process.Start(New ProcessStartInfo("xdotool", "search --sync --onlyvisible --name ""^Workspace Doctor"" windowfocus --sync key Escape") With {.UseShellExecute = False})
                    If Not key.WaitForExit(60000) Then key.Kill()
                End Using
                ' On a timeout the program is killed before the assert, so it does not outlive the
                ' test.
                Dim exited = program.WaitForExit(30000)
                If Not exited Then program.Kill()
                Assert.True(exited)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub F1OpensTheHelpPageWithExplorer()
        Using s As New Scratch()
            Environment.SetEnvironmentVariable("PELTELIN_ORGANIZATION", s.Home & "/org/")
            Dim form As New frmSuperScrubORD()
            form.Show()
            ' OnHelpRequested is protected, so Raise calls it by reflection, as F1 would.
            Scratch.Raise(form, "OnHelpRequested", New HelpEventArgs(Point.Empty))
            Assert.Equal({"explorer.exe 1 file:///" & s.Home & "/org/PELTELIN/Apps/WorkspaceDoctor/WorkspaceDoctor.htm"}, s.Started(1))
        End Using
    End Sub

    <Fact>
    Public Sub TheFolderButtonsOpenTheVariablesFoldersWithExplorer()
        Using s As New Scratch()
            Environment.SetEnvironmentVariable("PELTELIN_ORGANIZATION", s.Home & "/org/")
            Environment.SetEnvironmentVariable("PELTELIN_WORKSETS", s.Home & "/ws/")
            Dim form As New frmSuperScrubORD()
            form.Show()
            form.CmdOpenOrg.PerformClick()
            Assert.Equal({"Explorer.exe 1 " & s.Home & "/org/"}, s.Started(1))
            form.CmdOpenWS.PerformClick()
            ' The second click appends a second log line; Started(2) waits for it and the last
            ' line is checked.
            Assert.Equal("Explorer.exe 1 " & s.Home & "/ws/", s.Started(2).Last())
        End Using
    End Sub

    <Fact>
    Public Sub TheEllipsisShowsTheConfigurationWindow()
        Using s As New Scratch()
            Dim form As New frmSuperScrubORD()
            form.Show()
            form.cmdOpen.PerformClick()
            ' The ellipsis shows the default My.Forms instance of the configuration window.
            Assert.True(Global.ProfileScrubber.My.Forms.FrmListCommands.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub MuteSwapsTheIconsAndSaysMuted()
        Using s As New Scratch()
            Dim form As New frmSuperScrubORD()
            form.Show()
            ' The picture box's protected OnClick is raised by reflection, like a click.
            Scratch.Raise(form.PictureBox2, "OnClick", EventArgs.Empty)
            Assert.False(form.PictureBox2.Visible)
            Assert.True(form.PictureBox3.Visible)
            Assert.Equal("Muted", form.Label12.Text)
            ' The synthesizer's Speak writes to the console, which Scratch redirects into Output.
            Assert.Contains("Muted", s.Output.ToString())
        End Using
    End Sub
End Class
