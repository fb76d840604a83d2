''' <summary>
''' Asks for a new document name, checks it and hands it to Form1 through its shared fields before
''' closing with OK. A name is rejected with a message, and the dialog stays open, when it is empty,
''' contains a character that Windows forbids in file names, or matches an .rtf file already in
''' Form1.defdir. Cancel closes without touching Form1's fields.
''' </summary>
Public Class Dialog11

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Try
            Dim quote As Char = Chr(34)
            ' The full path is built before the emptiness test. For example, "notes" with defdir
            ' C:\Docs gives C:\Docs\notes.rtf, which is then used for the existence check.
            Dim newlyadded As String = Form1.defdir & "\" & Me.TextBox1.Text & ".rtf"
            If (Me.TextBox1.Text <> "") Then
                If (Me.TextBox1.Text.Contains("\") = False And Me.TextBox1.Text.Contains("/") = False And Me.TextBox1.Text.Contains(":") = False And Me.TextBox1.Text.Contains("*") = False And Me.TextBox1.Text.Contains("?") = False And Me.TextBox1.Text.Contains(">") = False And Me.TextBox1.Text.Contains("<") = False And Me.TextBox1.Text.Contains("|") = False And Me.TextBox1.Text.Contains(quote) = False) Then
                    If My.Computer.FileSystem.FileExists(newlyadded) = False Then
                        ' Form1 receives two forms of the name: the file name with its extension,
                        ' and the bare text. Both are set only on success, just before closing
                        ' with OK.
                        Form1.newfilename = Me.TextBox1.Text() & ".rtf"
                        Form1.newfiletxt = Me.TextBox1.Text()
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                        Me.Close()
                    Else
                        If My.Computer.FileSystem.FileExists(newlyadded) = True Then
                            MessageBox.Show("This file already exists. Please provide another filename.", "File Exists", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            ' The box is cleared so the user must type a different name rather
                            ' than edit the duplicate.
                            Me.TextBox1.ResetText()
                        End If
                    End If
                Else
                    MessageBox.Show("A file name cannot contain following characters" & vbNewLine & "\ / : * ? > < | " & quote, "Invalid Entry", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.TextBox1.ResetText()
                End If
            Else
                If (Me.TextBox1.Text = "") Then
                    MessageBox.Show("Please enter a valid name", "Invalid Entry", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
            ' This runs on every path through the handler and puts the caret back in the box after
            ' a rejected entry.
            Me.TextBox1.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Try
            Me.TextBox1.Focus()
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
End Class
