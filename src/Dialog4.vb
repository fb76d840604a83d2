''' <summary>
''' Edits the stored paragraph values. Load copies ileft, iright, fline and align from My.Settings
''' into three number boxes and a combo box, and OK writes them back. Cancel leaves the settings
''' unchanged.
''' </summary>
Public Class Dialog4

    Private Sub Dialog4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Opens on the stored paragraph values.
            NumericUpDown1.Value = My.Settings.ileft
            NumericUpDown2.Value = My.Settings.iright
            NumericUpDown3.Value = My.Settings.fline
            ComboBox1.SelectedItem = My.Settings.align.ToString()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' OK stores the values in My.Settings, where ParagraphToolStripMenuItem_Click reads them.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Try
            My.Settings.ileft = NumericUpDown1.Value
            My.Settings.iright = NumericUpDown2.Value
            My.Settings.fline = NumericUpDown3.Value
            ' Enum.Parse turns the combo text back into a HorizontalAlignment. Text that names no
            ' member throws, and the dialog stays open with the three numbers already stored.
            My.Settings.align = [Enum].Parse(GetType(HorizontalAlignment), ComboBox1.Text)
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
