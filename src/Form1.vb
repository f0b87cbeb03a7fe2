''' <summary>
''' Starts the chosen player and, when the countdown reaches zero, kills every process with that
''' player's name.
''' </summary>
Public Class Form1

    ' This is the value of the number of seconds in the textbox converted to a readable form for the timer
    Dim myTime As Integer


    ' This locates the name of the media player that is selected on the texbox in the process list when it
    ' is started
    Dim loaded_process As String

    ' This creates the process to put the media player load into
    Dim new_process As New Process

    Private Sub btn_start_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_start.Click


        If Not IsNumeric(txt_time.Text) Then
            myTime = 0
        Else
            ' This coverts the minutes or hours into seconds
            If rad_hour.Checked = True Then
                rad_min.Checked = False
                ' Writes the converted seconds back into the textbox, so "2" with Hour checked becomes
                ' "7200", and clears Hour so a second Start does not convert them again.
                txt_time.Text = txt_time.Text * 3600
                rad_hour.Checked = False
            ElseIf rad_min.Checked = True Then
                rad_hour.Checked = False
                txt_time.Text = txt_time.Text * 60
                rad_min.Checked = False
            End If

            ' The textbox text is parsed as whole seconds, and the timer only starts when it
            ' holds a number.
            myTime = CInt(txt_time.Text)
            Timer1.Enabled = True
        End If


    End Sub

    ' Everytime that the timer is activated it decreases the time remaining by 1 second

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' It retrieves all the process under the processes name
        Dim pProcess() As Process = System.Diagnostics.Process.GetProcessesByName(loaded_process)

        ' The textbox holds the countdown itself, which drops by one each 1000 ms tick.
        txt_time.Text = myTime - 1
        myTime = CInt(txt_time.Text)


        ' This is the loop that kills the process once the timer reaches 0
        If myTime <= 0 Then

            ' Kills all processes with the name, including ones not started here.
            For Each pProc As Process In pProcess
                pProc.Kill()
            Next

            ' Stops the timer after the kill so the countdown ends there.
            Timer1.Enabled = False

        End If

    End Sub

    Private Sub btn_stop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_stop.Click

        Timer1.Enabled = False

    End Sub

    ''' <summary>
    ''' Indexes 0 to 3 follow the order of the Items list in the designer.
    ''' </summary>
    Private Sub cmb_media_player_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_media_player.SelectedIndexChanged

        ' Start Applications |  Itunes | Winamp | Zune Player | Windows Media Player

        ' This starts itunes and sets the loaded process as itunes
        If cmb_media_player.SelectedIndex = 0 Then

            ' Since i and other euro language have ascent the file path does not works on the euro version so i made it to varibale
            If My.Computer.FileSystem.FileExists(drive_letter & ":\Program Files\iTunes\itunes.exe") = False Then
                MsgBox("Itunes is not installed")
            Else
                new_process = Process.Start("ITunes.exe")
                ' Stored without ".exe" because GetProcessesByName takes a bare process name.
                loaded_process = "ITunes"
            End If

            ' This starts winamp and sets it as the value of the process
        ElseIf cmb_media_player.SelectedIndex = 1 Then

            If My.Computer.FileSystem.FileExists(drive_letter & ":\Program Files\Winamp\winamp.exe") = False Then
                MsgBox("Winamp is not installed")
            Else
                Process.Start("winamp.exe")
                loaded_process = "winamp"
            End If

            ' This starts Zune and sets it as the value of the process
        ElseIf cmb_media_player.SelectedIndex = 2 Then

            If My.Computer.FileSystem.FileExists(drive_letter & ":\Program Files\Zune\Zune.exe") = False Then
                MsgBox("Zune player is not installed")
            Else
                Process.Start("zune.exe")
                loaded_process = "zune"
            End If

            ' This Starts media player and sets it as the value of the process
        ElseIf cmb_media_player.SelectedIndex = 3 Then

            If My.Computer.FileSystem.FileExists(drive_letter & ":\Program Files\Windows Media Player\wmplayer.exe") = False Then
                MsgBox("Windows Media Player is not installed")
            Else
                Process.Start("wmplayer.exe")
                loaded_process = "wmplayer"
            End If
        End If

    End Sub


    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        If My.Settings.Drive_Letter = "" Then

            ' Shown as a modal dialog, so the form waits until a drive letter is chosen.
            frm_drive.ShowDialog()

        Else
            drive_letter = My.Settings.Drive_Letter

        End If

    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click


        frm_drive.Show()


    End Sub



End Class
