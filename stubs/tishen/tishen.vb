' Plain stand-in form for a part that the program loads but that is not to be had here: a training
' module, the startup module qidong or the handbook program. It only names the part it stands for.
Public Class tishen
    Inherits Form
    Sub New()
        Me.Text = Me.GetType().Name
        Me.ClientSize = New Size(400, 200)
        Dim shuoming As New Label
        shuoming.Text = Me.GetType().Name & "（替身）"
        shuoming.Dock = DockStyle.Fill
        shuoming.TextAlign = ContentAlignment.MiddleCenter
        Me.Controls.Add(shuoming)
    End Sub
End Class
