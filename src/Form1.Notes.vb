' Manages the note editor of the form. Each open note is a tab whose Name holds a file name under
' defdir, and the single RichTextBox1 is moved onto whichever tab createtab makes. loadfile and
' filesave choose RichText or PlainText streaming from the file extension. After every load or
' save they copy RichTextBox1.Rtf into datavalidate as a snapshot of the stored content, then
' write the file name and its creation and write times into currentfile. A timer keeps the browser
' back and forward buttons in step, and a selection handler paints highlights.
Option Explicit On
Imports System.Windows.Forms
Imports System.IO
Imports System.Drawing.Printing
Imports RichTextBoxPrintCtrl


Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Only one editor control exists, so giving RichTextBox1 the new tab as Parent takes it off
    ''' any earlier tab. newfiletxt becomes the caption, and newfilename becomes the Name that
    ''' filesave and loadfile later join to defdir.
    ''' </summary>
    Sub createtab()

        Try
            Dim tpg As New TabPage
            TabControl1.TabPages.Add(tpg)
            tpg.Text = newfiletxt
            tpg.Name = newfilename

            RichTextBox1.Parent = tpg
            RichTextBox1.Dock = DockStyle.Fill
            TabControl1.SelectedTab = tpg
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error Occoured", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Sub filesave()
        Try

            ' The path comes from the selected tab's Name, e.g. defdir "C:\Notes" and Name "a.rtf"
            ' give "C:\Notes\a.rtf". Extensions are compared lowercased, so ".RTF" also saves as
            ' rich text, and any other extension writes no file.
            Dim f As String = defdir & "\" & TabControl1.SelectedTab.Name
            Dim des As New FileInfo(f)
            If des.Extension.ToLower() = ".rtf" Then
                RichTextBox1.SaveFile(defdir & "\" & des.Name, RichTextBoxStreamType.RichText)
                ' The snapshot is taken from Rtf in both branches, so it is RTF even when the file
                ' itself is plain text.
                datavalidate = Nothing
                datavalidate = RichTextBox1.Rtf
            ElseIf des.Extension.ToLower() = ".txt" Then
                RichTextBox1.SaveFile(defdir & "\" & des.Name, RichTextBoxStreamType.PlainText)
                datavalidate = Nothing
                datavalidate = RichTextBox1.Rtf

            End If
            currentfile.Text = "File Name: " & des.Name & "|  Created On: " & File.GetCreationTime(f) & "| Modified On: " & File.GetLastWriteTime(f)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error Occoured", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub
    Sub loadfile(ByVal filetoload As String)
        Try


            ' A non-empty argument names a file under defdir. If that file is missing, it is
            ' created empty in the matching format, so the status line below has timestamps to
            ' read.
            If filetoload <> "" Then
                Dim fle As New FileInfo(defdir & "\" & filetoload)
                Dim fs As String = defdir & "\" & filetoload
                If My.Computer.FileSystem.FileExists(fs) Then


                    If fle.Extension.ToLower() = ".rtf" Then
                        RichTextBox1.LoadFile(fs, RichTextBoxStreamType.RichText)
                        datavalidate = Nothing
                        datavalidate = RichTextBox1.Rtf
                    ElseIf fle.Extension.ToLower() = ".txt" Then
                        RichTextBox1.LoadFile(fs, RichTextBoxStreamType.PlainText)
                        datavalidate = Nothing
                        datavalidate = RichTextBox1.Rtf

                    End If
                ElseIf Not My.Computer.FileSystem.FileExists(fs) Then
                    RichTextBox1.Clear()
                    If fle.Extension.ToLower() = ".rtf" Then
                        RichTextBox1.SaveFile(fs, RichTextBoxStreamType.RichText)
                        datavalidate = Nothing
                        datavalidate = RichTextBox1.Rtf
                    ElseIf fle.Extension.ToLower() = ".txt" Then
                        RichTextBox1.SaveFile(fs, RichTextBoxStreamType.PlainText)
                        datavalidate = Nothing
                        datavalidate = RichTextBox1.Rtf

                    End If
                End If

                currentfile.Text = "File Name: " & fle.Name & "|  Created On: " & File.GetCreationTime(fs) & "| Modified On: " & File.GetLastWriteTime(fs)
                Return
            ElseIf filetoload = "" Then
                Dim f As String = defdir & "\" & TabControl1.SelectedTab.Name
                Dim des As New FileInfo(f)
                If My.Computer.FileSystem.FileExists(f) Then

                    If des.Extension.ToLower() = ".rtf" Then
                        RichTextBox1.LoadFile(f, RichTextBoxStreamType.RichText)
                        datavalidate = Nothing
                        datavalidate = RichTextBox1.Rtf
                    ElseIf des.Extension.ToLower() = ".txt" Then
                        RichTextBox1.LoadFile(f, RichTextBoxStreamType.PlainText)
                        datavalidate = Nothing
                        datavalidate = RichTextBox1.Rtf

                    End If
                ElseIf Not My.Computer.FileSystem.FileExists(f) Then
                    RichTextBox1.Clear()
                    filesave()
                End If

                currentfile.Text = "File Name: " & des.Name & "|  Created On: " & File.GetCreationTime(f) & "| Modified On: " & File.GetLastWriteTime(f)

            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Could not open file", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Try

            ' The buttons are only updated while the browser tab "TabPage3" is selected in
            ' TabControl2.
            If TabControl2.SelectedTab.Name = "TabPage3" Then

                If WebBrowser1.CanGoBack Then

                    backbttn.Enabled = True
                ElseIf Not WebBrowser1.CanGoBack Then
                    backbttn.Enabled = False

                End If
                If WebBrowser1.CanGoForward Then
                    fwdbttn.Enabled = True
                ElseIf Not WebBrowser1.CanGoForward Then
                    fwdbttn.Enabled = False

                End If

            End If
        Catch ex As Exception
            ' The timer is stopped first so that later ticks do not raise the same dialog again
            ' before the application exits.
            Timer2.Enabled = False
            MessageBox.Show("An unexpected error occoured. The application needs to close.", "Error Occoured", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Application.Exit()

        End Try
    End Sub

    Private Sub RichTextBox1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichTextBox1.SelectionChanged
        Try
            ' While highlighter is checked, every non-empty selection change paints the selection
            ' with the hcolor setting, so dragging a selection highlights the text as the
            ' selection grows.
            If highlighter.Checked = True Then
                If RichTextBox1.SelectionLength > 0 Then

                    RichTextBox1.SelectionBackColor = My.Settings.hcolor

                End If

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End Try
    End Sub
End Class
