' Runs at application startup: it gates launch on the activate setting and the remaining launchno
' count, then makes sure the default folder in Form1.defdir exists and is hidden, then either
' reopens its .rtf and .txt files as tabs in Form1 or just clears out other files. Each stage sits
' in its own Try, so a failure sets e.Cancel but the later stages still run. Form1.newfilename and
' newfiletxt are set just before each createtab call. Any exception nobody catches is shown and
' then ends the application.
Imports System.IO

Namespace My
Partial Class MyApplication
    

#Region "START UP CODE"
    Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
        'check activated status
        Try
            ' Only an unactivated copy is checked here, but launchno is decremented further down
            ' on every start, activated or not, and even when startup is cancelled.
            If MySettings.Default.activate = False Then
                ' A positive count still allows launching. For launchno 3 the prompt reads "only 2
                ' time(s)", and the count then drops to 2.
                If MySettings.Default.launchno > 0 Then
                    If MessageBox.Show("The application can now be launched only " + CStr((MySettings.Default.launchno) - 1) + " time(s)" + Chr(13) + Chr(10) + "Please activate the application to ensure uninterrupted use" + Chr(13) + Chr(10) + "Would you like to activate the application now ?", "Product Not Activated", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                        Dialog16.ShowDialog()
                    Else
                        Dialog16.Close()
                    End If
                ElseIf MySettings.Default.launchno = 0 Or MySettings.Default.launchno < 0 Then
                    ' At zero or below the trial is over, so declining the prompt cancels startup.
                    If MessageBox.Show("Trial perod has expired. You must activate the product before using it." + Chr(13) + Chr(10) + "Would you like to activate now ?", "Product Not Activated", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                        ' After the dialog closes, activate is read again, so a Cancel result only
                        ' stops startup if the setting is still False.
                        If Dialog16.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                            If MySettings.Default.activate = False Then
                                e.Cancel = True
                            End If
                        End If
                    Else
                        e.Cancel = True
                    End If
                End If
            End If
            'decrement launchno
            MySettings.Default.launchno -= 1
        Catch ex As Exception
            ' Any error in the activation check cancels startup.
            MessageBox.Show(ex.Message, "Error Occoured", MessageBoxButtons.OK, MessageBoxIcon.Error)
            e.Cancel = True
        End Try
        Try

            Dim di As New DirectoryInfo(Form1.defdir)
            ' The folder is created on first run only, so the welcome balloon shows only when the
            ' folder was missing.
            If Directory.Exists(Form1.defdir) = False Then
                Directory.CreateDirectory(Form1.defdir)
                Form1.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                Form1.NotifyIcon1.BalloonTipTitle = "Welcome to Quick Notes"
                Form1.NotifyIcon1.BalloonTipText = "Check out some of the graet features of this application by right-clicking on this tray icon !"
                Form1.NotifyIcon1.ShowBalloonTip(2000)
            End If
            ' Any attribute value other than exactly Hidden is replaced by Hidden alone.
            If di.Attributes <> FileAttributes.Hidden Then
                di.Attributes = FileAttributes.Hidden
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error Occoured", MessageBoxButtons.OK, MessageBoxIcon.Error)
            e.Cancel = True
        End Try
        Try
            If My.Settings.loadfiles = True Then
                Dim di As New DirectoryInfo(Form1.defdir)
                My.Application.DoEvents()
                ' The progress dialog and tab loading are skipped when the folder has no files
                ' directly in it.
                If di.GetFiles("*.*").Length > 0 Then
                    Dialog7.ProgressBar1.Value = Nothing
                    My.Application.DoEvents()
                    Dialog7.Show()
                    My.Application.DoEvents()
                    ' The loop searches subfolders as well, and DoEvents between steps keeps the
                    ' progress dialog painting.
                    For Each foundFile As String In My.Computer.FileSystem.GetFiles(Form1.defdir, FileIO.SearchOption.SearchAllSubDirectories)
                        Dim fi As New FileInfo(foundFile)
                        My.Application.DoEvents()
                        ' Lower-casing the extension makes ".RTF" and ".Txt" match too.
                        If fi.Extension.ToLower() = ".rtf" Or fi.Extension.ToLower() = ".txt" Then
                            Form1.newfilename = fi.Name
                            My.Application.DoEvents()
                            ' The tab text is the name without its last extension, so "notes.rtf"
                            ' gives "notes". The extension filter ensures a dot exists.
                            Form1.newfiletxt = fi.Name.Substring(0, fi.Name.LastIndexOf("."))
                            My.Application.DoEvents()
                            Form1.createtab()
                            My.Application.DoEvents()
                            Dialog7.ProgressBar1.PerformStep()
                            My.Application.DoEvents()
                        Else
                            ' Files that are not .rtf or .txt are deleted rather than loaded.
                            My.Computer.FileSystem.DeleteFile(foundFile)
                            My.Application.DoEvents()
                        End If
                    Next
                    ' After loading, the first tab is selected and the bar is forced to 100 before
                    ' the dialog closes.
                    Form1.TabControl1.SelectTab(0)
                    My.Application.DoEvents()
                    Dialog7.ProgressBar1.Value = 100
                    My.Application.DoEvents()
                    Dialog7.Close()
                    My.Application.DoEvents()
                End If
            ElseIf My.Settings.loadfiles = False Then
                ' With loading turned off, no tabs are built, but the same cleanup of other file
                ' types still runs.
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(Form1.defdir, FileIO.SearchOption.SearchAllSubDirectories)
                    Dim fi As New FileInfo(foundFile)
                    My.Application.DoEvents()
                    If fi.Extension.ToLower() <> ".rtf" And fi.Extension.ToLower() <> ".txt" Then
                        My.Computer.FileSystem.DeleteFile(foundFile)
                        My.Application.DoEvents()
                    End If
                Next
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error Occoured", MessageBoxButtons.OK, MessageBoxIcon.Error)
            e.Cancel = True
        End Try
    End Sub
#End Region
#Region "UNHANDLED EXCEPTION"
    ''' <summary>
    ''' ExitApplication is set to True, so the program always closes after showing the message.
    ''' </summary>
    Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
        MessageBox.Show(e.Exception.Message + Chr(13) + Chr(10) + "The application will now exit." + "We are sorry for the inconvenience.", "Unhandled Exception Occoured", MessageBoxButtons.OK, MessageBoxIcon.Error)
        e.ExitApplication = True
    End Sub
#End Region
End Class
End Namespace
