''' <summary>
''' Gates an action behind the password Dialog10 stores. OK closes with DialogResult.OK only on a
''' match, and a wrong entry keeps the dialog open for another try.
''' </summary>
Public Class Dialog9

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Try
            ' Only the stored Read-Only Mode password is accepted; the box is emptied either way.
            If Me.TextBox1.Text = My.Settings.pass Then
                Me.TextBox1.ResetText()
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Else
                MessageBox.Show("The password you entered is incorrect.", "Incorrect Password", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.TextBox1.ResetText()
                Me.TextBox1.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.TextBox1.ResetText()
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
