''' <summary>What goes through the server: login, the server switch, the notice and main's public calls.</summary>
<Collection("chengxu")>
Public Class Fuwu
    Const Yichang As String = "网络异常，请稍后再试或者联系管理员"
    ''' <summary>
    ''' The expected notice is read from the server's own folder, so the tests follow whatever text
    ''' is served.
    ''' </summary>
    ReadOnly Tongzhi As String = File.ReadAllText(Wenjian & "/tixing.txt", Text.Encoding.GetEncoding("GB2312"))

    ''' <summary>
    ''' Points both the current server and the update address at the local server, then saves the
    ''' credentials the way the login page does, for calls that skip the login page.
    ''' </summary>
    Sub Denglu(ByVal yonghu As String, ByVal mima As String)
        Xie("fuwuqi", Dizhi)
        Xie("gxurl", Dizhi)
        Xie("yanzhengxinxyhm", yonghu)
        Xie("yanzhengxinxmm", mima)
    End Sub

    <Fact>
    Sub Login_SavesTheUsersLevel_AndMyTrainingShowsItsPage()
        ' Clears the three verification items so the first assertions start with no saved user and
        ' no level.
        For Each ming As String In {"yanzhengxinxyhm", "yanzhengxinxmm", "yanzhengxinxnlg"}
            Xie(ming, Nothing)
        Next
        Xie("fuwuqi", Dizhi)
        Dim zhu As New main.main
        Dian(zhu, "Ldengl")
        Dim ye As Control = Kongjian(zhu, "aaa")
        ' Empty fields stop the click before anything is written, so the user-name file stays
        ' absent.
        Assert.Equal({"请输入用户名和密码"}, Guanbi(Sub() Dian(ye, "Button1")))
        Assert.Null(Du("yanzhengxinxyhm"))
        Kongjian(ye, "yonghum").Text = "lisi"
        Kongjian(ye, "mima").Text = "000000"
        ' The server gives no level for this pair, so huoxinxi throws before writing
        ' yanzhengxinxnlg, as the next assertion shows.
        Assert.Equal({"登录失败，请检查用户名和密码"}, Guanbi(Sub() Dian(ye, "Button1")))
        Assert.Null(Du("yanzhengxinxnlg"))
        Kongjian(ye, "mima").Text = "654321"
        ' The shown level is the 0 that huoxinxi saved and yan1 read back.
        Assert.Equal({"登录成功，您的级别：0"}, Guanbi(Sub() Dian(ye, "Button1")))
        Assert.Equal("0", Du("yanzhengxinxnlg"))
        Mokuai("yinqie", False)
        Guanbi(Sub() Dian(zhu, "Lbaob"))
        Assert.IsType(Of main.diyij)(Kongjian(zhu, "aaa"))
    End Sub

    <Fact>
    Sub ServerSwitch_SavesOnlyWhenTheServerAnswers()
        ' Choosing 上海 is checked against url, and fuwuqi starts on a dead port, so a successful
        ' switch must overwrite it.
        Xie("url", Dizhi)
        Xie("fuwuqi", Siwang)
        Xie("fwqw", "香港")
        Dim zhu As New main.main
        Dim he As ComboBox = Kongjian(zhu, "hfwq")
        Assert.Equal({"更换为上海服务器"}, Guanbi(Sub() he.SelectedItem = "上海"))
        Assert.Equal(Dizhi, Du("fuwuqi"))
        Assert.Equal("上海", Du("fwqw"))
        Assert.Equal("当前服务器：上海", Kongjian(zhu, "fuwuqiw").Text)
        Xie("url", Siwang)
        Xie("fwqw", "香港")
        ' Clearing the selection lets choosing 上海 again raise the change.
        he.SelectedIndex = -1
        ' With url on the dead port, the switch fails and leaves fuwuqi and fwqw as they were.
        Assert.Equal({"更换失败，因为服务器无法连接"}, Guanbi(Sub() he.SelectedItem = "上海"))
        Assert.Equal(Dizhi, Du("fuwuqi"))
        Assert.Equal("香港", Du("fwqw"))
        ' Restores the figures for later tests that share the folder.
        Xie("url", Dizhi)
        Xie("fwqw", "上海")
    End Sub

    <Fact>
    Sub Notice_ShowsTheServedText()
        Denglu("zhangsan", "123456")
        ' Nine ticks end the intro, so the panel with the notice button is showing before the
        ' click.
        Dim zhu As main.main = Kaishi(9)
        Dian(zhu, "Lgengx")
        Assert.Equal(Tongzhi, Kongjian(Kongjian(zhu, "aaa"), "neirong").Text)
    End Sub

    <Fact>
    Sub PublicCalls_GiveTheBody_OrNothingWhenTheServerIsDown()
        Dim zhu As New main.main
        Assert.True(zhu.yuanhuo(Dizhi & "/update.txt"))
        Assert.False(zhu.yuanhuo(Siwang & "/update.txt"))
        Assert.Equal("5.1", zhu.yuanhuo2(Dizhi & "/update.txt"))
        Assert.Equal("", zhu.yuanhuo2(Siwang & "/update.txt"))
        Denglu("wangwu", "111111")
        Assert.Equal(Tongzhi, zhu.duxinxi("tixing.txt"))
        ' duxinxi logs in with the saved credentials, so wangwu's level 8 is written as a side
        ' effect.
        Assert.Equal("8", Du("yanzhengxinxnlg"))
        Xie("fuwuqi", Siwang)
        Dim jieguo As Object = Nothing
        Assert.Equal({Yichang}, Guanbi(Sub() jieguo = zhu.duxinxi("tixing.txt")))
        ' On a dead server, duxinxi shows the network message and returns an empty string.
        Assert.Equal("", jieguo)
        zhu.xieru(Mulu & "/figures/ceshi.txt", "上海上海")
        ' The shorter second write must replace the whole file, leaving no tail from the first.
        zhu.xieru(Mulu & "/figures/ceshi.txt", "上海")
        Assert.Equal("上海", zhu.huoqu(Mulu & "/figures/ceshi.txt"))
    End Sub
End Class
