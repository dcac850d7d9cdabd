<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class tixing
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.neirong = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'neirong
        '
        Me.neirong.Location = New System.Drawing.Point(40, 30)
        Me.neirong.Name = "neirong"
        Me.neirong.Size = New System.Drawing.Size(787, 449)
        '
        'tixing
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Black
        Me.ForeColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(867, 509)
        Me.Controls.Add(Me.neirong)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "tixing"
        Me.Text = "更新提醒"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents neirong As System.Windows.Forms.Label
End Class
