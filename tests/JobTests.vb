''' <summary>
''' The program's jobs through Form1 and frm_drive, run on stubs/windows-host.sh under an X display.
''' </summary>
Public Class JobTests
    Implements IDisposable

    ''' <summary>
    ''' Runs Form1 and frm_drive on a live Windows Forms message loop and answers their dialogs
    ''' automatically. The constructor sets the working directory from the WINDOWS_HOST variable and
    ''' hooks AnswerDialogs to Application.Idle, so the drive form gets the value of letter and OK,
    ''' and other forms besides Form1 are closed and their titles recorded. Dispose unhooks the
    ''' handler and kills any remaining player process.
    ''' </summary>
    Private letter As String = "C"
    ''' <summary>
    ''' Set only by AnswerDialogs, so a test can tell whether the drive form appeared while Form1
    ''' started.
    ''' </summary>
    Private drive_form_shown As Boolean
    ''' <summary>
    ''' The SetDrive test expects exactly one title here after choosing a player on drive D.
    ''' </summary>
    Private dialogs_closed As New List(Of String)

    Public Sub New()
        ' The players the code checks for lie in the stand-in's folder
        Environment.CurrentDirectory = Environment.GetEnvironmentVariable("WINDOWS_HOST")
        ' Idle fires when the message loop runs out of messages, as during DoEvents in WaitFor, so
        ' dialogs are answered on the UI thread without another thread.
        AddHandler Application.Idle, AddressOf AnswerDialogs
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Application.Idle is shared, so without this a disposed instance would keep answering
        ' dialogs in later tests.
        RemoveHandler Application.Idle, AddressOf AnswerDialogs
        For Each player As Process In Process.GetProcessesByName("winamp")
            player.Kill()
        Next
    End Sub

    ' Types the letter in frm_drive when it is open and presses OK; closes any message box
    Private Sub AnswerDialogs(ByVal sender As Object, ByVal e As EventArgs)
        ' ToList copies the forms first, because closing one removes it from OpenForms while the
        ' loop is still walking the list.
        For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
            If TypeOf open Is frm_drive AndAlso open.Visible Then
                drive_form_shown = True
                CType(open, frm_drive).txt_drive.Text = letter
                CType(open, frm_drive).btn_ok.PerformClick()
            ElseIf Not TypeOf open Is Form1 AndAlso Not TypeOf open Is frm_drive Then
                dialogs_closed.Add(open.Text)
                open.Close()
            End If
        Next
    End Sub

    Private Shared Sub WaitFor(ByVal done As Func(Of Boolean))
        ' The ten-second limit ends the wait even if done never turns true, so the following
        ' assert fails instead of the test hanging.
        Dim stop_at As Date = Now.AddSeconds(10)
        Do Until done() OrElse Now > stop_at
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    Private Shared Function OpenForm() As Form1
        Dim form As New Form1
        ' Show, not ShowDialog, so control returns to the test while the form stays open.
        form.Show()
        Return form
    End Function

    <Fact>
    Public Sub FirstStart_AsksForTheDrive_AndKeepsTheLetter()
        ' An empty saved letter and Nothing in drive_letter make a first start; the expected "C"
        ' comes from the default of letter.
        media_killer.My.Settings.Drive_Letter = ""
        drive_letter = Nothing

        Using form As Form1 = OpenForm()
            Assert.True(drive_form_shown)
            Assert.Equal("C", drive_letter)
            Assert.Equal("C", media_killer.My.Settings.Drive_Letter)
        End Using
    End Sub

    <Fact>
    Public Sub Start_WithASavedLetter_UsesItWithoutTheDriveForm()
        media_killer.My.Settings.Drive_Letter = "C"
        drive_letter = Nothing

        Using form As Form1 = OpenForm()
            Assert.False(drive_form_shown)
            Assert.Equal("C", drive_letter)
        End Using
    End Sub

    <Fact>
    Public Sub SetDrive_ToADriveWithoutThePlayer_SaysItIsNotInstalled()
        media_killer.My.Settings.Drive_Letter = "C"

        Using form As Form1 = OpenForm()
            ' Set before the click, so the drive form is answered with "D" instead of "C".
            letter = "D"
            form.Button1.PerformClick()
            ' Called directly so the drive form is answered even if the loop has not gone idle
            ' since the click.
            AnswerDialogs(Nothing, Nothing)
            Assert.Equal("D", drive_letter)
            Assert.Equal("D", media_killer.My.Settings.Drive_Letter)

            form.cmb_media_player.SelectedIndex = 1
            Assert.Single(dialogs_closed)
            Assert.Empty(Process.GetProcessesByName("winamp"))
        End Using
    End Sub

    <Fact>
    Public Sub ChosenPlayer_IsStarted_AndKilledWhenTheCountdownEnds()
        media_killer.My.Settings.Drive_Letter = "C"

        Using form As Form1 = OpenForm()
            form.cmb_media_player.SelectedIndex = 1
            WaitFor(Function() Process.GetProcessesByName("winamp").Length > 0)
            Assert.NotEmpty(Process.GetProcessesByName("winamp"))

            ' One second, then WaitFor pumps messages until Timer1 stops; the box should read "0"
            ' and the player should be gone.
            form.txt_time.Text = "1"
            form.btn_start.PerformClick()
            WaitFor(Function() Not form.Timer1.Enabled)

            Assert.False(form.Timer1.Enabled)
            Assert.Equal("0", form.txt_time.Text)
            Assert.Empty(Process.GetProcessesByName("winamp"))
        End Using
    End Sub

    <Fact>
    Public Sub Start_TurnsHoursAndMinutesIntoSeconds_AndStopHaltsTheCountdown()
        media_killer.My.Settings.Drive_Letter = "C"

        Using form As Form1 = OpenForm()
            ' With hours chosen, 2 becomes 2 × 3600 = 7200 seconds; further down, 3 minutes
            ' becomes 3 × 60 = 180.
            form.txt_time.Text = "2"
            form.rad_hour.Checked = True
            form.btn_start.PerformClick()
            Assert.Equal("7200", form.txt_time.Text)
            Assert.True(form.Timer1.Enabled)

            form.btn_stop.PerformClick()
            Assert.False(form.Timer1.Enabled)
            ' Start again after Stop goes on in seconds, without converting them once more
            form.btn_start.PerformClick()
            Assert.Equal("7200", form.txt_time.Text)
            form.btn_stop.PerformClick()

            form.txt_time.Text = "3"
            form.rad_min.Checked = True
            form.btn_start.PerformClick()
            Assert.Equal("180", form.txt_time.Text)
            form.btn_stop.PerformClick()
        End Using
    End Sub

    <Fact>
    Public Sub Start_WithAnEmptyOrNonNumericBox_StartsNothing()
        media_killer.My.Settings.Drive_Letter = "C"

        Using form As Form1 = OpenForm()
            ' An empty box with hours checked must leave Timer1 off and the box still empty; "abc"
            ' must not start it either.
            form.rad_hour.Checked = True
            form.btn_start.PerformClick()

            Assert.False(form.Timer1.Enabled)
            Assert.Equal("", form.txt_time.Text)

            form.rad_hour.Checked = False
            form.txt_time.Text = "abc"
            form.btn_start.PerformClick()
            Assert.False(form.Timer1.Enabled)
        End Using
    End Sub
End Class
