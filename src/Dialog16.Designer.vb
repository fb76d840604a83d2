<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog16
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
        Me.components = New System.ComponentModel.Container
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.cancelbttn = New System.Windows.Forms.Button
        Me.activatebttn = New System.Windows.Forms.Button
        Me.getkeybttn = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.code5 = New System.Windows.Forms.TextBox
        Me.code4 = New System.Windows.Forms.TextBox
        Me.code3 = New System.Windows.Forms.TextBox
        Me.code2 = New System.Windows.Forms.TextBox
        Me.code1 = New System.Windows.Forms.TextBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(272, 64)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(14, 17)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = "-"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(204, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(14, 17)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "-"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(136, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(14, 17)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "-"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(63, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(14, 17)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "-"
        '
        'cancelbttn
        '
        Me.cancelbttn.Location = New System.Drawing.Point(227, 108)
        Me.cancelbttn.Name = "cancelbttn"
        Me.cancelbttn.Size = New System.Drawing.Size(75, 23)
        Me.cancelbttn.TabIndex = 27
        Me.cancelbttn.Text = "Close"
        Me.cancelbttn.UseVisualStyleBackColor = True
        '
        'activatebttn
        '
        Me.activatebttn.Location = New System.Drawing.Point(37, 108)
        Me.activatebttn.Name = "activatebttn"
        Me.activatebttn.Size = New System.Drawing.Size(75, 23)
        Me.activatebttn.TabIndex = 25
        Me.activatebttn.Text = "Activate"
        Me.activatebttn.UseVisualStyleBackColor = True
        '
        'getkeybttn
        '
        Me.getkeybttn.Location = New System.Drawing.Point(118, 108)
        Me.getkeybttn.Name = "getkeybttn"
        Me.getkeybttn.Size = New System.Drawing.Size(103, 23)
        Me.getkeybttn.TabIndex = 26
        Me.getkeybttn.Text = "Buy Product Key"
        Me.getkeybttn.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(242, 15)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Enter the product key to activate the product"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 43)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 15)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Product Key:"
        '
        'code5
        '
        Me.code5.Location = New System.Drawing.Point(292, 61)
        Me.code5.MaxLength = 5
        Me.code5.Name = "code5"
        Me.code5.Size = New System.Drawing.Size(42, 20)
        Me.code5.TabIndex = 24
        '
        'code4
        '
        Me.code4.Location = New System.Drawing.Point(224, 61)
        Me.code4.MaxLength = 5
        Me.code4.Name = "code4"
        Me.code4.Size = New System.Drawing.Size(42, 20)
        Me.code4.TabIndex = 22
        '
        'code3
        '
        Me.code3.Location = New System.Drawing.Point(156, 61)
        Me.code3.MaxLength = 5
        Me.code3.Name = "code3"
        Me.code3.Size = New System.Drawing.Size(42, 20)
        Me.code3.TabIndex = 20
        '
        'code2
        '
        Me.code2.Location = New System.Drawing.Point(88, 61)
        Me.code2.MaxLength = 5
        Me.code2.Name = "code2"
        Me.code2.Size = New System.Drawing.Size(42, 20)
        Me.code2.TabIndex = 18
        '
        'code1
        '
        Me.code1.Location = New System.Drawing.Point(15, 61)
        Me.code1.MaxLength = 5
        Me.code1.Name = "code1"
        Me.code1.Size = New System.Drawing.Size(42, 20)
        Me.code1.TabIndex = 16
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1
        '
        'Dialog16
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(344, 150)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cancelbttn)
        Me.Controls.Add(Me.activatebttn)
        Me.Controls.Add(Me.getkeybttn)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.code5)
        Me.Controls.Add(Me.code4)
        Me.Controls.Add(Me.code3)
        Me.Controls.Add(Me.code2)
        Me.Controls.Add(Me.code1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dialog16"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Product Activation"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cancelbttn As System.Windows.Forms.Button
    Friend WithEvents activatebttn As System.Windows.Forms.Button
    Friend WithEvents getkeybttn As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents code5 As System.Windows.Forms.TextBox
    Friend WithEvents code4 As System.Windows.Forms.TextBox
    Friend WithEvents code3 As System.Windows.Forms.TextBox
    Friend WithEvents code2 As System.Windows.Forms.TextBox
    Friend WithEvents code1 As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
