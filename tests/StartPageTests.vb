Imports System.Reflection

''' <summary>The Start Page, its user details and settings, its web pages, the update notice and Buy Product Key.</summary>
<TestFixture>
Public Class StartPageTests

    <OneTimeSetUp>
    Public Sub Start()
        StartProgram(Click("No"))
    End Sub

    ''' <summary>Types into a box of the Start Page and leaves it for the next one, as the user does.</summary>
    Private Shared Sub Entered(ByVal box As Control, ByVal text As String)
        ' The boxes are on the Start Page, so it is selected first. Moving focus onto the box and
        ' then away to savesetting raises the box's leave-time events, where the email check runs.
        Window.TabControl1.SelectedIndex = 0
        Window.ActiveControl = box
        box.Text = text
        Window.ActiveControl = Window.savesetting
    End Sub

    <Test>
    Public Sub NameShowsTheLoginNameUntilOneIsStored()
        ' This holds only while no name has been stored. The user-details test in this fixture
        ' stores one and restarts.
        Assert.That(Window.nametxtbox.Text, [Is].EqualTo(New ApplicationServices.User().Name))
    End Sub

    <Test>
    Public Sub EmailWithoutAtIsQuestionedAndClearedOnNo()
        Dim shown = Answering(Sub() Entered(Window.emailtxtbox, "nobody.example.org"), Click("No"))
        ' Each shown window is reported as "title: text".
        Assert.That(shown, [Is].EqualTo({"Confirm Email Address: Email address appears to be incorrect. Do you still want to add it?"}))
        Assert.That(Window.emailtxtbox.Text, [Is].Empty)
    End Sub

    <Test>
    Public Sub UserDetailsLeftAndSavedAreBackAfterARestart()
        Dim details = New Dictionary(Of String, String) From {
            {"nametxtbox", "Ada"}, {"emailtxtbox", "ada@example.org"}, {"homephtxtbox", "111"}, {"workphtxtbox", "222"},
            {"cellphtxtbox", "333"}, {"streettxtbox", "1 Main St"}, {"citytxtbox", "Town"}, {"statetxtbox", "State"},
            {"countrytxtbox", "Land"}, {"ziptxtbox", "12345"}}
        ' Controls(name) looks a box up by its Name among GroupBox1's children, so each key must
        ' be a control's exact name.
        Dim box As Func(Of String, Control) = Function(name) Window.GroupBox1.Controls(name)
        ' Each detail is entered and then left, as a user would. The details are saved before the
        ' restart.
        For Each detail In details : Entered(box(detail.Key), detail.Value) : Next
        Window.savesetting.PerformClick()
        Restart()
        ' A dictionary's Keys and Values enumerate in matching order, so each box's text lines up
        ' with the value entered into it.
        Assert.That(details.Keys.Select(Function(name) box(name).Text), [Is].EqualTo(details.Values))
    End Sub

    <Test>
    Public Sub ApplicationSettingsActAtOnceAndAtTheNextStart()
        ' Unchecking a box must take effect without a restart. ControlBox and ShowInTaskbar both
        ' follow controlboxchk.
        For Each setting In {Window.loadfiles, Window.accepttab, Window.dragdropitem, Window.wordwrap, Window.detecturl, Window.controlboxchk}
            setting.Checked = False
        Next
        ' This is a lambda, so each call reads Window again and sees the window that exists after
        ' Restart.
        Dim editor = Function() {Window.RichTextBox1.AcceptsTab, Window.RichTextBox1.EnableAutoDragDrop, Window.RichTextBox1.AllowDrop, Window.RichTextBox1.WordWrap, Window.RichTextBox1.DetectUrls, Window.ControlBox, Window.ShowInTaskbar}
        Assert.That(editor(), Has.All.False)
        Assert.That({My.Settings.loadfiles, My.Settings.accepttab, My.Settings.dragdrop, My.Settings.wordwrap, My.Settings.detecturl, My.Settings.controlbox}, Has.All.False)
        Restart()
        Assert.That(editor(), Has.All.False)
        Assert.That({Window.loadfiles.Checked, Window.accepttab.Checked, Window.dragdropitem.Checked, Window.wordwrap.Checked, Window.detecturl.Checked, Window.controlboxchk.Checked}, Has.All.False)
        ' loadfiles is left off. The other five are checked again and the editor must follow at
        ' once.
        For Each setting In {Window.accepttab, Window.dragdropitem, Window.wordwrap, Window.detecturl, Window.controlboxchk}
            setting.Checked = True
        Next
        Assert.That(editor(), Has.All.True)
    End Sub

    <Test>
    Public Sub DefaultFontAndColourGoToTheEditorAndComeBackAtTheNextStart()
        Answering(Sub() Window.deffontbttn.PerformClick(), Sub(f)
                                                               ' The dialog's Font and Color are set before OK is
                                                               ' pressed, so the program reads them as the user's
                                                               ' choice.
                                                               Window.FontDialog2.Font = New Font(FontFamily.GenericSerif, 12)
                                                               Press(f, "OK")
                                                           End Sub)
        Answering(Sub() Window.defforecolorbttn.PerformClick(), Sub(f)
                                                                    Window.ColorDialog1.Color = Color.Blue
                                                                    Press(f, "OK")
                                                                End Sub)
        Dim family = FontFamily.GenericSerif.Name
        Dim shown = Function() {Window.RichTextBox1.Font.Name, CStr(Window.RichTextBox1.Font.Size), Window.RichTextBox1.ForeColor.Name, Window.deffonttxtbox.Text, Window.defforecolortxtbox.Text}
        ' CStr of a font size of 12 gives "12". The font box text has two spaces before its comma.
        Dim expected = {family, "12", "Blue", "Font Name: " & family & "  , Font Size: 12", "Blue"}
        Assert.That(shown(), [Is].EqualTo(expected))
        ' The new font can count as a change to the empty editor: Auto Save keeps the exit from asking.
        If Not Window.autosave.Checked Then Window.autosave.PerformClick()
        Restart()
        Assert.That(shown(), [Is].EqualTo(expected))
    End Sub

    <Test>
    Public Sub HelpAndContactTabsSetTheStatusAndTheToolbarRuns()
        Window.TabControl1.SelectedIndex = 0
        Answering(Sub()
                      Window.TabControl2.SelectedTab = Window.TabPage3
                      ' The status label holds the doubled ampersand as stored, not the single one
                      ' it displays.
                      Assert.That(Window.currentfile.Text, [Is].EqualTo("Help && Support"))
                      ' The label is cleared before the toolbar clicks, so the second check shows
                      ' that Refresh sets the text again.
                      Window.currentfile.Text = ""
                      Window.stopbttn.PerformClick()
                      Window.refreshbttn.PerformClick()
                      Assert.That(Window.currentfile.Text, [Is].EqualTo("Help && Support"))
                      ' Timer2 sets the buttons from the history once its tick is due.
                      Threading.Thread.Sleep(50) : Application.DoEvents()
                      Assert.That(Window.backbttn.Enabled Or Window.fwdbttn.Enabled, [Is].False, "no page history under Mono")
                      Window.TabControl2.SelectedTab = Window.TabPage4
                      Assert.That(Window.currentfile.Text, [Is].EqualTo("Contact Us / Feedback"))
                  End Sub)
        Window.TabControl2.SelectedTab = Window.TabPage2
    End Sub

    <Test>
    Public Sub UpdateNoticeIsReachedAtStartAndStaysHidden()
        ' m_Form3 is the field behind My.Forms.Form3. Reading the property would create the form,
        ' while reading the field only shows whether start-up already did.
        Dim notice = GetType(My.MyProject.MyForms).GetField("m_Form3", BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(My.MyProject.Forms)
        Assert.That(notice, [Is].Not.Null, "Form1_Load did not reach Form3")
        Assert.That(DirectCast(notice, Form).Visible, [Is].False)
    End Sub

    <Test>
    Public Sub BuyProductKeyShowsTheInstructionsThenThePurchasePage()
        ' The answers, in turn, press Buy Product Key, OK on the instructions, and Close on the
        ' dialog. shown(1) is therefore the instructions message.
        Dim shown = Answering(Sub() My.MyProject.Forms.Dialog16.ShowDialog(), Click("Buy Product Key"), Click("OK"), Click("Close"))
        Assert.That(shown(1), Does.StartWith("Product Activation Instructions: Activation Instructions:"))
        Assert.That(My.MyProject.Forms.Form4.Visible)
        My.MyProject.Forms.Form4.Close()
        ' Opening the purchase page must not mark the program as activated.
        Assert.That(My.Settings.activate, [Is].False)
    End Sub
End Class
