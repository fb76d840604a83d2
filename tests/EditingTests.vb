Imports System.Reflection

''' <summary>The Edit menu, the editor's context menu, Font, Highlighter, Paragraph, Find, Replace, Insert Image and links.</summary>
<TestFixture>
Public Class EditingTests

    ''' <summary>
    ''' Starts the program once for the whole fixture. The trial prompt at start-up is answered No.
    ''' Every test then works in the same main window, among the notes that earlier tests left open.
    ''' </summary>
    <OneTimeSetUp>
    Public Sub Start()
        ' StartProgram asserts that exactly the one window answered here opened and that its reply
        ' was used.
        StartProgram(Click("No"))
        ' Each test leaves its note changed: Auto Save keeps the next New from asking.
        Window.autosave.PerformClick()
    End Sub

    ''' <summary>
    ''' Replaces the whole text of the shared editor and leaves the caret at the start with nothing
    ''' selected. The menu checks therefore see text but no selection, and the note counts as
    ''' changed.
    ''' </summary>
    Private Shared Sub Typed(ByVal text As String)
        Window.RichTextBox1.Text = text
        Window.RichTextBox1.Select(0, 0)
    End Sub

    ''' <summary>
    ''' Each menu's Opening handler sets its items from the editor. In an empty new note, Cut, Copy,
    ''' Clear and Select All are off. With text but no selection, only Select All and Paste stay on.
    ''' With "alpha" selected, all five context-menu items are on.
    ''' </summary>
    <Test>
    Public Sub EditMenuAndContextMenuFollowTheSelectionAndText()
        NewNote("Menus")
        Opened(Window.editmenu)
        Assert.That({Window.cuts.Enabled, Window.copys.Enabled, Window.clears.Enabled, Window.selects.Enabled}, Has.All.False)
        Typed("alpha beta")
        Opened(Window.editmenu)
        Assert.That({Window.cuts.Enabled, Window.copys.Enabled, Window.clears.Enabled}, Has.All.False)
        Assert.That(Window.selects.Enabled And Window.pastes.Enabled)
        Window.RichTextBox1.Select(0, 5)
        ' The context menu is a drop-down itself rather than an item, so Opened cannot take it.
        ' Showing and closing it at once runs its Opening handler just the same.
        Window.rtfctxmenu.Show(Window.RichTextBox1, Point.Empty)
        Window.rtfctxmenu.Close()
        Assert.That({Window.cuts2.Enabled, Window.copys2.Enabled, Window.clears2.Enabled, Window.selects2.Enabled, Window.pastes2.Enabled}, Has.All.True)
    End Sub

    ''' <summary>
    ''' One chain of edits, traced. Cutting the first 6 characters of "alpha beta" leaves "beta" and
    ''' puts "alpha " on the clipboard. Undo and Redo move between the two texts. Pasting at index
    ''' 4, the end, gives "betaalpha ". Copying characters 0 to 3 puts "beta" on the clipboard, and
    ''' clearing them leaves "alpha ".
    ''' </summary>
    <Test>
    Public Sub EditItemsActOnTheOpenNote()
        NewNote("Clipboard")
        Typed("alpha beta")
        Window.RichTextBox1.Select(0, 6)
        Window.cuts.PerformClick()
        Assert.That(Window.RichTextBox1.Text, [Is].EqualTo("beta"))
        Assert.That(Clipboard.GetText(), [Is].EqualTo("alpha "))
        Window.undos.PerformClick()
        Assert.That(Window.RichTextBox1.Text, [Is].EqualTo("alpha beta"))
        Window.redos.PerformClick()
        Assert.That(Window.RichTextBox1.Text, [Is].EqualTo("beta"))
        Window.RichTextBox1.Select(4, 0)
        Window.pastes2.PerformClick()
        ' Trailing line feeds are cut off before comparing, so a line feed left at the end by the
        ' paste does not count.
        Assert.That(Window.RichTextBox1.Text.TrimEnd(vbLf), [Is].EqualTo("betaalpha "))
        Window.RichTextBox1.Select(0, 4)
        Window.copys2.PerformClick()
        Assert.That(Clipboard.GetText(), [Is].EqualTo("beta"))
        Window.clears.PerformClick()
        Assert.That(Window.RichTextBox1.Text.TrimEnd(vbLf), [Is].EqualTo("alpha "))
        Window.selects.PerformClick()
        Assert.That(Window.RichTextBox1.SelectionLength, [Is].EqualTo(Window.RichTextBox1.TextLength))
    End Sub

    ''' <summary>
    ''' Pressing the read item opens these windows in turn: a message answered OK, then Dialog10
    ''' with the same text in both boxes, then two more messages answered OK. While the note is
    ''' locked, every editing item is off once the Edit menu opens. Clicking the items anyway leaves
    ''' the text as it was.
    ''' </summary>
    <Test>
    Public Sub ReadOnlyModeTurnsTheEditingItemsOffAndTheyDoNothing()
        NewNote("Locked")
        Typed("fixed text")
        Answering(Sub() Window.read.PerformClick(), Click("OK"),
                  Fill(Of Dialog10)(Sub(d)
                                        d.TextBox1.Text = "pw"
                                        d.TextBox2.Text = "pw"
                                    End Sub), Click("OK"), Click("OK"))
        Try
            Window.RichTextBox1.SelectAll()
            Opened(Window.editmenu)
            Assert.That({Window.undos.Enabled, Window.redos.Enabled, Window.cuts.Enabled, Window.copys.Enabled, Window.pastes.Enabled, Window.clears.Enabled}, Has.All.False)
            Window.cuts.PerformClick()
            Window.clears2.PerformClick()
            Window.pastes.PerformClick()
            Assert.That(Window.RichTextBox1.Text, [Is].EqualTo("fixed text"))
        Finally
            Answering(Sub() Window.read.PerformClick(), Fill(Of Dialog9)(Sub(d) d.TextBox1.Text = "pw"))
        End Try
    End Sub

    <Test>
    Public Sub ClearClipboardEmptiesItAndSaysSo()
        Clipboard.SetText("something")
        ' Answering records each message box as "caption: message". A single OK answers the one
        ' confirmation.
        Dim shown = Answering(Sub() Window.ClearClipboardToolStripMenuItem.PerformClick(), Click("OK"))
        Assert.That(shown, [Is].EqualTo({"Clipboard cleared: Clipboard successfully cleared"}))
        Assert.That(Clipboard.ContainsText(), [Is].False)
    End Sub

    ''' <summary>
    ''' Only the selected word "styled" (characters 6 to 11) becomes 14-point italic red; "plain"
    ''' stays upright. In a plain-text note, the Format menu turns both Font and Paragraph off.
    ''' </summary>
    <Test>
    Public Sub FontGoesToTheSelectionOfARichTextNoteOnly()
        NewNote("Styled")
        Typed("plain styled")
        Window.RichTextBox1.Select(6, 6)
        Answering(Sub() Window.txtfont.PerformClick(), Sub(f)
                                                           ' The reply sets the values on the form's
                                                           ' FontDialog1 component while the dialog is up, then
                                                           ' only has to press its OK button.
                                                           Window.FontDialog1.Font = New Font(FontFamily.GenericSerif, 14, FontStyle.Italic)
                                                           Window.FontDialog1.Color = Color.Red
                                                           Press(f, "OK")
                                                       End Sub)
        Assert.That(Window.RichTextBox1.SelectionFont.Size, [Is].EqualTo(14))
        Assert.That(Window.RichTextBox1.SelectionFont.Italic)
        Assert.That(Window.RichTextBox1.SelectionColor.ToArgb(), [Is].EqualTo(Color.Red.ToArgb()))
        Window.RichTextBox1.Select(0, 5)
        Assert.That(Window.RichTextBox1.SelectionFont.Italic, [Is].False)
        NewNote("Unstyled", plain:=True)
        Opened(Window.formatmenu)
        Assert.That(Window.txtfont.Enabled Or Window.txtparagraph.Enabled, [Is].False)
    End Sub

    ''' <summary>
    ''' Restart reloads the settings from disk, so the highlight colour starts as Yellow. With the
    ''' highlighter on, each new selection is painted with the stored colour as soon as it is made.
    ''' That is why reading the colour of 4..6 right after selecting it already shows Yellow.
    ''' </summary>
    <Test>
    Public Sub HighlighterPaintsEachSelectionWithTheStoredColour()
        Restart()
        NewNote("Marked")
        Typed("one two three")
        Window.RichTextBox1.Select(0, 3)
        Window.highlighter.PerformClick()
        Assert.That(Window.RichTextBox1.SelectionBackColor.ToArgb(), [Is].EqualTo(Color.Yellow.ToArgb()), "the default colour after a restart")
        Window.RichTextBox1.Select(4, 3)
        Assert.That(Window.RichTextBox1.SelectionBackColor.ToArgb(), [Is].EqualTo(Color.Yellow.ToArgb()))
        ' The colour chosen in ColorDialog1 is stored in hcolor. Selections made after that are
        ' painted Lime.
        Answering(Sub() Window.highlightcolor.PerformClick(), Sub(f)
                                                                  Window.ColorDialog1.Color = Color.Lime
                                                                  Press(f, "OK")
                                                              End Sub)
        Assert.That(My.Settings.hcolor.ToArgb(), [Is].EqualTo(Color.Lime.ToArgb()))
        Window.RichTextBox1.Select(8, 5)
        Assert.That(Window.RichTextBox1.SelectionBackColor.ToArgb(), [Is].EqualTo(Color.Lime.ToArgb()))
        Window.highlighter.PerformClick()
        ' Index 3, the space after "one", was never selected before. It stays White only if
        ' selecting it no longer paints it.
        Window.RichTextBox1.SelectionBackColor = Color.White
        Window.RichTextBox1.Select(3, 1)
        Assert.That(Window.RichTextBox1.SelectionBackColor.ToArgb(), [Is].EqualTo(Color.White.ToArgb()), "turned off, it paints no more")
    End Sub

    <Test>
    Public Sub ParagraphAppliesTheDialogValuesToTheSelection()
        NewNote("Indented")
        Typed("a paragraph")
        Window.RichTextBox1.SelectAll()
        Answering(Sub() Window.txtparagraph.PerformClick(), Fill(Of Dialog4)(Sub(d)
                                                                                 d.NumericUpDown1.Value = 20
                                                                                 d.NumericUpDown2.Value = 10
                                                                                 d.NumericUpDown3.Value = 5
                                                                                 d.ComboBox1.SelectedItem = "Center"
                                                                             End Sub))
        ' Mono's RichTextBox keeps no indents (its indent properties do nothing): the stored values and
        ' the alignment show what was applied.
        Assert.That({My.Settings.ileft, My.Settings.iright, My.Settings.fline}, [Is].EqualTo({20, 10, 5}))
        Assert.That(Window.RichTextBox1.SelectionAlignment, [Is].EqualTo(HorizontalAlignment.Center))
        Dim reopened As Decimal
        ' The second Paragraph item opens Dialog4 again with the last applied left indent, 20. The
        ' reply reads that value while the dialog is up and then leaves with Cancel.
        Answering(Sub() Window.txtparagraph2.PerformClick(), Sub(d)
                                                                 reopened = DirectCast(d, Dialog4).NumericUpDown1.Value
                                                                 Press(d, "Cancel")
                                                             End Sub)
        Assert.That(reopened, [Is].EqualTo(20))
    End Sub

    ''' <summary>Opens the find dialog through this menu item and searches for what.</summary>
    Private Shared Function Finder(ByVal item As ToolStripMenuItem, ByVal what As String) As Dialog15
        ' Opening the Find menu first lets its Opening handler enable the item; in an empty note
        ' it stays off. The find dialog is still visible after the click returns, so it is driven
        ' directly rather than through Answering.
        Opened(Window.findmenu)
        item.PerformClick()
        Dim find = My.MyProject.Forms.Dialog15
        Assert.That(find.Visible)
        find.TextBox1.Text = what
        ' Pumps messages until the dialog enables its find button in response to the search text.
        Do Until find.find.Enabled : Application.DoEvents() : Loop
        Return find
    End Function

    ''' <summary>
    ''' In "Cat cat concat cat", matching case rules out "Cat" at 0, and whole word rules out the
    ''' "cat" inside "concat" at 11, which leaves 4 and 15. A third search shows the completion
    ''' message. With both options off, two more searches end at 4, so searching began again from
    ''' the start, at 0 and then at 4.
    ''' </summary>
    <Test>
    Public Sub FindNextSelectsEachMatchHonouringCaseAndWholeWord()
        NewNote("Searched")
        Opened(Window.findmenu)
        Assert.That(Window.txtfind.Enabled, [Is].False)
        Typed("Cat cat concat cat")
        Dim find = Finder(Window.txtfind, "cat")
        find.casechk.Checked = True
        find.wholewordchk.Checked = True
        Dim found As New List(Of Integer)
        For Each match In {1, 2}
            find.find.PerformClick()
            found.Add(Window.RichTextBox1.SelectionStart)
        Next
        Assert.That(found, [Is].EqualTo({4, 15}))
        Assert.That(Answering(Sub() find.find.PerformClick(), Click("OK")), [Is].EqualTo({"Search Complete: Quick Notes has finished searching the document."}))
        find.casechk.Checked = False
        find.wholewordchk.Checked = False
        find.find.PerformClick()
        find.find.PerformClick()
        Assert.That(Window.RichTextBox1.SelectionStart, [Is].EqualTo(4))
        find.Cancel_Button.PerformClick()
    End Sub

    ''' <summary>
    ''' In "one fish two fish", the first search selects "fish" at 4, but Replace stays off while
    ''' the replacement box is empty. After "cat" is typed, the next search selects "fish" at 13,
    ''' which Replace turns into "cat". Replace is then off again until another match.
    ''' </summary>
    <Test>
    Public Sub ReplacePutsTheReplacementInPlaceOfTheMatch()
        NewNote("Replaced")
        Typed("one fish two fish")
        Dim find = Finder(Window.findreplace, "fish")
        find.casechk.Checked = False
        find.wholewordchk.Checked = False
        find.find.PerformClick()
        Assert.That(find.replace.Enabled, [Is].False, "no replacement text yet")
        find.TextBox2.Text = "cat"
        find.find.PerformClick()
        Assert.That(find.replace.Enabled)
        find.replace.PerformClick()
        Assert.That(Window.RichTextBox1.Text, [Is].EqualTo("one fish two cat"))
        Assert.That(find.replace.Enabled, [Is].False)
        find.Cancel_Button.PerformClick()
    End Sub

    ''' <summary>
    ''' An 8×8 PNG is made in a fresh temporary folder and some text is put on the clipboard. The
    ''' open-file dialog is answered by typing the path and pressing Open. A single answered window
    ''' means no error box followed. The clipboard must hold the user's text again afterwards.
    ''' </summary>
    <Test>
    Public Sub InsertImageRunsToItsEndAndGivesTheClipboardBack()
        NewNote("Pictured")
        Dim picture = Path.Combine(NewHome(), "picture.png")
        Using bitmap As New Bitmap(8, 8) : bitmap.Save(picture) : End Using
        Clipboard.SetText("the user's text")
        Dim filter = ""
        Dim shown = Answering(Sub() Window.insertimg.PerformClick(), Sub(f)
                                                                         filter = Window.OpenFileDialog2.Filter
                                                                         ' The name box is the first direct child that is
                                                                         ' exactly a ComboBox, not a subclass, with the
                                                                         ' editable DropDown style, the one that takes a
                                                                         ' typed path.
                                                                         f.Controls.OfType(Of ComboBox)().First(Function(box) box.GetType() Is GetType(ComboBox) AndAlso box.DropDownStyle = ComboBoxStyle.DropDown).Text = picture
                                                                         Press(f, "Open")
                                                                     End Sub)
        Assert.That(shown.Count, [Is].EqualTo(1), "no error was shown")
        Assert.That(filter, Does.Contain("*.bmp").And.Contains("*.jpg").And.Contains("*.gif").And.Contains("*.png").And.Contains("*.*"))
        Assert.That(Clipboard.GetText(), [Is].EqualTo("the user's text"))
    End Sub

    <Test>
    Public Sub OnlyWebLinksAreHandedOn()
        ' IsWebLink is a private Shared method of Form1, reached through reflection and invoked
        ' with no instance.
        Dim isWebLink = GetType(Form1).GetMethod("IsWebLink", BindingFlags.NonPublic Or BindingFlags.Static)
        For Each link In {"http://example.org", "https://example.org/a", "mailto:someone@example.org", "ftp://example.org/f"}
            Assert.That(isWebLink.Invoke(Nothing, {link}), [Is].True, link)
        Next
        ' A file URL, a bare page name, an empty string, Nothing and a script scheme must all be
        ' refused. Nothing goes in as the single element of the argument array.
        For Each link In {"file:///etc/passwd", "page.html", "", Nothing, "javascript:alert(1)"}
            Assert.That(isWebLink.Invoke(Nothing, {link}), [Is].False, link)
        Next
    End Sub
End Class
