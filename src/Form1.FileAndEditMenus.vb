' Runs the editor's lifecycle and its File and Edit menus: it loads saved settings into the form,
' opens and creates document tabs, saves, exits, wipes all documents and prints. Change tracking
' hangs on the datavalidate field, an RTF snapshot of RichTextBox1 taken whenever a document
' starts fresh; the open and exit paths compare it with the live Rtf to decide whether to
' autosave, prompt or just proceed. The read-only setting, the read menu check and the showtop
' check together decide which menu items are enabled and whether edit commands act at all.
' Printing copies the editor's RTF into richtextbox2 first, and the page handlers walk that copy
' using checkPrint as a running character offset. Most handlers catch any exception and show its
' message in a box rather than letting it escape.
Imports System.Drawing.Printing


Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Detected links are launched through the shell only when IsWebLink accepts them, so any other
    ''' link text the box reports does nothing when clicked.
    ''' </summary>
    Private Sub RichTextBox1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkClickedEventArgs) Handles RichTextBox1.LinkClicked
        Try
            If IsWebLink(e.LinkText) Then
                System.Diagnostics.Process.Start(e.LinkText)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error Occoured", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Shared Function IsWebLink(ByVal link As String) As Boolean
        Dim target As Uri = Nothing
        ' A null or empty link, or one that is not an absolute URI, is refused before the scheme
        ' is checked; for example a relative path such as docs/readme fails TryCreate and returns
        ' False.
        If String.IsNullOrEmpty(link) OrElse Not Uri.TryCreate(link, UriKind.Absolute, target) Then Return False
        ' Only the http, https, mailto and ftp schemes pass, so an absolute URI with any other
        ' scheme, such as a file URI, is refused even though it parses.
        Return target.Scheme = Uri.UriSchemeHttp OrElse target.Scheme = Uri.UriSchemeHttps OrElse
            target.Scheme = Uri.UriSchemeMailto OrElse target.Scheme = Uri.UriSchemeFtp
    End Function


    ''' <summary>
    ''' exitapp_Click sets normalexit before it calls Application.Exit, so this runs the exit path
    ''' only for closes started elsewhere, such as the title bar; when Application.Exit raises this
    ''' event again, the flag is already True and nothing repeats.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If Not normalexit Then : exitapp_Click("app exiting", New System.EventArgs)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error Occoured", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' The first block sets up the editor and the change baseline. The second copies every saved
    ''' setting into the window, the settings fields and the menu checks. The third activates Form3
    ''' on its own, so a failure there is reported apart from initialization.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            RichTextBox1.Font = My.Settings.deffont : RichTextBox1.ForeColor = My.Settings.defforecolor
            ' The editor is cleared before the snapshot so that datavalidate matches an empty
            ' document, in the default font and colour. All later change checks compare against this
            ' baseline.
            RichTextBox1.Clear()
            datavalidate = Nothing
            datavalidate = RichTextBox1.Rtf

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error Occoured", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Try
            ' A saved location of exactly (0,0) is treated as no saved position and the window is
            ' centred; any other point places it manually, so a window really saved at the
            ' top-left corner comes back centred.
            If My.Settings.floc.X = 0 AndAlso My.Settings.floc.Y = 0 Then : Me.StartPosition = FormStartPosition.CenterScreen
            Else : Me.StartPosition = FormStartPosition.Manual
                Me.Location() = My.Settings.floc
            End If
            Me.Height = My.Settings.fheight
            Me.Width = My.Settings.fwidth
            ' An empty saved name falls back to the current user's account name, so the name field
            ' is never left empty on first run.
            If My.Settings.name = "" Then : nametxtbox.Text = My.User.Name
            ElseIf Not My.Settings.name = "" Then : nametxtbox.Text = My.Settings.name
            End If
            emailtxtbox.Text = My.Settings.email
            homephtxtbox.Text = My.Settings.homephone
            workphtxtbox.Text = My.Settings.workphone
            cellphtxtbox.Text = My.Settings.cellphone
            streettxtbox.Text = My.Settings.street
            citytxtbox.Text = My.Settings.city
            statetxtbox.Text = My.Settings.state
            countrytxtbox.Text = My.Settings.country
            ziptxtbox.Text = My.Settings.zip
            If My.Settings.loadfiles Then : loadfiles.Checked = True
            ElseIf Not My.Settings.loadfiles Then : loadfiles.Checked = False
            End If
            ' Each saved toggle is mirrored into both its menu check and the matching editor
            ' property, so the menu always shows what the editor is doing when the form opens.
            If My.Settings.accepttab Then : accepttab.Checked = True : RichTextBox1.AcceptsTab = True
            ElseIf Not My.Settings.accepttab Then : accepttab.Checked = False : RichTextBox1.AcceptsTab = False
            End If
            If My.Settings.dragdrop Then : dragdropitem.Checked = True : RichTextBox1.EnableAutoDragDrop = True : RichTextBox1.AllowDrop = True
            ElseIf Not My.Settings.dragdrop Then : dragdropitem.Checked = False : RichTextBox1.EnableAutoDragDrop = False : RichTextBox1.AllowDrop = False
            End If
            If My.Settings.wordwrap Then : wordwrap.Checked = True : RichTextBox1.WordWrap = True
            ElseIf Not My.Settings.wordwrap Then : wordwrap.Checked = False : RichTextBox1.WordWrap = False
            End If
            If My.Settings.detecturl Then : detecturl.Checked = True : RichTextBox1.DetectUrls = True
            ElseIf Not My.Settings.detecturl Then : detecturl.Checked = False : RichTextBox1.DetectUrls = False
            End If
            ' Turning the control box off also removes the window's taskbar button.
            If My.Settings.controlbox Then : controlboxchk.Checked = True : Me.ControlBox = True : Me.ShowInTaskbar = True
            Else : controlboxchk.Checked = False : Me.ControlBox = False : Me.ShowInTaskbar = False
            End If
            deffonttxtbox.Text = "Font Name: " & My.Settings.deffont.Name & "  , Font Size: " & My.Settings.deffont.Size
            defforecolortxtbox.Text = My.Settings.defforecolor.Name
            ' This runs after the drag-drop setting above. In read-only mode dropping stays off even
            ' when the dragdrop setting is on, so keep this order; otherwise the setting stands.
            If My.Settings.read Then : RichTextBox1.ReadOnly = True : read.Checked = True : RichTextBox1.EnableAutoDragDrop = False : RichTextBox1.AllowDrop = False
            ElseIf Not My.Settings.read Then : RichTextBox1.ReadOnly = False : read.Checked = False : RichTextBox1.EnableAutoDragDrop = My.Settings.dragdrop : RichTextBox1.AllowDrop = My.Settings.dragdrop
            End If
            If My.Settings.autosavefile Then : autosave.Checked = True
            ElseIf Not My.Settings.autosavefile Then : autosave.Checked = False
            End If
            ' At start-up, with the outer tab on TabPage1, the editing menus are disabled; the
            ' caption is set only when the inner tab is on TabPage2, and the doubled && shows as a
            ' single ampersand in the label.
            If TabControl1.SelectedTab.Name = "TabPage1" Then : If TabControl2.SelectedTab.Name = "TabPage2" Then : currentfile.Text = "User Information && Application Settings"
                End If : editmenu.Enabled = False : formatmenu.Enabled = False : findmenu.Enabled = False : insertmenu.Enabled = False
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Initialization Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Try
            Form3.Activate()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error Occoured", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Item states are worked out again each time the menu opens, from the selected tab, the read
    ''' setting and showtop. On TabPage1 save and the print items are always off; on any other tab
    ''' save is always on, the print items and open are on exactly when showtop is unchecked, and
    ''' new and remove-all need both flags clear.
    ''' </summary>
    Private Sub filemenu_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles filemenu.DropDownOpening
        If TabControl1.SelectedTab.Name = "TabPage1" Then
            If My.Settings.read Or showtop.Checked Then : newfile.Enabled = False : savefile.Enabled = False : autosave.Enabled = True : removeall.Enabled = False : btnPrint.Enabled = False : btnPrintPreview.Enabled = False : btnPageSetup.Enabled = False
                If My.Settings.read And Not showtop.Checked Then : openfile.Enabled = True
                ElseIf showtop.Checked Then : openfile.Enabled = False
                ElseIf Not My.Settings.read And Not showtop.Checked Then : openfile.Enabled = True
                End If
            ElseIf Not My.Settings.read And Not showtop.Checked Then : newfile.Enabled = True : openfile.Enabled = True : savefile.Enabled = False : autosave.Enabled = True : btnPrint.Enabled = False : btnPrintPreview.Enabled = False : btnPageSetup.Enabled = False
                ' TabPage1 is always the selected tab in this branch, so with only one tab
                ' remove-all is off, and with more than one it is on.
                If TabControl1.TabCount = 1 Then : If TabControl1.SelectedTab.Name = "TabPage1" Then : removeall.Enabled = False
                    End If
                ElseIf TabControl1.TabCount > 1 Then : removeall.Enabled = True
                End If
            End If
        ElseIf Not TabControl1.SelectedTab.Name = "TabPage1" Then
            If My.Settings.read And Not showtop.Checked Then : newfile.Enabled = False : openfile.Enabled = True : savefile.Enabled = True : removeall.Enabled = False : autosave.Enabled = True : btnPrint.Enabled = True : btnPrintPreview.Enabled = True : btnPageSetup.Enabled = True
            ElseIf showtop.Checked And Not My.Settings.read Then : newfile.Enabled = False : openfile.Enabled = False : savefile.Enabled = True : removeall.Enabled = False : autosave.Enabled = True : btnPrint.Enabled = False : btnPrintPreview.Enabled = False : btnPageSetup.Enabled = False
            ElseIf My.Settings.read And showtop.Checked Then : newfile.Enabled = False : openfile.Enabled = False : removeall.Enabled = False : savefile.Enabled = True : autosave.Enabled = True : btnPrint.Enabled = False : btnPrintPreview.Enabled = False : btnPageSetup.Enabled = False
            ElseIf Not My.Settings.read And Not showtop.Checked Then : newfile.Enabled = True : openfile.Enabled = True : removeall.Enabled = True : savefile.Enabled = True : autosave.Enabled = True : btnPrint.Enabled = True : btnPrintPreview.Enabled = True : btnPageSetup.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' New acts only when the document is neither read-only nor showtop; after Dialog1 is confirmed
    ''' and createtab() returns, the editor is cleared and the snapshot retaken before filesave(),
    ''' so the new document starts out unchanged.
    ''' </summary>
    Private Sub NewToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles newfile.Click
        Try
            If Not My.Settings.read And Not showtop.Checked Then
                Dim dircheck As String = defdir & "\" & TabControl1.SelectedTab.Name
                If Dialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    createtab() : RichTextBox1.Clear() : datavalidate = Nothing : datavalidate = RichTextBox1.Rtf : filesave()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error Occoured", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Opening is refused while showtop is checked. If the current text differs from the snapshot
    ''' and autosave is on, the current tab is written back to defdir under its tab name first; with
    ''' autosave off it opens without saving or asking.
    ''' </summary>
    Private Sub OpenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles openfile.Click
        Try
            If Not showtop.Checked Then
                If Dialog6.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    If datavalidate <> RichTextBox1.Rtf Then
                        ' Load and autosave_Click keep the menu check and the setting equal, so
                        ' one of these two branches normally applies.
                        If autosave.Checked = True And My.Settings.autosavefile = True Then
                            ' The format comes from Contains, not the ending: a tab named
                            ' a.rtf.txt contains .rtf and is saved as rich text, while a name with
                            ' neither extension is not saved, though the open still goes ahead.
                            If TabControl1.SelectedTab.Name.ToLower().Contains(".rtf") Then
                                RichTextBox1.SaveFile(defdir & "\" & TabControl1.SelectedTab.Name, RichTextBoxStreamType.RichText)
                            ElseIf TabControl1.SelectedTab.Name.ToLower().Contains(".txt") Then
                                RichTextBox1.SaveFile(defdir & "\" & TabControl1.SelectedTab.Name, RichTextBoxStreamType.PlainText)
                            End If
                            fileopened = True : createtab()
                        ElseIf autosave.Checked = False And My.Settings.autosavefile = False Then
                            fileopened = True : createtab()
                        End If
                    ElseIf datavalidate = RichTextBox1.Rtf Then
                        fileopened = True : createtab()
                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "File Not Created", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub removeall_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles removeall.Click
        Try
            ' After the Yes answer the whole defdir tree is deleted recursively, recreated empty
            ' and marked hidden, and the application restarts.
            If MessageBox.Show("This will permanently delete all open as well as closed documents. This operation cannot be reversed. Do you want to continue?", "Confirm Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' DoEvents after each progress step lets the dialog repaint, because the deletion
                ' runs on the UI thread and would otherwise leave it frozen.
                Dialog2.Show() : Dialog2.ProgressBar1.PerformStep() : Application.DoEvents()
                My.Computer.FileSystem.DeleteDirectory(defdir, Microsoft.VisualBasic.FileIO.DeleteDirectoryOption.DeleteAllContents)
                My.Computer.FileSystem.CreateDirectory(defdir)
                ' Assigning Attributes replaces the directory's attribute set with just Hidden.
                Dim di As New IO.DirectoryInfo(defdir) : di.Attributes = IO.FileAttributes.Hidden
                Dialog2.Label1.Text = "Restarting..." : Application.DoEvents() : Dialog2.ProgressBar1.PerformStep() : Application.DoEvents() : Dialog2.Close() : Application.Restart()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Cannot Delete File(s)", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub savefile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles savefile.Click
        Try
            filesave()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Cannot Save", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' The check is flipped here by hand and the setting is saved to disk at once, so Load and the
    ''' open and exit paths see the new value right away.
    ''' </summary>
    Private Sub autosave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles autosave.Click
        Try
            If autosave.Checked Then
                autosave.Checked = False : My.Settings.autosavefile = False : My.Settings.Save()
            ElseIf Not autosave.Checked Then
                autosave.Checked = True : My.Settings.autosavefile = True : My.Settings.Save()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error Occoured", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' normalexit must be set before any Application.Exit below, so that the FormClosing that call
    ''' raises does not run this method a second time.
    ''' </summary>
    Public Sub exitapp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles exitapp.Click, exitapp2.Click
        Try
            normalexit = True
            If datavalidate <> RichTextBox1.Rtf Then
                If autosave.Checked = True And My.Settings.autosavefile = True Then
                    filesave()
                    ' Window size and position are stored only when the window is not minimized,
                    ' so a minimized window's bounds never replace the restored ones.
                    If Not Me.WindowState = FormWindowState.Minimized Then : My.Settings.fwidth = Me.Width : My.Settings.fheight = Me.Height : My.Settings.floc = Me.Location : My.Settings.Save()
                    End If

                    Application.Exit()
                ElseIf autosave.Checked = False And My.Settings.autosavefile = False Then
                    ' Answering Yes stores the window geometry and then saves; answering No exits
                    ' at once, without saving the document or the geometry.
                    If MessageBox.Show("Changes made to this document have not been saved. Do you want to save changes before proceeding ? ", "Changes not saved", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        If Not Me.WindowState = FormWindowState.Minimized Then : My.Settings.fwidth = Me.Width : My.Settings.fheight = Me.Height : My.Settings.floc = Me.Location : My.Settings.Save()
                        End If
                        filesave()
                        Application.Exit()
                    Else : Application.Exit()
                    End If
                End If
            ElseIf datavalidate = RichTextBox1.Rtf Then
                If Not Me.WindowState = FormWindowState.Minimized Then : My.Settings.fwidth = Me.Width : My.Settings.fheight = Me.Height : My.Settings.floc = Me.Location : My.Settings.Save()
                End If
                Application.Exit()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error Occoured", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub domain_ProcessExit(ByVal sender As Object, ByVal e As System.EventArgs) Handles domain.ProcessExit
        ' For Mono: a tray icon still up at the end is taken down by the finalizer, which then hangs
        ' the ending process or throws, so it is taken down here first.
        NotifyIcon1.Dispose()
    End Sub

    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        Try
            ' Reset at the start of every print or preview run, so each run begins at the first
            ' character and does not carry on from where an earlier run stopped.
            checkPrint = 0
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error Occoured", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Try
            ' The return value is used as the offset at which the next page begins. For example,
            ' with 2500 characters, a first page returning 1200 sets HasMorePages, the next page
            ' starts at 1200, and a return of 2500 ends the job.
            checkPrint = richtextbox2.Print(checkPrint, richtextbox2.TextLength, e)
            If (checkPrint < richtextbox2.TextLength) Then : e.HasMorePages = True
            Else : e.HasMorePages = False
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error Occoured", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnPageSetup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPageSetup.Click
        Try
            ' richtextbox2 is refreshed from the editor here as well, so it holds the current text
            ' before the page settings are chosen.
            richtextbox2.Rtf = RichTextBox1.Rtf
            PageSetupDialog1.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error Occoured", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Try
            If Not showtop.Checked Then
                ' Printing works from a copy taken just before the dialog, so typing into the
                ' editor cannot change pages mid-job; showtop blocks it just as the File menu
                ' disables the item.
                richtextbox2.Rtf = RichTextBox1.Rtf
                If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    PrintDocument1.Print()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error Occoured", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnPrintPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrintPreview.Click
        Try
            ' The copy is taken before the preview, since the preview runs the same BeginPrint and
            ' PrintPage handlers against richtextbox2.
            richtextbox2.Rtf = RichTextBox1.Rtf
            ' Mono's preview keeps a print controller with a status dialog that it finds on the
            ' document (printing leaves one) and prints to the printer with it, and it leaves its own
            ' controller behind, so that a later Print only previews: the preview starts and ends
            ' with a standard controller.
            PrintDocument1.PrintController = New StandardPrintController()
            PrintPreviewDialog1.ShowDialog()
            PrintDocument1.PrintController = New StandardPrintController()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error Occoured", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Every edit item goes off only when both the read setting and the read menu check are set.
    ''' Otherwise paste is on, undo and redo follow what the editor reports, and cut, copy and clear
    ''' need a selection. The click handlers act only when both flags are clear.
    ''' </summary>
    Private Sub EditMenu_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles editmenu.DropDownOpening
        Try
            If My.Settings.read And read.Checked Then : undos.Enabled = False : redos.Enabled = False : cuts.Enabled = False : copys.Enabled = False : pastes.Enabled = False : clears.Enabled = False
            Else : pastes.Enabled = True
                If RichTextBox1.CanUndo Then : undos.Enabled = True
                ElseIf Not RichTextBox1.CanUndo Then : undos.Enabled = False
                End If
                If RichTextBox1.CanRedo Then : redos.Enabled = True
                ElseIf Not RichTextBox1.CanRedo Then : redos.Enabled = False
                End If
                If RichTextBox1.SelectionLength = 0 Then : clears.Enabled = False : cuts.Enabled = False : copys.Enabled = False
                ElseIf RichTextBox1.SelectionLength > 0 Then : clears.Enabled = True : cuts.Enabled = True : copys.Enabled = True
                End If
            End If
            ' Select All depends only on whether there is any text, so it stays available in
            ' read-only mode.
            If RichTextBox1.Text.Length = 0 Then : selects.Enabled = False
            ElseIf RichTextBox1.Text.Length > 0 Then : selects.Enabled = True
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error Occoured", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub undos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles undos.Click
        Try
            ' Undo, redo, cut, copy and paste each check both read flags again at click time,
            ' because the shortcut menu items behind the second handles clauses are not covered by
            ' this menu's enabling.
            If Not My.Settings.read And Not read.Checked Then
                Me.RichTextBox1.Undo()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Can't Undo", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub redos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles redos.Click
        Try
            If Not My.Settings.read And Not read.Checked Then
                Me.RichTextBox1.Redo()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Can't Redo", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cuts_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cuts.Click, cuts2.Click
        Try
            If Not My.Settings.read And Not read.Checked Then
                Me.RichTextBox1.Cut()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Can't Cut", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub copys_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles copys.Click, copys2.Click
        Try
            If Not My.Settings.read And Not read.Checked Then
                Me.RichTextBox1.Copy()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Can't Copy", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub selects_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles selects.Click, selects2.Click
        Try
            ' With an empty editor there is nothing to select, so the call is skipped.
            If RichTextBox1.Text.Length > 0 Then
                Me.RichTextBox1.SelectAll()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Can't Select", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub pastes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pastes.Click, pastes2.Click
        Try
            If Not My.Settings.read And Not read.Checked Then
                Me.RichTextBox1.Paste()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Cannot Paste", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub clears_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles clears.Click, clears2.Click
        If Not My.Settings.read And Not read.Checked Then
            ' Replacing the selected RTF with nothing deletes the selection; with no selection,
            ' nothing is removed.
            Me.RichTextBox1.SelectedRtf = ""
        End If
    End Sub
End Class
