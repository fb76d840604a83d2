Imports System.Reflection
Imports Microsoft.VisualBasic.ApplicationServices

''' <summary>
''' Drives the program in this process the way it runs: its start-up through the trial check, its
''' default form instances, and the modal windows it opens, answered in turn.
''' </summary>
Module Harness
    Private ReadOnly replies As New Queue(Of Action(Of Form))
    Private ReadOnly seen As New List(Of String)
    Private WithEvents watcher As New Timer With {.Interval = 30}
    Private busy As Boolean
    Private ReadOnly handled As New HashSet(Of Form)
    Private ReadOnly watched As New HashSet(Of Form)
    Private ReadOnly closing As FieldInfo = GetType(Form).GetField("closing", BindingFlags.NonPublic Or BindingFlags.Instance)

    ''' <summary>The main window, the program's default instance of Form1.</summary>
    ReadOnly Property Window As Form1
        Get
            Return My.MyProject.Forms.Form1
        End Get
    End Property

    ''' <summary>The notes folder, with the separators this machine uses.</summary>
    ReadOnly Property Notes As String
        Get
            Return Window.defdir.Replace("\", "/")
        End Get
    End Property

    ''' <summary>
    ''' Runs act and answers the modal windows it opens, in order, with the given replies. Returns
    ''' each window answered as "caption: message" (a message box) or its form name.
    ''' </summary>
    Function Answering(ByVal act As Action, ByVal ParamArray answers() As Action(Of Form)) As List(Of String)
        Expect(answers)
        Try
            act()
            Application.DoEvents()
        Finally
            watcher.Stop()
        End Try
        Assert.That(seen, Has.None.Match("^(UNEXPECTED|FAILED) "), "a window opened that no reply was given for, or a reply failed")
        Assert.That(replies, [Is].Empty, "fewer windows opened than replies given: " & String.Join(" / ", seen))
        Return New List(Of String)(seen)
    End Function

    ''' <summary>Answers the modal windows that open from now on with these replies, in order.</summary>
    Sub Expect(ByVal answers() As Action(Of Form))
        replies.Clear() : seen.Clear()
        For Each answer In answers : replies.Enqueue(answer) : Next
        watcher.Start()
    End Sub

    ''' <summary>The windows answered since the last Expect.</summary>
    ReadOnly Property Answered As List(Of String)
        Get
            Return seen
        End Get
    End Property

    Private Sub watcher_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles watcher.Tick
        If busy Then Return
        Dim top = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Visible AndAlso f.Modal AndAlso Not handled.Contains(f))
        If top Is Nothing Then Return
        Dim message = top.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim name = If(message Is Nothing, top.Name, top.Text & ": " & CStr(message.GetValue(top)))
        Dim answer As Action(Of Form)
        If replies.Count > 0 Then
            answer = replies.Dequeue() : seen.Add(name)
        Else
            seen.Add("UNEXPECTED " & name)
            answer = Sub(f) f.DialogResult = DialogResult.Cancel
        End If
        ' A default instance is shown again later: it may be answered again once it has been hidden.
        If handled.Add(top) AndAlso watched.Add(top) Then AddHandler top.VisibleChanged, Sub(f, a) If Not top.Visible Then handled.Remove(top)
        ' The reply runs after this tick returns, so a window that it opens in turn is answered too.
        ' A window that the reply leaves open takes the next reply.
        busy = True
        top.BeginInvoke(New Action(Sub()
                                       busy = False
                                       Try
                                           answer(top)
                                       Catch ex As Exception
                                           seen.Add("FAILED " & name & ": " & ex.Message)
                                           top.DialogResult = DialogResult.Cancel
                                       End Try
                                       If top.Visible AndAlso Not CBool(closing.GetValue(top)) Then handled.Remove(top)
                                   End Sub))
    End Sub

    ''' <summary>A reply that clicks the window's button with this caption.</summary>
    Function Click(ByVal caption As String) As Action(Of Form)
        Return Sub(f) Press(f, caption)
    End Function

    ''' <summary>A reply that fills a dialog of type T and then clicks its OK button.</summary>
    Function Fill(Of T As Form)(ByVal fields As Action(Of T)) As Action(Of Form)
        Return Sub(f)
                   fields(DirectCast(f, T))
                   Press(f, "OK")
               End Sub
    End Function

    Sub Press(ByVal parent As Control, ByVal caption As String)
        For Each c As Control In parent.Controls
            If TypeOf c Is Button AndAlso c.Text.Replace("&", "") = caption Then DirectCast(c, Button).PerformClick() : Return
            Press(c, caption)
        Next
    End Sub

    ''' <summary>
    ''' Starts the program as its start-up does: the Startup handler with the trial check, answered
    ''' with the replies given, then the main window. Returns the windows answered.
    ''' </summary>
    Function StartProgram(ByVal ParamArray answers() As Action(Of Form)) As List(Of String)
        Dim started As Boolean
        Dim onStartup = GetType(WindowsFormsApplicationBase).GetMethod("OnStartup", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim shown = Answering(Sub() started = onStartup.Invoke(My.MyProject.Application, New Object() {New StartupEventArgs(New ObjectModel.ReadOnlyCollection(Of String)(New String() {}))}), answers)
        If started Then Window.Show() : Application.DoEvents()
        ' The pointer waits in a corner: a window that Mono leaves behind a form it has made anew
        ' (Show Minimize, Maximize & Close does so) would otherwise pass mouse moves to the form
        ' that ended before this start.
        Cursor.Position = Point.Empty
        Return shown
    End Function

    ''' <summary>
    ''' Ends the program as closing its window does (or as ending does, answered with the replies
    ''' given), with the settings saved on shutdown, and starts it again, reading the settings back
    ''' from disk. The trial prompt is answered No.
    ''' </summary>
    Sub Restart()
        Restart(Sub() Window.Close())
    End Sub

    Sub Restart(ByVal ending As Action, ByVal ParamArray answers() As Action(Of Form))
        Dim ended = Window
        Try
            Answering(ending, answers)
        Finally
            GetType(WindowsFormsApplicationBase).GetMethod("OnShutdown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(My.MyProject.Application, Nothing)
            ' As the process's end does (see TrayIcon below).
            ended.NotifyIcon1.Dispose()
            My.Settings.Reload()
            StartProgram(Click("No"))
        End Try
    End Sub

    ''' <summary>A new, empty folder to serve as HOME for a program run of its own.</summary>
    Function NewHome() As String
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    End Function

    ''' <summary>
    ''' Runs the program in a process of its own with this HOME (see Driver) and returns the lines
    ''' that its runs added to the log, once the given number of runs have ended and the process
    ''' itself has ended soon after, with a last line "exit code N". A process that does not end is
    ''' killed.
    ''' </summary>
    Function RunProgram(ByVal home As String, ByVal runs As Integer, ByVal ParamArray args() As String) As String()
        Dim log = Path.Combine(home, "driver.log")
        Dim before = If(File.Exists(log), File.ReadAllLines(log).Length, 0)
        Dim run As New ProcessStartInfo("mono", """" & GetType(Driver).Assembly.Location & """ " & String.Join(" ", args)) With {.UseShellExecute = False}
        run.EnvironmentVariables("HOME") = home
        run.EnvironmentVariables("MONO_IOMAP") = "all"
        Using program = Process.Start(run)
            Try
                Dim added() As String = {}
                Dim deadline = Date.Now.AddSeconds(90)
                Do Until added.Count(Function(line) line = "end") = runs
                    Assert.That(Date.Now, [Is].LessThan(deadline), "the program did not end: " & String.Join(" / ", added))
                    Threading.Thread.Sleep(200)
                    If File.Exists(log) Then added = File.ReadAllLines(log).Skip(before).ToArray()
                Loop
                Assert.That(program.WaitForExit(5000), "the process still runs after its Main returned")
                Return added.Concat({"exit code " & program.ExitCode}).ToArray()
            Finally
                If Not program.HasExited Then program.Kill()
            End Try
        End Using
    End Function

    ''' <summary>Makes a note through File > New, as Rich Text or as Plain Text.</summary>
    Sub NewNote(ByVal name As String, Optional ByVal plain As Boolean = False)
        Answering(Sub() Window.newfile.PerformClick(), Fill(Of Dialog1)(Sub(d)
                                                                          d.TextBox1.Text = name
                                                                          d.RadioButton2.Checked = plain
                                                                      End Sub))
    End Sub

    ''' <summary>Opens and closes a menu, so that its Opening handler sets its items.</summary>
    Sub Opened(ByVal menu As ToolStripDropDownItem)
        menu.ShowDropDown()
        menu.HideDropDown()
    End Sub
End Module

''' <summary>
''' The program takes its tray icon down as its process ends (Form1.domain_ProcessExit); a test run
''' in this process ends by unloading its domain instead, which hangs under Mono with the icon up.
''' </summary>
<SetUpFixture>
Public Class TrayIcon
    <OneTimeTearDown>
    Public Sub TakeDown()
        Window.NotifyIcon1.Dispose()
    End Sub
End Class
