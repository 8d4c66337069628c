''' <summary>
''' A launcher process of its own for the auto-close test, since auto-close ends the whole process:
''' in the folder given, it ticks auto-close and presses Mountain of Faith. Exit code 3 means the
''' launcher did not end.
''' </summary>
Public Module AutoCloseRun
    Public Function Main(args As String()) As Integer
        Launcher.Folder = args(0)
        Environment.CurrentDirectory = args(0)
        Global.My.MySettings.Default.updatecheck = CheckState.Unchecked
        Dim form = Launcher.Show()
        form.chkAutoClose.Checked = True
        Press(form.btnMoF)
        Return 3
    End Function
End Module
