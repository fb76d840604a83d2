''' <summary>
''' Shows Label1 while the embedded browser is navigating and hides it once a document finishes
''' loading, so the label acts as a loading indicator. The two handlers share only that visibility
''' state, and each shows a fixed navigation-failure message if changing it throws.
''' </summary>
Public Class Form2

    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        Try
            Label1.Visible = False
        Catch ex As Exception
            MessageBox.Show("Could not navigate to the webpage. Please check your internet connection and try again.", "Failed to Navigate", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub WebBrowser1_Navigating(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserNavigatingEventArgs) Handles WebBrowser1.Navigating
        Try
            Label1.Visible = True
        Catch ex As Exception
            MessageBox.Show("Could not navigate to the webpage. Please check your internet connection and try again.", "Failed to Navigate", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
