''' <summary>The tray menu.</summary>
<TestFixture>
Public Class TrayTests

    <OneTimeSetUp>
    Public Sub Start()
        StartProgram(Click("No"))
    End Sub

    <SetUp>
    Public Sub AutoSaveOn()
        ' Auto Save is turned on before each test, so restarts and note switches aren't held up by
        ' a question about unsaved changes.
        If Not Window.autosave.Checked Then Window.autosave.PerformClick()
    End Sub

    ''' <summary>Opens and closes the tray menu, so that its Opening handler sets its items.</summary>
    Private Shared Sub TrayOpened()
        ' Showing the menu raises its Opening handler, which sets each item's Checked and Enabled.
        ' The menu is closed straight away.
        Window.notifyctxmenu.Show(Point.Empty)
        Window.notifyctxmenu.Close()
    End Sub

    ''' <summary>Chooses an item of the tray menu, as the menu sets it when it opens.</summary>
    Private Shared Function Chosen(ByVal item As ToolStripMenuItem) As Action
        ' An Action is returned so it can be passed to Answering as the step that brings up
        ' windows. The menu opens first, so the item is in the state the user would find it.
        Return Sub()
                   TrayOpened()
                   item.PerformClick()
               End Sub
    End Function

    Private Shared Function Password(ByVal first As String, ByVal again As String) As Action(Of Form)
        ' TextBox1 takes the password and TextBox2 its repeat.
        Return Fill(Of Dialog10)(Sub(d)
                                     d.TextBox1.Text = first
                                     d.TextBox2.Text = again
                                 End Sub)
    End Function

    <Test>
    Public Sub ShowAndHideTheWindowAndTheMenuFollowsIt()
        Window.hideapp.PerformClick()
        Assert.That(Window.Visible, [Is].False)
        ' showapp is checked against the window's actual state, so the assertion below shows that
        ' opening the menu corrects it.
        Window.showapp.Checked = True
        TrayOpened()
        Assert.That(Window.hideapp.Checked And Not Window.showapp.Checked)
        Window.showapp.PerformClick()
        Assert.That(Window.Visible)
        TrayOpened()
        Assert.That(Window.showapp.Checked And Not Window.hideapp.Checked)
    End Sub

    <Test>
    Public Sub ReadOnlyModeNeedsAPasswordAndOutlivesARestart()
        My.Settings.pass = ""
        NewNote("Guarded")
        Window.RichTextBox1.Text = "saved on entering"
        ' With no password stored, choosing read-only first asks for a new one. The answers press
        ' OK, fill Dialog10, and OK the confirmation, then the last OK answers Dialog12.
        Dim shown = Answering(Chosen(Window.read), Click("OK"), Password("secret", "secret"), Click("OK"), Click("OK"))
        Assert.That(shown, [Is].EqualTo({"Password Not Set: You have not set a password yet.Click OK to set a new password now", "Dialog10", "Password successfully set: Password Successfully Set", "Dialog12"}))
        ' Entering read-only saves the note to its file first.
        Assert.That(File.ReadAllText(Notes & "/Guarded.rtf"), Does.Contain("saved on entering"))
        Assert.That(Window.RichTextBox1.ReadOnly And Window.read.Checked)
        Opened(Window.filemenu)
        Opened(Window.insertmenu)
        Assert.That(Window.newfile.Enabled Or Window.insertimg.Enabled, [Is].False)

        Restart()
        Assert.That(Window.RichTextBox1.ReadOnly And Window.read.Checked And My.Settings.read)
        ' The wrong password gives an error, and Cancel leaves read-only on.
        shown = Answering(Chosen(Window.read), Fill(Of Dialog9)(Sub(d) d.TextBox1.Text = "wrong"), Click("OK"), Click("Cancel"))
        Assert.That(shown(1), [Is].EqualTo("Incorrect Password: The password you entered is incorrect."))
        Assert.That(Window.RichTextBox1.ReadOnly)
        Answering(Chosen(Window.read), Fill(Of Dialog9)(Sub(d) d.TextBox1.Text = "secret"))
        ' The right password turns the mode, the menu check and the stored setting all off.
        Assert.That(Window.RichTextBox1.ReadOnly Or Window.read.Checked Or My.Settings.read, [Is].False)
    End Sub

    <Test>
    Public Sub SetNewPasswordRefusesAnEmptyOrMismatchedEntry()
        My.Settings.pass = "old"
        Dim shown = Answering(Chosen(Window.newpass), Password("", ""), Click("OK"), Password("one", "two"), Click("OK"), Click("Cancel"))
        ' The Dialog10 entries are filtered out, leaving only the two refusals. Cancel then leaves
        ' the old password in place.
        Assert.That(shown.Where(Function(window) window <> "Dialog10"), [Is].EqualTo({"Invalid Entry: Please enter a password", "Invalid Entry: The passwords do not match. Please try again."}))
        Assert.That(My.Settings.pass, [Is].EqualTo("old"))
        shown = Answering(Chosen(Window.newpass), Password("new", "new"), Click("OK"))
        Assert.That(shown(1), [Is].EqualTo("New Password Set: New Password Set Successfully"))
        Assert.That(My.Settings.pass, [Is].EqualTo("new"))
    End Sub

    <Test>
    Public Sub BackupKeepsTheNoteThroughARestartAndLoadsItUnderANewName()
        NewNote("Blank")
        ' An empty note gives the "no data" message instead of a backup.
        Assert.That(Answering(Chosen(Window.backdata), Click("OK")).Single(), Does.StartWith("No Data Available: No data available for backup."))
        NewNote("Source")
        Window.RichTextBox1.Text = "precious words"
        Chosen(Window.backdata)()
        Restart()
        ' The backup lives in My.Settings, so it outlives the restart.
        Assert.That(CStr(My.Settings.backupdata), Does.Contain("precious words"))
        Dim shown = Answering(Chosen(Window.loadback),
            Fill(Of Dialog11)(Sub(d) d.TextBox1.Text = "Source"), Click("OK"),
            Fill(Of Dialog11)(Sub(d) d.TextBox1.Text = "Restored"))
        ' "Source" is refused because that note's file exists. The second name is taken, opened in
        ' a new tab and saved.
        Assert.That(shown(1), [Is].EqualTo("File Exists: This file already exists. Please provide another filename."))
        Assert.That(Window.TabControl1.SelectedTab.Text, [Is].EqualTo("Restored"))
        Assert.That(Window.RichTextBox1.Text, Does.Contain("precious words"))
        Assert.That(File.ReadAllText(Notes & "/Restored.rtf"), Does.Contain("precious words"))
    End Sub

    <Test>
    Public Sub RemoveBackupAsksThenEmptiesTheSlot()
        My.Settings.backupdata = "{\rtf1 kept}"
        Answering(Chosen(Window.clearbackup), Click("Yes"))
        ' Answering Yes sets the setting to Nothing.
        Assert.That(My.Settings.backupdata, [Is].Null)
        ' The item is still on from the menu's last opening; opened again, the menu turns it off.
        Assert.That(Answering(Sub() Window.clearbackup.PerformClick(), Click("OK")), [Is].EqualTo({"Backed-up Data Not Found: Backed-up data not found."}))
        TrayOpened()
        ' With no backup, opening the menu turns both items off.
        Assert.That(Window.clearbackup.Enabled Or Window.loadback.Enabled, [Is].False)
    End Sub

    <Test>
    Public Sub DisplayOnTopTurnsTheDialogItemsOffUntilChosenAgain()
        ' With alerttop set, turning on top shows Dialog3 first. Ticking its box before OK clears
        ' alerttop.
        My.Settings.alerttop = True
        Dim shown = Answering(Sub() Window.showtop.PerformClick(), Sub(d)
                                                                        DirectCast(d, Dialog3).CheckBox1.Checked = True
                                                                        Press(d, "OK")
                                                                    End Sub)
        Assert.That(shown, [Is].EqualTo({"Dialog3"}))
        Assert.That(Window.TopMost And Window.showtop.Checked)
        Assert.That(My.Settings.alerttop, [Is].False)
        TrayOpened()
        ' While on top, opening the tray menu turns off all eight dialog items.
        Assert.That({Window.read.Enabled, Window.newpass.Enabled, Window.loadback.Enabled, Window.backdata.Enabled, Window.clearbackup.Enabled, Window.donate.Enabled, Window.aboutapp.Enabled, Window.restoredef.Enabled}, Has.All.False)
        Window.showtop.PerformClick()
        Assert.That(Window.TopMost, [Is].False)
        ' This third click turns on top back on with no answers given, because alerttop is now
        ' off. The last click turns it off again for later tests.
        Answering(Sub() Window.showtop.PerformClick())
        Assert.That(Window.TopMost, "on again, with no notice")
        Window.showtop.PerformClick()
    End Sub

    <Test>
    Public Sub RestoreDefaultsKeepsTheLaunchCountAndActivation()
        Window.wordwrap.Checked = False
        My.Settings.hcolor = Color.Lime
        Dim launches = My.Settings.launchno
        ' Restore Defaults must reset wordwrap and hcolor while leaving launchno and activate as
        ' they were.
        Answering(Chosen(Window.restoredef), Click("Yes"))
        Assert.That(My.Settings.wordwrap And Window.wordwrap.Checked)
        Assert.That(My.Settings.hcolor.ToArgb(), [Is].EqualTo(Color.Yellow.ToArgb()))
        ' The launch count is compared with the value read before the restore.
        Assert.That(My.Settings.launchno, [Is].EqualTo(launches))
        Assert.That(My.Settings.activate, [Is].False)
    End Sub

    <Test>
    Public Sub AboutShowsTheProgramNameAndVersion()
        Dim labels As String() = {}
        Answering(Chosen(Window.aboutapp), Sub(d)
                                                            Dim about = DirectCast(d, AboutBox1)
                                                            ' The labels are read while the about box is open,
                                                            ' before OK closes it.
                                                            labels = {about.LabelProductName.Text, about.LabelVersion.Text, about.LabelCompanyName.Text}
                                                            Press(d, "OK")
                                                        End Sub)
        Assert.That(labels, [Is].EqualTo({"Quick Notes", "Version 1.0.0.0", "SydaVan"}))
    End Sub

    <Test>
    Public Sub DonateOpensTheDonationPage()
        Chosen(Window.donate)()
        Dim page = My.MyProject.Forms.Form2
        Assert.That(page.Visible)
        ' Mono's WebBrowser has no engine and keeps no Url: the address is the one its designer reads.
        Assert.That(New ComponentModel.ComponentResourceManager(GetType(Form2)).GetString("WebBrowser1.Url"), [Is].EqualTo("http://www.vendor.example/donate.aspx"))
        ' The page is closed so it isn't left open for later tests.
        page.Close()
    End Sub
End Class
