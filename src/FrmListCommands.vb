' Shows which of four Bentley products appear installed, using registry values under
' HKEY_LOCAL_MACHINE, and opens each product's ConfigurationSetup.cfg in Notepad. On load, a
' product's button turns red when its config file is missing, the form is clipped to a rounded
' outline, and version labels are filled from the registry. Each open-config button reads the
' registry again when clicked, so it does not depend on what Load found. The form keeps no state
' of its own between these handlers.
Imports System.Drawing.Drawing2D
Public Class FrmListCommands
    Private Const Prompt As String = "MicroStation Connect Edition is not installed in the default location"

    ''' <summary>
    ''' Runs once when the form is first shown: the four file checks, then the rounded region (built
    ''' from the current Width and Height), then the version labels.
    ''' </summary>
    Private Sub FrmListCommands_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'check for version files and change color to indicate which version
        If Not IO.File.Exists(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Bentley\OpenRoadsDesigner\{D11A86DD-FF26-4139-9C79-C1ABB4C8B5BF}", "ConfigurationPath", Nothing) & "ConfigurationSetup.cfg") Then
            ' The file name is appended straight onto the ConfigurationPath value, so that value
            ' must end with a separator: "C:\Cfg\" gives "C:\Cfg\ConfigurationSetup.cfg". A button
            ' keeps its designer caption and colour whenever its file is found.
            Button2.Text = "ORD Not Installed"
            Button2.ForeColor = Color.Red
        End If
        'MicroStation search for install version
        If Not IO.File.Exists(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Bentley\MicroStation\{39949BF5-7E21-4A7B-A640-6E7199B7D588}", "ConfigurationPath", Nothing) & "ConfigurationSetup.cfg") Then
            Button3.Text = "MS Not Installed"
            Button3.ForeColor = Color.Red
        End If
        'Open Bridge Modeler search for version
        If Not IO.File.Exists(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Bentley\OpenBridgeModeler\{81969A98-EDF7-4B21-9D23-7A15482E543F}", "ConfigurationPath", Nothing) & "ConfigurationSetup.cfg") Then
            Button4.Text = "OBM Not Installed"
            Button4.ForeColor = Color.Red
        End If
        'Open Bridge Designer search for version
        If Not IO.File.Exists(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Bentley\OpenBridgeModelerOBD\{CBBACB2D-9A91-4100-8E47-E2C74A554C03}", "ConfigurationPath", Nothing) & "ConfigurationSetup.cfg") Then
            Button5.Text = "OBD Not Installed"
            Button5.ForeColor = Color.Red
        End If
        'Round form corners
        RoundCorners(Me)
        'Get and set Version Numbers
        GetVersion()
    End Sub
    ''' <summary>
    ''' Replaces the form's clip region with a rectangle whose corners are quarter arcs of 5x5 boxes
    ''' (radius 2.5 pixels). The region is computed only from the size passed in at this moment, so
    ''' a later resize keeps the old outline.
    ''' </summary>
    Private Sub RoundCorners(obj As Form)
        Dim MyCorners As New GraphicsPath()

        ' GraphicsPath joins the end of each arc or line to the start of the next segment. For a
        ' 300x200 form, the top edge runs from (5,0) to (295,0) between the two top arcs.
        MyCorners.StartFigure()

        ' Top Left Corner
        MyCorners.AddArc(New Rectangle(0, 0, 5, 5), 180, 90)

        'line
        MyCorners.AddLine(5, 0, obj.Width - 5, 0)

        ' Top Right Corner
        MyCorners.AddArc(New Rectangle(obj.Width - 5, 0, 5, 5), -90, 90)

        'line
        MyCorners.AddLine(obj.Width, 5, obj.Width, obj.Height - 20)

        'Bottom Right Corner
        MyCorners.AddArc(New Rectangle(obj.Width - 5, obj.Height - 5, 5, 5), 0, 90)

        'line
        MyCorners.AddLine(obj.Width - 5, obj.Height, 5, obj.Height)

        'Bottom Left COrner
        MyCorners.AddArc(New Rectangle(0, obj.Height - 5, 5, 5), 90, 90)

        ' Closing the figure adds the final segment back to the start of the top-left arc, so the
        ' region is a filled closed shape.
        MyCorners.CloseFigure()

        ' Pixels outside this region are neither painted nor hit-tested for the form.
        obj.Region = New Region(MyCorners)
    End Sub
    ''' <summary>
    ''' Reads the Version value of each product key and, for the PELTELIN_CONNECT key,
    ''' RELEASE_VERSION. Found versions are written to a label in green and missing ones are marked
    ''' red.
    ''' </summary>
    Private Sub GetVersion()
        'Get Version Openroads
        Dim ord_ver As String = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Bentley\OpenRoadsDesigner\{D11A86DD-FF26-4139-9C79-C1ABB4C8B5BF}", "Version", Nothing)
        ' With Nothing as the default, a missing key or value makes GetValue return Nothing. In VB
        ' string comparison Nothing equals "", so that case takes this branch too.
        If ord_ver = "" Then
            ord_ver = "Not Installed"
            Label15.ForeColor = Color.Red
        Else
            Label15.Text = "ORD Version = " & ord_ver
            Label15.ForeColor = Color.Green
        End If

        'Get Version OpenBridge Modeler
        Dim obm_ver As String = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Bentley\OpenBridgeModeler\{81969A98-EDF7-4B21-9D23-7A15482E543F}", "Version", Nothing)
        If obm_ver = "" Then
            obm_ver = "Not Installed"
            Label17.ForeColor = Color.Red
        Else
            Label17.Text = "OBM Version = " & obm_ver
            Label17.ForeColor = Color.Green
        End If

        'Get Version OpenBridge Designer
        Dim obd_ver As String = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Bentley\OpenBridgeDesigner\{F3215EDD-D5A4-4E7C-A9E5-F976D49F3B42}", "Version", Nothing)
        If obd_ver = "" Then
            obd_ver = "Not Installed"
            Label14.ForeColor = Color.Red
        Else
            Label14.Text = "OBD Version = " & obd_ver
            Label14.ForeColor = Color.Green
        End If

        'Get Version MicroStation
        Dim ms_ver As String = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Bentley\MicroStation\{39949BF5-7E21-4A7B-A640-6E7199B7D588}", "Version", Nothing)
        If ms_ver = "" Then
            ms_ver = "not installed"
            Label16.ForeColor = Color.Red
        Else
            Label16.Text = "MS Version   = " & ms_ver
            Label16.ForeColor = Color.Green
        End If

        'Check for PELTELIN_CONNECT release
        Dim PELTELIN_CONNECT As String = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\PELTELIN\PELTELIN_CONNECT\", "RELEASE_VERSION", Nothing)
        ' This value is never checked for emptiness. With no release key, the label reads
        ' "PELTELIN Version = " in green.
        Label18.Text = "PELTELIN Version = " & PELTELIN_CONNECT
        Label18.ForeColor = Color.Green
    End Sub

#Region "Bottom Bar"
    ''' <summary>
    ''' ActiveForm is the application's currently active form, reached here through the type name.
    ''' When this button is clicked on this form, that is normally this form.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        FrmListCommands.ActiveForm.Close()
    End Sub

#End Region

    ''' <summary>
    ''' Closes this instance directly rather than going through the active form.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Builds the path the same way as the Load check, so the result agrees with that check unless
    ''' the registry or the file changes in between.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        'OpenRoads Designer
        Dim myfile As String = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Bentley\OpenRoadsDesigner\{D11A86DD-FF26-4139-9C79-C1ABB4C8B5BF}", "ConfigurationPath", Nothing) & "ConfigurationSetup.cfg"
        If IO.File.Exists(myfile) Then
            ' Wrapping the path in quotes keeps a path that contains spaces as one Notepad
            ' argument.
            Diagnostics.Process.Start("NotePad", """" & myfile & """")
        Else
            ' Reached when the file is absent, whether or not the product is actually installed.
            MsgBox("OpenRoads Designer is not Installed.", vbExclamation)
        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        'Microstation Connect
        Dim myfile As String = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Bentley\MicroStation\{39949BF5-7E21-4A7B-A640-6E7199B7D588}", "ConfigurationPath", Nothing) & "ConfigurationSetup.cfg"
        If IO.File.Exists(myfile) Then
            Diagnostics.Process.Start("NotePad", """" & myfile & """")
        Else
            MsgBox("MicroStation Connect Edition is not installed.", vbExclamation)
        End If
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        'OpenBridge Modeler
        Dim myfile As String = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Bentley\OpenBridgeModeler\{81969A98-EDF7-4B21-9D23-7A15482E543F}", "ConfigurationPath", Nothing) & "ConfigurationSetup.cfg"
        If IO.File.Exists(myfile) Then
            Diagnostics.Process.Start("NotePad", """" & myfile & """")
        Else
            MsgBox("OpenBridge Modeler Connect Edition is not installed.", vbExclamation)
        End If
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        'Open Bridge Modeler Designer
        Dim myfile As String = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Bentley\OpenBridgeModelerOBD\{CBBACB2D-9A91-4100-8E47-E2C74A554C03}", "ConfigurationPath", Nothing) & "ConfigurationSetup.cfg"
        If IO.File.Exists(myfile) Then
            Diagnostics.Process.Start("NotePad", """" & myfile & """")
        Else
            MsgBox("OpenBridge Designer Connect Edition is not installed.", vbExclamation)
        End If
    End Sub
End Class
