Imports System.Reflection

''' <summary>Answers the launcher's message boxes and plays the part of the games.</summary>
Public Module Helpers
    Public Messages As New List(Of String)
    Private answers As New Queue(Of String)
    Private WithEvents watcher As New Timer With {.Interval = 50}

    ''' <summary>Queues the button to press on each coming message box, in order.</summary>
    Public Sub Answer(ParamArray buttons As String())
        For Each button In buttons
            answers.Enqueue(button)
        Next
        Messages.Clear()
        watcher.Start()
    End Sub

    Private Sub watcher_Tick(sender As Object, e As EventArgs) Handles watcher.Tick
        For Each form As Form In Application.OpenForms.Cast(Of Form).ToList()
            If answers.Count = 0 Then Exit For
            If form.Text.StartsWith("Browsing for") Then
                ' A file dialog: the answer is the file to pick.
                Messages.Add(form.Text)
                Dim name As ComboBox = AllControls(form).OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                name.Text = answers.Dequeue()
                AllControls(form).OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = "Open").PerformClick()
                Continue For
            End If
            If form.GetType().Name <> "MessageBoxForm" Then Continue For
            Messages.Add(CStr(form.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form)))
            Dim wanted As String = answers.Dequeue()
            For Each button In form.Controls.OfType(Of Button)()
                If button.Text.Replace("&", "") = wanted Then button.PerformClick() : Exit For
            Next
        Next
        If answers.Count = 0 Then watcher.Stop()
    End Sub

    Private Function AllControls(parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    ''' <summary>A stand-in game: a script that records its name and the folder it ran in.</summary>
    Public Function MakeGame(folder As String, name As String) As String
        Dim dir As String = Path.Combine(Launcher.Folder, "games", folder)
        Directory.CreateDirectory(dir)
        Dim file As String = Path.Combine(dir, name)
        IO.File.WriteAllText(file, "#!/bin/sh" & vbLf & "echo """ & name & "|$(pwd)"" >> '" & RunLog & "'" & vbLf)
        Process.Start("chmod", "+x '" & file & "'").WaitForExit()
        Return file
    End Function

    Public ReadOnly Property RunLog As String
        Get
            Return Path.Combine(Launcher.Folder, "ran.log")
        End Get
    End Property

    ''' <summary>The lines the games wrote, waiting a little for a game that was just started.</summary>
    Public Function Ran(Optional expected As Integer = 1) As String()
        Dim until As Date = Now.AddSeconds(5)
        Do
            Application.DoEvents()
            If IO.File.Exists(RunLog) AndAlso IO.File.ReadAllLines(RunLog).Length >= expected Then Exit Do
            Threading.Thread.Sleep(50)
        Loop While Now < until
        If Not IO.File.Exists(RunLog) Then Return {}
        Return IO.File.ReadAllLines(RunLog)
    End Function

    ''' <summary>Lets the window manager and the started programs act until the condition holds.</summary>
    Public Sub WaitFor(condition As Func(Of Boolean))
        Dim until As Date = Now.AddSeconds(5)
        While Not condition() AndAlso Now < until
            Application.DoEvents()
        End While
    End Sub

    ''' <summary>
    ''' Removes the shortcuts, the games and their records of an earlier test, and turns the update check
    ''' off, as a user who turned it off, so that the next start asks nothing.
    ''' </summary>
    Public Sub Clean()
        Global.My.MySettings.Default.updatecheck = CheckState.Unchecked
        For Each part As String In {"th", "games"}
            Dim full As String = Path.Combine(Launcher.Folder, part)
            If Directory.Exists(full) Then Directory.Delete(full, True)
        Next
        IO.File.Delete(RunLog)
        Messages.Clear()
        answers.Clear()
    End Sub

    ''' <summary>Brings the button's tab to the front, as a user would, and clicks it.</summary>
    Public Sub Press(button As Button)
        Dim parent As Control = button.Parent
        While parent IsNot Nothing
            If TypeOf parent Is TabPage Then DirectCast(parent.Parent, TabControl).SelectedTab = DirectCast(parent, TabPage)
            parent = parent.Parent
        End While
        Application.DoEvents()
        button.PerformClick()
    End Sub

    ''' <summary>Raises a control's event as Windows Forms does, through its protected On method.</summary>
    Public Sub Raise(target As Object, method As String, args As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {args})
        Application.DoEvents()
    End Sub

    Public Function InFolder(ParamArray parts As String()) As String
        Return Path.Combine({Launcher.Folder}.Concat(parts).ToArray())
    End Function
End Module
