''' <summary>
''' Asks for the letter of the drive that the media players are installed on.
''' </summary>
Public Class frm_drive

    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click

        ' Form1 reads the letter from drive_letter, and it is saved for the next start
        drive_letter = txt_drive.Text
        My.Settings.Drive_Letter = drive_letter

        Me.Close()

    End Sub

End Class
