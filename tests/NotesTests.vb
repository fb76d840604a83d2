Imports System.Text.RegularExpressions

''' <summary>New, Open, Save, Auto Save, switching tabs, Rename, Remove, Close, Remove All and Exit.</summary>
<TestFixture>
Public Class NotesTests
    ''' <summary>
    ''' The exact record Answering makes of the prompt on leaving a changed note with Auto Save off,
    ''' trailing space included. The prompt on closing a note uses a different caption and is
    ''' compared only by its start.
    ''' </summary>
    Private Const Unsaved As String = "Changes not saved: Changes made to this document have not been saved. Do you want to save changes before proceeding ? "

    ''' <summary>
    ''' One program start serves the whole fixture, with the trial prompt answered No. Notes from
    ''' earlier tests stay open as tabs and as files in the notes folder, so each test uses names of
    ''' its own.
    ''' </summary>
    <OneTimeSetUp>
    Public Sub Start()
        StartProgram(Click("No"))
    End Sub

    ''' <summary>
    ''' Auto Save is a toggle kept in the settings, and several tests turn it on. Each test
    ''' therefore starts with it off.
    ''' </summary>
    <SetUp>
    Public Sub AutoSaveOff()
        If Window.autosave.Checked Then Window.autosave.PerformClick()
    End Sub

    ''' <summary>
    ''' Finds a tab by its caption, which is the note name without its extension. It gives Nothing
    ''' once the tab is gone and throws if two tabs share the caption.
    ''' </summary>
    Private Shared Function Tab(ByVal caption As String) As TabPage
        Return Window.TabControl1.TabPages.Cast(Of TabPage)().SingleOrDefault(Function(page) page.Text = caption)
    End Function

    ''' <summary>
    ''' Answers Dialog6 by selecting a file name, extension included, then pressing OK.
    ''' </summary>
    Private Shared Function Chosen(ByVal note As String) As Action(Of Form)
        Return Fill(Of Dialog6)(Sub(d) d.ListBox1.SelectedItem = note)
    End Function

    ''' <summary>
    ''' A rich note gets its tab, a status line with its file name and its created and modified
    ''' times, and an RTF file. A plain note's tab Name carries ".txt" while its caption does not,
    ''' and its file starts empty.
    ''' </summary>
    <Test>
    Public Sub NewMakesATabAndAnEmptyFileOfEitherKind()
        NewNote("Shopping")
        Assert.That(Window.TabControl1.SelectedTab.Text, [Is].EqualTo("Shopping"))
        Assert.That(Regex.IsMatch(Window.currentfile.Text, "^File Name: Shopping\.rtf\|  Created On: .+\| Modified On: .+$"), Window.currentfile.Text)
        Assert.That(File.ReadAllText(Notes & "/Shopping.rtf"), Does.StartWith("{\rtf"))
        NewNote("Errands", plain:=True)
        Assert.That(Window.TabControl1.SelectedTab.Name, [Is].EqualTo("Errands.txt"))
        Assert.That(File.ReadAllText(Notes & "/Errands.txt"), [Is].Empty)
    End Sub

    ''' <summary>
    ''' Each refused name shows a message and then Dialog1 again. The replies therefore alternate
    ''' between filling the dialog and pressing OK, and Cancel ends the sequence. An empty name, a
    ''' name with "?" and the existing "Taken" are refused in that order, and no tab is added.
    ''' </summary>
    <Test>
    Public Sub NewRefusesAnEmptyAForbiddenOrAnExistingName()
        NewNote("Taken")
        Dim tabs = Window.TabControl1.TabCount
        Dim shown = Answering(Sub() Window.newfile.PerformClick(),
            Fill(Of Dialog1)(Sub(d) d.TextBox1.Text = ""), Click("OK"),
            Fill(Of Dialog1)(Sub(d) d.TextBox1.Text = "a?b"), Click("OK"),
            Fill(Of Dialog1)(Sub(d) d.TextBox1.Text = "Taken"), Click("OK"),
            Click("Cancel"))
        ' Entries for Dialog1 are left out, so only the messages are compared.
        Assert.That(shown.Where(Function(window) window <> "Dialog1"), [Is].EqualTo({
            "Invalid Entry: Please enter a valid name",
            "Invalid Entry: A file name cannot contain following characters" & vbNewLine & "\ / : * ? > < | """,
            "File Exists: This file already exists. Please provide another filename."}))
        Assert.That(Window.TabControl1.TabCount, [Is].EqualTo(tabs))
    End Sub

    ''' <summary>
    ''' Open lists the notes on disk that are not open, whatever the case of their extension:
    ''' "Old.RTF" is listed but the open "Diary.rtf" is not. Pressing OK with nothing chosen shows a
    ''' message and then the list again, answered by choosing Recipe.txt.
    ''' </summary>
    <Test>
    Public Sub OpenListsTheClosedNotesAndOpensTheChosenOne()
        File.WriteAllText(Notes & "/Recipe.txt", "eggs")
        File.WriteAllText(Notes & "/Old.RTF", "{\rtf1 old}")
        NewNote("Diary")
        Dim listed As String() = {}
        Dim shown = Answering(Sub() Window.openfile.PerformClick(),
            Sub(d)
                listed = DirectCast(d, Dialog6).ListBox1.Items.Cast(Of String)().ToArray()
                Press(d, "OK")
            End Sub, Click("OK"), Chosen("Recipe.txt"))
        Assert.That(shown(1), [Is].EqualTo("No Document Selected: Please select a document to open."))
        Assert.That(listed, Has.Member("Recipe.txt").And.Member("Old.RTF").And.No.Member("Diary.rtf"))
        Assert.That(Window.TabControl1.SelectedTab.Text, [Is].EqualTo("Recipe"))
        Assert.That(Window.RichTextBox1.Text, [Is].EqualTo("eggs"))
    End Sub

    ''' <summary>
    ''' With Auto Save on, only the list is answered: the changed note is written to disk without a
    ''' prompt before the chosen note opens.
    ''' </summary>
    <Test>
    Public Sub OpenSavesTheChangedNoteFirstWithAutoSaveOn()
        File.WriteAllText(Notes & "/Later.txt", "later")
        NewNote("Now", plain:=True)
        Window.autosave.PerformClick()
        Window.RichTextBox1.Text = "typed"
        Answering(Sub() Window.openfile.PerformClick(), Chosen("Later.txt"))
        Assert.That(File.ReadAllText(Notes & "/Now.txt"), [Is].EqualTo("typed"))
        Assert.That(Window.TabControl1.SelectedTab.Text, [Is].EqualTo("Later"))
        Assert.That(Window.RichTextBox1.Text, [Is].EqualTo("later"))
    End Sub

    ''' <summary>
    ''' The bold run is saved with a "\b" control word, and the plain note is saved as its exact
    ''' text. After both tabs close, reopening Rich.rtf must bring back the text and its bold.
    ''' Trailing whitespace is ignored when comparing.
    ''' </summary>
    <Test>
    Public Sub SaveWritesRichTextAndPlainTextThatReopen()
        NewNote("Rich")
        Window.RichTextBox1.Text = "bold words"
        Window.RichTextBox1.SelectAll()
        Window.RichTextBox1.SelectionFont = New Font(Window.RichTextBox1.Font, FontStyle.Bold)
        Window.savefile.PerformClick()
        Assert.That(File.ReadAllText(Notes & "/Rich.rtf"), Does.StartWith("{\rtf").And.Contains("\b").And.Contains("bold words"))
        NewNote("Plain", plain:=True)
        Window.RichTextBox1.Text = "plain words"
        Window.savefile.PerformClick()
        Assert.That(File.ReadAllText(Notes & "/Plain.txt"), [Is].EqualTo("plain words"))
        Window.closetab.PerformClick()
        Window.TabControl1.SelectedTab = Tab("Rich")
        Window.closetab.PerformClick()
        Answering(Sub() Window.openfile.PerformClick(), Chosen("Rich.rtf"))
        Assert.That(Window.RichTextBox1.Text.TrimEnd(), [Is].EqualTo("bold words"))
        Assert.That(Window.RichTextBox1.SelectionFont.Bold)
    End Sub

    ''' <summary>
    ''' Answering with no replies asserts that no window opens. With Auto Save on, leaving a tab
    ''' saves the note left behind, and closing a tab saves the note closed.
    ''' </summary>
    <Test>
    Public Sub AutoSaveOnSavesALeftOrClosedNoteWithoutAsking()
        NewNote("Kept")
        NewNote("Other")
        Window.autosave.PerformClick()
        Assert.That(My.Settings.autosavefile)
        Window.RichTextBox1.Text = "left behind"
        Answering(Sub() Window.TabControl1.SelectedTab = Tab("Kept"))
        Assert.That(File.ReadAllText(Notes & "/Other.rtf"), Does.Contain("left behind"))
        Window.RichTextBox1.Text = "closed"
        Answering(Sub() Window.closetab.PerformClick())
        Assert.That(Tab("Kept"), [Is].Null)
        Assert.That(File.ReadAllText(Notes & "/Kept.rtf"), Does.Contain("closed"))
    End Sub

    ''' <summary>
    ''' With Auto Save off, leaving a changed note asks first, and Yes saves it. The close prompt
    ''' has its own wording. After Yes there, the tab is gone and the file still lacks the text
    ''' typed before closing.
    ''' </summary>
    <Test>
    Public Sub AutoSaveOffAsksBeforeLeavingOrClosingAChangedNote()
        NewNote("Asked")
        NewNote("Elsewhere")
        Window.RichTextBox1.Text = "keep me"
        Assert.That(Answering(Sub() Window.TabControl1.SelectedTab = Tab("Asked"), Click("Yes")), [Is].EqualTo({Unsaved}))
        Assert.That(File.ReadAllText(Notes & "/Elsewhere.rtf"), Does.Contain("keep me"))
        Window.RichTextBox1.Text = "drop me"
        Dim shown = Answering(Sub() Window.closetab.PerformClick(), Click("Yes"))
        Assert.That(shown.Single(), Does.StartWith("Changes Not Saved: Changes made to this document have not been saved."))
        Assert.That(Tab("Asked"), [Is].Null)
        Assert.That(File.ReadAllText(Notes & "/Asked.rtf"), Does.Not.Contain("drop me"))
    End Sub

    ''' <summary>
    ''' A single editor moves between the pages: its Parent becomes the selected tab and its text is
    ''' that note's. Index 0, the Start Page, turns the Edit, Format, Find and Insert menus off, and
    ''' selecting a note turns them on again.
    ''' </summary>
    <Test>
    Public Sub SwitchingTabsMovesTheEditorAndTheStartPageTurnsMenusOff()
        File.WriteAllText(Notes & "/First.txt", "first text")
        File.WriteAllText(Notes & "/Second.txt", "second text")
        Answering(Sub() Window.openfile.PerformClick(), Chosen("First.txt"))
        Answering(Sub() Window.openfile.PerformClick(), Chosen("Second.txt"))
        Window.TabControl1.SelectedTab = Tab("First")
        Assert.That(Window.RichTextBox1.Parent, [Is].SameAs(Tab("First")))
        Assert.That(Window.RichTextBox1.Text, [Is].EqualTo("first text"))
        Window.TabControl1.SelectedIndex = 0
        Assert.That({Window.editmenu.Enabled, Window.formatmenu.Enabled, Window.findmenu.Enabled, Window.insertmenu.Enabled}, Has.All.False)
        Window.TabControl1.SelectedTab = Tab("Second")
        Assert.That(Window.RichTextBox1.Text, [Is].EqualTo("second text"))
        Assert.That(Window.editmenu.Enabled And Window.formatmenu.Enabled And Window.findmenu.Enabled And Window.insertmenu.Enabled)
    End Sub

    ''' <summary>
    ''' An empty name shows a message and then Dialog8 again. "Final" renames both the tab and the
    ''' file on disk, and the tab Name keeps ".txt".
    ''' </summary>
    <Test>
    Public Sub RenameKeepsTheExtensionAndRefusesAnEmptyName()
        NewNote("Draft", plain:=True)
        Dim shown = Answering(Sub() Window.renametab.PerformClick(),
            Fill(Of Dialog8)(Sub(d) d.TextBox1.Text = ""), Click("OK"),
            Fill(Of Dialog8)(Sub(d) d.TextBox1.Text = "Final"))
        Assert.That(shown(1), [Is].EqualTo("Invalid Entry: Please enter a valid name"))
        Assert.That(Window.TabControl1.SelectedTab.Text, [Is].EqualTo("Final"))
        Assert.That(Window.TabControl1.SelectedTab.Name, [Is].EqualTo("Final.txt"))
        Assert.That(File.Exists(Notes & "/Final.txt") And Not File.Exists(Notes & "/Draft.txt"))
    End Sub

    ''' <summary>
    ''' Yes removes the tab and deletes the file. When the file is already gone from disk, a
    ''' not-found message follows and the tab stays.
    ''' </summary>
    <Test>
    Public Sub RemoveDeletesTheNoteAndKeepsATabWhoseFileIsGone()
        NewNote("Doomed")
        Answering(Sub() Window.removetab.PerformClick(), Click("Yes"))
        Assert.That(Tab("Doomed"), [Is].Null)
        Assert.That(File.Exists(Notes & "/Doomed.rtf"), [Is].False)
        NewNote("Gone")
        File.Delete(Notes & "/Gone.rtf")
        Dim shown = Answering(Sub() Window.removetab.PerformClick(), Click("Yes"), Click("OK"))
        Assert.That(shown(1), [Is].EqualTo("File Not Found: This file cannot be found under Quick Notes file system."))
        Assert.That(Tab("Gone"), [Is].Not.Null)
    End Sub

    ''' <summary>
    ''' Closing a note selects the Start Page, index 0, not the neighbouring "Next" tab, and the
    ''' file stays on disk.
    ''' </summary>
    <Test>
    Public Sub CloseTakesTheTabAndLeavesTheFile()
        NewNote("Shut")
        NewNote("Next")
        Window.TabControl1.SelectedTab = Tab("Shut")
        Answering(Sub() Window.closetab.PerformClick())
        Assert.That(Tab("Shut"), [Is].Null)
        Assert.That(File.Exists(Notes & "/Shut.rtf"))
        Assert.That(Window.TabControl1.SelectedIndex, [Is].EqualTo(0), "the Start Page shows next")
    End Sub

    ''' <summary>
    ''' Restart reloads the settings from disk, so the window place, its size and Auto Save must
    ''' come back from what was stored on shutdown. The note itself is saved on exit by Auto Save.
    ''' </summary>
    <Test>
    Public Sub ExitSavesAndStoresTheWindowPlaceForTheNextStart()
        NewNote("Last", plain:=True)
        Window.autosave.PerformClick()
        Window.RichTextBox1.Text = "saved at exit"
        Window.Location = New Point(120, 90)
        Window.Size = New Size(640, 480)
        Restart(Sub() Window.exitapp.PerformClick())
        Assert.That(File.ReadAllText(Notes & "/Last.txt"), [Is].EqualTo("saved at exit"))
        Assert.That(Window.Location, [Is].EqualTo(New Point(120, 90)))
        Assert.That(Window.Size, [Is].EqualTo(New Size(640, 480)))
        Assert.That(Window.autosave.Checked)
    End Sub

    ''' <summary>
    ''' With Auto Save off, exiting from the tray item asks first, and answering Yes saves the note
    ''' before the restart.
    ''' </summary>
    <Test>
    Public Sub ExitFromTheTrayAsksWithAutoSaveOff()
        NewNote("Tray", plain:=True)
        Window.RichTextBox1.Text = "asked at exit"
        Restart(Sub() Window.exitapp2.PerformClick(), Click("Yes"))
        Assert.That(File.ReadAllText(Notes & "/Tray.txt"), [Is].EqualTo("asked at exit"))
    End Sub

    ''' <summary>
    ''' Runs in a process of its own with a fresh HOME holding two notes. The replies answer the
    ''' trial prompt with No and the delete confirmation with Yes. Remove All restarts the program
    ''' with the same arguments, which is why two runs are awaited.
    ''' </summary>
    <Test>
    Public Sub RemoveAllDeletesEveryNoteAndRestarts()
        Dim home = NewHome()
        Directory.CreateDirectory(home & "/QuickNotes")
        File.WriteAllText(home & "/QuickNotes/one.txt", "1")
        File.WriteAllText(home & "/QuickNotes/two.rtf", "{\rtf1 2}")
        Dim log = RunProgram(home, 2, "removeall", "No", "Yes")
        ' The first run shows three tabs, the progress dialog reports deleting and then
        ' restarting, and the second run starts with a single tab.
        Assert.That(log, [Is].SupersetOf({"main: TabPage1, tabs 3", "Dialog2: Deleting Files...", "Dialog2: Restarting...", "main: TabPage1, tabs 1"}))
        Assert.That(log.Where(Function(line) line.StartsWith("window: ")), Has.Some.StartsWith("window: Confirm Delete: This will permanently delete all open as well as closed documents.").And.Some.StartsWith("window: Product Not Activated: The application can now be launched only 3 time(s)"))
        ' The notes folder itself remains, with nothing left in it.
        Assert.That(Directory.GetFileSystemEntries(home & "/QuickNotes"), [Is].Empty)
    End Sub
End Class
