''' <summary>
''' Lists the .rtf and .txt notes in Form1.defdir that have no open tab. On OK it hands the chosen
''' file name, and that name without its extension, to Form1 through newfilename and newfiletxt, for
''' Form1's open handler to make the tab.
''' </summary>
Public Class Dialog6

    Private Sub Dialog6_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Lists the notes in the Quick Notes folder whose tab is not open; a tab's Name is
            ' its file name.
            ListBox1.Items.Clear()
            ' GetFiles without a pattern returns only the top level of defdir, not its subfolders.
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Form1.defdir)
                Dim fi As New IO.FileInfo(foundFile)
                ' ToLower makes the extension test ignore case, so "Plan.RTF" is listed too.
                If (fi.Extension.ToLower() = ".rtf" Or fi.Extension.ToLower() = ".txt") And Not Form1.TabControl1.TabPages.ContainsKey(fi.Name) Then
                    ListBox1.Items.Add(fi.Name)
                End If
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Try
            If ListBox1.SelectedIndex = -1 Then
                MessageBox.Show("Please select a document to open.", "No Document Selected", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                Form1.newfilename = ListBox1.SelectedItem
                ' LastIndexOf finds the final dot, so "Plan.notes.rtf" gives newfiletxt
                ' "Plan.notes". Every listed name ends in an extension, so the index is never -1.
                Form1.newfiletxt = Form1.newfilename.Substring(0, Form1.newfilename.LastIndexOf("."))
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
