' Stand-in for the download helper xiazaid.dll, loaded by the program from its own folder. It
' downloads each file named in figures/xiaz.txt (joined by "$") from the current server
' (figures/fuwuqi.txt) into the program's folder, shows what it is doing and closes itself when
' done. A download that fails is said and leaves no file behind.
Public Class xiazaid
    Inherits Form
    Dim zhuangtai As New Label
    Sub New()
        Me.Text = "下载训练项目"
        Me.ClientSize = New Size(400, 80)
        Me.StartPosition = FormStartPosition.CenterScreen
        zhuangtai.Dock = DockStyle.Fill
        zhuangtai.TextAlign = ContentAlignment.MiddleCenter
        Me.Controls.Add(zhuangtai)
    End Sub

    Private Sub xiazaid_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Shown
        Dim mulu As String = Application.StartupPath
        Dim fuwuqi As String = File.ReadAllText(mulu & "/figures/fuwuqi.txt", System.Text.Encoding.Default).Trim()
        For Each ming As String In File.ReadAllText(mulu & "/figures/xiaz.txt", System.Text.Encoding.Default).Split("$"c)
            zhuangtai.Text = "正在下载 " & ming
            zhuangtai.Refresh()
            Try
                Dim shuju() As Byte = New Net.WebClient().DownloadData(fuwuqi & "/" & ming)
                File.WriteAllBytes(mulu & "/" & ming, shuju)
            Catch ex As Exception
                MsgBox("下载失败：" & ming)
            End Try
        Next
        Me.Close()
    End Sub
End Class
