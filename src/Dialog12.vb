''' <summary>
''' Closes with OK and lets the user flip the persisted alertread setting with a checkbox. Checking
''' the box stores False and unchecking it stores True.
''' </summary>
Public Class Dialog12

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error Occoured", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Try
            If CheckBox1.Checked = True Then
                My.Settings.alertread = False
            Else
                If Not CheckBox1.Checked = True Then
                    My.Settings.alertread = True
                End If
            End If
            ' The setting is saved on each toggle rather than on OK, so the choice survives even
            ' if the dialog is closed some other way.
            My.Settings.Save()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error Occoured", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub Dialog12_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Every load starts unchecked, whatever value of alertread was stored earlier.
            Me.CheckBox1.Checked = False
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error Occoured", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
End Class
