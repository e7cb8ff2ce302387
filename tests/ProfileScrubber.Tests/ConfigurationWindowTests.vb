Imports Microsoft.Win32

''' <summary>
''' Tests of the FrmListCommands window, which reads product installs from the scratch registry.
''' </summary>
Public Class ConfigurationWindowTests
    ''' <summary>
    ''' Scratch deletes SOFTWARE\Bentley before each test, so this key exists only when
    ''' InstallOpenRoads writes it.
    ''' </summary>
    Private Const OpenRoads As String = "SOFTWARE\Bentley\OpenRoadsDesigner\{D11A86DD-FF26-4139-9C79-C1ABB4C8B5BF}"

    'Registers OpenRoads Designer with a version and a configuration folder holding ConfigurationSetup.cfg.
    Private Shared Function InstallOpenRoads(s As Scratch) As String
        Dim config = s.Home & "/ORD Configuration/"
        s.MakeFile(config & "ConfigurationSetup.cfg")
        ' Disposing the key closes it before any window reads the values.
        Using key = Registry.LocalMachine.CreateSubKey(OpenRoads)
            key.SetValue("Version", "10.12.2.4")
            key.SetValue("ConfigurationPath", config)
        End Using
        ' The View button is expected to hand this path to NotePad.
        Return config & "ConfigurationSetup.cfg"
    End Function

    <Fact>
    Public Sub LoadShowsAnInstalledProductInGreenAndAMissingOneInRed()
        Using s As New Scratch()
            ' Only OpenRoads is registered, so MicroStation has no key and must show as missing.
            InstallOpenRoads(s)
            ' The default My.Forms instance; Scratch disposes all open forms at the end, so each
            ' test gets a new one.
            Dim window = Global.ProfileScrubber.My.Forms.FrmListCommands
            window.Show()
            Assert.Equal("ORD Version = 10.12.2.4", window.Label15.Text)
            Assert.Equal(Color.Green, window.Label15.ForeColor)
            Assert.Equal("View ORD Configuration", window.Button2.Text)
            Assert.Equal(Color.Green, window.Button2.ForeColor)
            Assert.Equal("MicroStation Not Installed", window.Label16.Text)
            Assert.Equal(Color.Red, window.Label16.ForeColor)
            Assert.Equal("MS Not Installed", window.Button3.Text)
            Assert.Equal(Color.Red, window.Button3.ForeColor)
        End Using
    End Sub

    <Fact>
    Public Sub ViewOpensTheConfigurationInNotePadOrSaysTheProductIsNotInstalled()
        Using s As New Scratch()
            Dim cfg = InstallOpenRoads(s)
            Dim window = Global.ProfileScrubber.My.Forms.FrmListCommands
            window.Show()
            window.Button3.PerformClick()
            ' Scratch's timer records and closes the box, so the click can return.
            Assert.Equal({"MicroStation Connect Edition is not installed."}, s.MessageBoxes)
            window.Button2.PerformClick()
            ' The NotePad script on the scratch PATH logs its name, an argument count of 1 and the
            ' path; Started(1) waits for that line.
            Assert.Equal({"NotePad 1 " & cfg}, s.Started(1))
        End Using
    End Sub

    <Fact>
    Public Sub CloseClosesTheWindow()
        Using s As New Scratch()
            ' Closing needs no registered product.
            Dim window = Global.ProfileScrubber.My.Forms.FrmListCommands
            window.Show()
            window.Button6.PerformClick()
            Assert.True(window.IsDisposed)
        End Using
    End Sub
End Class
