''' <summary>The start-up jobs.</summary>
<TestFixture>
Public Class StartupTests
    ''' <summary>
    ''' Log lines for windows read "window: " followed by the title, ": " and the text. This prefix
    ''' therefore matches any trial notice.
    ''' </summary>
    Private Const Trial As String = "window: Product Not Activated: "
    Private folderBefore As Boolean
    Private startWindows As List(Of String)

    <OneTimeSetUp>
    Public Sub FirstStart()
        ' The notes folder is checked before the first start, so the folder test can show that the
        ' program created it.
        folderBefore = Directory.Exists(Path.Combine(Environment.GetEnvironmentVariable("HOME"), "QuickNotes"))
        startWindows = StartProgram(Click("No"))
    End Sub

    ''' <summary>Each run ends through Exit (the window's close box), and its process ends, without an error, every time.</summary>
    <Test>
    Public Sub StartWarnsOfTheLaunchesLeftAndCountsEachStart()
        ' Each RunProgram here uses the same new home, so the runs share one launch count. The
        ' first run reports 4 launches left.
        Dim home = NewHome()
        Dim first = RunProgram(home, 1, "start", "No")
        Assert.That(first, Has.Some.StartsWith(Trial & "The application can now be launched only 4 time(s)").And.Contains("Would you like to activate the application now ?"))
        Assert.That(first, Has.Member("main: TabPage1, tabs 1").And.Member("exit code 0"))
        For launches = 3 To 1 Step -1
            ' The second, third and fourth runs report 3, 2 and 1 left, one fewer per start, and
            ' each run still exits with code 0.
            Assert.That(RunProgram(home, 1, "start", "No"), Has.Member("exit code 0").And.Some.StartsWith(Trial & "The application can now be launched only " & launches & " time(s)"))
        Next
    End Sub

    <Test>
    Public Sub StartAnsweredYesOpensProductActivationFirst()
        Dim log = RunProgram(NewHome(), 1, "start", "Yes", "Close")
        ' Skip(1) drops the first window, which is the trial notice answered Yes. Dialog16 must be
        ' the only window after it.
        Assert.That(log.Where(Function(line) line.StartsWith("window: ")).Skip(1), [Is].EqualTo({"window: Dialog16"}))
        Assert.That(log, Has.Member("main: TabPage1, tabs 1"))
    End Sub

    ''' <summary>The refused start's process ends, without an error, every time.</summary>
    <Test>
    Public Sub ExpiredTrialAnsweredNoEndsWithoutAWindow()
        ' Each of the four runs uses a new home, so every run starts from the expired state.
        For run = 1 To 4
            Dim log = RunProgram(NewHome(), 1, "expired", "No")
            Assert.That(log, Has.Some.StartsWith(Trial & "Trial perod has expired."))
            Assert.That(log, Has.Member("exit code 0").And.None.StartsWith("main: "))
        Next
    End Sub

    <Test>
    Public Sub ExpiredTrialRefusesAWrongKeyAndStaysRefused()
        Dim log = RunProgram(NewHome(), 1, "expired", "Yes", "key:XXXXXYYYYYZZZZZ", "OK", "Close")
        ' The wrong key brings up the error message and then Dialog16 again. Closing it leaves no
        ' main window.
        Assert.That(log.Where(Function(line) line.StartsWith("window: ")).Skip(1), [Is].EqualTo({"window: Dialog16", "window: Invalid Product Key: Invalid Product Key.", "window: Dialog16"}))
        Assert.That(log, Has.None.StartsWith("main: "))
    End Sub

    <Test>
    Public Sub FirstStartMakesTheNotesFolderAndWelcomes()
        Assert.That(folderBefore, [Is].False)
        Assert.That(Directory.Exists(Notes))
        Assert.That(Window.NotifyIcon1.BalloonTipTitle, [Is].EqualTo("Welcome to Quick Notes"))
        ' The lines of the message are separated by CRLF, and the first start reports 4 launches
        ' left.
        Assert.That(startWindows, [Is].EqualTo({"Product Not Activated: The application can now be launched only 4 time(s)" & vbCrLf & "Please activate the application to ensure uninterrupted use" & vbCrLf & "Would you like to activate the application now ?"}))
    End Sub

    <Test>
    Public Sub LoadFilesOnStartupOpensTheNotesAndDeletesOtherFiles()
        ' The files cover a lower-case .txt, an .rtf, a capital .TXT and a file that is not a
        ' note.
        File.WriteAllText(Notes & "/alpha.txt", "one")
        File.WriteAllText(Notes & "/beta.rtf", "{\rtf1 two}")
        File.WriteAllText(Notes & "/stray.dat", "x")
        File.WriteAllText(Notes & "/gamma.TXT", "three")
        Dim loading = My.MyProject.Forms.Dialog7
        Dim shown As Boolean
        ' OR-ing keeps the flag set even if Dialog7 is hidden again before Restart returns.
        AddHandler loading.VisibleChanged, Sub() shown = shown Or loading.Visible
        Restart()
        ' Tab texts drop the extension. EquivalentTo ignores the order of the tabs.
        Assert.That(Window.TabControl1.TabPages.Cast(Of TabPage)().Select(Function(tab) tab.Text), [Is].EquivalentTo({"Start Page", "alpha", "beta", "gamma"}))
        Assert.That(shown, "Dialog7 was not shown")
        Assert.That(File.Exists(Notes & "/stray.dat"), [Is].False)
        ' A note's extension in capitals is a note all the same.
        Window.TabControl1.SelectedIndex = Window.TabControl1.TabPages.IndexOfKey("gamma.TXT")
        Assert.That(Window.RichTextBox1.Text, [Is].EqualTo("three"))

        Window.loadfiles.Checked = False
        File.WriteAllText(Notes & "/stray.dat", "x")
        Restart()
        ' With loading off, only the Start Page opens after the restart.
        Assert.That(Window.TabControl1.TabCount, [Is].EqualTo(1))
        ' The stray file is removed on this restart too, while the three notes are left in place.
        Assert.That(Directory.GetFiles(Notes).Select(Function(name) Path.GetFileName(name)), [Is].EquivalentTo({"alpha.txt", "beta.rtf", "gamma.TXT"}))
    End Sub
End Class
