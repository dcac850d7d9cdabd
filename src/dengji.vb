''' <summary>
''' The 17 level pages of 我的训练, one for each level that Lbaob_Click picks. Each names its level
''' and the training modules that its branch of Lbaob_Click downloads.
''' </summary>
Public Class diyij
    Inherits dengjiye
    Sub New()
        ' The first argument becomes the form text and the title label, and each later name
        ' becomes a button with that name and caption. Clicking a button loads <name>.dll from the
        ' program's folder and opens its type <name>.<name>. With one module, the single button
        ' sits at x = 40.
        MyBase.New("第一级", "yinqie")
    End Sub
End Class

Public Class dierj
    Inherits dengjiye
    Sub New()
        ' Each button sits 160 pixels right of the one before, so these two modules get buttons at
        ' x = 40 and x = 200.
        MyBase.New("第二级", "tupianl", "ciyl")
    End Sub
End Class

Public Class disanj
    Inherits dengjiye
    Sub New()
        MyBase.New("第三级", "zyfs")
    End Sub
End Class

Public Class disij
    Inherits dengjiye
    Sub New()
        ' Levels four to eight pass the same three modules, so their pages differ only in title;
        ' the third button lands at x = 360.
        MyBase.New("第四级", "hjsw", "youqi", "xinx")
    End Sub
End Class

Public Class diwuj
    Inherits dengjiye
    Sub New()
        MyBase.New("第五级", "hjsw", "youqi", "xinx")
    End Sub
End Class

Public Class diliuj
    Inherits dengjiye
    Sub New()
        MyBase.New("第六级", "hjsw", "youqi", "xinx")
    End Sub
End Class

Public Class diqij
    Inherits dengjiye
    Sub New()
        MyBase.New("第七级", "hjsw", "youqi", "xinx")
    End Sub
End Class

Public Class dibaj
    Inherits dengjiye
    Sub New()
        MyBase.New("第八级", "hjsw", "youqi", "xinx")
    End Sub
End Class

Public Class dijiuj
    Inherits dengjiye
    Sub New()
        ' From level nine the middle module changes: xxswd here, xxswz at level ten and xxjy from
        ' level eleven on.
        MyBase.New("第九级", "hjsw", "xxswd", "xinx")
    End Sub
End Class

Public Class dishij
    Inherits dengjiye
    Sub New()
        MyBase.New("第十级", "hjsw", "xxswz", "xinx")
    End Sub
End Class

Public Class dishiyij
    Inherits dengjiye
    Sub New()
        MyBase.New("第十一级", "hjsw", "xxjy", "xinx")
    End Sub
End Class

Public Class dishierj
    Inherits dengjiye
    Sub New()
        MyBase.New("第十二级", "hjsw", "xxjy", "xinx")
    End Sub
End Class

Public Class dishisanj
    Inherits dengjiye
    Sub New()
        MyBase.New("第十三级", "hjsw", "xxjy", "xinx")
    End Sub
End Class

Public Class dishisij
    Inherits dengjiye
    Sub New()
        ' Levels fourteen to seventeen drop xinx, so their pages show only two buttons.
        MyBase.New("第十四级", "hjsw", "xxjy")
    End Sub
End Class

Public Class dishiwuj
    Inherits dengjiye
    Sub New()
        MyBase.New("第十五级", "hjsw", "xxjy")
    End Sub
End Class

Public Class dishiliuj
    Inherits dengjiye
    Sub New()
        MyBase.New("第十六级", "hjsw", "xxjy")
    End Sub
End Class

Public Class dishiqij
    Inherits dengjiye
    Sub New()
        MyBase.New("第十七级", "hjsw", "xxjy")
    End Sub
End Class
