''' <summary>The main window: start, intro, tabs, hover and press, minimise and close, pages and programs it opens.</summary>
<Collection("chengxu")>
Public Class Zhuchuangkou
    <Fact>
    Sub Start_ShowsLatestVersionAndServerFromFigures()
        ' banb supplies the latest version shown, while the 5.0 for the user's version does not
        ' come from figures.
        Xie("banb", "5.3")
        Xie("fwqw", "香港")
        Dim zhu As New main.main
        zhu.Show()
        Assert.Equal("最新版本：5.3  您的版本：5.0", Kongjian(zhu, "banben").Text)
        Assert.Equal("当前服务器：香港", Kongjian(zhu, "fuwuqiw").Text)
        ' Puts fwqw back to 上海 for later tests.
        Xie("fwqw", "上海")
    End Sub

    <Fact>
    Sub Intro_FramesOnFirstTick_ShowsPanelOnNinthAndSavesPosition()
        ' Deleting zuob lets the last assertion show that the ninth tick writes it.
        Xie("zuob", Nothing)
        Dim zhu As main.main = Kaishi(1)
        ' After one tick, the intro browser and its three frame labels are visible.
        Assert.True(Kongjian(zhu, "WebBrowser1").Visible And Kongjian(zhu, "lzuo").Visible And Kongjian(zhu, "lshang").Visible And Kongjian(zhu, "lxia").Visible)
        ' Eight ticks in all still leave the panel hidden; only the ninth shows it.
        Kaishi(7, zhu)
        Assert.False(Kongjian(zhu, "lbeijing").Visible)
        Kaishi(1, zhu)
        Assert.True(Kongjian(zhu, "lbeijing").Visible)
        Assert.False(Kongjian(zhu, "WebBrowser1").Visible)
        Assert.False(Kongjian(zhu, "Label1").Visible)
        ' The saved position is two integers, either possibly negative, joined by a comma.
        Assert.Matches("^-?\d+,-?\d+$", Du("zuob"))
    End Sub

    <Fact>
    Sub Tabs_EmbedOnePageInTheSlot_AndMarkTheTraining()
        Dim zhu As New main.main
        Dian(zhu, "Lxiangm")
        Assert.IsType(Of main.xiangm)(Kongjian(zhu, "aaa"))
        Assert.NotNull(CType(Kongjian(zhu, "Lxiangm"), Label).Image)
        Assert.Equal("脑力训练项目", zhu.Text)
        Dian(zhu, "Ldengl")
        ' Searching only lbeijing's direct children shows that the earlier page was replaced, not
        ' stacked.
        Dim ye() As Control = Kongjian(zhu, "lbeijing").Controls.Find("aaa", False)
        Assert.Equal(1, ye.Length)
        Assert.IsType(Of main.denglu)(ye(0))
    End Sub

    <Fact>
    Sub HoverAndPress_OnEveryTabAndTile()
        Dim zhu As New main.main
        Dian(zhu, "Lxiangm")
        Dim tiles As Control = Kongjian(zhu, "aaa")
        ' Tabs only get a hover image, while the buttons and tiles in the next list also move when
        ' pressed.
        Dim xuanxiang() As Control = {"Lxiangm", "Lbaob", "Lfud", "Lxiao", "Lguan"}.Select(Function(m) Kongjian(zhu, m)).ToArray()
        Dim anniu() As Control = {"Ldengl", "Lgoum", "Lgengx", "Lzhis", "Llunt", "Lshouc"}.Select(Function(m) Kongjian(zhu, m)).Concat(Enumerable.Range(1, 10).Select(Function(i) Kongjian(tiles, "Label" & i))).ToArray()
        ' Left button, one click, at point (1, 1).
        Dim shubiao As New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0)
        For Each biaoqian As Label In xuanxiang.Concat(anniu)
            Yinfa(biaoqian, "OnMouseMove", shubiao)
            Dim tu As Image = biaoqian.Image
            Assert.NotNull(tu)
            ' A second move keeps the very same Image object, so the hover image is set once
            ' rather than on every move.
            Yinfa(biaoqian, "OnMouseMove", shubiao)
            Assert.Same(tu, biaoqian.Image)
        Next
        For Each biaoqian As Label In anniu
            Dim top As Integer = biaoqian.Top
            Yinfa(biaoqian, "OnMouseDown", shubiao)
            ' Pressing moves a button down one pixel, and releasing moves it back.
            Assert.Equal(top + 1, biaoqian.Top)
            Yinfa(biaoqian, "OnMouseUp", shubiao)
            Assert.Equal(top, biaoqian.Top)
            Yinfa(biaoqian, "OnMouseLeave")
            Assert.Null(biaoqian.Image)
        Next
        ' The selected tab keeps its image; the others lose it.
        Yinfa(xuanxiang(0), "OnMouseLeave")
        ' Lbaob was never clicked, so leaving it clears its image.
        Yinfa(xuanxiang(1), "OnMouseLeave")
        Assert.NotNull(CType(xuanxiang(0), Label).Image)
        Assert.Null(CType(xuanxiang(1), Label).Image)
    End Sub

    <Fact>
    Sub MinimiseAndClose()
        Dim zhu As New main.main
        ' Lxiao minimises the window.
        Dian(zhu, "Lxiao")
        Assert.Equal(FormWindowState.Minimized, zhu.WindowState)
        ' Shows the window again so that the close is raised on a visible form.
        zhu.Show()
        ' Closing would end the test process through FormClosed, so it is stopped at FormClosing.
        Dim guan As Boolean
        AddHandler zhu.FormClosing, Sub(s, e)
                                        guan = True
                                        e.Cancel = True
                                    End Sub
        Dian(zhu, "Lguan")
        Assert.True(guan)
    End Sub

    <Fact>
    Sub WebButtons_HandTheirAddressesToTheBrowser()
        ' The temporary file collects each address handed to the script that BROWSER names, one
        ' line per launch.
        Dim jilu As String = Path.GetTempFileName()
        File.WriteAllText(jilu & ".sh", "echo ""$1"" >> " & jilu)
        Environment.SetEnvironmentVariable("BROWSER", "sh " & jilu & ".sh")
        Dim zhu As New main.main
        ' Lfud shows this message and also launches an address.
        Assert.Equal({"如果没有弹出QQ对话框，请加QQ：10000001 示例顾问 咨询辅导"}, Guanbi(Sub() Dian(zhu, "Lfud")))
        Dian(zhu, "Lgoum")
        ' Lgoum launches its address and minimises the window.
        Assert.Equal(FormWindowState.Minimized, zhu.WindowState)
        Dian(zhu, "Lzhis")
        Dian(zhu, "Llunt")
        ' Lfud, Lgoum, Lzhis and Llunt give four addresses. The launches run in other processes,
        ' so the test waits for all four and sorts them before comparing.
        Assert.True(Deng(Function() File.ReadAllLines(jilu).Length = 4))
        Assert.Equal({"http://vendor.example/bbs", "http://wpa.qq.com/msgrd?v=3&uin=10000001&site=qq&menu=yes", "http://www.vendor.example/article", "http://www.vendor.example/buy.html"}, File.ReadAllLines(jilu).OrderBy(Function(d) d))
    End Sub

    <Fact>
    Sub Handbook_StartsHandbookExe()
        Dim zhu As New main.main
        Dian(zhu, "Lshouc")
        ' Finds the handbook by scanning each process's command line under /proc, because it runs
        ' as a separate process.
        Dim shouce As Func(Of String) = Function() Directory.GetDirectories("/proc").FirstOrDefault(Function(d) File.Exists(d & "/cmdline") AndAlso File.ReadAllText(d & "/cmdline").Contains("handbook.exe"))
        Assert.True(Deng(Function() shouce() IsNot Nothing))
        ' A /proc directory name is the process id, and killing it keeps the handbook from
        ' outliving the test.
        Process.GetProcessById(Path.GetFileName(shouce())).Kill()
    End Sub
End Class
