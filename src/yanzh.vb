''' <summary>
''' The user's verification items. Each item is kept in figures/&lt;item&gt;.txt beside the program:
''' yanzhengxinxyhm (user name), yanzhengxinxmm (password) and yanzhengxinxnlg (level, 0 for a new
''' user). Files are read and written through main's huoqu and xieru.
''' </summary>
Public Class yanzh
    ''' <summary>
    ''' The saved item, read as huoqu reads. A missing item throws to the caller.
    ''' </summary>
    Function yan1(ByVal item As String) As String
        Return main.huoqu(Application.StartupPath & "/figures/" & item & ".txt")
    End Function

    ''' <summary>
    ''' Asks the current server (fuwuqi.txt) for the saved user's level and saves the answer as
    ''' item yanzhengxinxnlg. No answer, or an empty one, throws and saves nothing.
    ''' </summary>
    Sub huoxinxi()
        Dim fuwuqi As String = main.huoqu(Application.StartupPath & "/figures/fuwuqi.txt")
        Dim nlg As String = main.yuanhuo2(fuwuqi & "/denglu.aspx?yhm=" & Uri.EscapeDataString(yan1("yanzhengxinxyhm")) & "&mm=" & Uri.EscapeDataString(yan1("yanzhengxinxmm")))
        If nlg = "" Then
            Throw New Exception("登录失败")
        End If
        main.xieru(Application.StartupPath & "/figures/yanzhengxinxnlg.txt", nlg)
    End Sub
End Class
