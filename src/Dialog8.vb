''' <summary>
''' Asks for a name and returns OK only when one was typed. Unlike Dialog1, it checks neither
''' reserved characters nor existing files, and it leaves the box filled.
''' </summary>
Public Class Dialog8

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Try
            ' The caller reads TextBox1 after OK, adding the note's own extension.
            If Me.TextBox1.Text = "" Then
                ' Only the exact empty string is rejected, so a name of spaces alone passes.
                MessageBox.Show("Please enter a valid name", "Invalid Entry", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.TextBox1.Focus()
            Else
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
