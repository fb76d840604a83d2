<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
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
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.downloadbttn = New System.Windows.Forms.Button()
        Me.closebttn = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(270, 76)
        Me.WebBrowser1.TabIndex = 0
        Me.WebBrowser1.TabStop = False
        Me.WebBrowser1.Url = New System.Uri("http://www.prisabex.com/updates.aspx", System.UriKind.Absolute)
        Me.WebBrowser1.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(255, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "A newer version of this application is available"
        '
        'downloadbttn
        '
        Me.downloadbttn.Location = New System.Drawing.Point(68, 27)
        Me.downloadbttn.Name = "downloadbttn"
        Me.downloadbttn.Size = New System.Drawing.Size(128, 23)
        Me.downloadbttn.TabIndex = 1
        Me.downloadbttn.Text = "Download New Version"
        Me.downloadbttn.UseVisualStyleBackColor = True
        '
        'closebttn
        '
        Me.closebttn.Location = New System.Drawing.Point(217, 50)
        Me.closebttn.Name = "closebttn"
        Me.closebttn.Size = New System.Drawing.Size(41, 23)
        Me.closebttn.TabIndex = 2
        Me.closebttn.Text = "Close"
        Me.closebttn.UseVisualStyleBackColor = True
        '
        'Form3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(270, 76)
        Me.ControlBox = False
        Me.Controls.Add(Me.closebttn)
        Me.Controls.Add(Me.downloadbttn)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Name = "Form3"
        Me.ShowInTaskbar = False
        Me.Text = "Quick Notes - New version available"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents downloadbttn As System.Windows.Forms.Button
    Friend WithEvents closebttn As System.Windows.Forms.Button
End Class
