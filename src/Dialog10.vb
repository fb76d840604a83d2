''' <summary>
''' Sets the password that Dialog9 compares against, keeping it in My.Settings.pass. OK validates
''' and saves, and both buttons empty the two boxes.
''' </summary>
Public Class Dialog10

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Try
            ' The new password is stored and saved only when both entries agree and are not empty.
            If Me.TextBox1.Text = "" Then
                MessageBox.Show("Please enter a password", "Invalid Entry", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ElseIf Me.TextBox1.Text <> Me.TextBox2.Text Then
                MessageBox.Show("The passwords do not match. Please try again.", "Invalid Entry", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                My.Settings.pass = Me.TextBox1.Text
                ' Save persists the new value at once rather than leaving it only in memory.
                My.Settings.Save()
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
            ' Both boxes are emptied on every path, so after a failed attempt both entries must be
            ' typed again.
            Me.TextBox1.ResetText()
            Me.TextBox2.ResetText()
            Me.TextBox1.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.TextBox1.ResetText()
        Me.TextBox2.ResetText()
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
