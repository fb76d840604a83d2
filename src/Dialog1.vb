''' <summary>
''' Asks for a new note's name and checks it before passing it to Form1 through the shared fields
''' newfilename and newfiletxt. The name must not be empty, must have none of the reserved
''' characters and must not already exist in Form1.defdir. Form1's new-file handler shows it with
''' ShowDialog and makes the tab only on OK.
''' </summary>
Public Class Dialog1

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Try
            ' The kind chosen gives the extension; the name rules and messages are Dialog11's.
            Dim extension As String = If(RadioButton2.Checked, ".txt", ".rtf")
            If Me.TextBox1.Text = "" Then
                MessageBox.Show("Please enter a valid name", "Invalid Entry", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ElseIf Me.TextBox1.Text.IndexOfAny(("\/:*?><|" & Chr(34)).ToCharArray()) >= 0 Then
                MessageBox.Show("A file name cannot contain following characters" & vbNewLine & "\ / : * ? > < | " & Chr(34), "Invalid Entry", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.TextBox1.ResetText()
            ElseIf My.Computer.FileSystem.FileExists(Form1.defdir & "\" & Me.TextBox1.Text & extension) Then
                MessageBox.Show("This file already exists. Please provide another filename.", "File Exists", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.TextBox1.ResetText()
            Else
                Form1.newfilename = Me.TextBox1.Text & extension
                Form1.newfiletxt = Me.TextBox1.Text
                Me.TextBox1.ResetText()
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
            ' Runs after every branch, so the box has focus again for a retry after an error
            ' message.
            Me.TextBox1.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
