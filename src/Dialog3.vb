Public Class Dialog3

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Dialog12's counterpart for alerttop: ticking "do not show again" stores alerttop False,
    ''' unticking stores True, saved on every toggle.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Try
            My.Settings.alerttop = Not CheckBox1.Checked
            My.Settings.Save()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error Occoured", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
End Class
