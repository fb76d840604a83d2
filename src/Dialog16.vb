''' <summary>
''' Runs a product-key entry form with five text boxes whose combined text is checked against one
''' fixed key. On a match, a persisted user setting is switched on. A timer keeps the activate
''' button enabled only while at least one box holds text. Each box upper-cases its own text when it
''' loses focus, before the key is compared. Every handler catches its own exceptions and shows them
''' in a message box; only the timer handler also stops the timer and exits the application.
''' </summary>
Public Class Dialog16

    Private Sub Dialog16_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The boxes are cleared on each load, so a reopened dialog starts empty and the timer
            ' soon disables the activate button.
            code1.Text = ""
            code2.Text = ""
            code3.Text = ""
            code4.Text = ""
            code5.Text = ""
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub activatebttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles activatebttn.Click
        Try
            Dim productkey(0 To 4) As String
            productkey(0) = code1.Text
            productkey(1) = code2.Text
            productkey(2) = code3.Text
            productkey(3) = code4.Text
            productkey(4) = code5.Text
            ' The five parts are joined before comparing, so only the full 25-character sequence
            ' matters and not how it is split across boxes: typing all 25 characters into code1
            ' and leaving the rest empty also matches.
            If (productkey(0) & productkey(1) & productkey(2) & productkey(3) & productkey(4) = "XGR56RVB78HGK89IUY90GOS28") Then

                MessageBox.Show("Product Successfully Activated." & vbNewLine & "Please keep a copy of this product key for future reference", "Activation Successful", MessageBoxButtons.OK, MessageBoxIcon.Information)
                '--------ACTIVATE------
                My.Settings.activate = True
                ' Save writes the flag to the user settings store so activation survives a
                ' restart; the dialog stays open and its DialogResult is left unchanged on
                ' success.
                My.Settings.Save()

            Else
                MessageBox.Show("Invalid Product Key.", "Invalid Product Key", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub cancelbttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancelbttn.Click
        Try
            ' The caller of ShowDialog receives Cancel, which tells it that no activation happened
            ' here.
            DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub getkeybttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles getkeybttn.Click
        Try
            MessageBox.Show("Activation Instructions:" & vbNewLine & vbNewLine & "1) After buying the product key, click on ' Return to SydaVan ' button, if you are not automatically redirected to ' Product Activation Key ' webpage." & vbNewLine & vbNewLine & "2) After navigating to the ' Product Activation Key' webpage, do as instructed to activate the product.", "Product Activation Instructions", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Form4 is shown modelessly through its default instance after the instructions box is
            ' dismissed, so this dialog stays open behind it.
            Form4.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            ' The And operator checks all five boxes, so the button is disabled only when every
            ' box is empty; text in any single box enables it.
            If code1.Text = "" And _
                code2.Text = "" And _
                code3.Text = "" And _
                code4.Text = "" And _
                code5.Text = "" Then
                activatebttn.Enabled = False
            Else
                activatebttn.Enabled = True
            End If
        Catch ex As Exception
            ' The timer is stopped first so that later ticks cannot raise more message boxes
            ' before the application exits.
            Timer1.Enabled = False
            MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Application.Exit()
        End Try
    End Sub

    Private Sub code1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles code1.LostFocus
        Try
            ' Clicking activate normally moves focus off the box, which upper-cases it first, so
            ' lowercase input can still match the uppercase key.
            code1.Text = code1.Text.ToUpper()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub


    Private Sub code2_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles code2.LostFocus
        Try
            code2.Text = code2.Text.ToUpper()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub code3_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles code3.LostFocus
        Try
            code3.Text = code3.Text.ToUpper()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub code4_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles code4.LostFocus
        Try
            code4.Text = code4.Text.ToUpper()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub code5_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles code5.LostFocus
        Try
            code5.Text = code5.Text.ToUpper()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Operation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
End Class
