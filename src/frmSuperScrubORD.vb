' Stops a set of running design applications, then deletes their per-user preference files, caches
' and temporary folders, with each group of steps switched on by one of five check boxes.
' CmdCleanAll_Click and CmdRunDoctor run the same sequence: capture the process lists, stop the
' processes, send files to the Recycle Bin or delete folders, show a completion box, move one
' settings file and close the form. Each step sits in its own Try whose Catch only logs and whose
' Finally advances ProgressBar1, so a failed step does not stop the run. The load handler shapes
' the window, shows two environment variables and starts a clock, while the other buttons flip the
' check boxes, open folders and a help page, show a command list, or mute speech.
Imports System.ComponentModel
Imports Microsoft.VisualBasic.CallType
Imports System.Runtime.InteropServices
Imports System.IO

''' <summary>
''' The five check boxes are the only input to a cleanup run: CheckBox1 gates stopping the four
''' design applications, CheckBox7 killing excelProcesses, CheckBox2 the six preference files,
''' CheckBox4 the cache and Temp deletions, and CheckBox6 the per-application local folders. The
''' buttons below only read or flip these boxes, so a new step needs its own box and a matching If
''' block in both cleanup methods.
''' </summary>
Public Class frmSuperScrubORD

    ''' <summary>
    ''' Created together with the form. PictureBox2_Click disposes it to mute voice input, and
    ''' nothing in this class creates a replacement, so it stays disposed until the program starts
    ''' again.
    ''' </summary>
    Private WithEvents Recognizer As New System.Speech.Recognition.SpeechRecognitionEngine
    ' How long, in milliseconds, a run waits for each application that was asked to close.
    Private Const CloseWait As Integer = 30000
    ''' <summary>
    ''' Runs once when the form first loads: it clips the window to rounded corners, fills the two
    ''' variable text boxes and starts the clock label.
    ''' </summary>
    Private Sub FrmSuperScrubORD_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Any error in the calls below moves on to the next statement, so the form still opens and
        ' the timer still starts even if shaping the window or reading the variables fails.
        On Error Resume Next

        ' Runs at load because the outline is built from Width and Height as they are now; the
        ' form keeps this outline if it is resized later.
        RoundCorners(Me)
        GetSysVar()
        ' Timer1's Interval of 1000 ms refreshes Label7 once per second.
        Timer1.Enabled = True

    End Sub
    ''' <summary>
    ''' Builds one closed outline of four quarter-circle arcs joined by straight edges and makes it
    ''' the form's Region, so pixels outside the outline are neither drawn nor clickable.
    ''' </summary>
    Private Sub RoundCorners(ByVal obj As Form)
        'rounds Form Corners

        Dim MyPath As New System.Drawing.Drawing2D.GraphicsPath
        ' The 5 by 5 box gives each corner arc a radius of 2.5 pixels. The same box is moved to
        ' each corner in turn by changing X and Y, so the order of the assignments below matters.
        Dim MyRectangle As New Rectangle(0, 0, 5, 5)
        MyPath.StartFigure()
        MyPath.AddArc(MyRectangle, 180, 90)
        ' For a 300 by 200 form the top edge runs from (5,0) to (295,0), and the arc box then
        ' moves to X = 295 for the top-right corner.
        MyPath.AddLine(5, 0, obj.Width - 5, 0)
        MyRectangle.X = obj.Width - 5
        MyPath.AddArc(MyRectangle, -90, 90)
        ' The right edge stops at Height - 20 while the next arc box starts at Height - 5, so on a
        ' 200-pixel form the path runs from (300,180) and GraphicsPath joins it to the arc near
        ' (300,197.5) with a straight segment.
        MyPath.AddLine(obj.Width, 5, obj.Width, obj.Height - 20)
        MyRectangle.Y = obj.Height - 5
        MyPath.AddArc(MyRectangle, 0, 90)
        MyPath.AddLine(obj.Width - 5, obj.Height, 5, obj.Height)
        MyRectangle.X = 0
        MyPath.AddArc(MyRectangle, 90, 90)
        ' CloseFigure joins the last arc back to the starting point, so the Region is one filled
        ' shape.
        MyPath.CloseFigure()
        ' The Region replaces the form's clickable and drawable area; the border and title bar
        ' outside it disappear along with the corners.
        obj.Region = New System.Drawing.Region(MyPath)
    End Sub
    'get system variables
    Private Sub GetSysVar()

        Dim org As String
        Dim ws As String
        ' Both values come from this process's environment block, so a change made after the
        ' program started is not seen until it restarts.
        org = Environment.GetEnvironmentVariable("PELTELIN_ORGANIZATION")
        ws = Environment.GetEnvironmentVariable("PELTELIN_WORKSETS")
        ' GetEnvironmentVariable returns Nothing for an undefined variable, and in VB Nothing = ""
        ' is True, so an undefined and an empty variable both show the placeholder text.
        If org = "" Then
            TextBox1.Text = "Variable is not set"
        Else
            TextBox1.Text = org
        End If
        If ws = "" Then
            TextBox2.Text = "Variable is not set"
        Else

            TextBox2.Text = ws
        End If


    End Sub
    ''' <summary>
    ''' Runs the whole cleanup and stops the applications in the order ordProcesses, obmProcesses,
    ''' obdProcesses, msProcesses. Its deletes only send folders to the Recycle Bin or remove cache
    ''' folders. It has no Handles clause, so it runs only when called by name.
    ''' </summary>
    Private Sub CmdRunDoctor()


        'This Code Kills the long-running processes and cleans up the Workspace


        Dim ordProcesses() As Process = Process.GetProcessesByName("OpenRoadsDesigner")
        Dim ordProcess As Process
        Dim appdata As String
        Dim localappdata As String

        Dim closedProcess As Process
        Dim msProcesses() As Process
        Dim obdProcesses As Process()
        Dim obmProcesses As Process()
        Dim excelProcesses As Process()
        Dim killedProcess As Process

        ' Every process list is captured here, before any greeting, prompt or wait, so an
        ' application started later during the run is not in any list and is left alone.
        obmProcesses = Process.GetProcessesByName("OpenBridgeModeler")

        obdProcesses = Process.GetProcessesByName("OpenBridgeDesigner")

        msProcesses = Process.GetProcessesByName("Microstation")

        excelProcesses = Process.GetProcessesByName("Excel")

        ' LocalApplicationData is the machine-local part of the user profile and ApplicationData
        ' the roaming part; each path below picks one of them explicitly.
        localappdata = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)

        appdata = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)

        'Set Progress Bar Parameters
        With ProgressBar1
            .Visible = True
            ' Each PerformStep adds Step to Value and stops at Maximum. With every box checked
            ' this method performs 18 steps, so Value would reach 1 + 18 × 6 = 109 and is held at
            ' Maximum. With only CheckBox7 checked it ends at 7.
            .Minimum = 1
            .Value = 1
            .Step = 6
        End With

        '-----------------------------------------------
        'Make an Exception for the Developer
        'This code does not perform any work, it only says hello
        '-----------------------------------------------

        If Environment.UserName = "DEV0001" Then

            ' Day and month are joined without zero padding and day first, so day 5 of month 3
            ' gives "5/3"; any string compared with this must use the same form.
            Dim dayMonth = Today.Day & "/" & Today.Month
            ' Speak is synchronous, so the UI thread and the whole cleanup wait until the sentence
            ' has finished playing.
            Dim reader As New System.Speech.Synthesis.SpeechSynthesizer
            reader.SelectVoiceByHints(System.Speech.Synthesis.VoiceGender.Female)
            reader.Speak("Hello Alex, how is your day going?")
            If dayMonth = "29/6" Then

                reader.Speak("Happy Birthday from Pat")

            Else


            End If
            ' A new synthesizer is made for each greeting and disposed at once, releasing its
            ' audio output before the process work begins.
            reader.Dispose()


        End If

        ' This check is separate from the one above and compares a different account name, so at
        ' most one of the two greetings plays for a given user.
        If System.Environment.UserName = "first.user@mail.example" Then

            Dim reader As New System.Speech.Synthesis.SpeechSynthesizer
            reader.SelectVoiceByHints(System.Speech.Synthesis.VoiceGender.Female)
            reader.Speak("Hello Sam, how can I help you today?")
            reader.Dispose()


        End If

        '------------------------------------------
        'OPEN ROADS DESIGNER
        '------------------------------------------

        If CheckBox1.CheckState = CheckState.Checked Then


            ' Bolding the label marks which steps ran, and the check avoids building a new font when
            ' the label is already bold.
            If CheckBox1.Font.Style = FontStyle.Regular Then
                CheckBox1.Font = New Font(FontFamily.GenericSansSerif, 8, FontStyle.Bold)
            End If


            'Close OpenRoads

            Try

                ' The loop runs over the snapshot taken at the top, so an entry that has already
                ' exited is still visited; an exception ends the loop and leaves later entries
                ' untouched.
                For Each ordProcess In ordProcesses

                    ' CloseMainWindow only asks the application to close, so it may show its own
                    ' save prompt. WaitForExit runs on the UI thread, so it gives up after CloseWait
                    ' and the run goes on while the prompt is still open.
                    ordProcess.CloseMainWindow()

                    ordProcess.WaitForExit(CloseWait)


                Next

            Catch ex As Exception
                ' Every Catch in this run only writes the exception text to standard output. The
                ' user sees no error, and the run goes on to the next step.
                Console.WriteLine(ex.ToString)

            Finally

                ' Finally advances the bar whether the loop finished, threw or had nothing to do,
                ' so the bar counts steps reached, not steps that worked.
                ProgressBar1.PerformStep()
            End Try

            '------------------------------------------------------------
            'OPEN BRIDGE modeler
            '-----------------------------------------------------------

            'Close OBM
            Try

                ' Same close-and-wait pattern as above, so two modeler windows that both ignore
                ' the request hold the run for up to 2 × CloseWait = 60 seconds here.
                For Each closedProcess In obmProcesses
                    closedProcess.CloseMainWindow()


                    closedProcess.WaitForExit(CloseWait)
                Next

            Catch ex As Exception
                Console.WriteLine(ex.ToString)

            Finally
                ProgressBar1.PerformStep()




            End Try
            '------------------------------------------------------------------------

            'KILL OPEN BRIDGE DESIGNER

            Try

                ' These processes are ended with Kill rather than asked to close, so no save
                ' prompt can appear and unsaved work in them is lost.
                For Each killedProcess In obdProcesses


                    ' If Kill throws, for example because the process has already ended or access
                    ' is denied, the Catch ends the loop and any later entries in obdProcesses
                    ' keep running.
                    killedProcess.Kill()

                    ' WaitForExit has no timeout here, and Kill has already been sent, so the wait
                    ' normally ends once the system has torn the process down.
                    killedProcess.WaitForExit()
                Next

            Catch ex As Exception
                Console.WriteLine(ex.ToString)

            Finally
                ProgressBar1.PerformStep()


            End Try

            '----------------------------------------------------------------------------------------
            'Close Microstation
            '----------------------------------------------------------------------------------------

            Try

                ' This group is closed last, after the other three, so the other applications have
                ' already been stopped or waited on.
                For Each closedProcess In msProcesses


                    closedProcess.CloseMainWindow()

                    closedProcess.WaitForExit(CloseWait)
                Next


            Catch ex As Exception
                Console.WriteLine(ex.ToString)

            Finally
                ProgressBar1.PerformStep()

            End Try

        Else
            'nothing  
        End If

        '----------------------------------------------------------------------------------------
        'Kill EXCEL.exe
        '----------------------------------------------------------------------------------------


        If CheckBox7.CheckState = CheckState.Checked Then
            Try

                ' This step depends only on CheckBox7, not on CheckBox1, so excelProcesses can be
                ' killed even when the design applications are left running.
                For Each killedProcess In excelProcesses


                    killedProcess.Kill()

                    killedProcess.WaitForExit()
                Next

            Catch ex As Exception
                Console.WriteLine(ex.ToString)

            Finally
                ProgressBar1.PerformStep()


            End Try


        Else
            'nothing thanks.
        End If

        '----------------------------------------------------------------------------------------
        'Move Personal.ucf/upf To Recycle Bin
        '----------------------------------------------------------------------------------------

        If CheckBox2.CheckState = CheckState.Checked Then


            If CheckBox2.Font.Style = FontStyle.Regular Then
                CheckBox2.Font = New Font(FontFamily.GenericSansSerif, 8, FontStyle.Bold)
            End If


            ' The three paths share the file name Personal.ucf and differ only in the application
            ' folder and its fixed version folder; a different installed version is not found by
            ' these paths.
            Dim personalUCF_ORD As String = localappdata + "\Bentley\OpenRoadsDesigner\10.0.0\prefs\Personal.ucf"
            Dim personalUCF_OBM As String = localappdata + "\Bentley\OpenBridgeModeler\10.0\prefs\Personal.ucf"
            Dim personalUCF_MS As String = localappdata + "\Bentley\Microstation\10.0\prefs\Personal.ucf"


            ' Each file has its own Try, so a missing first file does not stop the other two from
            ' being deleted.
            Try

                ' OnlyErrorDialogs shows a dialog only when the delete fails, SendToRecycleBin
                ' keeps the file recoverable, and ThrowException turns a cancelled dialog into an
                ' exception. A missing file raises FileNotFoundException, which is logged like any
                ' other failure.
                My.Computer.FileSystem.DeleteFile(personalUCF_ORD, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)


            Catch ex As Exception
                Console.WriteLine(ex.ToString)

            Finally
                ' This group always adds six steps, one per file, whether or not the files
                ' existed.
                ProgressBar1.PerformStep()


            End Try

            Try

                My.Computer.FileSystem.DeleteFile(personalUCF_OBM, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)


            Catch ex As Exception
                Console.WriteLine(ex.ToString)

            Finally
                ProgressBar1.PerformStep()


            End Try

            Try
                My.Computer.FileSystem.DeleteFile(personalUCF_MS, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)


            Catch ex As Exception
                Console.WriteLine(ex.ToString)

            Finally
                ProgressBar1.PerformStep()


            End Try

            ' The second set removes one Personal.upf and two OpenRoads_Imperial.upf files, again
            ' one Try per file.
            Dim personalUPF_ORD As String = localappdata + "\Bentley\OpenRoadsDesigner\10.0.0\prefs\Personal.upf"
            Dim imperialUPF_OBM As String = localappdata + "\Bentley\OpenBridgeModeler\10.0\prefs\OpenRoads_Imperial.upf"
            Dim imperialUPF_MS As String = localappdata + "\Bentley\Microstation\10.0\prefs\OpenRoads_Imperial.upf"

            Try

                My.Computer.FileSystem.DeleteFile(personalUPF_ORD, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)


            Catch ex As Exception
                Console.WriteLine(ex.ToString)

            Finally
                ProgressBar1.PerformStep()


            End Try

            Try
                My.Computer.FileSystem.DeleteFile(imperialUPF_OBM, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)


            Catch ex As Exception
                Console.WriteLine(ex.ToString)

            Finally
                ProgressBar1.PerformStep()


            End Try

            Try
                My.Computer.FileSystem.DeleteFile(imperialUPF_MS, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)


            Catch ex As Exception
                Console.WriteLine(ex.ToString)

            Finally
                ProgressBar1.PerformStep()


            End Try
        Else
            'nothing thanks
        End If


        'Clean Temp Files from the Appdata\local\TEMP\.        
        If CheckBox4.CheckState = CheckState.Checked Then

            If CheckBox4.Font.Style = FontStyle.Regular Then
                CheckBox4.Font = New Font(FontFamily.GenericSansSerif, 8, FontStyle.Bold)
            End If


            ' Show is non-modal, so the deletes below start at once while WaitForm is on screen;
            ' Hide after the last step removes it.
            WaitForm.Show()

            ' This file sits under the roaming ApplicationData folder, unlike the local folders
            ' deleted after it.
            Dim dir1CPath As String = appdata + "\Microsoft\Forms\OpenRoadsDesigner.box"



            Try

                ' The file goes to the Recycle Bin and can be restored, while the
                ' IO.Directory.Delete calls that follow delete permanently.
                My.Computer.FileSystem.DeleteFile(dir1CPath, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)

            Catch ex As Exception
                Console.WriteLine(ex.ToString)

            Finally
                ProgressBar1.PerformStep()


            End Try

            Try
                ' IO.Directory.Delete with True removes the folder and everything in it without
                ' the Recycle Bin. A missing folder raises DirectoryNotFoundException, which is
                ' logged, and a locked file stops the delete partway, leaving the files not yet
                ' reached.
                IO.Directory.Delete(localappdata + "\Bentley\SUDA\10", True)

            Catch ex As Exception
                Console.WriteLine(ex.ToString)

            Finally
                ProgressBar1.PerformStep()


            End Try


            Try

                IO.Directory.Delete(localappdata + "\Bentley\SUE\10", True)

            Catch ex As Exception
                Console.WriteLine(ex.ToString)

            Finally
                ProgressBar1.PerformStep()


            End Try


            Try


                ' This is the machine-local copy; the roaming copy under appdata is deleted two
                ' steps later.
                IO.Directory.Delete(localappdata + "\Bentley\EngineeringLibraries", True)
            Catch ex As Exception
                Console.WriteLine(ex.ToString)

            Finally
                ProgressBar1.PerformStep()


            End Try

            Try


                ' This removes the user's whole local Temp folder. Files held open by running
                ' programs make the call throw partway, so whatever was deleted before that stays
                ' deleted and the rest remains.
                IO.Directory.Delete(localappdata + "\Temp", True)
            Catch ex As Exception
                Console.WriteLine(ex.ToString)

            Finally
                ProgressBar1.PerformStep()


            End Try

            Try

                ' Roaming counterpart of the EngineeringLibraries folder removed above; the two
                ' are separate folders and each needs its own delete.
                IO.Directory.Delete(appdata + "\Bentley\EngineeringLibraries", True)

            Catch ex As Exception
                Console.WriteLine(ex.ToString)

            Finally
                ProgressBar1.PerformStep()


            End Try


            ' Runs after every Try in this group, and each Try catches its own failure, so
            ' WaitForm is always hidden when this block ends normally.
            WaitForm.Hide()


        Else
            'nothing
        End If

        'Clean up the Local Settings by deleting
        'the local files for Microstation, Open Bridge Modeler
        'and Open Roads Designer
        '-----------------------------------------

        If CheckBox6.CheckState = CheckState.Checked Then

            If CheckBox6.Font.Style = FontStyle.Regular Then
                CheckBox6.Font = New Font(FontFamily.GenericSansSerif, 8, FontStyle.Bold)
            End If


            ' All ten folder deletes share one Try, so the first failure or cancelled dialog skips
            ' every delete after it, and the whole group adds only one progress step.
            Try
                ' build the paths to folders to be deleted.


                Dim stROR = localappdata + "\Bentley\OpenRoadsDesigner"
                Dim stROB = localappdata + "\Bentley\OpenBridgeModeler"
                Dim stRVV8 = localappdata + "\Bentley\MicroStation"


                ' These three folders are the Temp counterparts of the three above.
                Dim stTOR = localappdata + "\Temp\Bentley\OpenRoadsDesigner"
                Dim stTOB = localappdata + "\Temp\Bentley\OpenBridgeModeler"
                Dim stTVV8 = localappdata + "\Temp\Bentley\MicroStation"

                Dim stWS = localappdata + "\Temp\CIFSchema"

                Dim stlSDP = localappdata + "\Temp\Bentley\SUDA"
                Dim stlSUE = localappdata + "\Temp\Bentley\SUE"


                ' stmSDP and stmSUE sit directly under the local application folder, while stlSDP
                ' and stlSUE are the matching folders under Temp.
                Dim stmSDP = localappdata + "\Bentley\SUDA"
                Dim stmSUE = localappdata + "\Bentley\SUE"

                ' Checking DirectoryExists first keeps a missing folder from throwing and ending
                ' the shared Try, so only real failures skip the later deletes.
                If My.Computer.FileSystem.DirectoryExists(stROR) Then


                    ' AllDialogs shows the shell's confirmation and progress dialogs. With
                    ' ThrowException, pressing Cancel raises OperationCanceledException, which
                    ' ends this Try and leaves every later folder in place.
                    My.Computer.FileSystem.DeleteDirectory(stROR, Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)


                End If

                If My.Computer.FileSystem.DirectoryExists(stROB) Then


                    My.Computer.FileSystem.DeleteDirectory(stROB, Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)


                End If

                If My.Computer.FileSystem.DirectoryExists(stRVV8) Then


                    My.Computer.FileSystem.DeleteDirectory(stRVV8, Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)


                End If


                ' If CheckBox4 was also checked, the local Temp folder was deleted earlier in this
                ' run, so these Temp paths usually no longer exist and their DirectoryExists
                ' checks are False.
                If My.Computer.FileSystem.DirectoryExists(stTOR) Then


                    My.Computer.FileSystem.DeleteDirectory(stTOR, Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)


                End If

                If My.Computer.FileSystem.DirectoryExists(stTOB) Then


                    My.Computer.FileSystem.DeleteDirectory(stTOB, Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)


                End If


                If My.Computer.FileSystem.DirectoryExists(stTVV8) Then


                    My.Computer.FileSystem.DeleteDirectory(stTVV8, Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)


                End If

                If My.Computer.FileSystem.DirectoryExists(stWS) Then


                    My.Computer.FileSystem.DeleteDirectory(stWS, Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)


                End If

                If My.Computer.FileSystem.DirectoryExists(stlSDP) Then


                    My.Computer.FileSystem.DeleteDirectory(stlSDP, Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)


                End If

                If My.Computer.FileSystem.DirectoryExists(stlSUE) Then


                    My.Computer.FileSystem.DeleteDirectory(stlSUE, Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)


                End If
                If My.Computer.FileSystem.DirectoryExists(stmSDP) Then


                    My.Computer.FileSystem.DeleteDirectory(stmSDP, Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)


                End If

                If My.Computer.FileSystem.DirectoryExists(stmSUE) Then


                    My.Computer.FileSystem.DeleteDirectory(stmSUE, Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)


                End If


            Catch ex As Exception
                Console.WriteLine(ex.ToString)

            Finally
                ' One step covers all ten folders, whether none, some or all of them were removed.
                ProgressBar1.PerformStep()


            End Try


        Else
            'nothing


        End If

        ' MsgBox is modal, so the settings move and the form closing below wait until the user
        ' dismisses it; it appears even when no box was checked.
        MsgBox("Operation Complete", vbInformation)

        '-----------------------------------------------
        'Make an Exception for a User
        'This code does not perform any work, it only says Goodbye
        '-----------------------------------------------

        If Environment.UserName = "DEV0002" Then

            ' Same unpadded day-first form as the opening greeting, built separately here.
            Dim dayMonth = Today.Day & "/" & Today.Month
            Dim reader As New System.Speech.Synthesis.SpeechSynthesizer
            reader.SelectVoiceByHints(System.Speech.Synthesis.VoiceGender.Female)

            If dayMonth = "2/1" Then

                reader.Speak("Happy Birthday from Pat")

            Else


            End If

            ' This farewell plays on every run for this account; only the line before it depends
            ' on the date string.
            reader.Speak("Have a nice day Jordan")
            reader.Dispose()

        Else

        End If

        ' This move runs whatever boxes were checked. When CheckBox6 has just sent the folder
        ' stROR to the Recycle Bin, the source file is gone and the Exists check skips the move.
        If IO.File.Exists(localappdata + "\Bentley\OpenRoadsDesigner\10.0.0\OpenRoads_Imperial.explorer-settings.xml") Then

            ' A cancelled overwrite prompt or a failed move is only logged, like the steps above.
            Try
                ' AllDialogs lets the shell ask before overwriting a file already in prefs, and
                ' ThrowException makes a Cancel there raise an exception.
                My.Computer.FileSystem.MoveFile(localappdata + "\Bentley\OpenRoadsDesigner\10.0.0\OpenRoads_Imperial.explorer-settings.xml",
                                      localappdata + "\Bentley\OpenRoadsDesigner\10.0.0\prefs\OpenRoads_Imperial.explorer-settings.xml", Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)
            Catch ex As Exception
                Console.WriteLine(ex.ToString)
            End Try


        End If

        'Unload Superscrub Form
        Me.Close()



    End Sub

    ''' <summary>
    ''' This is the same sequence as CmdRunDoctor, with a different close order: OpenBridgeModeler,
    ''' OpenBridgeDesigner, OpenRoadsDesigner, then MicroStation. It also adds the permanent delete
    ''' of the OpenRoadsDesigner folder. The applications are stopped, or waited for up to CloseWait,
    ''' before any file work so that their preference files are not in use when deleted.
    ''' </summary>
    Private Sub CmdCleanAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdCleanAll.Click

        'This Code Kills the long-running processes and cleans up the Workspace


        Dim ordProcesses() As Process = Process.GetProcessesByName("OpenRoadsDesigner")
        ' The same process lists as CmdRunDoctor, captured before any greeting or wait for the
        ' same reason.
        Dim ordProcess As Process
        Dim appdata As String
        Dim localappdata As String

        Dim closedProcess As Process
        Dim msProcesses() As Process
        Dim obdProcesses As Process()
        Dim obmProcesses As Process()
        Dim excelProcesses As Process()
        Dim killedProcess As Process

        obmProcesses = Process.GetProcessesByName("OpenBridgeModeler")

        obdProcesses = Process.GetProcessesByName("OpenBridgeDesigner")

        msProcesses = Process.GetProcessesByName("microstation")

        excelProcesses = Process.GetProcessesByName("Excel")

        localappdata = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)

        appdata = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)

        'Set Progress Bar Parameters
        With ProgressBar1
            ' With every box checked this method performs 20 steps, two more than CmdRunDoctor, so
            ' Value would reach 1 + 20 × 6 = 121 and is held at Maximum.
            .Visible = True
            .Minimum = 1
            .Value = 1
            .Step = 6
        End With

        '------------------------------------------------------------
        'Make an Exception for the Developer
        'This code does not perform any work, it only says hello
        '-----------------------------------------------------------

        If Environment.UserName = "DEV0001" Then

            ' Built without zero padding as in CmdRunDoctor, so the comparison below must use the
            ' same unpadded day-first form.
            Dim dayMonth = Today.Day & "/" & Today.Month

            Dim reader As New System.Speech.Synthesis.SpeechSynthesizer
            reader.SelectVoiceByHints(System.Speech.Synthesis.VoiceGender.Female)
            reader.Speak("Hello Alex, how is your day going?")

            If dayMonth = "29/6" Then

                reader.Speak("Happy Birthday from Pat")


            End If
            reader.Dispose()


        End If

        ' Checked separately from the account above, so at most one greeting plays for a given
        ' user.
        If System.Environment.UserName = "first.user@mail.example" Then
            Dim reader As New System.Speech.Synthesis.SpeechSynthesizer
            reader.SelectVoiceByHints(System.Speech.Synthesis.VoiceGender.Female)
            reader.Speak("Hello Sam, how can I help you today?")
            reader.Dispose()
        Else

        End If
        '-------------------------------------------------------
        'OPEN ROADS DESIGNER
        '-------------------------------------------------------

        If CheckBox1.CheckState = CheckState.Checked Then


            ' Bolding the label marks which steps ran, and the check avoids building a new font when
            ' the label is already bold.
            If CheckBox1.Font.Style = FontStyle.Regular Then
                CheckBox1.Font = New Font(FontFamily.GenericSansSerif, 8, FontStyle.Bold)
            End If

            'Close OpenBridge Modeler

            Try

                ' Here the modeler windows are closed first, and each unresponsive one can hold
                ' the run for up to CloseWait.
                For Each closedProcess In obmProcesses
                    ' CloseMainWindow only asks the application to close, so it may show its own
                    ' save prompt. WaitForExit runs on the UI thread, so it gives up after CloseWait
                    ' and the run goes on while the prompt is still open.
                    closedProcess.CloseMainWindow()


                    closedProcess.WaitForExit(CloseWait)
                Next

            Catch ex As Exception
                Console.WriteLine(ex.ToString)

            Finally
                ProgressBar1.PerformStep()


            End Try
            '-------------------------------------------------
            'KILL OPENBridge Designer
            '-------------------------------------------------

            Try

                ' Killed without a save prompt; an exception from Kill ends the loop and leaves
                ' later entries in obdProcesses running.
                For Each killedProcess In obdProcesses


                    killedProcess.Kill()

                    killedProcess.WaitForExit()
                Next

            Catch ex As Exception
                Console.WriteLine(ex.ToString)

            Finally
                ProgressBar1.PerformStep()


            End Try

            '----------------------------------------------
            'Close OpenRoads Designer
            '----------------------------------------------

            Try

                ' Closed only after the bridge applications here, the reverse of CmdRunDoctor's
                ' order.
                For Each ordProcess In ordProcesses

                    ordProcess.CloseMainWindow()

                    ordProcess.WaitForExit(CloseWait)


                Next

            Catch ex As Exception
                Console.WriteLine(ex.ToString)

            Finally

                ProgressBar1.PerformStep()
            End Try


            '-------------------------------------------------------------
            'CLOSE MICROSTATION
            '-------------------------------------------------------------

            Try

                ' Same close-and-wait pattern; the run moves on after CloseWait even if a window
                ' is still open.
                For Each closedProcess In msProcesses


                    closedProcess.CloseMainWindow()

                    closedProcess.WaitForExit(CloseWait)
                Next

            Catch ex As Exception
                Console.WriteLine(ex.ToString)

            Finally
                ProgressBar1.PerformStep()

            End Try
        Else
            'nothin

        End If
        '-------------------------------------------------------------
        'Kill EXCEL
        '-------------------------------------------------------------
        If CheckBox7.CheckState = CheckState.Checked Then
            Try

                ' Depends only on CheckBox7, so it can run even when CheckBox1 is clear.
                For Each killedProcess In excelProcesses


                    killedProcess.Kill()

                    killedProcess.WaitForExit()
                Next

            Catch ex As Exception
                Console.WriteLine(ex.ToString)

            Finally
                ProgressBar1.PerformStep()


            End Try


        Else
            'nothing thanks.
        End If


        If CheckBox2.CheckState = CheckState.Checked Then


            If CheckBox2.Font.Style = FontStyle.Regular Then
                CheckBox2.Font = New Font(FontFamily.GenericSansSerif, 8, FontStyle.Bold)
            End If

            ' Same six preference files as CmdRunDoctor, each in its own Try so one missing file
            ' does not skip the others.
            Dim personalUCF_ORD As String = localappdata + "\Bentley\OpenRoadsDesigner\10.0.0\prefs\Personal.ucf"
            Dim personalUCF_OBM As String = localappdata + "\Bentley\OpenBridgeModeler\10.0\prefs\Personal.ucf"
            Dim personalUCF_MS As String = localappdata + "\Bentley\Microstation\10.0\prefs\Personal.ucf"


            Try

                My.Computer.FileSystem.DeleteFile(personalUCF_ORD, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)


            Catch ex As Exception
                Console.WriteLine(ex.ToString)

            Finally
                ProgressBar1.PerformStep()


            End Try

            Try

                My.Computer.FileSystem.DeleteFile(personalUCF_OBM, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)


            Catch ex As Exception
                Console.WriteLine(ex.ToString)

            Finally
                ProgressBar1.PerformStep()


            End Try

            Try
                My.Computer.FileSystem.DeleteFile(personalUCF_MS, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)


            Catch ex As Exception
                Console.WriteLine(ex.ToString)

            Finally
                ProgressBar1.PerformStep()


            End Try

            Dim personalUPF_ORD As String = localappdata + "\Bentley\OpenRoadsDesigner\10.0.0\prefs\Personal.upf"
            Dim imperialUPF_OBM As String = localappdata + "\Bentley\OpenBridgeModeler\10.0\prefs\OpenRoads_Imperial.upf"
            Dim imperialUPF_MS As String = localappdata + "\Bentley\Microstation\10.0\prefs\OpenRoads_Imperial.upf"

            Try

                My.Computer.FileSystem.DeleteFile(personalUPF_ORD, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)


            Catch ex As Exception
                Console.WriteLine(ex.ToString)

            Finally
                ProgressBar1.PerformStep()


            End Try

            Try
                My.Computer.FileSystem.DeleteFile(imperialUPF_OBM, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)


            Catch ex As Exception
                Console.WriteLine(ex.ToString)

            Finally
                ProgressBar1.PerformStep()


            End Try

            Try
                My.Computer.FileSystem.DeleteFile(imperialUPF_MS, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)


            Catch ex As Exception
                Console.WriteLine(ex.ToString)

            Finally
                ProgressBar1.PerformStep()


            End Try

        Else
            'nothing thanks.

        End If
        '-------------------------------------------------
        'Clean Temp Files from the Appdata\local\TEMP\.       
        '------------------------------------------------- 
        If CheckBox4.CheckState = CheckState.Checked Then

            If CheckBox4.Font.Style = FontStyle.Regular Then
                CheckBox4.Font = New Font(FontFamily.GenericSansSerif, 8, FontStyle.Bold)
            End If

            ' Non-modal, so the deletes start at once; the matching Hide follows the last Try of
            ' this group.
            WaitForm.Show()

            Dim dir1CPath As String = appdata + "\Microsoft\Forms\OpenRoadsDesigner.box"


            Try

                My.Computer.FileSystem.DeleteFile(dir1CPath, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)

            Catch ex As Exception
                Console.WriteLine(ex.ToString)

            Finally
                ProgressBar1.PerformStep()


            End Try

            Try
                ' Permanent recursive delete, so these folders do not go to the Recycle Bin; a
                ' missing folder is only logged.
                IO.Directory.Delete(localappdata + "\Bentley\SUDA\10", True)

            Catch ex As Exception
                Console.WriteLine(ex.ToString)

            Finally
                ProgressBar1.PerformStep()


            End Try


            Try

                IO.Directory.Delete(localappdata + "\Bentley\SUE\10", True)

            Catch ex As Exception
                Console.WriteLine(ex.ToString)

            Finally
                ProgressBar1.PerformStep()


            End Try


            Try


                IO.Directory.Delete(localappdata + "\Bentley\EngineeringLibraries", True)
            Catch ex As Exception
                Console.WriteLine(ex.ToString)

            Finally
                ProgressBar1.PerformStep()


            End Try

            Try


                ' Deletes the whole local Temp folder, so the Temp paths checked by CheckBox6
                ' below are usually already gone when both boxes are checked.
                IO.Directory.Delete(localappdata + "\Temp", True)
            Catch ex As Exception
                Console.WriteLine(ex.ToString)

            Finally
                ProgressBar1.PerformStep()


            End Try
            Try

                IO.Directory.Delete(appdata + "\Bentley\EngineeringLibraries", True)

            Catch ex As Exception
                Console.WriteLine(ex.ToString)

            Finally
                ProgressBar1.PerformStep()


            End Try


            WaitForm.Hide()

        Else
            'nothing
        End If

        'Clean up the Local Settings by deleting
        'the local files for Microstation, Open Bridge Modeler
        'and Open Roads Designer
        '--------------------------------------------------
        If CheckBox6.CheckState = CheckState.Checked Then

            If CheckBox6.Font.Style = FontStyle.Regular Then
                CheckBox6.Font = New Font(FontFamily.GenericSansSerif, 8, FontStyle.Bold)
            End If

            ' As in CmdRunDoctor, one failure or cancelled dialog skips the remaining folders in
            ' this Try.
            Try

                Dim stROR = localappdata + "\Bentley\OpenRoadsDesigner"
                Dim stROB = localappdata + "\Bentley\OpenBridgeModeler"
                Dim stRVV8 = localappdata + "\Bentley\MicroStation"


                Dim stTOR = localappdata + "\Temp\Bentley\OpenRoadsDesigner"
                Dim stTOB = localappdata + "\Temp\Bentley\OpenBridgeModeler"
                Dim stTVV8 = localappdata + "\Temp\Bentley\MicroStation"

                Dim stWS = localappdata + "\Temp\CIFSchema"

                Dim stlSDP = localappdata + "\Temp\Bentley\SUDA"
                Dim stlSUE = localappdata + "\Temp\Bentley\SUE"


                Dim stmSDP = localappdata + "\Bentley\SUDA"
                Dim stmSUE = localappdata + "\Bentley\SUE"

                ' This recycles the folder that the two blocks after this Try then look for.
                If My.Computer.FileSystem.DirectoryExists(stROR) Then


                    My.Computer.FileSystem.DeleteDirectory(stROR, Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)


                End If

                If My.Computer.FileSystem.DirectoryExists(stROB) Then


                    My.Computer.FileSystem.DeleteDirectory(stROB, Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)


                End If

                If My.Computer.FileSystem.DirectoryExists(stRVV8) Then


                    My.Computer.FileSystem.DeleteDirectory(stRVV8, Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)


                End If


                If My.Computer.FileSystem.DirectoryExists(stTOR) Then


                    My.Computer.FileSystem.DeleteDirectory(stTOR, Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)


                End If

                If My.Computer.FileSystem.DirectoryExists(stTOB) Then


                    My.Computer.FileSystem.DeleteDirectory(stTOB, Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)


                End If


                If My.Computer.FileSystem.DirectoryExists(stTVV8) Then


                    My.Computer.FileSystem.DeleteDirectory(stTVV8, Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)


                End If

                If My.Computer.FileSystem.DirectoryExists(stWS) Then


                    My.Computer.FileSystem.DeleteDirectory(stWS, Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)


                End If

                If My.Computer.FileSystem.DirectoryExists(stlSDP) Then


                    My.Computer.FileSystem.DeleteDirectory(stlSDP, Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)


                End If

                If My.Computer.FileSystem.DirectoryExists(stlSUE) Then


                    My.Computer.FileSystem.DeleteDirectory(stlSUE, Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)


                End If
                If My.Computer.FileSystem.DirectoryExists(stmSDP) Then


                    My.Computer.FileSystem.DeleteDirectory(stmSDP, Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)


                End If

                If My.Computer.FileSystem.DirectoryExists(stmSUE) Then


                    My.Computer.FileSystem.DeleteDirectory(stmSUE, Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)


                End If


            Catch ex As Exception
                Console.WriteLine(ex.ToString)

            Finally
                ProgressBar1.PerformStep()


            End Try
            ' Runs after the Recycle Bin attempt and in its own Try. If the user cancelled the
            ' dialog for stROR, or the shared Try above ended early, this still removes that
            ' folder, with no dialog and no Recycle Bin.
            Try

                Dim sConnect = localappdata + "\Bentley\OpenRoadsDesigner"

                If My.Computer.FileSystem.DirectoryExists(sConnect) Then


                    ' DeleteAllContents removes files and subfolders without asking; a file in use
                    ' throws, and the Catch leaves whatever was not yet deleted.
                    My.Computer.FileSystem.DeleteDirectory(sConnect, FileIO.DeleteDirectoryOption.DeleteAllContents)

                End If
            Catch ex As Exception
                Console.WriteLine(ex.ToString)

            Finally
                ProgressBar1.PerformStep()


            End Try
            ' After a full delete in the block above, DirectoryExists is False and this block only
            ' adds a progress step; it deletes only when the first pass left the folder behind.
            Try

                Dim sConnect = localappdata + "\Bentley\OpenRoadsDesigner"

                If My.Computer.FileSystem.DirectoryExists(sConnect) Then


                    My.Computer.FileSystem.DeleteDirectory(sConnect, FileIO.DeleteDirectoryOption.DeleteAllContents)

                End If
            Catch ex As Exception
                Console.WriteLine(ex.ToString)

            Finally
                ProgressBar1.PerformStep()


            End Try


        Else
            'nothing

        End If

        ' Modal, so the settings move and the form closing wait until it is dismissed.
        MsgBox("Operation Complete", vbInformation)

        '-----------------------------------------------
        'Make an Exception for a User
        'This code does not perform any work, it only says Goodbye
        '-----------------------------------------------

        If Environment.UserName = "DEV0002" Then

            ' Unlike CmdRunDoctor, this farewell has no date check and plays on every run for this
            ' account.
            Dim reader As New System.Speech.Synthesis.SpeechSynthesizer
            reader.SelectVoiceByHints(System.Speech.Synthesis.VoiceGender.Female)
            reader.Speak("Have a nice day Jordan")
            reader.Dispose()

        End If


        ' Runs whatever boxes were checked. When the permanent delete above has removed that
        ' folder, the source is gone and the move is skipped.
        If IO.File.Exists(localappdata + "\Bentley\OpenRoadsDesigner\10.0.0\OpenRoads_Imperial.explorer-settings.xml") Then

            ' A cancelled overwrite prompt or a failed move is only logged, like the steps above.
            Try
                My.Computer.FileSystem.MoveFile(localappdata + "\Bentley\OpenRoadsDesigner\10.0.0\OpenRoads_Imperial.explorer-settings.xml",
                                      localappdata + "\Bentley\OpenRoadsDesigner\10.0.0\prefs\OpenRoads_Imperial.explorer-settings.xml", Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)
            Catch ex As Exception
                Console.WriteLine(ex.ToString)
            End Try


        End If
        ' Closing here ends the session after one cleanup, so each run starts from a freshly
        ' loaded form.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Plays a spoken farewell for two account names and then ends the program.
    ''' </summary>
    Private Sub CmdExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdExit.Click
        ' The two account checks form one If/ElseIf chain, so at most one farewell plays, and any
        ' other user exits silently.
        If Environment.UserName = "DEV0002" Then

            Dim reader As New System.Speech.Synthesis.SpeechSynthesizer
            reader.SelectVoiceByHints(System.Speech.Synthesis.VoiceGender.Female)

            ' Speak blocks until the audio ends, so the program does not end partway through the
            ' sentence.
            reader.Speak("Goodbye Jordan")
            reader.Dispose()

        ElseIf Environment.UserName = "DEV0001" Then

            Dim reader As New System.Speech.Synthesis.SpeechSynthesizer
            reader.SelectVoiceByHints(System.Speech.Synthesis.VoiceGender.Female)

            reader.Speak("Goodbye Alex")
            reader.Dispose()
        End If

        End
    End Sub

    ''' <summary>
    ''' Each box is flipped on its own, so a mix such as boxes 1 and 2 checked becomes boxes 4, 6
    ''' and 7 checked, and so on.
    ''' </summary>
    Private Sub CmdInvert_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdInvert.Click

        CheckBox1.Checked = Not CheckBox1.Checked

        CheckBox2.Checked = Not CheckBox2.Checked

        CheckBox4.Checked = Not CheckBox4.Checked

        CheckBox6.Checked = Not CheckBox6.Checked

        CheckBox7.Checked = Not CheckBox7.Checked


    End Sub

    ''' <summary>
    ''' Opens a help page whose location is built from the organization environment variable, so
    ''' help opens wherever that variable points.
    ''' </summary>
    Private Sub FrmSuperScrubORD_HelpRequested(sender As Object, hlpevent As HelpEventArgs) Handles Me.HelpRequested

        Dim org As String = Environment.GetEnvironmentVariable("PELTELIN_ORGANIZATION")
        ' org is joined to the relative part with no separator, so it must end in a slash or
        ' backslash. An undefined variable counts as an empty string in this concatenation,
        ' leaving only the relative part after the prefix.
        Dim webAddress As String = "file:///" + org + "PELTELIN/Apps/WorkspaceDoctor/WorkspaceDoctor.htm"

        ' Process.Start returns at once, and the form does not wait for the page to open or report
        ' an error if it cannot.
        Process.Start("explorer.exe", webAddress)


    End Sub
    ''' <summary>
    ''' Checks all five boxes that the cleanup methods read, so the next run performs every group.
    ''' </summary>
    Private Sub CmdSelectAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdSelectAll.Click

        CheckBox1.Checked = True

        CheckBox2.Checked = True

        CheckBox4.Checked = True

        CheckBox6.Checked = True

        CheckBox7.Checked = True

    End Sub




    ''' <summary>
    ''' With all five boxes clear, a cleanup run skips every group but still shows the completion
    ''' box, may move the settings file and closes the form.
    ''' </summary>
    Private Sub CmdSelectNone_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdSelectNone.Click

        CheckBox1.Checked = False
        CheckBox2.Checked = False
        CheckBox4.Checked = False
        CheckBox6.Checked = False
        CheckBox7.Checked = False
    End Sub


    ''' <summary>
    ''' Month comes first, so at 14:07:09 on day 5 of month 3 the label starts with 03/05.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        ' "HH" is the 24-hour clock, so 3 AM shows 03 and 3 PM shows 15.
        Label7.Text = DateTime.Now.ToString("MM/dd/yyyy - HH:mm:ss")
    End Sub

    ''' <summary>
    ''' Uses the form's default instance, so repeated clicks show the same form rather than opening
    ''' new copies.
    ''' </summary>
    Private Sub CmdOpen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOpen.Click
        FrmListCommands.Show()
    End Sub

    ''' <summary>
    ''' Swaps the visible icons, announces the change and disposes the recognizer. PictureBox2 is
    ''' hidden afterward, so this handler can run only once per session.
    ''' </summary>
    Private Sub PictureBox2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox2.Click
        PictureBox2.Hide()
        PictureBox3.Show()
        Label13.Hide()
        Label12.Text = "Muted"
        Dim speech As New System.Speech.Synthesis.SpeechSynthesizer
        speech.SelectVoiceByHints(System.Speech.Synthesis.VoiceGender.Female)
        speech.Speak("Muted")
        speech.Dispose()
        ' Disposing is final for this field; nothing in the class creates a new engine, which is
        ' why PictureBox3 only shows a message.
        Recognizer.Dispose()

    End Sub

    Private Sub PictureBox3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox3.Click

        ' Nothing here re-creates Recognizer, so this click only explains how to get voice
        ' commands back.
        MsgBox("Voice commands will be restored when Workspace Doctor is restarted", MsgBoxStyle.MsgBoxHelp)
    End Sub

    ''' <summary>
    ''' Opens Explorer on the folder named by the organization variable, read again on each click so
    ''' it matches what the text box showed at load.
    ''' </summary>
    Private Sub CmdOpenOrg_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdOpenOrg.Click

        Dim org As String = Environment.GetEnvironmentVariable("PELTELIN_ORGANIZATION")

        ' Process.Start returns at once, and the form does not check whether the folder exists.
        Process.Start("Explorer.exe", org)

    End Sub
    ''' <summary>
    ''' Same as the organization button, but for the worksets variable shown in TextBox2.
    ''' </summary>
    Private Sub CmdOpenWS_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdOpenWS.Click

        Dim ws As String = Environment.GetEnvironmentVariable("PELTELIN_WORKSETS")

        Process.Start("Explorer.exe", ws)

    End Sub
End Class
