Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Drawing.Imaging
Imports RichTextBoxPrintCtrl

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets every user setting to its defaults after a Yes confirmation, but keeps activate and
    ''' launchno by reading them before Reset and writing them back afterwards.
    ''' </summary>
    Private Sub restoredef_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles restoredef.Click
        Try
            If MessageBox.Show("This will restore all application settings to their default values. Are you sure you want to continue?", "Confirm Action", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                ' These are captured first because Reset discards the saved values.
                Dim activated As Boolean = My.Settings.activate
                Dim lno As Integer = My.Settings.launchno
                My.Settings.Reset()
                My.Settings.activate = activated
                My.Settings.launchno = lno
                ' Refreshes the option checkboxes and the default font and colour boxes from the
                ' now-default settings so the controls match what was reset.
                loadfiles.Checked = My.Settings.loadfiles
                accepttab.Checked = My.Settings.accepttab
                dragdropitem.Checked = My.Settings.dragdrop
                wordwrap.Checked = My.Settings.wordwrap
                detecturl.Checked = My.Settings.detecturl
                controlboxchk.Checked = My.Settings.controlbox
                deffonttxtbox.Text = "Font Name: " & My.Settings.deffont.Name & "  , Font Size: " & My.Settings.deffont.Size
                defforecolortxtbox.Text = My.Settings.defforecolor.Name
                ' The contact fields are written back from the textboxes, which still hold the
                ' values from before the reset, so Reset does not leave them blank.
                My.Settings.name = nametxtbox.Text
                My.Settings.email = emailtxtbox.Text
                My.Settings.homephone = homephtxtbox.Text
                My.Settings.workphone = workphtxtbox.Text
                My.Settings.cellphone = cellphtxtbox.Text
                My.Settings.street = streettxtbox.Text
                My.Settings.city = citytxtbox.Text
                My.Settings.state = statetxtbox.Text
                My.Settings.country = countrytxtbox.Text
                My.Settings.zip = ziptxtbox.Text
                ' Autosave ends up off in both the setting and its checkbox, whatever its default
                ' is.
                My.Settings.autosavefile = False
                autosave.Checked = False
                My.Settings.autosavefile = False
                autosave.Checked = False
                ' Persists the result; without Save the reset values would last only for this
                ' session.
                My.Settings.Save()
            End If
            ' Runs whether or not the user confirmed.
            Me.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Decides which context menu items are usable each time the menu opens, based on the read
    ''' setting and checkbox, the text and selection, the selected tab's name and showtop.
    ''' </summary>
    Private Sub rtfctxmenu_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles rtfctxmenu.Opening
        Try
            ' In read mode all editing items are disabled.
            If My.Settings.read = True Then
                cuts2.Enabled = False
                copys2.Enabled = False
                pastes2.Enabled = False
                clears2.Enabled = False
                selects2.Enabled = False
            ElseIf My.Settings.read = False AndAlso read.Checked = False Then
                pastes2.Enabled = True
                If RichTextBox1.Text.Length = 0 Then
                    selects2.Enabled = False
                ElseIf RichTextBox1.Text.Length > 0 Then
                    selects2.Enabled = True
                End If
                ' Cut, copy and clear need a selection, while paste stays enabled even with
                ' nothing selected.
                If RichTextBox1.SelectionLength = 0 Then
                    clears2.Enabled = False
                    cuts2.Enabled = False
                    copys2.Enabled = False
                ElseIf RichTextBox1.SelectionLength > 0 Then
                    clears2.Enabled = True
                    cuts2.Enabled = True
                    copys2.Enabled = True
                End If
            End If
            ' Font and paragraph items are offered only for a tab name containing ".rtf" with
            ' showtop unchecked; for example, "notes.txt" disables them, and a name with neither
            ' extension leaves them as they were.
            If TabControl1.SelectedTab.Name.Contains(".txt") OrElse showtop.Checked = True Then
                txtfont2.Enabled = False
                txtparagraph2.Enabled = False
            ElseIf TabControl1.SelectedTab.Name.Contains(".rtf") AndAlso showtop.Checked = False Then
                txtfont2.Enabled = True
                txtparagraph2.Enabled = True
            End If
            ' Find and find-replace need some text and showtop unchecked; the Exit Sub just ends
            ' early, since nothing follows.
            If showtop.Checked = True OrElse RichTextBox1.Text.Length = 0 Then
                txtfind2.Enabled = False
                txtfind2.Enabled = False
                findreplace2.Enabled = False
                Exit Sub
            ElseIf showtop.Checked = False AndAlso RichTextBox1.Text.Length > 0 Then
                txtfind2.Enabled = True
                txtfind2.Enabled = True
                findreplace2.Enabled = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try
    End Sub

End Class
