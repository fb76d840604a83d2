Public Class Dialog15

    'Form used to display the find and replace dialog

    Private start As Integer = 0

    Private Sub find_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles find.Click
        Try
            ' A document shortened below start is searched from its end, so the search ends there
            ' and the next one starts from the top.
            start = Math.Min(start, Form1.RichTextBox1.TextLength)
            'Performing a basic search for the string provided in textbox1
            If casechk.Checked = True And wholewordchk.Checked = False Then
                ' Clearing the selection first means a failed Find leaves SelectionLength at 0,
                ' which keeps Replace disabled.
                Form1.RichTextBox1.DeselectAll()
                Form1.RichTextBox1.Focus()
                start = Form1.RichTextBox1.Find(TextBox1.Text, start, RichTextBoxFinds.MatchCase)
                ' Find returns -1 when nothing matches, so start becomes 0, which triggers the
                ' message below and restarts the next search from the top. A match at index 12
                ' gives start 13, so the next search begins one character into that match.
                start = start + 1
            End If
            If casechk.Checked = False And wholewordchk.Checked = True Then
                Form1.RichTextBox1.DeselectAll()
                Form1.RichTextBox1.Focus()
                start = Form1.RichTextBox1.Find(TextBox1.Text, start, RichTextBoxFinds.WholeWord)
                start = start + 1
            End If

            If casechk.Checked = True And wholewordchk.Checked = True Then
                Form1.RichTextBox1.DeselectAll()
                Form1.RichTextBox1.Focus()
                start = Form1.RichTextBox1.Find(TextBox1.Text, start, RichTextBoxFinds.MatchCase Or RichTextBoxFinds.WholeWord)
                start = start + 1
            End If

            If casechk.Checked = False And wholewordchk.Checked = False Then
                Form1.RichTextBox1.DeselectAll()
                Form1.RichTextBox1.Focus()
                start = Form1.RichTextBox1.Find(TextBox1.Text, start, RichTextBoxFinds.None)
                start = start + 1
            End If

            ' Mono's Find returns the match without selecting it, as Windows does: select it here.
            If start > 0 Then Form1.RichTextBox1.Select(start - 1, TextBox1.Text.Length)
            ' start is 0 only after a failed Find, since a match at index 0 gives 1.
            If start = 0 Then
                'Informing that the search is complete and nothing was found
                MessageBox.Show("Quick Notes has finished searching the document.", "Search Complete", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            'Setting up the replace button
            If TextBox2.Text.Length = 0 Or Form1.RichTextBox1.SelectionLength = 0 Then
                replace.Enabled = False
            ElseIf TextBox2.Text.Length > 0 And Form1.RichTextBox1.SelectionLength > 0 Then
                replace.Enabled = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub replace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles replace.Click
        Try
            'Replacing the selected text which has been highlighted by the Find_Click() sub
            Form1.RichTextBox1.SelectedText = TextBox2.Text
            ' Another Find Next is needed before the next replace.
            replace.Enabled = False
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Polls every millisecond so Find Next tracks whether the search box is empty.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            If TextBox1.Text.Length = 0 Then
                'Disabling the find button to avoid errors
                find.Enabled = False
            ElseIf TextBox1.Text.Length > 0 Then
                'Enabling the find button when the user has enter a string in the textbox
                find.Enabled = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Close()
        End Try
    End Sub

    Private Sub Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Try
            'Setting start to 0 so the user can search again
            start = 0
            TextBox1.Focus()
            My.Settings.f3loc = Me.Location
            Me.DialogResult = DialogResult.Cancel
            ' Hiding keeps this instance for the next show, which is why start is reset above.
            Me.Hide()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub Dialog15_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' A saved location of (0,0) counts as never saved, so a dialog really placed there is
            ' centred instead.
            If My.Settings.f3loc.X = 0 AndAlso My.Settings.f3loc.Y = 0 Then
                Me.StartPosition = FormStartPosition.CenterScreen
            Else
                Me.Location = My.Settings.f3loc
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
End Class
