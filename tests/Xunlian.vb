''' <summary>Training: the tiles of 训练项目 and the level pages of 我的训练.</summary>
<Collection("chengxu")>
Public Class Xunlian
    Const Dijie As String = "您还没有训练到此阶段，请按照 我的训练 模式，一步步的升级练习。"
    Const Meiyou As String = "未找到训练项目，请按照 我的训练 模式练习，会下载相应训练项目"

    ''' <summary>
    ''' Rows cover level 3 with hjsw present opening it, level 2 stopped at the gate, a missing DLL,
    ''' no saved level opening qidong, and yinqie, which opens whenever its DLL is there.
    ''' </summary>
    <Theory>
    <InlineData("Label5", "hjsw", "3", True, "hjsw.hjsw")>
    <InlineData("Label5", "hjsw", "2", True, Dijie)>
    <InlineData("Label5", "hjsw", "3", False, Meiyou)>
    <InlineData("Label5", "hjsw", Nothing, True, "qidong.qidong")>
    <InlineData("Label2", "yinqie", Nothing, False, Meiyou)>
    <InlineData("Label2", "yinqie", Nothing, True, "yinqie.yinqie")>
    Sub Tile_LevelGateThenModule(ByVal tile As String, ByVal mokuaiming As String, ByVal jibie As String, ByVal you As Boolean, ByVal chuangkou As String)
        ' Nothing deletes the level file, leaving no saved level.
        Xie("yanzhengxinxnlg", jibie)
        Mokuai(mokuaiming, you)
        Dim zhu As New main.main
        Dian(zhu, "Lxiangm")
        Dim tiles As Control = Kongjian(zhu, "aaa")
        ' Started from another folder, as through a shortcut: modules still load from the program's.
        Environment.CurrentDirectory = Path.GetTempPath()
        Try
            Assert.Equal({chuangkou}, Guanbi(Sub() Dian(tiles, tile)))
        Finally
            ' This runs in Finally, so a failed assertion still restores the folder for later
            ' tests.
            Environment.CurrentDirectory = Mulu
        End Try
    End Sub

    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Sub MyTraining_DownloadsTheLevelsModules_ThenItsPageOpensThem(ByVal youHjsw As Boolean)
        ' The two rows show that the download list names all three modules whether or not hjsw is
        ' already present.
        Xie("fuwuqi", Dizhi)
        Xie("xiaz", Nothing)
        For Each ming As String In {"hjsw", "youqi", "xinx"}
            Mokuai(ming, youHjsw And ming = "hjsw")
        Next
        Xie("yanzhengxinxnlg", "3")
        Dim zhu As New main.main
        ' Nothing is recorded: the download helper closes itself, and Guanbi leaves it alone.
        Assert.Empty(Guanbi(Sub() Dian(zhu, "Lbaob")))
        ' Module file names are joined with $, the separator the download helper splits on.
        Assert.Equal("hjsw.dll$youqi.dll$xinx.dll", Du("xiaz"))
        Assert.True({"hjsw", "youqi", "xinx"}.All(Function(m) File.Exists(Mulu & "/" & m & ".dll")))
        Dim ye As Control = Kongjian(zhu, "aaa")
        Assert.IsType(Of main.disij)(ye)
        Assert.Equal("第四级", ye.Text)
        Assert.Equal("我的脑力训练", zhu.Text)
        Assert.Equal({"hjsw.hjsw"}, Guanbi(Sub() Dian(ye, "hjsw")))
        ' Removing xinx after the download shows that the page checks for the file at click time.
        Mokuai("xinx", False)
        Assert.Equal({Meiyou}, Guanbi(Sub() Dian(ye, "xinx")))
    End Sub

    <Fact>
    Sub MyTraining_UnreadableLevel_OpensQidongAndStillMarksTheTab()
        ' A level that is not a number still opens qidong and marks the tab.
        Xie("yanzhengxinxnlg", "abc")
        Dim zhu As New main.main
        Assert.Equal({"qidong.qidong"}, Guanbi(Sub() Dian(zhu, "Lbaob")))
        Assert.NotNull(CType(Kongjian(zhu, "Lbaob"), Label).Image)
    End Sub
End Class
