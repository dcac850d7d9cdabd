Imports System.IO

''' <summary>
''' A level page of 我的训练, shown in main's "aaa" slot: its level as the title and a button for
''' each training module of that level. A button opens its module the way the tiles of xiangm do.
''' </summary>
Public Class dengjiye
    Inherits Form

    Sub New(ByVal jibie As String, ByVal ParamArray mokuai() As String)
        Me.FormBorderStyle = FormBorderStyle.None
        Me.BackColor = Color.Black
        Me.ForeColor = Color.White
        Me.ClientSize = New Size(867, 509)
        Me.Text = jibie
        Dim biaoti As New Label
        biaoti.Text = jibie
        biaoti.Font = New Font(Me.Font.FontFamily, 20)
        biaoti.SetBounds(40, 30, 300, 40)
        Me.Controls.Add(biaoti)
        For i As Integer = 0 To mokuai.Length - 1
            Dim anniu As New Button
            anniu.Name = mokuai(i)
            anniu.Text = mokuai(i)
            anniu.BackColor = Color.DimGray
            anniu.SetBounds(40 + i * 160, 100, 140, 60)
            AddHandler anniu.Click, AddressOf anniu_Click
            Me.Controls.Add(anniu)
        Next
    End Sub

    Private Sub anniu_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim mk As String = sender.Name
        If File.Exists(Application.StartupPath & "\" & mk & ".dll") Then
            Dim myAssembly As Reflection.Assembly = Reflection.Assembly.LoadFrom(Application.StartupPath & "\" & mk & ".dll")
            Dim t As Type = myAssembly.GetType(mk & "." & mk, False)
            Dim mainForm As Form = TryCast(Activator.CreateInstance(t), Form)
            mainForm.ShowDialog()
            mainForm.Dispose()
        Else
            MsgBox("未找到训练项目，请按照 我的训练 模式练习，会下载相应训练项目")
        End If
    End Sub
End Class
