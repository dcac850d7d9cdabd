''' <summary>
''' Main window of a training application. On load it centres a small intro browser framed by three
''' strips, and shows version and server text read from files under the program folder. Timer1 plays
''' the intro for nine ticks, then loads the main page into WebBrowser2 and saves that browser's
''' screen position. The tab and toolbar labels swap a single hosted form named "aaa" inside the
''' lbeijing panel. The stage tab picks that form from a number returned by yan and first runs a
''' helper assembly when the stage's libraries are absent. Three flags track the selected tab so
''' hover images stay on it, and small helpers read and write text files and fetch or probe web
''' addresses.
''' </summary>
Public Class main
    ''' <summary>
    ''' Tick counter for the intro. It is 0 before the first tick, runs from 2 through 10 while the
    ''' intro is up, and is reset to 0 when Timer1 stops.
    ''' </summary>
    Dim ji As Integer
    ''' <summary>
    ''' Selection flags for the three tabs Lxiangm, Lfud and Lbaob. Each tab's Click handler sets
    ''' its own flag True and the other two False. The MouseLeave handlers keep a tab's image only
    ''' while its flag is True.
    ''' </summary>
    Dim xiangm As Boolean
    Dim fud As Boolean
    Dim baob As Boolean
    ''' <summary>
    ''' Its yan1 result picks the stage page in Lbaob_Click, and its huoxinxi runs before each
    ''' duxinxi request.
    ''' </summary>
    Dim yan As New yanzh
    Private Sub main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The intro browser takes 35% of the form's width and height and is centred; Int floors
        ' each value. For example, a 1000 x 600 form gives a 350 x 210 browser at Left 325 and Top
        ' 195.
        Dim ww As Integer = Int(Me.Width * 0.35)
        Dim hh As Integer = Int(Me.Height * 0.35)
        Dim top As Integer = Int((Me.Height - hh) / 2)
        Dim lft As Integer = Int((Me.Width - ww) / 2)

        Me.WebBrowser1.Width = ww
        Me.WebBrowser1.Height = hh
        Me.WebBrowser1.Top = top
        Me.WebBrowser1.Left = lft
        ' Loads the intro animation from the html folder under the program folder. The first
        ' Timer1 tick is what sets this browser visible.
        Me.WebBrowser1.Navigate(Application.StartupPath & "/html/lasertext2.swf")
        ' Three strips frame the browser on the top, bottom and left, each reaching 5 px past its
        ' edges. Sizes are Double products assigned to Integer properties, so they round to the
        ' nearest integer with halves going to even. With a 210 px-high browser the top strip is
        ' 31.5, stored as 32.
        Me.lshang.Width = Me.WebBrowser1.Width + 10
        Me.lshang.Height = Me.WebBrowser1.Height * 0.15
        Me.lshang.Top = Me.WebBrowser1.Top
        Me.lshang.Left = Me.WebBrowser1.Left - 5
        Me.lxia.Width = Me.WebBrowser1.Width + 10
        Me.lxia.Height = Me.WebBrowser1.Height * 0.15
        ' The bottom strip starts 85% of the way down the browser, so it covers the last 15%. With
        ' Top 195 and height 210 this is 195 + 178.5 = 373.5, stored as 374.
        Me.lxia.Top = Me.WebBrowser1.Top + Me.WebBrowser1.Height * 0.85
        Me.lxia.Left = Me.WebBrowser1.Left - 5
        ' The left strip is 3% of the browser width: 350 gives 10.5, which rounds to even and is
        ' stored as 10.
        Me.lzuo.Width = Me.WebBrowser1.Width * 0.03
        Me.lzuo.Height = Me.WebBrowser1.Height + 10
        Me.lzuo.Top = Me.WebBrowser1.Top
        Me.lzuo.Left = Me.WebBrowser1.Left - 5

        ' Sending the browser back keeps the strips above it. Label1 then fills the whole form and
        ' is sent back after it, so it ends up behind the browser as a backdrop.
        Me.WebBrowser1.SendToBack()
        Me.Label1.Width = Me.Width
        Me.Label1.Height = Me.Height
        Me.Label1.Left = 0
        Me.Label1.Top = 0
        Me.Label1.SendToBack()
        ' The text of banb.txt is inserted exactly as read, next to the fixed local version. A
        ' line break at the end of that file would therefore show in the label.
        banben.Text = "最新版本：" & huoqu(Application.StartupPath & "/figures/banb.txt") & "  您的版本：5.0"
        ' fwqw.txt is the same file that hfwq_SelectedIndexChanged rewrites after a successful
        ' server change, so the label reflects the last saved choice.
        fuwuqiw.Text = "当前服务器：" & huoqu(Application.StartupPath & "/figures/fwqw.txt")
    End Sub

    Sub xieru(ByVal str As String, ByVal nr As String)
        ' Overwrites the file at str (append is False) with nr encoded as GB2312, creating the
        ' file if it does not exist. Every file this form writes goes through here: zuob.txt,
        ' xiaz.txt, fuwuqi.txt and fwqw.txt.
        Dim sr As New System.IO.StreamWriter(str, False, System.Text.Encoding.GetEncoding("GB2312"))
        sr.Write(nr)
        sr.Close()

    End Sub
    '获取文件内容
    Function huoqu(ByVal str As String) As String
        ' Reads the whole file using the system's default ANSI code page and returns it unchanged.
        ' A missing file makes the StreamReader constructor throw to the caller.
        Dim sr As New System.IO.StreamReader(str, System.Text.Encoding.Default)
        Dim nr As String
        nr = sr.ReadToEnd()
        sr.Close()
        Return nr
    End Function
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' The order of the three Ifs matters. On the first tick ji goes from 0 to 1, the third If
        ' shows the intro and makes it 2. Each later tick adds 1 through the second If, so the
        ' ninth tick takes ji from 9 to 10 and the last block runs. Testing ji = 1 after the
        ' increments is what lets the intro appear on the very first tick.
        If ji = 0 Then ji += 1
        If ji < 10 And ji > 1 Then ji += 1
        If ji = 1 Then
            Me.lzuo.Visible = True
            Me.lshang.Visible = True
            Me.lxia.Visible = True
            Me.WebBrowser1.Visible = True
            ji += 1
        End If
        ' End of the intro. The timer is stopped first, the main page is loaded into WebBrowser2,
        ' and the intro browser, strips and backdrop are hidden. The panel is centred with the
        ' same rounding as above: a 1000 px form and an 801 px panel give 99.5, stored as 100.
        If ji = 10 Then
            Me.Timer1.Enabled = False
            Me.WebBrowser2.Navigate(Application.StartupPath & "/html/index.html")
            WebBrowser1.Visible = False
            Me.lzuo.Visible = False
            Me.lshang.Visible = False
            Me.lxia.Visible = False
            Me.lbeijing.Left = (Me.Width - Me.lbeijing.Width) / 2
            Me.lbeijing.Top = (Me.Height - Me.lbeijing.Height) / 2
            Me.lbeijing.Visible = True
            Me.Label1.Visible = False
            Dim wr As Point
            ' WebBrowser2's top-left corner in screen coordinates. zuob.txt is overwritten with it
            ' as "x,y".
            wr = WebBrowser2.PointToScreen(New Point(0, 0))
            xieru(Application.StartupPath & "/figures/zuob.txt", wr.X & "," & wr.Y)
            ' Back to 0, so re-enabling Timer1 would replay the intro from its first tick.
            ji = 0
        End If
    End Sub

    Private Sub Lxiangm_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Lxiangm.MouseMove
        ' Hover shows the tab image. The file is loaded only when no image is set, so repeated
        ' MouseMove events do not reload it.
        If Me.Lxiangm.Image Is Nothing Then Me.Lxiangm.Image = Image.FromFile(Application.StartupPath & "/image/xiangm.png")
    End Sub

    Private Sub Lxiangm_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lxiangm.MouseLeave
        ' The image stays while this tab is selected. Otherwise it is disposed before being
        ' cleared, releasing the bitmap loaded from the file.
        If Me.xiangm = False Then
            If Me.Lxiangm.Image IsNot Nothing Then Me.Lxiangm.Image.Dispose()
            Me.Lxiangm.Image = Nothing

        End If
    End Sub

    Private Sub Lxiangm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lxiangm.Click
        ' Marks this tab as selected and clears the other two flags and images. Afterwards this
        ' tab alone keeps its image when the mouse leaves it.
        Me.xiangm = True
        Me.baob = False
        Me.fud = False
        Me.Lxiangm.Image = Image.FromFile(Application.StartupPath & "/image/xiangm.png")
        Me.Lbaob.Image = Nothing
        Me.Lfud.Image = Nothing

        ' Disposes any control named "aaa" in lbeijing before a new page is added under that same
        ' name. Every page-switching handler in this form uses the name "aaa", which is how one
        ' hosted page replaces another.
        Dim ctr As New Control
        For Each ctr In Me.lbeijing.Controls
            If ctr.Name = "aaa" Then
                ctr.Dispose()
            End If
        Next

        ' A Form has to have TopLevel False before it can be added to another control's Controls
        ' collection. It takes WebBrowser2's Left and Top, so every hosted page starts at the same
        ' point.
        Dim aaa As New xiangm
        aaa.TopLevel = False
        aaa.Name = "aaa"
        aaa.Left = Me.WebBrowser2.Left
        aaa.Top = Me.WebBrowser2.Top
        Me.lbeijing.Controls.Add(aaa)
        aaa.Show()
        aaa.BringToFront()

        ' Sets the window title for this tab. The other tab handlers each set their own title in
        ' the same way.
        Me.Text = "脑力训练项目"

    End Sub

    Private Sub Lbaob_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Lbaob.MouseMove
        If Me.Lbaob.Image Is Nothing Then Me.Lbaob.Image = Image.FromFile(Application.StartupPath & "/image/baob.png")
    End Sub

    Private Sub Lbaob_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lbaob.MouseLeave
        If Me.baob = False Then
            If Me.Lbaob.Image IsNot Nothing Then Me.Lbaob.Image.Dispose()
            Me.Lbaob.Image = Nothing

        End If
    End Sub

    Private Sub Lbaob_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lbaob.Click
        Dim shuju As Integer
        Try
            ' The stage number is the yan1 result for the key string, truncated by Int, plus one.
            ' For example, a result of 2 gives shuju 3, which hosts disanj and needs zyfs.dll.
            ' Numbers outside 1 to 17 match no branch and the current page stays. If the call or
            ' the conversion throws, the Catch block runs.
            shuju = Int(yan.yan1("yanzhengxinxnlg")) + 1
            ' Stage 1 needs yinqie.dll. Every stage branch follows the same steps: if any of its
            ' libraries is absent, write the needed names to xiaz.txt and show the helper form
            ' from xiazaid.dll modally; then drop the old page and host the stage's own form.
            If shuju = 1 Then
                If System.IO.File.Exists(Application.StartupPath & "\yinqie.dll") = False Then
                    ' xiaz.txt is overwritten with the file names this stage needs before the
                    ' helper form is created. When a stage needs several files, their names are
                    ' joined with "$".
                    xieru(Application.StartupPath & "\figures\xiaz.txt", "yinqie.dll")
                    ' LoadFrom is given the full path, so xiazaid.dll is found in the program's
                    ' folder whatever the current directory.
                    Dim dllLoad = System.Reflection.Assembly.LoadFrom(Application.StartupPath & "\xiazaid.dll")
                    ' GetType with throwOnError False returns Nothing when the type is not in the
                    ' assembly, so CreateInstance then throws and the Catch block runs. TryCast
                    ' gives Nothing for an instance that is not a Form, which makes ShowDialog
                    ' throw the same way.
                    Dim Tform As Type = dllLoad.GetType("xiazaid.xiazaid", False)
                    Dim Frm As Form = TryCast(Activator.CreateInstance(Tform), Form)
                    ' ShowDialog blocks until the helper closes, so the stage page is built only
                    ' afterwards. The page is built whether or not the files exist by then.
                    Frm.ShowDialog()

                End If

                Dim ctr As New Control
                For Each ctr In Me.lbeijing.Controls
                    If ctr.Name = "aaa" Then
                        ctr.Dispose()
                    End If
                Next


                Dim aaa As New diyij
                aaa.TopLevel = False
                aaa.Name = "aaa"
                aaa.Left = Me.WebBrowser2.Left
                aaa.Top = Me.WebBrowser2.Top
                Me.lbeijing.Controls.Add(aaa)
                aaa.Show()
                aaa.BringToFront()
            End If
            ' Stage 2 needs both tupianl.dll and ciyl.dll.
            If shuju = 2 Then
                ' The checks are joined with Or, so the helper runs when any listed library is
                ' missing.
                If (System.IO.File.Exists(Application.StartupPath & "\tupianl.dll") = False Or System.IO.File.Exists(Application.StartupPath & "\ciyl.dll") = False) Then
                    ' The full list is written even when only one file is absent. With ciyl.dll
                    ' present and tupianl.dll absent, xiaz.txt still receives both names.
                    xieru(Application.StartupPath & "\figures\xiaz.txt", "tupianl.dll$ciyl.dll")
                    Dim dllLoad = System.Reflection.Assembly.LoadFrom(Application.StartupPath & "\xiazaid.dll")
                    Dim Tform As Type = dllLoad.GetType("xiazaid.xiazaid", False)
                    Dim Frm As Form = TryCast(Activator.CreateInstance(Tform), Form)
                    Frm.ShowDialog()

                End If


                Dim ctr As New Control
                For Each ctr In Me.lbeijing.Controls
                    If ctr.Name = "aaa" Then
                        ctr.Dispose()
                    End If
                Next
                ' Hosts the stage 2 page in place of the old one.
                Dim aaa As New dierj
                aaa.TopLevel = False
                aaa.Name = "aaa"
                aaa.Left = Me.WebBrowser2.Left
                aaa.Top = Me.WebBrowser2.Top
                Me.lbeijing.Controls.Add(aaa)
                aaa.Show()
                aaa.BringToFront()

            End If
            ' Stage 3 needs only zyfs.dll.
            If shuju = 3 Then
                If (System.IO.File.Exists(Application.StartupPath & "\zyfs.dll") = False) Then
                    xieru(Application.StartupPath & "\figures\xiaz.txt", "zyfs.dll")
                    Dim dllLoad = System.Reflection.Assembly.LoadFrom(Application.StartupPath & "\xiazaid.dll")
                    Dim Tform As Type = dllLoad.GetType("xiazaid.xiazaid", False)
                    Dim Frm As Form = TryCast(Activator.CreateInstance(Tform), Form)
                    Frm.ShowDialog()

                End If

                Dim ctr As New Control
                For Each ctr In Me.lbeijing.Controls
                    If ctr.Name = "aaa" Then
                        ctr.Dispose()
                    End If
                Next


                ' Hosts the stage 3 page.
                Dim aaa As New disanj
                aaa.TopLevel = False
                aaa.Name = "aaa"
                aaa.Left = Me.WebBrowser2.Left
                aaa.Top = Me.WebBrowser2.Top
                Me.lbeijing.Controls.Add(aaa)
                aaa.Show()
                aaa.BringToFront()

            End If
            ' Stages 4 through 8 check the same three libraries, hjsw.dll, youqi.dll and xinx.dll,
            ' and write the same list. They differ only in the form they host.
            If shuju = 4 Then
                If (System.IO.File.Exists(Application.StartupPath & "\hjsw.dll") = False Or System.IO.File.Exists(Application.StartupPath & "\youqi.dll") = False Or System.IO.File.Exists(Application.StartupPath & "\xinx.dll") = False) Then
                    xieru(Application.StartupPath & "\figures\xiaz.txt", "hjsw.dll$youqi.dll$xinx.dll")
                    Dim dllLoad = System.Reflection.Assembly.LoadFrom(Application.StartupPath & "\xiazaid.dll")
                    Dim Tform As Type = dllLoad.GetType("xiazaid.xiazaid", False)
                    Dim Frm As Form = TryCast(Activator.CreateInstance(Tform), Form)
                    Frm.ShowDialog()

                End If

                Dim ctr As New Control
                For Each ctr In Me.lbeijing.Controls
                    If ctr.Name = "aaa" Then
                        ctr.Dispose()
                    End If
                Next

                ' Hosts the stage 4 page.
                Dim aaa As New disij
                aaa.TopLevel = False
                aaa.Name = "aaa"
                aaa.Left = Me.WebBrowser2.Left
                aaa.Top = Me.WebBrowser2.Top
                Me.lbeijing.Controls.Add(aaa)
                aaa.Show()
                aaa.BringToFront()
            End If
            ' Stage 5 repeats the stage 4 check and list.
            If shuju = 5 Then
                If (System.IO.File.Exists(Application.StartupPath & "\hjsw.dll") = False Or System.IO.File.Exists(Application.StartupPath & "\youqi.dll") = False Or System.IO.File.Exists(Application.StartupPath & "\xinx.dll") = False) Then
                    xieru(Application.StartupPath & "\figures\xiaz.txt", "hjsw.dll$youqi.dll$xinx.dll")
                    Dim dllLoad = System.Reflection.Assembly.LoadFrom(Application.StartupPath & "\xiazaid.dll")
                    Dim Tform As Type = dllLoad.GetType("xiazaid.xiazaid", False)
                    Dim Frm As Form = TryCast(Activator.CreateInstance(Tform), Form)
                    Frm.ShowDialog()

                End If
                Dim ctr As New Control
                For Each ctr In Me.lbeijing.Controls
                    If ctr.Name = "aaa" Then
                        ctr.Dispose()
                    End If
                Next


                ' Hosts the stage 5 page.
                Dim aaa As New diwuj
                aaa.TopLevel = False
                aaa.Name = "aaa"
                aaa.Name = "aaa"
                aaa.Left = Me.WebBrowser2.Left
                aaa.Top = Me.WebBrowser2.Top
                Me.lbeijing.Controls.Add(aaa)
                aaa.Show()
                aaa.BringToFront()

            End If
            ' Stage 6 repeats the stage 4 check and list.
            If shuju = 6 Then
                If (System.IO.File.Exists(Application.StartupPath & "\hjsw.dll") = False Or System.IO.File.Exists(Application.StartupPath & "\youqi.dll") = False Or System.IO.File.Exists(Application.StartupPath & "\xinx.dll") = False) Then
                    xieru(Application.StartupPath & "\figures\xiaz.txt", "hjsw.dll$youqi.dll$xinx.dll")
                    Dim dllLoad = System.Reflection.Assembly.LoadFrom(Application.StartupPath & "\xiazaid.dll")
                    Dim Tform As Type = dllLoad.GetType("xiazaid.xiazaid", False)
                    Dim Frm As Form = TryCast(Activator.CreateInstance(Tform), Form)
                    Frm.ShowDialog()

                End If
                Dim ctr As New Control
                For Each ctr In Me.lbeijing.Controls
                    If ctr.Name = "aaa" Then
                        ctr.Dispose()
                    End If
                Next

                ' Hosts the stage 6 page.
                Dim aaa As New diliuj
                aaa.TopLevel = False
                aaa.Name = "aaa"
                aaa.Name = "aaa"
                aaa.Left = Me.WebBrowser2.Left
                aaa.Top = Me.WebBrowser2.Top
                Me.lbeijing.Controls.Add(aaa)
                aaa.Show()
                aaa.BringToFront()

            End If
            ' Stage 7 repeats the stage 4 check and list.
            If shuju = 7 Then
                If (System.IO.File.Exists(Application.StartupPath & "\hjsw.dll") = False Or System.IO.File.Exists(Application.StartupPath & "\youqi.dll") = False Or System.IO.File.Exists(Application.StartupPath & "\xinx.dll") = False) Then
                    xieru(Application.StartupPath & "\figures\xiaz.txt", "hjsw.dll$youqi.dll$xinx.dll")
                    Dim dllLoad = System.Reflection.Assembly.LoadFrom(Application.StartupPath & "\xiazaid.dll")
                    Dim Tform As Type = dllLoad.GetType("xiazaid.xiazaid", False)
                    Dim Frm As Form = TryCast(Activator.CreateInstance(Tform), Form)
                    Frm.ShowDialog()

                End If
                Dim ctr As New Control
                For Each ctr In Me.lbeijing.Controls
                    If ctr.Name = "aaa" Then
                        ctr.Dispose()
                    End If
                Next

                ' Hosts the stage 7 page.
                Dim aaa As New diqij
                aaa.TopLevel = False
                aaa.Name = "aaa"
                aaa.Name = "aaa"
                aaa.Left = Me.WebBrowser2.Left
                aaa.Top = Me.WebBrowser2.Top
                Me.lbeijing.Controls.Add(aaa)
                aaa.Show()
                aaa.BringToFront()

            End If

            ' Stage 8 is the last stage that checks youqi.dll.
            If shuju = 8 Then
                If (System.IO.File.Exists(Application.StartupPath & "\hjsw.dll") = False Or System.IO.File.Exists(Application.StartupPath & "\youqi.dll") = False Or System.IO.File.Exists(Application.StartupPath & "\xinx.dll") = False) Then
                    xieru(Application.StartupPath & "\figures\xiaz.txt", "hjsw.dll$youqi.dll$xinx.dll")
                    Dim dllLoad = System.Reflection.Assembly.LoadFrom(Application.StartupPath & "\xiazaid.dll")
                    Dim Tform As Type = dllLoad.GetType("xiazaid.xiazaid", False)
                    Dim Frm As Form = TryCast(Activator.CreateInstance(Tform), Form)
                    Frm.ShowDialog()

                End If


                Dim ctr As New Control
                For Each ctr In Me.lbeijing.Controls
                    If ctr.Name = "aaa" Then
                        ctr.Dispose()
                    End If
                Next
                ' Hosts the stage 8 page.
                Dim aaa As New dibaj
                aaa.TopLevel = False
                aaa.Name = "aaa"
                aaa.Name = "aaa"
                aaa.Left = Me.WebBrowser2.Left
                aaa.Top = Me.WebBrowser2.Top
                Me.lbeijing.Controls.Add(aaa)
                aaa.Show()
                aaa.BringToFront()

            End If

            ' Stage 9 replaces youqi.dll with xxswd.dll in both the check and the list, and keeps
            ' hjsw.dll and xinx.dll.
            If shuju = 9 Then
                If (System.IO.File.Exists(Application.StartupPath & "\hjsw.dll") = False Or System.IO.File.Exists(Application.StartupPath & "\xxswd.dll") = False Or System.IO.File.Exists(Application.StartupPath & "\xinx.dll") = False) Then
                    xieru(Application.StartupPath & "\figures\xiaz.txt", "hjsw.dll$xxswd.dll$xinx.dll")
                    Dim dllLoad = System.Reflection.Assembly.LoadFrom(Application.StartupPath & "\xiazaid.dll")
                    Dim Tform As Type = dllLoad.GetType("xiazaid.xiazaid", False)
                    Dim Frm As Form = TryCast(Activator.CreateInstance(Tform), Form)
                    Frm.ShowDialog()

                End If
                Dim ctr As New Control
                For Each ctr In Me.lbeijing.Controls
                    If ctr.Name = "aaa" Then
                        ctr.Dispose()
                    End If
                Next

                ' Hosts the stage 9 page.
                Dim aaa As New dijiuj
                aaa.TopLevel = False
                aaa.Name = "aaa"
                aaa.Name = "aaa"
                aaa.Left = Me.WebBrowser2.Left
                aaa.Top = Me.WebBrowser2.Top
                Me.lbeijing.Controls.Add(aaa)
                aaa.Show()
                aaa.BringToFront()
            End If
            ' Stage 10 puts xxswz.dll in that middle place instead.
            If shuju = 10 Then
                If (System.IO.File.Exists(Application.StartupPath & "\hjsw.dll") = False Or System.IO.File.Exists(Application.StartupPath & "\xxswz.dll") = False Or System.IO.File.Exists(Application.StartupPath & "\xinx.dll") = False) Then
                    xieru(Application.StartupPath & "\figures\xiaz.txt", "hjsw.dll$xxswz.dll$xinx.dll")
                    Dim dllLoad = System.Reflection.Assembly.LoadFrom(Application.StartupPath & "\xiazaid.dll")
                    Dim Tform As Type = dllLoad.GetType("xiazaid.xiazaid", False)
                    Dim Frm As Form = TryCast(Activator.CreateInstance(Tform), Form)
                    Frm.ShowDialog()

                End If

                Dim ctr As New Control
                For Each ctr In Me.lbeijing.Controls
                    If ctr.Name = "aaa" Then
                        ctr.Dispose()
                    End If
                Next


                ' Hosts the stage 10 page.
                Dim aaa As New dishij
                aaa.TopLevel = False
                aaa.Name = "aaa"
                aaa.Name = "aaa"
                aaa.Left = Me.WebBrowser2.Left
                aaa.Top = Me.WebBrowser2.Top
                Me.lbeijing.Controls.Add(aaa)
                aaa.Show()
                aaa.BringToFront()
            End If
            ' Stages 11 through 13 check hjsw.dll, xxjy.dll and xinx.dll.
            If shuju = 11 Then
                If (System.IO.File.Exists(Application.StartupPath & "\hjsw.dll") = False Or System.IO.File.Exists(Application.StartupPath & "\xxjy.dll") = False Or System.IO.File.Exists(Application.StartupPath & "\xinx.dll") = False) Then
                    xieru(Application.StartupPath & "\figures\xiaz.txt", "hjsw.dll$xxjy.dll$xinx.dll")
                    Dim dllLoad = System.Reflection.Assembly.LoadFrom(Application.StartupPath & "\xiazaid.dll")
                    Dim Tform As Type = dllLoad.GetType("xiazaid.xiazaid", False)
                    Dim Frm As Form = TryCast(Activator.CreateInstance(Tform), Form)
                    Frm.ShowDialog()

                End If
                Dim ctr As New Control
                For Each ctr In Me.lbeijing.Controls
                    If ctr.Name = "aaa" Then
                        ctr.Dispose()
                    End If
                Next
                ' Hosts the stage 11 page.
                Dim aaa As New dishiyij
                aaa.TopLevel = False
                aaa.Name = "aaa"
                aaa.Name = "aaa"
                aaa.Left = Me.WebBrowser2.Left
                aaa.Top = Me.WebBrowser2.Top
                Me.lbeijing.Controls.Add(aaa)
                aaa.Show()
                aaa.BringToFront()
            End If

            ' Stage 12 repeats the stage 11 check and list.
            If shuju = 12 Then
                If (System.IO.File.Exists(Application.StartupPath & "\hjsw.dll") = False Or System.IO.File.Exists(Application.StartupPath & "\xxjy.dll") = False Or System.IO.File.Exists(Application.StartupPath & "\xinx.dll") = False) Then
                    xieru(Application.StartupPath & "\figures\xiaz.txt", "hjsw.dll$xxjy.dll$xinx.dll")
                    Dim dllLoad = System.Reflection.Assembly.LoadFrom(Application.StartupPath & "\xiazaid.dll")
                    Dim Tform As Type = dllLoad.GetType("xiazaid.xiazaid", False)
                    Dim Frm As Form = TryCast(Activator.CreateInstance(Tform), Form)
                    Frm.ShowDialog()

                End If


                Dim ctr As New Control
                For Each ctr In Me.lbeijing.Controls
                    If ctr.Name = "aaa" Then
                        ctr.Dispose()
                    End If
                Next

                ' Hosts the stage 12 page.
                Dim aaa As New dishierj
                aaa.TopLevel = False
                aaa.Name = "aaa"
                aaa.Name = "aaa"
                aaa.Left = Me.WebBrowser2.Left
                aaa.Top = Me.WebBrowser2.Top
                Me.lbeijing.Controls.Add(aaa)
                aaa.Show()
                aaa.BringToFront()
            End If

            ' Stage 13 repeats the stage 11 check and list.
            If shuju = 13 Then
                If (System.IO.File.Exists(Application.StartupPath & "\hjsw.dll") = False Or System.IO.File.Exists(Application.StartupPath & "\xxjy.dll") = False Or System.IO.File.Exists(Application.StartupPath & "\xinx.dll") = False) Then
                    xieru(Application.StartupPath & "\figures\xiaz.txt", "hjsw.dll$xxjy.dll$xinx.dll")
                    Dim dllLoad = System.Reflection.Assembly.LoadFrom(Application.StartupPath & "\xiazaid.dll")
                    Dim Tform As Type = dllLoad.GetType("xiazaid.xiazaid", False)
                    Dim Frm As Form = TryCast(Activator.CreateInstance(Tform), Form)
                    Frm.ShowDialog()

                End If

                Dim ctr As New Control
                For Each ctr In Me.lbeijing.Controls
                    If ctr.Name = "aaa" Then
                        ctr.Dispose()
                    End If
                Next

                ' Hosts the stage 13 page.
                Dim aaa As New dishisanj
                aaa.TopLevel = False
                aaa.Name = "aaa"
                aaa.Name = "aaa"
                aaa.Left = Me.WebBrowser2.Left
                aaa.Top = Me.WebBrowser2.Top
                Me.lbeijing.Controls.Add(aaa)
                aaa.Show()
                aaa.BringToFront()
            End If

            ' Stages 14 through 17 check and list only hjsw.dll and xxjy.dll; xinx.dll is not
            ' tested for these stages.
            If shuju = 14 Then
                If (System.IO.File.Exists(Application.StartupPath & "\hjsw.dll") = False Or System.IO.File.Exists(Application.StartupPath & "\xxjy.dll") = False) Then
                    xieru(Application.StartupPath & "\figures\xiaz.txt", "hjsw.dll$xxjy.dll")
                    Dim dllLoad = System.Reflection.Assembly.LoadFrom(Application.StartupPath & "\xiazaid.dll")
                    Dim Tform As Type = dllLoad.GetType("xiazaid.xiazaid", False)
                    Dim Frm As Form = TryCast(Activator.CreateInstance(Tform), Form)
                    Frm.ShowDialog()

                End If
                Dim ctr As New Control
                For Each ctr In Me.lbeijing.Controls
                    If ctr.Name = "aaa" Then
                        ctr.Dispose()
                    End If
                Next


                ' Hosts the stage 14 page.
                Dim aaa As New dishisij
                aaa.TopLevel = False
                aaa.Name = "aaa"
                aaa.Name = "aaa"
                aaa.Left = Me.WebBrowser2.Left
                aaa.Top = Me.WebBrowser2.Top
                Me.lbeijing.Controls.Add(aaa)
                aaa.Show()
                aaa.BringToFront()
            End If

            ' Stage 15 repeats the stage 14 check and list.
            If shuju = 15 Then
                If (System.IO.File.Exists(Application.StartupPath & "\hjsw.dll") = False Or System.IO.File.Exists(Application.StartupPath & "\xxjy.dll") = False) Then
                    xieru(Application.StartupPath & "\figures\xiaz.txt", "hjsw.dll$xxjy.dll")
                    Dim dllLoad = System.Reflection.Assembly.LoadFrom(Application.StartupPath & "\xiazaid.dll")
                    Dim Tform As Type = dllLoad.GetType("xiazaid.xiazaid", False)
                    Dim Frm As Form = TryCast(Activator.CreateInstance(Tform), Form)
                    Frm.ShowDialog()

                End If
                Dim ctr As New Control
                For Each ctr In Me.lbeijing.Controls
                    If ctr.Name = "aaa" Then
                        ctr.Dispose()
                    End If
                Next

                ' Hosts the stage 15 page.
                Dim aaa As New dishiwuj
                aaa.TopLevel = False
                aaa.Name = "aaa"
                aaa.Name = "aaa"
                aaa.Left = Me.WebBrowser2.Left
                aaa.Top = Me.WebBrowser2.Top
                Me.lbeijing.Controls.Add(aaa)
                aaa.Show()
                aaa.BringToFront()
            End If
            ' Stage 16 repeats the stage 14 check and list.
            If shuju = 16 Then
                If (System.IO.File.Exists(Application.StartupPath & "\hjsw.dll") = False Or System.IO.File.Exists(Application.StartupPath & "\xxjy.dll") = False) Then
                    xieru(Application.StartupPath & "\figures\xiaz.txt", "hjsw.dll$xxjy.dll")
                    Dim dllLoad = System.Reflection.Assembly.LoadFrom(Application.StartupPath & "\xiazaid.dll")
                    Dim Tform As Type = dllLoad.GetType("xiazaid.xiazaid", False)
                    Dim Frm As Form = TryCast(Activator.CreateInstance(Tform), Form)
                    Frm.ShowDialog()

                End If
                Dim ctr As New Control
                For Each ctr In Me.lbeijing.Controls
                    If ctr.Name = "aaa" Then
                        ctr.Dispose()
                    End If
                Next

                ' Hosts the stage 16 page.
                Dim aaa As New dishiliuj
                aaa.TopLevel = False
                aaa.Name = "aaa"
                aaa.Name = "aaa"
                aaa.Left = Me.WebBrowser2.Left
                aaa.Top = Me.WebBrowser2.Top
                Me.lbeijing.Controls.Add(aaa)
                aaa.Show()
                aaa.BringToFront()
            End If
            ' Stage 17 repeats the stage 14 check and list; it is the highest stage handled.
            If shuju = 17 Then
                If (System.IO.File.Exists(Application.StartupPath & "\hjsw.dll") = False Or System.IO.File.Exists(Application.StartupPath & "\xxjy.dll") = False) Then
                    xieru(Application.StartupPath & "\figures\xiaz.txt", "hjsw.dll$xxjy.dll")
                    Dim dllLoad = System.Reflection.Assembly.LoadFrom(Application.StartupPath & "\xiazaid.dll")
                    Dim Tform As Type = dllLoad.GetType("xiazaid.xiazaid", False)
                    Dim Frm As Form = TryCast(Activator.CreateInstance(Tform), Form)
                    Frm.ShowDialog()

                End If
                Dim ctr As New Control
                For Each ctr In Me.lbeijing.Controls
                    If ctr.Name = "aaa" Then
                        ctr.Dispose()
                    End If
                Next

                ' Hosts the stage 17 page.
                Dim aaa As New dishiqij
                aaa.TopLevel = False
                aaa.Name = "aaa"
                aaa.Name = "aaa"
                aaa.Left = Me.WebBrowser2.Left
                aaa.Top = Me.WebBrowser2.Top
                Me.lbeijing.Controls.Add(aaa)
                aaa.Show()
                aaa.BringToFront()
            End If
        Catch ex As Exception
            ' Any exception in the Try block lands here: the stage lookup, loading the helper
            ' assembly, or building a page. This block then shows the form from qidong.dll
            ' modally. It has no Try of its own, so an error here leaves the handler before the
            ' lines below run.
            Dim dllLoad = System.Reflection.Assembly.LoadFrom(Application.StartupPath & "\qidong.dll")
            Dim Tform As Type = dllLoad.GetType("qidong.qidong", False)
            Dim Frm As Form = TryCast(Activator.CreateInstance(Tform), Form)
            Frm.ShowDialog()
        End Try
        ' Runs after the Try block or a Catch that completes. The stage tab therefore becomes the
        ' selected tab even when no new page was hosted.
        Me.xiangm = False
        Me.baob = True
        Me.fud = False
        Me.Lbaob.Image = Image.FromFile(Application.StartupPath & "/image/baob.png")
        Me.Lxiangm.Image = Nothing
        Me.Lfud.Image = Nothing
        Me.Text = "我的脑力训练"
    End Sub

    Private Sub Lfud_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Lfud.MouseMove
        ' Same hover loading as the other tabs, using the consultation image.
        If Me.Lfud.Image Is Nothing Then Me.Lfud.Image = Image.FromFile(Application.StartupPath & "/image/fud.png")

    End Sub

    Private Sub Lfud_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lfud.MouseLeave
        ' Keeps the image only while this tab is selected; otherwise it is disposed and cleared.
        If Me.fud = False Then
            If Me.Lfud.Image IsNot Nothing Then Me.Lfud.Image.Dispose()
            Me.Lfud.Image = Nothing

        End If
    End Sub

    Private Sub Lfud_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lfud.Click


        ' Shows the contact message first and then opens the chat link in the default browser.
        ' After that, the consultation tab becomes the selected one.
        MsgBox("如果没有弹出QQ对话框，请加QQ：10000001" & " " & "示例顾问 咨询辅导")
        Process.Start("http://wpa.qq.com/msgrd?v=3&uin=10000001&site=qq&menu=yes")
        Me.xiangm = False
        Me.baob = False
        Me.fud = True
        Me.Lfud.Image = Image.FromFile(Application.StartupPath & "/image/fud.png")
        Me.Lbaob.Image = Nothing
        Me.Lxiangm.Image = Nothing
        Me.Text = "训练咨询"
    End Sub

    Private Sub Lxiao_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Lxiao.MouseMove
        ' The minimise and close labels have no selection flag. Their hover image is always
        ' disposed and cleared on MouseLeave.
        If Me.Lxiao.Image Is Nothing Then Me.Lxiao.Image = Image.FromFile(Application.StartupPath & "/image/mino.gif")
    End Sub

    Private Sub Lxiao_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lxiao.MouseLeave
        If Me.Lxiao.Image IsNot Nothing Then Me.Lxiao.Image.Dispose()
        Me.Lxiao.Image = Nothing

    End Sub

    Private Sub Lxiao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lxiao.Click
        ' Minimises the window without closing it.
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub Lguan_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Lguan.MouseMove
        If Me.Lguan.Image Is Nothing Then Me.Lguan.Image = Image.FromFile(Application.StartupPath & "/image/closeo.gif")
    End Sub

    Private Sub Lguan_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lguan.MouseLeave
        If Me.Lguan.Image IsNot Nothing Then Me.Lguan.Image.Dispose()
        Me.Lguan.Image = Nothing
    End Sub

    Private Sub Lguan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lguan.Click

        ' Closing this form leads to main_FormClosed.
        Me.Close()

    End Sub

    Private Sub main_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Environment.Exit ends the whole process with exit code 0, taking any other open forms
        ' and hosted pages with it.
        Environment.Exit(0)

    End Sub

    Private Sub Ldengl_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Ldengl.MouseMove
        If Me.Ldengl.Image Is Nothing Then Me.Ldengl.Image = Image.FromFile(Application.StartupPath & "/image/dengl.png")
    End Sub

    Private Sub Ldengl_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ldengl.MouseLeave
        If Me.Ldengl.Image IsNot Nothing Then Me.Ldengl.Image.Dispose()
        Me.Ldengl.Image = Nothing
    End Sub

    Private Sub Ldengl_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Ldengl.MouseDown
        ' Pressing moves the label down 1 px and MouseUp moves it back, giving a pressed look. The
        ' Down and Up handlers must change Top by the same amount, or the label drifts a pixel
        ' with each click.
        Me.Ldengl.Top += 1
    End Sub

    Private Sub Ldengl_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Ldengl.MouseUp
        Me.Ldengl.Top -= 1
    End Sub

    Private Sub Lgoum_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Lgoum.MouseMove
        If Me.Lgoum.Image Is Nothing Then Me.Lgoum.Image = Image.FromFile(Application.StartupPath & "/image/goum.png")
    End Sub

    Private Sub Lgoum_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lgoum.MouseLeave
        If Me.Lgoum.Image IsNot Nothing Then Me.Lgoum.Image.Dispose()
        Me.Lgoum.Image = Nothing

    End Sub

    Private Sub Lgoum_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Lgoum.MouseDown
        ' Same 1 px press offset as the login label, undone in Lgoum_MouseUp.
        Me.Lgoum.Top += 1
    End Sub

    Private Sub Lgoum_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Lgoum.MouseUp
        Me.Lgoum.Top -= 1
    End Sub

    Private Sub Lgengx_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Lgengx.MouseMove
        If Me.Lgengx.Image Is Nothing Then Me.Lgengx.Image = Image.FromFile(Application.StartupPath & "/image/gengx.png")
    End Sub

    Private Sub Lgengx_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Lgengx.MouseUp
        ' Undoes the 1 px offset added in Lgengx_MouseDown.
        Me.Lgengx.Top -= 1
    End Sub

    Private Sub Lgengx_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Lgengx.MouseDown
        ' Pressed look for the update label, paired with Lgengx_MouseUp.
        Me.Lgengx.Top += 1
    End Sub

    Private Sub Lgengx_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lgengx.MouseLeave
        If Me.Lgengx.Image IsNot Nothing Then Me.Lgengx.Image.Dispose()
        Me.Lgengx.Image = Nothing
    End Sub

    Private Sub Lzhis_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Lzhis.MouseMove
        If Me.Lzhis.Image Is Nothing Then Me.Lzhis.Image = Image.FromFile(Application.StartupPath & "/image/zhis.png")
    End Sub

    Private Sub Lzhis_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lzhis.MouseLeave
        If Me.Lzhis.Image IsNot Nothing Then Me.Lzhis.Image.Dispose()
        Me.Lzhis.Image = Nothing
    End Sub

    Private Sub Lzhis_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Lzhis.MouseDown
        ' Same press offset, paired with Lzhis_MouseUp.
        Me.Lzhis.Top += 1
    End Sub

    Private Sub Lzhis_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Lzhis.MouseUp
        Me.Lzhis.Top -= 1
    End Sub

    Private Sub Llunt_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Llunt.MouseMove
        If Me.Llunt.Image Is Nothing Then Me.Llunt.Image = Image.FromFile(Application.StartupPath & "/image/lunt.png")
    End Sub

    Private Sub Llunt_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Llunt.MouseLeave
        If Me.Llunt.Image IsNot Nothing Then Me.Llunt.Image.Dispose()
        Me.Llunt.Image = Nothing
    End Sub

    Private Sub Llunt_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Llunt.MouseDown
        ' Same press offset, paired with Llunt_MouseUp.
        Me.Llunt.Top += 1
    End Sub

    Private Sub Llunt_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Llunt.MouseUp
        Me.Llunt.Top -= 1
    End Sub

    Private Sub Lshouc_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Lshouc.MouseMove
        If Me.Lshouc.Image Is Nothing Then Me.Lshouc.Image = Image.FromFile(Application.StartupPath & "/image/shouc.png")
    End Sub

    Private Sub Lshouc_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lshouc.MouseLeave
        If Me.Lshouc.Image IsNot Nothing Then Me.Lshouc.Image.Dispose()
        Me.Lshouc.Image = Nothing
    End Sub

    Private Sub Lshouc_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Lshouc.MouseDown
        ' Same press offset, paired with Lshouc_MouseUp.
        Me.Lshouc.Top += 1

    End Sub

    Private Sub Lshouc_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Lshouc.MouseUp
        Me.Lshouc.Top -= 1
    End Sub

    Private Sub hfwq_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hfwq.SelectedIndexChanged
        ' url.txt holds the base address used for the first server choice. Each branch probes
        ' update.txt under its base with yuanhuo. Only when that file can be read does the branch
        ' save the base in fuwuqi.txt and the display name in fwqw.txt. fwqw.txt is what main_Load
        ' shows on the next start.
        Dim fuwuqi As String = huoqu(Application.StartupPath & "/figures/url.txt")
        If Me.hfwq.SelectedItem = "上海" Then
            If yuanhuo(fuwuqi & "/update.txt") = True Then
                xieru(Application.StartupPath & "/figures/fuwuqi.txt", fuwuqi)
                xieru(Application.StartupPath & "/figures/fwqw.txt", "上海")
                fuwuqiw.Text = "当前服务器：上海"
                MsgBox("更换为上海服务器")
            Else
                MsgBox("更换失败，因为服务器无法连接")
            End If
        End If
        If Me.hfwq.SelectedItem = "香港" Then
            ' The second choice uses a fixed base address instead of url.txt. If the probe fails,
            ' both files are left unchanged and only a message is shown.
            If yuanhuo("http://fuwuqi.server.example/update.txt") = True Then
                xieru(Application.StartupPath & "/figures/fuwuqi.txt", "http://fuwuqi.server.example")
                xieru(Application.StartupPath & "/figures/fwqw.txt", "香港")
                fuwuqiw.Text = "当前服务器：香港"
                MsgBox("更换为香港服务器")
            Else
                MsgBox("更换失败，因为服务器无法连接")
            End If
        End If
    End Sub
    '读取网上内容
    Public Function yuanhuo(ByVal str As String) As Boolean
        ' Returns True only when the request is made and the whole response body is read; the body
        ' itself is thrown away. Any exception, such as an unreachable host or an error status
        ' raised by GetResponse, gives False. Trim removes surrounding spaces from the address
        ' first.
        Try
            Dim httprequest As System.Net.WebRequest = System.Net.WebRequest.Create(Trim(str))
            Dim httpresponse As System.Net.WebResponse = httprequest.GetResponse()
            Dim sr As New System.IO.StreamReader(httpresponse.GetResponseStream, System.Text.Encoding.Default)
            sr.ReadToEnd()
            sr.Close()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    '读取网上内容
    Public Function yuanhuo2(ByVal str As String) As String
        ' Sends the same request as yuanhuo but returns the body text. Any failure returns "", so
        ' a caller cannot tell a failed request from an empty file.
        Try
            Dim jiluw As String
            Dim httprequest As System.Net.WebRequest = System.Net.WebRequest.Create(Trim(str))
            Dim httpresponse As System.Net.WebResponse = httprequest.GetResponse()
            Dim sr As New System.IO.StreamReader(httpresponse.GetResponseStream, System.Text.Encoding.Default)
            jiluw = sr.ReadToEnd()
            sr.Close()
            Return jiluw
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Private Sub Lgoum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lgoum.Click

        ' Minimises the window, then opens the purchase page in the default browser.
        Me.WindowState = FormWindowState.Minimized
        Process.Start("http://www.vendor.example/buy.html")

    End Sub

    Private Sub Lgengx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lgengx.Click
        ' The update label hosts the tixing page, using the same replace-by-name steps as the tab
        ' handlers.
        Dim ctr As New Control
        For Each ctr In Me.lbeijing.Controls
            If ctr.Name = "aaa" Then
                ctr.Dispose()
            End If
        Next
        Dim tishi As New tixing
        tishi.TopLevel = False
        tishi.Name = "aaa"
        tishi.Left = Me.WebBrowser2.Left
        tishi.Top = Me.WebBrowser2.Top
        Me.lbeijing.Controls.Add(tishi)
        tishi.Show()
        tishi.BringToFront()
    End Sub

    ''' <summary>
    ''' First runs yan.huoxinxi, then requests the base from gxurl.txt joined to str with "/". For
    ''' example, base B and str "a.txt" give "B/a.txt". Any failure, including one from huoxinxi or
    ''' from reading gxurl.txt, shows a network-error box and returns "". With no declared return
    ''' type, the function returns Object.
    ''' </summary>
    Public Function duxinxi(ByVal str As String)
        Try
            yan.huoxinxi()
            Dim jiluw As String
            Dim wangzhi As String
            wangzhi = huoqu(Application.StartupPath & "\figures\gxurl.txt") & "/" & str
            Dim httprequest As System.Net.WebRequest = System.Net.WebRequest.Create(Trim(wangzhi))
            Dim httpresponse As System.Net.WebResponse = httprequest.GetResponse()
            Dim sr As New System.IO.StreamReader(httpresponse.GetResponseStream, System.Text.Encoding.Default)
            jiluw = sr.ReadToEnd()
            sr.Close()
            Return jiluw
        Catch ex As Exception
            MsgBox("网络异常，请稍后再试或者联系管理员")
            Return ""
        End Try
    End Function

    Private Sub Lzhis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lzhis.Click
        ' Minimises the window, then opens the articles page in the default browser.
        Me.WindowState = FormWindowState.Minimized
        Process.Start("http://www.vendor.example/article")
    End Sub

    Private Sub Llunt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Llunt.Click
        ' Minimises the window, then opens the forum page in the default browser.
        Me.WindowState = FormWindowState.Minimized
        Process.Start("http://vendor.example/bbs")

    End Sub

    Private Sub Lshouc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lshouc.Click
        ' Starts handbook.exe from the program folder as a separate process; this window is left
        ' as it is.
        Process.Start(Application.StartupPath & "\handbook.exe")
    End Sub

    Private Sub Ldengl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ldengl.Click

        ' The login label hosts the denglu page, replacing whichever page currently holds the name
        ' "aaa".
        Dim ctr As New Control
        For Each ctr In Me.lbeijing.Controls
            If ctr.Name = "aaa" Then
                ctr.Dispose()
            End If
        Next
        Dim aaa As New denglu
        aaa.TopLevel = False
        aaa.Name = "aaa"
        aaa.Left = Me.WebBrowser2.Left
        aaa.Top = Me.WebBrowser2.Top
        Me.lbeijing.Controls.Add(aaa)
        aaa.Show()
        aaa.BringToFront()
    End Sub
End Class
