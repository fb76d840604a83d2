''' <summary>
''' Runs the program itself, through its own Main, in a process of its own: the start-up tests start
''' this assembly as a program with a HOME of their own. The first argument says what to do once the
''' main window is up (close it, or use Remove All); the others are the buttons to press, in turn, on
''' the windows that open ("key:..." types a product key and presses Activate). The windows answered
''' and what the main window shows are written to driver.log in HOME.
''' </summary>
Module Driver
    Private log As String
    Private task As String
    Private restarted As Boolean

    Sub Main(ByVal args() As String)
        log = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "driver.log")
        task = args(0)
        ' Remove All restarts the program with these same arguments: the log shows it is the second run.
        restarted = File.Exists(log)
        If task = "expired" Then My.Settings.launchno = 0 : My.Settings.Save()
        Expect(args.Skip(1).Select(Function(caption) Reply(caption)).ToArray())
        AddHandler Application.Idle, AddressOf Idle
        Quick_Notes.My.MyApplication.Main(args)
        For Each shown In Answered : Write("window: " & shown) : Next
        Write("end")
    End Sub

    Private Function Reply(ByVal caption As String) As Action(Of Form)
        If Not caption.StartsWith("key:") Then Return Click(caption)
        Return Sub(f)
                   Dim activation = DirectCast(f, Dialog16)
                   activation.code1.Text = caption.Substring(4)
                   ' Its timer turns Activate on once a box holds text.
                   Do Until activation.activatebttn.Enabled : Application.DoEvents() : Loop
                   Press(f, "Activate")
               End Sub
    End Function

    Private Sub Idle(ByVal sender As Object, ByVal e As EventArgs)
        If Not Window.Visible Then Return
        RemoveHandler Application.Idle, AddressOf Idle
        Write("main: " & Window.TabControl1.SelectedTab.Name & ", tabs " & Window.TabControl1.TabCount)
        If task = "removeall" AndAlso Not restarted Then
            Dim progress = My.MyProject.Forms.Dialog2
            AddHandler progress.VisibleChanged, Sub() If progress.Visible Then Write("Dialog2: " & progress.Label1.Text)
            AddHandler progress.Label1.TextChanged, Sub() Write("Dialog2: " & progress.Label1.Text)
            Window.removeall.PerformClick()
        Else
            Window.Close()
        End If
    End Sub

    Private Sub Write(ByVal line As String)
        File.AppendAllText(log, line.Replace(vbCrLf, " ") & vbLf)
    End Sub
End Module
