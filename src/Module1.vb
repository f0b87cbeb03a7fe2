Module Module1

    ' The drive letter that Windows is installed on, shared by Form1 and frm_drive
    Public drive_letter As String

End Module
