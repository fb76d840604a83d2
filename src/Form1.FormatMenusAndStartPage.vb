' Handles the main editor form's menu-opening, menu-click, tab-switching and settings-page events,
' all working on the single shared RichTextBox1. Each DropDownOpening handler enables or disables
' menu items from three things: the selected tab's Name (".txt" or ".rtf"), the showtop and read
' check states, and My.Settings.read. The click handlers then apply fonts, highlight colours,
' paragraph indents and images to the current selection. When the user switches tabs, Deselecting
' first offers to save the outgoing document by comparing datavalidate with the current Rtf.
' SelectedIndexChanged then moves RichTextBox1 into the new page and loads, or creates, the file
' named by that tab under defdir. Settings check boxes and buttons write to My.Settings and call
' Save at once, while the user-information text boxes only assign their value.
Option Explicit On
Imports System.IO.File
Imports System.IO.Path
Imports Microsoft.Win32
Imports System.Net.Mail
Imports System.Drawing.Color
Imports System.Security.Cryptography

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Clears the system clipboard. The confirmation box appears only when neither showtop nor read
    ''' is checked, so in those modes the clear happens silently.
    ''' </summary>
    Private Sub ClearClipboardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearClipboardToolStripMenuItem.Click
        Try : My.Computer.Clipboard.Clear()
            If showtop.Checked = False And read.Checked = False Then
                MessageBox.Show("Clipboard successfully cleared", "Clipboard cleared", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception : MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Error) : End Try
    End Sub


    ''' <summary>
    ''' Sets the Format menu's items each time it opens. A tab named "notes.txt" disables font,
    ''' paragraph, highlighter and highlight colour. An ".rtf" tab with showtop unchecked enables
    ''' all four. A tab whose Name contains neither extension, with showtop unchecked, changes
    ''' nothing, so the items keep their last state.
    ''' </summary>
    Private Sub FormatMenu_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles formatmenu.DropDownOpening
        Try
            ' The ".txt" test runs before the ".rtf" branch, so a Name containing both, such as
            ' "a.txt.rtf", is treated as plain text.
            If (TabControl1.SelectedTab.Name.ToLower().Contains(".txt") Or showtop.Checked = True) Then
                txtfont.Enabled = False : txtparagraph.Enabled = False
                If Me.TabControl1.SelectedTab.Name.ToLower().Contains(".txt") Then
                    highlighter.Enabled = False
                    highlightcolor.Enabled = False
                ElseIf showtop.Checked = True Then
                    ' With showtop checked on a tab that is not ".txt", highlighting stays
                    ' available, but picking a new highlight colour does not.
                    highlighter.Enabled = True
                    highlightcolor.Enabled = False
                End If
            ElseIf TabControl1.SelectedTab.Name.ToLower().Contains(".rtf") Then
                If showtop.Checked = True Then
                    txtfont.Enabled = False
                    highlighter.Enabled = True
                    highlightcolor.Enabled = False
                    txtparagraph.Enabled = False
                ElseIf showtop.Checked = False Then
                    ' Reached for an ".rtf" tab with showtop unchecked: every formatting item is
                    ' enabled.
                    txtfont.Enabled = True
                    highlighter.Enabled = True
                    highlightcolor.Enabled = True
                    txtparagraph.Enabled = True
                End If
            End If
        Catch ex As Exception : MessageBox.Show(ex.Message, "Error Occoured", MessageBoxButtons.OK, MessageBoxIcon.Error) : End Try
    End Sub

    ''' <summary>
    ''' Shared by txtfont and txtfont2. The chosen font and colour apply only to the current
    ''' selection, or to the caret position if nothing is selected. Cancelling the dialog leaves the
    ''' selection untouched.
    ''' </summary>
    Private Sub txtfont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtfont.Click, txtfont2.Click
        Try
            If FontDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                RichTextBox1.SelectionFont = FontDialog1.Font : RichTextBox1.SelectionColor = FontDialog1.Color
            End If
        Catch ex As Exception : MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Error) : End Try
    End Sub

    Private Sub highlighter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles highlighter.Click
        Try
            ' The ElseIf is evaluated only when the first test fails, so the check is flipped
            ' exactly once per click. Turning the highlighter off only clears the check mark;
            ' backgrounds already applied stay as they are.
            If highlighter.Checked = True Then : highlighter.Checked = False : ElseIf highlighter.Checked = False Then
                ' Turning the highlighter on paints the selection with the persisted colour in
                ' My.Settings.hcolor.
                highlighter.Checked = True : RichTextBox1.SelectionBackColor = My.Settings.hcolor : End If
        Catch ex As Exception : MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Error) : End Try
    End Sub

    Private Sub ColorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles highlightcolor.Click
        ' The dialog opens on the saved highlight colour. On OK, the colour is stored, applied to
        ' the selection and persisted, so the highlighter menu item uses it from then on.
        Try : ColorDialog1.Color = My.Settings.hcolor
            If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                My.Settings.hcolor = ColorDialog1.Color : RichTextBox1.SelectionBackColor = ColorDialog1.Color : My.Settings.Save() : End If
        Catch ex As Exception : MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Error) : End Try
    End Sub

    Private Sub ParagraphToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtparagraph.Click, txtparagraph2.Click
        Try
            ' Dialog4 returns nothing directly; this handler reads the indents and alignment back
            ' from My.Settings once Dialog4 closes with OK. So the values applied are whatever is
            ' in ileft, iright, fline and align at that moment.
            If Dialog4.ShowDialog = Windows.Forms.DialogResult.OK Then
                RichTextBox1.SelectionIndent = My.Settings.ileft : RichTextBox1.SelectionRightIndent = My.Settings.iright
                ' fline is applied as the hanging indent, and align is assigned straight to
                ' SelectionAlignment.
                RichTextBox1.SelectionHangingIndent = My.Settings.fline : RichTextBox1.SelectionAlignment = My.Settings.align : End If
        Catch ex As Exception : MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Error) : End Try
    End Sub
    Private Sub txtfind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtfind.Click, txtfind2.Click
        ' Dialog15, the find dialog, is shown modeless with this form as Owner, so it stays above
        ' the editor while the user keeps editing. The same conditions gate the menu items in
        ' findmenu_DropDownOpening.
        Try : If showtop.Checked = False And RichTextBox1.Text.Length > 0 Then : Dialog15.Owner = Me : Dialog15.Visible = True : End If
        Catch ex As Exception : MessageBox.Show(ex.Message, "Error Occoured", MessageBoxButtons.OK, MessageBoxIcon.Warning) : End Try
    End Sub
    Private Sub findmenu_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles findmenu.DropDownOpening
        ' An empty document (Text.Length 0) or showtop being checked disables both find items.
        ' Otherwise both are enabled, matching the conditions txtfind_Click and findreplace_Click
        ' check before showing Dialog15.
        Try : If showtop.Checked = True Or RichTextBox1.Text.Length = 0 Then
                txtfind.Enabled = False : findreplace.Enabled = False : ElseIf showtop.Checked = False And RichTextBox1.Text.Length > 0 Then : txtfind.Enabled = True : findreplace.Enabled = True : End If
        Catch ex As Exception : MessageBox.Show(ex.Message, "Error Occoured", MessageBoxButtons.OK, MessageBoxIcon.Warning) : End Try
    End Sub
    Private Sub findreplace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles findreplace.Click, findreplace2.Click
        ' Opens the same Dialog15 as txtfind_Click under the same conditions, but without a Try
        ' block.
        If showtop.Checked = False And RichTextBox1.Text.Length > 0 Then : Dialog15.Owner = Me : Dialog15.Visible = True : End If
    End Sub

    Private Sub insertmenu_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles insertmenu.DropDownOpening
        ' Image insertion is enabled only for an ".rtf" tab with showtop unchecked and
        ' My.Settings.read False. A tab matching neither extension, with both flags off, leaves
        ' the item's last state unchanged.
        Try : If Me.TabControl1.SelectedTab.Name.ToLower().Contains(".rtf") And showtop.Checked = False And My.Settings.read = False Then
                insertimg.Enabled = True
            ElseIf TabControl1.SelectedTab.Name.ToLower().Contains(".txt") Or showtop.Checked = True Or My.Settings.read = True Then
                insertimg.Enabled = False : End If
        Catch ex As Exception : MessageBox.Show(ex.Message, "Error Occoured", MessageBoxButtons.OK, MessageBoxIcon.Warning) : End Try
    End Sub

    Private Sub ImageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles insertimg.Click
        Try
            ' Inserts a picture by way of the clipboard. First the current clipboard data object
            ' is captured. Then the image file is placed on the clipboard, pasted at the caret in
            ' Bitmap format, and the clipboard is cleared. Finally the captured object is put
            ' back, so the user's earlier clipboard contents survive the insert.
            If OpenFileDialog2.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim bmp As Image = Image.FromFile(OpenFileDialog2.FileName) : Dim clpdata = My.Computer.Clipboard.GetDataObject()
                Dim bitmapFormat As DataFormats.Format = DataFormats.GetFormat(DataFormats.Bitmap) : My.Computer.Clipboard.Clear()
                ' The Image from FromFile holds the file open until it is disposed, which happens
                ' right after the paste. If Paste throws, the Catch shows the message and the
                ' earlier clipboard contents are not restored.
                My.Computer.Clipboard.SetImage(bmp) : RichTextBox1.Paste(bitmapFormat) : My.Computer.Clipboard.Clear() : bmp.Dispose()
                My.Computer.Clipboard.SetDataObject(clpdata) : End If
        Catch ex As Exception : MessageBox.Show(ex.Message, "Error Occoured", MessageBoxButtons.OK, MessageBoxIcon.Warning) : End Try
    End Sub

    ''' <summary>
    ''' Runs before the outgoing tab loses selection. It does nothing while filedelete is True, and
    ''' it ignores the start page, TabPage1. The outgoing tab's Name is treated as a file name under
    ''' defdir.
    ''' </summary>
    Private Sub TabControl1_Deselecting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TabControlCancelEventArgs) Handles TabControl1.Deselecting
        Try
            If filedelete = False Then
                If Me.TabControl1.SelectedTab.Name = "TabPage1" Then
                ElseIf Me.TabControl1.SelectedTab.Name <> "TabPage1" Then
                    If My.Computer.FileSystem.FileExists(defdir & "\" & Me.TabControl1.SelectedTab.Name) Then
                        ' datavalidate holds the Rtf as it was last loaded or saved; any
                        ' difference counts as unsaved changes. The document is saved silently
                        ' only when the autosave item and My.Settings.autosavefile are both True,
                        ' and the user is asked only when both are False. If the two disagree,
                        ' neither branch runs and nothing is saved.
                        If datavalidate <> RichTextBox1.Rtf Then : If autosave.Checked = True And My.Settings.autosavefile = True Then : filesave()
                            ElseIf autosave.Checked = False And My.Settings.autosavefile = False Then
                                If MessageBox.Show("Changes made to this document have not been saved. Do you want to save changes before proceeding ? ", "Changes not saved", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then : filesave() : End If : End If : End If
                    ElseIf Not My.Computer.FileSystem.FileExists(defdir & "\" & Me.TabControl1.SelectedTab.Name) Then : filesave() : End If : End If : End If
        Catch ex As Exception : MessageBox.Show(ex.Message, "Error Occoured", MessageBoxButtons.OK, MessageBoxIcon.Warning) : End Try
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        Try
            ' The selected tab's Name doubles as the document's file name inside defdir.
            Dim filename = defdir & "\" & Me.TabControl1.SelectedTab.Name
            If Me.TabControl1.SelectedTab.Name = "TabPage1" Then
                ' On the start page there is no document, so the Edit, Format, Find and Insert
                ' menus are all disabled.
                editmenu.Enabled = False : formatmenu.Enabled = False : findmenu.Enabled = False : insertmenu.Enabled = False
            ElseIf Me.TabControl1.SelectedTab.Name <> "TabPage1" Then
                editmenu.Enabled = True : insertmenu.Enabled = True : formatmenu.Enabled = True : findmenu.Enabled = True
                    ' fileopened True means a file was just opened into this tab. The flag is
                    ' reset, and newfilename is loaded without reparenting RichTextBox1.
                    If fileopened = False Then
                        If My.Computer.FileSystem.FileExists(filename) Then : loadfile("") : RichTextBox1.Parent = TabControl1.SelectedTab
                    ElseIf Not My.Computer.FileSystem.FileExists(filename) Then : RichTextBox1.Parent = TabControl1.SelectedTab : filesave() : loadfile("")  : End If
                ElseIf fileopened = True Then : fileopened = False : loadfile(newfilename) : End If : End If
        Catch ex As Exception : MessageBox.Show(ex.Message, "Error Occoured", MessageBoxButtons.OK, MessageBoxIcon.Warning) : End Try
    End Sub

    Private Sub TabPage1_Enter_TabControl2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage1.Enter, TabControl2.SelectedIndexChanged
        ' Runs on entering the start page and on each change of its inner tabs. Timer2 is enabled
        ' here and disabled again in TabPage1_Leave, so it runs only while the start page is
        ' active.
        Try : Timer2.Enabled = True
            If Me.TabControl2.SelectedTab.Name = "TabPage2" Then : progressbar2.Visible = False
                currentfile.Text = "User Information && Application Settings"
                ElseIf Me.TabControl2.SelectedTab.Name = "TabPage3" Then
                    Try : progressbar2.Visible = False : currentfile.Text = "Help && Support"
                        ' If WebBrowser1 has never navigated, Url is Nothing, and reading
                        ' AbsoluteUri throws the NullReferenceException caught below. So the help
                        ' page is requested only the first time the Help tab is shown.
                        If WebBrowser1.Url.AbsoluteUri = "about:blank" Then
                        End If
                    Catch ex As NullReferenceException
                        WebBrowser1.Navigate("http://support.example/index") : End Try
                    ElseIf Me.TabControl2.SelectedTab.Name = "TabPage4" Then
                        progressbar2.Visible = False : currentfile.Text = TabControl2.SelectedTab.Text
                        ' The contact page is requested again every time TabPage4 is selected.
                        WebBrowser2.Navigate("http://www.vendor.example/contact.aspx")
            End If
        Catch ex As Exception : MessageBox.Show(ex.Message, "Error Occoured", MessageBoxButtons.OK, MessageBoxIcon.Warning) : End Try
    End Sub
    Private Sub TabPage1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage1.Leave
        Try : Timer2.Enabled = False : Catch ex As Exception : MessageBox.Show(ex.Message, "Error Occoured", MessageBoxButtons.OK, MessageBoxIcon.Warning) : End Try
    End Sub
    Private Sub deffont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles deffontbttn.Click
        Try
            If FontDialog2.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The chosen font becomes the default for the whole box, not just the selection.
                ' It is persisted, and shown in the form "Font Name: X  , Font Size: 12".
                RichTextBox1.Font = FontDialog2.Font : My.Settings.deffont = FontDialog2.Font : deffonttxtbox.Text = "Font Name: " & FontDialog2.Font.Name & "  , Font Size: " & FontDialog2.Font.Size : My.Settings.Save() : End If
        Catch ex As Exception : MessageBox.Show(ex.Message, "Error Occoured", MessageBoxButtons.OK, MessageBoxIcon.Warning) : End Try
    End Sub

    Private Sub defforecolor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles defforecolorbttn.Click
        Try
            ' ColorDialog1 is shared with the highlight-colour handler and is not preset here. It
            ' therefore opens on whichever colour was last picked in either handler.
            If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                RichTextBox1.ForeColor = ColorDialog1.Color : My.Settings.defforecolor = ColorDialog1.Color
                defforecolortxtbox.Text = ColorDialog1.Color.Name : My.Settings.Save() : End If
        Catch ex As Exception : MessageBox.Show(ex.Message, "Error Occoured", MessageBoxButtons.OK, MessageBoxIcon.Warning) : End Try
    End Sub

    Private Sub loadfiles_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles loadfiles.CheckedChanged
        Try
            ' Only persists the choice; nothing in this file reads My.Settings.loadfiles.
            ' CheckedChanged also fires when code sets Checked, so restoring these boxes from
            ' settings writes the same values back.
            If loadfiles.Checked = True Then : My.Settings.loadfiles = True : My.Settings.Save()
                ElseIf loadfiles.Checked = False Then : My.Settings.loadfiles = False : My.Settings.Save() : End If
        Catch ex As Exception : MessageBox.Show(ex.Message, "Error Occoured", MessageBoxButtons.OK, MessageBoxIcon.Warning) : End Try
    End Sub

    Private Sub accepttab_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles accepttab.CheckedChanged
        Try
            ' Keeps RichTextBox1.AcceptsTab and the stored setting in step with the check box, so
            ' Tab inserts a tab character only while it is checked.
            If accepttab.Checked = True Then : RichTextBox1.AcceptsTab = True : My.Settings.accepttab = True : My.Settings.Save()
                ElseIf accepttab.Checked = False Then : RichTextBox1.AcceptsTab = False : My.Settings.accepttab = False : My.Settings.Save() : End If
        Catch ex As Exception : MessageBox.Show(ex.Message, "Error Occoured", MessageBoxButtons.OK, MessageBoxIcon.Warning) : End Try
    End Sub

    Private Sub dragdropitem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dragdropitem.CheckedChanged
        Try
            ' Turns AllowDrop and automatic drag-and-drop on or off together, keeping both in line
            ' with the saved dragdrop setting.
            If dragdropitem.Checked = True Then : RichTextBox1.EnableAutoDragDrop = True : RichTextBox1.AllowDrop = True : My.Settings.dragdrop = True : My.Settings.Save()
                ElseIf dragdropitem.Checked = False Then : RichTextBox1.EnableAutoDragDrop = False : RichTextBox1.AllowDrop = False : My.Settings.dragdrop = False : My.Settings.Save() : End If
        Catch ex As Exception : MessageBox.Show(ex.Message, "Error Occoured", MessageBoxButtons.OK, MessageBoxIcon.Warning) : End Try
    End Sub

    Private Sub wordwrap_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wordwrap.CheckedChanged
        Try
            ' Applies word wrap to RichTextBox1 immediately and persists it, so the same choice is
            ' used from then on.
            If wordwrap.Checked = True Then : RichTextBox1.WordWrap = True : My.Settings.wordwrap = True : My.Settings.Save()
                ElseIf wordwrap.Checked = False Then : RichTextBox1.WordWrap = False : My.Settings.wordwrap = False : My.Settings.Save() : End If
        Catch ex As Exception : MessageBox.Show(ex.Message, "Error Occoured", MessageBoxButtons.OK, MessageBoxIcon.Warning) : End Try
    End Sub

    Private Sub detecturl_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles detecturl.CheckedChanged
        Try
            ' Applies URL detection to RichTextBox1 immediately and persists it, so the same
            ' choice is used from then on.
            If detecturl.Checked = True Then : RichTextBox1.DetectUrls = True : My.Settings.detecturl = True : My.Settings.Save()
                ElseIf detecturl.Checked = False Then : RichTextBox1.DetectUrls = False : My.Settings.detecturl = False : My.Settings.Save() : End If
        Catch ex As Exception : MessageBox.Show(ex.Message, "Error Occoured", MessageBoxButtons.OK, MessageBoxIcon.Warning) : End Try
    End Sub

    Private Sub controlbox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles controlboxchk.CheckedChanged
        Try
            ' The title-bar control box and the taskbar entry are switched together; unchecking
            ' hides both.
            If controlboxchk.Checked = True Then : ControlBox = True : My.Settings.controlbox = True : My.Settings.Save() : ShowInTaskbar = True
            ElseIf controlboxchk.Checked = False Then : ControlBox = False : My.Settings.controlbox = False : My.Settings.Save() : ShowInTaskbar = False : End If
        Catch ex As Exception : MessageBox.Show(ex.Message, "Error Occoured", MessageBoxButtons.OK, MessageBoxIcon.Warning) : End Try
    End Sub

    Private Sub emailtxtbox_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles emailtxtbox.Validating
        Try
            ' Empty text leaves the stored email unchanged, so clearing the box does not erase it.
            ' The only format check is whether the text contains "@".
            If emailtxtbox.Text <> "" Then
                If Not emailtxtbox.Text.Contains("@") Then
                    If MessageBox.Show("Email address appears to be incorrect. Do you still want to add it?", "Confirm Email Address", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                        My.Settings.email = emailtxtbox.Text
                    Else : emailtxtbox.ResetText() : emailtxtbox.Focus() : End If
            ElseIf emailtxtbox.Text.Contains("@") Then : My.Settings.email = emailtxtbox.Text : End If : End If
        Catch ex As Exception : MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation) : End Try
    End Sub

    Private Sub nametxtbox_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles nametxtbox.Validating
        ' Like the text-box handlers after it, this assigns the setting without calling Save. The
        ' value is persisted only when a later My.Settings.Save call elsewhere writes all
        ' settings.
        Try : My.Settings.name = nametxtbox.Text
        Catch ex As Exception : MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation) : End Try
    End Sub

    Private Sub streettxtbox_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles streettxtbox.Validating
        Try : My.Settings.street = streettxtbox.Text
        Catch ex As Exception : MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation) : End Try
    End Sub


    Private Sub citytxtbox_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles citytxtbox.Validating
        Try : My.Settings.city = citytxtbox.Text
        Catch ex As Exception : MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation) : End Try
    End Sub

    Private Sub statetxtbox_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles statetxtbox.Validating
        Try : My.Settings.state = statetxtbox.Text
        Catch ex As Exception : MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation) : End Try
    End Sub

    Private Sub countrytxtbox_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles countrytxtbox.Validating
        Try : My.Settings.country = countrytxtbox.Text
        Catch ex As Exception : MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation) : End Try
    End Sub
    Private Sub homephtxtbox_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles homephtxtbox.Validating
        ' The phone fields are stored as entered, with no format check.
        Try : My.Settings.homephone = homephtxtbox.Text
        Catch ex As Exception : MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation) : End Try
    End Sub
    Private Sub workphtxtbox_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles workphtxtbox.Validating
        Try : My.Settings.workphone = workphtxtbox.Text
        Catch ex As Exception : MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation) : End Try
    End Sub
    Private Sub cellphtxtbox_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cellphtxtbox.Validating
        Try : My.Settings.cellphone = cellphtxtbox.Text
        Catch ex As Exception : MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation) : End Try
    End Sub
End Class
