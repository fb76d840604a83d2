Imports System.Reflection

''' <summary>Page Setup, Print Preview and Print of the open note, on the CUPS-PDF printer.</summary>
<TestFixture>
Public Class PrintingTests
    Private Shared ReadOnly LongNote As String = String.Join(vbLf, Enumerable.Range(1, 150).Select(Function(line) "Line " & line & " of a note longer than a page"))

    <OneTimeSetUp>
    Public Sub Start()
        StartProgram(Click("No"))
        Window.autosave.PerformClick()
    End Sub

    ''' <summary>CUPS-PDF writes into PDF under the home that the system gives the user, not $HOME.</summary>
    Private Shared Function PdfFolder() As String
        ' /etc/passwd lines are colon-separated, with field 0 the login name and field 5 the home
        ' directory. First throws InvalidOperationException when the user has no line in that
        ' file.
        Dim account = File.ReadAllLines("/etc/passwd").Select(Function(line) line.Split(":"c)).First(Function(fields) fields(0) = Environment.UserName)
        Return Path.Combine(account(5), "PDF")
    End Function

    <Test>
    Public Sub PageSetupOpensOnTheDocumentWithTheNoteCopied()
        NewNote("Setup")
        Window.RichTextBox1.Text = "page setup text"
        Dim copied = "", document As Object = Nothing
        Answering(Sub() Window.btnPageSetup.PerformClick(), Sub(f)
                                                                copied = Window.richtextbox2.Text
                                                                document = Window.PageSetupDialog1.Document
                                                                Press(f, "Cancel")
                                                            End Sub)
        Assert.That(copied.TrimEnd(vbLf), [Is].EqualTo("page setup text"))
        Assert.That(document, [Is].SameAs(Window.PrintDocument1))
    End Sub

    ''' <summary>
    ''' Shows Print Preview and returns where each page left off; inked tells, for each page shown,
    ''' whether anything was drawn on it.
    ''' </summary>
    Private Shared Function Previewed(ByRef inked As Boolean()) As List(Of Integer)
        ' Form1's private checkPrint field is read by reflection. It holds the offset in the text
        ' where printing has reached.
        Dim checkPrint = GetType(Form1).GetField("checkPrint", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim ends As New List(Of Integer)
        ' This handler is added after the form's own PrintPage handler, so it runs second and
        ' records checkPrint once that page has been laid out, which is where the page ended. A
        ' one-page note gives a single entry equal to the text length.
        Dim page As Printing.PrintPageEventHandler = Sub(o, e) ends.Add(CInt(checkPrint.GetValue(Window)))
        Dim shown As Boolean() = Nothing
        AddHandler Window.PrintDocument1.PrintPage, page
        Answering(Sub() Window.btnPrintPreview.PerformClick(), Sub(f)
                                                                  Dim control = Window.PrintPreviewDialog1.PrintPreviewControl
                                                                  Dim infos As Printing.PreviewPageInfo() = Nothing
                                                                  ' page_infos is a private field of Mono's
                                                                  ' PrintPreviewControl and stays Nothing until the
                                                                  ' preview has rendered. DoEvents pumps messages
                                                                  ' until it is set.
                                                                  Do While infos Is Nothing
                                                                      Application.DoEvents()
                                                                      infos = CType(control.GetType().GetField("page_infos", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(control), Printing.PreviewPageInfo())
                                                                  Loop
                                                                  ' The result holds one flag per preview page, in
                                                                  ' page order, so it can be matched against the list
                                                                  ' of page ends.
                                                                  shown = infos.Select(Function(info) HasInk(info.Image)).ToArray()
                                                                  f.Close()
                                                              End Sub)
        ' The handler is removed once the preview closes, so a later Print or Preview doesn't keep
        ' adding to this call's list.
        RemoveHandler Window.PrintDocument1.PrintPage, page
        inked = shown
        Return ends
    End Function

    Private Shared Function HasInk(ByVal page As Image) As Boolean
        ' The page is copied into a Bitmap so GetPixel can be used on any Image the preview hands
        ' over. A pixel counts as ink when its brightness is below 0.5; white paper has brightness
        ' 1.0. Any stops at the first dark pixel it finds.
        Using picture As New Bitmap(page)
            Return Enumerable.Range(0, picture.Height).Any(Function(y) Enumerable.Range(0, picture.Width).Any(Function(x) picture.GetPixel(x, y).GetBrightness() < 0.5))
        End Using
    End Function

    <Test>
    Public Sub PrintPreviewLaysTheNoteOutPageByPage()
        NewNote("Previewed")
        Window.RichTextBox1.Text = "a short note"
        Dim inked As Boolean() = Nothing
        ' The single page end equals richtextbox2's length, not RichTextBox1's, so the layout runs
        ' over the copy of the note.
        Assert.That(Previewed(inked), [Is].EqualTo({Window.richtextbox2.TextLength}))
        Assert.That(inked, [Is].EqualTo({True}))
        Window.RichTextBox1.Text = LongNote
        Dim ends = Previewed(inked)
        Assert.That(ends.Count, [Is].GreaterThanOrEqualTo(2))
        ' Strictly rising offsets mean each page moved the print position forward, and no page
        ' repeated or skipped back.
        Assert.That(ends, [Is].Ordered.Ascending.And.Unique)
        Assert.That(ends.First(), [Is].GreaterThan(0))
        Assert.That(ends.Last(), [Is].EqualTo(Window.richtextbox2.TextLength))
        ' There must be as many preview pages as PrintPage calls, and each of those pages must
        ' have ink.
        Assert.That(inked.Length = ends.Count AndAlso inked.All(Function(page) page))
    End Sub

    <Test>
    Public Sub PrintAfterAPreviewSendsEveryLineOfTheNoteToThePrinterOnce()
        NewNote("Printed")
        Window.RichTextBox1.Text = LongNote
        Dim inked As Boolean() = Nothing
        Previewed(inked)
        ' The start time is set one second before the click, so a PDF stamped within the same
        ' second still counts as new.
        Dim started = Date.Now.AddSeconds(-1)
        Answering(Sub() Window.btnPrint.PerformClick(), Click("OK"))
        Dim printed As String = Nothing
        Dim deadline = Date.Now.AddSeconds(60)
        Do Until printed IsNot Nothing
            ' The assertion inside the loop fails the test once 60 seconds have passed without a
            ' complete PDF.
            Assert.That(Date.Now, [Is].LessThan(deadline), "no PDF came out in " & PdfFolder())
            Threading.Thread.Sleep(500)
            ' The PDF folder may not exist until the printer first writes to it, so its absence
            ' just means "keep waiting".
            Dim pdf = If(Directory.Exists(PdfFolder()), Directory.GetFiles(PdfFolder(), "*.pdf").FirstOrDefault(Function(name) File.GetLastWriteTime(name) > started), Nothing)
            If pdf IsNot Nothing Then
                ' pdftotext with "-" as the output writes the text to standard output, and -layout
                ' keeps each printed line on its own line.
                Using text = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                    printed = text.StandardOutput.ReadToEnd()
                End Using
                ' A PDF caught while still being written can lack the last line. Clearing printed
                ' makes the loop poll again.
                If Not printed.Contains("Line 150 ") Then printed = Nothing
            End If
        Loop
        ' pdftotext ends pages with a form feed. Splitting on LF and form feed and dropping blank
        ' lines leaves only the note's lines, which must match LongNote in order, each exactly
        ' once.
        Dim lines = printed.Split({vbLf, vbFormFeed}, StringSplitOptions.RemoveEmptyEntries).Select(Function(line) line.Trim()).Where(Function(line) line <> "")
        Assert.That(lines, [Is].EqualTo(LongNote.Split(vbLf)))
    End Sub

    <Test>
    Public Sub PrintItemsAreOffOnTheStartPageAndPrintWhileOnTop()
        NewNote("OnTop")
        Window.TabControl1.SelectedIndex = 0
        Opened(Window.filemenu)
        ' Tab 0 is the Start Page, and with it selected all three print items must be off.
        Assert.That({Window.btnPrint.Enabled, Window.btnPrintPreview.Enabled, Window.btnPageSetup.Enabled}, Has.All.False)
        ' The last tab is selected before the on-top mode is turned on.
        Window.TabControl1.SelectedIndex = Window.TabControl1.TabCount - 1
        Answering(Sub() Window.showtop.PerformClick(), Click("OK"))
        Try
            Opened(Window.filemenu)
            Assert.That(Window.btnPrint.Enabled, [Is].False)
        Finally
            ' The second click turns the on-top mode off even when the assertion fails, so later
            ' tests don't run with the window on top.
            Window.showtop.PerformClick()
        End Try
        Opened(Window.filemenu)
        Assert.That(Window.btnPrint.Enabled)
    End Sub
End Class
