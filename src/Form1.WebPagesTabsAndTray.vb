' Handles Form1's events for the embedded help and contact web pages, the note tabs' context menu
' and the tray icon's context menu. WebBrowser1 and WebBrowser2 share three handlers that run in
' page-load order: Navigating resets and shows progressbar2, or cancels unless TabPage3 or
' TabPage4 of TabControl2 is selected; Navigated steps the bar; DocumentCompleted steps it and
' hides it. Meanwhile currentfile shows the load status. Tab commands act on TabControl1's
' selected tab, whose Name doubles as a file name under defdir, and they set filedelete to True
' around removing a tab. Read-only mode, top-most mode and My.Settings.backupdata decide which
' menu items the two Opening handlers enable.
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only changes the in-memory setting; the value reaches disk when My.Settings.Save runs, for
    ''' example from savesetting. e.Cancel is never set, so focus always leaves the box.
    ''' </summary>
    Private Sub ziptxtbox_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ziptxtbox.Validating
        Try
            My.Settings.zip = ziptxtbox.Text
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Save writes every setting changed since the last save, not only zip, including read-only
    ''' state, backup data and anything changed elsewhere.
    ''' </summary>
    Private Sub savesetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles savesetting.Click
        Try
            My.Settings.Save()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Last of the three load events. The label text depends on which TabControl2 page is showing.
    ''' The doubled ampersand displays as a single "&amp;" instead of being read as a mnemonic
    ''' marker.
    ''' </summary>
    Private Sub WebBrowser_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser2.DocumentCompleted, WebBrowser1.DocumentCompleted
        Try
            If TabControl2.SelectedTab.Name = "TabPage3" Then
                currentfile.Text = "Help && Support"
                My.Application.DoEvents()
            ElseIf TabControl2.SelectedTab.Name = "TabPage4" Then
                currentfile.Text = "Contact Us / Feedback"
                My.Application.DoEvents()
            End If
            ' The final step is made but the bar is hidden straight away; its value is left as is
            ' because Navigating resets it to 0 before the next load.
            progressbar2.PerformStep()
            My.Application.DoEvents()
            progressbar2.Visible = False
            My.Application.DoEvents()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Middle stage of a load. Navigations from other tabs were already cancelled in Navigating, so
    ''' this status text only follows loads allowed there.
    ''' </summary>
    Private Sub WebBrowser_Navigated(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserNavigatedEventArgs) Handles WebBrowser2.Navigated, WebBrowser1.Navigated
        Try
            currentfile.Text = "Loading..."
            My.Application.DoEvents()
            progressbar2.PerformStep()
            My.Application.DoEvents()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Both visibility branches reset the bar to 0 and make one step; they differ only in whether
    ''' the bar must first be shown. A full page load therefore makes three steps from 0: here, in
    ''' Navigated and in DocumentCompleted.
    ''' </summary>
    Private Sub WebBrowser_Navigating(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserNavigatingEventArgs) Handles WebBrowser2.Navigating, WebBrowser1.Navigating
        Try
            If TabControl2.SelectedTab.Name = "TabPage3" OrElse TabControl2.SelectedTab.Name = "TabPage4" Then
                currentfile.Text = "Looking for web page..."
                My.Application.DoEvents()
                If progressbar2.Visible = False Then
                    progressbar2.Value = 0
                    My.Application.DoEvents()
                    progressbar2.Visible = True
                    My.Application.DoEvents()
                    progressbar2.PerformStep()
                    My.Application.DoEvents()
                ElseIf progressbar2.Visible = True Then
                    progressbar2.Value = 0
                    My.Application.DoEvents()
                    progressbar2.PerformStep()
                    My.Application.DoEvents()
                End If
            Else
                ' Any navigation while neither the help page nor the contact page is showing is
                ' cancelled, so the browsers only load while one of those tabs is selected.
                e.Cancel = True
                My.Application.DoEvents()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' The bar is reset and shown before GoBack so it appears at once. The Navigating handler then
    ''' resets it again and makes the first step. Only WebBrowser1 is driven by these buttons.
    ''' </summary>
    Private Sub backbttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles backbttn.Click
        Try
            progressbar2.Value = 0
            progressbar2.Visible = True
            WebBrowser1.GoBack()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    Private Sub fwdbttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fwdbttn.Click
        Try
            progressbar2.Value = 0
            progressbar2.Visible = True
            WebBrowser1.GoForward()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Stopping may leave DocumentCompleted unraised, so the bar is hidden and reset here, and the
    ''' status text is set directly.
    ''' </summary>
    Private Sub stopbttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stopbttn.Click
        Try
            WebBrowser1.Stop()
            progressbar2.Visible = False
            progressbar2.Value = 0
            currentfile.Text = "Help && Support"
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    Private Sub refreshbttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles refreshbttn.Click
        Try
            WebBrowser1.Refresh()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Decides which tab commands are enabled. On the start page (TabPage1) or in top-most mode,
    ''' all three are disabled. Otherwise, read-only mode (setting and menu check both True) leaves
    ''' only Close, and both False enables all three. If the setting and the check disagree, no
    ''' branch runs and the items keep their previous states.
    ''' </summary>
    Private Sub Tabcontrolctxmenu_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tabcontrolctxmenu.Opening
        Try
            If TabControl1.SelectedTab.Name = "TabPage1" OrElse showtop.Checked = True Then
                renametab.Enabled = False
                removetab.Enabled = False
                closetab.Enabled = False
                Exit Sub
            ElseIf TabControl1.SelectedTab.Name <> "TabPage1" Then
                If showtop.Checked = True Then
                    renametab.Enabled = False
                    removetab.Enabled = False
                    closetab.Enabled = False
                ElseIf showtop.Checked = False Then
                    If My.Settings.read = True AndAlso read.Checked = True Then
                        renametab.Enabled = False
                        removetab.Enabled = False
                        closetab.Enabled = True
                    ElseIf My.Settings.read = False AndAlso read.Checked = False Then
                        renametab.Enabled = True
                        removetab.Enabled = True
                        closetab.Enabled = True
                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    Private Sub renametab_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles renametab.Click
        Try
            Dim file As New FileInfo(defdir & "\" & TabControl1.SelectedTab.Name)
            If Dialog8.ShowDialog() = Windows.Forms.DialogResult.OK Then
                If file.Extension.ToLower() = ".rtf" Then
                    ' RenameFile takes only the new name, not a path, so the file stays in defdir.
                    My.Computer.FileSystem.RenameFile(defdir & "\" & TabControl1.SelectedTab.Name, Dialog8.TextBox1.Text & ".rtf")
                    TabControl1.SelectedTab.Name = Dialog8.TextBox1.Text & ".rtf"
                    TabControl1.SelectedTab.Text = Dialog8.TextBox1.Text
                ElseIf file.Extension.ToLower() = ".txt" Then
                    My.Computer.FileSystem.RenameFile(defdir & "\" & TabControl1.SelectedTab.Name, Dialog8.TextBox1.Text & ".txt")
                    TabControl1.SelectedTab.Name = Dialog8.TextBox1.Text & ".txt"
                    TabControl1.SelectedTab.Text = Dialog8.TextBox1.Text
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error Occoured", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the selected note's file and then its tab, only after the user confirms. filedelete
    ''' is True while the tab is removed and reset afterwards. If the file is missing, nothing is
    ''' deleted or removed, and only a message is shown.
    ''' </summary>
    Private Sub removetab_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles removetab.Click
        Try
            If MessageBox.Show("This will delete the current file. This operation cannot be reversed. Are you sure you want to continue?", "Confirm Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Dim delfile As String = defdir & "\" & TabControl1.SelectedTab.Name
                filedelete = True
                If My.Computer.FileSystem.FileExists(delfile) Then
                    My.Computer.FileSystem.DeleteFile(delfile)
                    ' IndexOfKey looks the page up by its Name, which is the same file name used
                    ' to build delfile.
                    TabControl1.TabPages.RemoveAt(TabControl1.TabPages.IndexOfKey(TabControl1.SelectedTab.Name))
                    ' The Start Page is selected next: Mono selects the next tab without raising
                    ' SelectedIndexChanged, which would leave the editor in the removed page.
                    TabControl1.SelectedIndex = 0
                ElseIf My.Computer.FileSystem.FileExists(delfile) = False Then
                    MessageBox.Show("This file cannot be found under Quick Notes file system.", "File Not Found", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
                filedelete = False
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error Occoured", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' datavalidate holds the RTF as it stood when the note was last loaded or saved, so any
    ''' difference from RichTextBox1.Rtf counts as unsaved changes. With changes, the tab closes
    ''' after saving if both the autosave check and the autosavefile setting are True, or after
    ''' confirmation if both are False. If they disagree, no branch runs and the tab stays open.
    ''' </summary>
    Private Sub closetab_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles closetab.Click
        Try
            If datavalidate <> RichTextBox1.Rtf Then
                If autosave.Checked = True AndAlso My.Settings.autosavefile = True Then
                    ' Saving runs before RemoveAt, while the tab being closed is still the
                    ' selected one.
                    filesave()
                    filedelete = True
                    TabControl1.TabPages.RemoveAt(TabControl1.TabPages.IndexOfKey(TabControl1.SelectedTab.Name))
                    TabControl1.SelectedIndex = 0
                    filedelete = False
                ElseIf autosave.Checked = False AndAlso My.Settings.autosavefile = False Then
                    If MessageBox.Show("Changes made to this document have not been saved." & vbCrLf & " To save the changes, click No and then save the document from the File menu." & vbCrLf & " To continue without saving the changes, click Yes. Do you want to continue without saving the changes?", "Changes Not Saved", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        filedelete = True
                        TabControl1.TabPages.RemoveAt(TabControl1.TabPages.IndexOfKey(TabControl1.SelectedTab.Name))
                        TabControl1.SelectedIndex = 0
                        filedelete = False
                    End If
                End If
            ElseIf datavalidate = RichTextBox1.Rtf Then
                filedelete = True
                TabControl1.TabPages.RemoveAt(TabControl1.TabPages.IndexOfKey(TabControl1.SelectedTab.Name))
                TabControl1.SelectedIndex = 0
                filedelete = False
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error Occoured", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Brings the tray menu in line with the current state each time it opens. Show and Hide mirror
    ''' the form's visibility. Top-most mode disables most items. Otherwise, read-only mode disables
    ''' password change and restore. The backup items need stored backup data and no read-only mode,
    ''' and making a backup also needs a note tab rather than the start page.
    ''' </summary>
    Private Sub notifyctxmenu_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles notifyctxmenu.Opening
        Try
            If Me.Visible = True Then
                showapp.Checked = True
                hideapp.Checked = False
            ElseIf Me.Visible = False Then
                showapp.Checked = False
                hideapp.Checked = True
            End If
            If showtop.Checked = True Then
                read.Enabled = False
                newpass.Enabled = False
                loadback.Enabled = False
                backdata.Enabled = False
                clearbackup.Enabled = False
                donate.Enabled = False
                aboutapp.Enabled = False
                restoredef.Enabled = False
            ElseIf showtop.Checked = False Then
                read.Enabled = True
                newpass.Enabled = True
                aboutapp.Enabled = True
                donate.Enabled = True
                restoredef.Enabled = True
                If My.Settings.read = True AndAlso read.Checked = True Then
                    newpass.Enabled = False
                    restoredef.Enabled = False
                ElseIf My.Settings.read = False AndAlso read.Checked = False Then
                    newpass.Enabled = True
                    restoredef.Enabled = True
                End If
                ' The backup items are enabled only when backup data exists and read-only mode is
                ' off in both the setting and the menu check; mixed states leave them as they
                ' were.
                If My.Settings.backupdata = Nothing OrElse (My.Settings.read = True AndAlso read.Checked = True) Then
                    loadback.Enabled = False
                    clearbackup.Enabled = False
                ElseIf My.Settings.backupdata <> Nothing AndAlso (My.Settings.read = False AndAlso read.Checked = False) Then
                    loadback.Enabled = True
                    clearbackup.Enabled = True
                End If
                If TabControl1.SelectedTab.Name = "TabPage1" OrElse (My.Settings.read = True AndAlso read.Checked = True) Then
                    backdata.Enabled = False
                ElseIf TabControl1.SelectedTab.Name <> "TabPage1" AndAlso (My.Settings.read = False AndAlso read.Checked = False) Then
                    backdata.Enabled = True
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Show and Hide keep their two checks opposite, matching what notifyctxmenu_Opening sets from
    ''' Me.Visible.
    ''' </summary>
    Private Sub showapp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles showapp.Click
        Try
            showapp.Checked = True
            hideapp.Checked = False
            Me.Visible = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    Private Sub hideapp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles hideapp.Click
        Try
            showapp.Checked = False
            hideapp.Checked = True
            Me.Visible = False
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Toggles read-only mode, but only after a password dialog returns OK. With no password set,
    ''' Dialog10 sets one first; otherwise Dialog9 must succeed. Cancelling either dialog changes
    ''' nothing. Turning it on saves the current note (unless the start page is selected), locks the
    ''' editor and blocks drag-and-drop. Turning it off reverses this. The new state is saved to
    ''' settings at once. Both password branches repeat the same toggle, so any change must be made
    ''' in both.
    ''' </summary>
    Private Sub read_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles read.Click
        Try
            If My.Settings.pass = "" Then
                MessageBox.Show("You have not set a password yet.Click OK to set a new password now", "Password Not Set", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                If Dialog10.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    MessageBox.Show("Password Successfully Set", "Password successfully set", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    If read.Checked = True Then
                        read.Checked = False
                        RichTextBox1.ReadOnly = False
                        My.Settings.read = False
                        My.Settings.Save()
                        RichTextBox1.EnableAutoDragDrop = True
                        RichTextBox1.AllowDrop = True
                    ElseIf read.Checked = False Then
                        If My.Settings.alertread = True Then
                            Dialog12.ShowDialog()
                        End If
                        If TabControl1.SelectedTab.Name <> "TabPage1" Then
                            ' The note is written before the editor is locked, so edits made up to
                            ' this point are kept.
                            filesave()
                        End If
                        read.Checked = True
                        RichTextBox1.ReadOnly = True
                        My.Settings.read = True
                        My.Settings.Save()
                        RichTextBox1.EnableAutoDragDrop = False
                        RichTextBox1.AllowDrop = False
                    End If
                End If
            ElseIf My.Settings.pass <> "" Then
                If Dialog9.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    If read.Checked = True Then
                        read.Checked = False
                        RichTextBox1.ReadOnly = False
                        My.Settings.read = False
                        My.Settings.Save()
                        RichTextBox1.EnableAutoDragDrop = True
                        RichTextBox1.AllowDrop = True
                    ElseIf read.Checked = False Then
                        If My.Settings.alertread = True Then
                            Dialog12.ShowDialog()
                        End If
                        If TabControl1.SelectedTab.Name <> "TabPage1" Then
                            filesave()
                        End If
                        read.Checked = True
                        RichTextBox1.ReadOnly = True
                        My.Settings.read = True
                        My.Settings.Save()
                        RichTextBox1.EnableAutoDragDrop = False
                        RichTextBox1.AllowDrop = False
                    End If
                End If
            End If
            Me.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Dialog10 both collects and stores the new password. Me.Focus sits outside the Try, so focus
    ''' returns to the form even after an error.
    ''' </summary>
    Private Sub newpass_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles newpass.Click
        Try
            If Dialog10.ShowDialog() = Windows.Forms.DialogResult.OK Then
                MessageBox.Show("New Password Set Successfully", "New Password Set", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
        Me.Focus()
    End Sub
    Private Sub aboutapp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles aboutapp.Click
        Try
            AboutBox1.ShowDialog()
            Me.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' After Dialog11 confirms, restores the backup into a new tab from createtab and saves it as a
    ''' note file. datavalidate is read back from the control after the RTF is assigned, so closetab
    ''' compares against the control's own form of the text and sees no unsaved change.
    ''' </summary>
    Private Sub loadback_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles loadback.Click
        Try
            If Dialog11.ShowDialog() = Windows.Forms.DialogResult.OK Then
                createtab()
                RichTextBox1.Rtf = CStr(My.Settings.backupdata)
                datavalidate = Nothing
                datavalidate = RichTextBox1.Rtf
                filesave()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
        Me.Focus()
    End Sub
    Private Sub backdata_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles backdata.Click
        Try
            ' Text.Length checks for visible text, while the stored value is the full RTF, so
            ' formatting is kept. There is a single backup slot, and each backup replaces the
            ' previous one before the settings are saved.
            If RichTextBox1.Text.Length > 0 Then
                My.Settings.backupdata = Nothing
                My.Settings.backupdata = RichTextBox1.Rtf
                My.Settings.Save()
            ElseIf RichTextBox1.Text.Length = 0 Then
                MessageBox.Show("No data available for backup. Make sure the document is not blank and try again.", "No Data Available", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Clearing only changes the in-memory setting; it reaches disk at the next My.Settings.Save,
    ''' such as savesetting or a read-only toggle.
    ''' </summary>
    Private Sub clearbackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clearbackup.Click
        Try
            If My.Settings.backupdata <> Nothing Then
                If MessageBox.Show("This operation cannot be reversed. Do you want to proceed ?", "Confirm to Proceed", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    My.Settings.backupdata = Nothing
                End If
            ElseIf My.Settings.backupdata = Nothing Then
                MessageBox.Show("Backed-up data not found.", "Backed-up Data Not Found", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
            Me.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Toggles keeping the window above others. When alerttop is set, Dialog3 is shown before the
    ''' mode turns on. While showtop is checked, both Opening handlers disable most menu items.
    ''' </summary>
    Private Sub showtop_Click(sender As Object, e As EventArgs) Handles showtop.Click
        Try
            If showtop.Checked = True Then
                showtop.Checked = False
                Me.TopMost = False
            ElseIf showtop.Checked = False Then
                If My.Settings.alerttop = True Then
                    Dialog3.ShowDialog()
                End If
                showtop.Checked = True
                Me.TopMost = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Show opens Form2 without blocking, so the main form stays usable while it is open.
    ''' </summary>
    Private Sub donate_Click(sender As Object, e As EventArgs) Handles donate.Click
        Try
            Form2.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

End Class
