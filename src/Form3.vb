''' <summary>
''' Moves the form to the bottom-right corner of the primary screen's working area on load, then
''' uses the page its browser loads to decide whether to stay visible as an update prompt. When a
''' document titled "Updates" finishes loading, its text is searched for the fixed prefix followed
''' by this assembly's revision number, and the negative lookahead (?!\d) stops revision 5 from
''' matching R51. With no match the form is shown with the download button focused; on a match or
''' any other title it hides. The download button shows an OK-only notice and then sends the same
''' browser to the setup archive, and the close button hides the form.
''' </summary>
Public Class Form3

    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Left = Screen.PrimaryScreen.WorkingArea.Width - Me.Width
            Me.Top = Screen.PrimaryScreen.WorkingArea.Height - Me.Height
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error Occoured", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    Private Sub downloadbttn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles downloadbttn.Click
        Try
            If MessageBox.Show("Please close this version of Quick Notes before installing the newer version.", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information) = Windows.Forms.DialogResult.OK Then
                WebBrowser1.Navigate("https://www.prisabex.com/Documents/QuickNotesSetup.zip")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error Occoured", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        Try
            If WebBrowser1.DocumentTitle = "Updates" Then
                If System.Text.RegularExpressions.Regex.IsMatch(WebBrowser1.DocumentText, "QuickNotesR" & My.Application.Info.Version.Revision & "(?!\d)") = False Then
                    Me.Visible = True
                    downloadbttn.Focus()
                Else
                    Me.Hide()
                End If
            Else
                Me.Hide()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error Occoured", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    Private Sub closebttn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles closebttn.Click
        Try
            Me.Hide()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error Occoured", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

End Class
