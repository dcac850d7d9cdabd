<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class denglu
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.yonghum = New System.Windows.Forms.TextBox
        Me.mima = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(300, 150)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 20)
        Me.Label1.Text = "用户名"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(300, 190)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 20)
        Me.Label2.Text = "密码"
        '
        'yonghum
        '
        Me.yonghum.Location = New System.Drawing.Point(370, 147)
        Me.yonghum.Name = "yonghum"
        Me.yonghum.Size = New System.Drawing.Size(180, 21)
        Me.yonghum.TabIndex = 0
        '
        'mima
        '
        Me.mima.Location = New System.Drawing.Point(370, 187)
        Me.mima.Name = "mima"
        Me.mima.PasswordChar = "*"c
        Me.mima.Size = New System.Drawing.Size(180, 21)
        Me.mima.TabIndex = 1
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.DimGray
        Me.Button1.Location = New System.Drawing.Point(370, 230)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 30)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "登录"
        '
        'denglu
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Black
        Me.ForeColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(867, 509)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.yonghum)
        Me.Controls.Add(Me.mima)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "denglu"
        Me.Text = "登录"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents yonghum As System.Windows.Forms.TextBox
    Friend WithEvents mima As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
