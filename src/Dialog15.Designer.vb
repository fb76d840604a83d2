<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog15
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.find = New System.Windows.Forms.Button()
        Me.replace = New System.Windows.Forms.Button()
        Me.casechk = New System.Windows.Forms.CheckBox()
        Me.wholewordchk = New System.Windows.Forms.CheckBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(15, 25)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(190, 20)
        Me.TextBox1.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Find what:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Replace with:"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(15, 67)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(190, 20)
        Me.TextBox2.TabIndex = 4
        '
        'find
        '
        Me.find.Location = New System.Drawing.Point(221, 23)
        Me.find.Name = "find"
        Me.find.Size = New System.Drawing.Size(74, 23)
        Me.find.TabIndex = 7
        Me.find.Text = "Find Next"
        Me.find.UseVisualStyleBackColor = True
        '
        'replace
        '
        Me.replace.Enabled = False
        Me.replace.Location = New System.Drawing.Point(221, 50)
        Me.replace.Name = "replace"
        Me.replace.Size = New System.Drawing.Size(74, 23)
        Me.replace.TabIndex = 8
        Me.replace.Text = "Replace"
        Me.replace.UseVisualStyleBackColor = True
        '
        'casechk
        '
        Me.casechk.AutoSize = True
        Me.casechk.Location = New System.Drawing.Point(15, 93)
        Me.casechk.Name = "casechk"
        Me.casechk.Size = New System.Drawing.Size(83, 17)
        Me.casechk.TabIndex = 5
        Me.casechk.Text = "Match Case"
        Me.casechk.UseVisualStyleBackColor = True
        '
        'wholewordchk
        '
        Me.wholewordchk.AutoSize = True
        Me.wholewordchk.Location = New System.Drawing.Point(15, 116)
        Me.wholewordchk.Name = "wholewordchk"
        Me.wholewordchk.Size = New System.Drawing.Size(86, 17)
        Me.wholewordchk.TabIndex = 6
        Me.wholewordchk.Text = "Whole Word"
        Me.wholewordchk.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Location = New System.Drawing.Point(221, 79)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(74, 23)
        Me.Cancel_Button.TabIndex = 9
        Me.Cancel_Button.Text = "Close"
        Me.Cancel_Button.UseVisualStyleBackColor = True
        '
        'Dialog15
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(317, 148)
        Me.ControlBox = False
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.wholewordchk)
        Me.Controls.Add(Me.casechk)
        Me.Controls.Add(Me.replace)
        Me.Controls.Add(Me.find)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dialog15"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Find and Replace"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents find As System.Windows.Forms.Button
    Friend WithEvents replace As System.Windows.Forms.Button
    Friend WithEvents casechk As System.Windows.Forms.CheckBox
    Friend WithEvents wholewordchk As System.Windows.Forms.CheckBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button

End Class
