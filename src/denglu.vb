''' <summary>
''' Login page shown in main's "aaa" slot. It saves the user name and password as verification
''' items, then asks the current server for the user's level through yanzh.huoxinxi.
''' </summary>
Public Class denglu
    Dim yan As New yanzh
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If yonghum.Text = "" Or mima.Text = "" Then
            MsgBox("请输入用户名和密码")
            Exit Sub
        End If
        main.xieru(Application.StartupPath & "/figures/yanzhengxinxyhm.txt", yonghum.Text)
        main.xieru(Application.StartupPath & "/figures/yanzhengxinxmm.txt", mima.Text)
        Try
            yan.huoxinxi()
            MsgBox("登录成功，您的级别：" & yan.yan1("yanzhengxinxnlg"))
        Catch ex As Exception
            MsgBox("登录失败，请检查用户名和密码")
        End Try
    End Sub
End Class
