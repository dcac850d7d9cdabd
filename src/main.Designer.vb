<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class main
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(main))
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.lshang = New System.Windows.Forms.Label()
        Me.lxia = New System.Windows.Forms.Label()
        Me.lzuo = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lbeijing = New System.Windows.Forms.Panel()
        Me.banben = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.hfwq = New System.Windows.Forms.ComboBox()
        Me.fuwuqiw = New System.Windows.Forms.Label()
        Me.Lshouc = New System.Windows.Forms.Label()
        Me.Llunt = New System.Windows.Forms.Label()
        Me.Lzhis = New System.Windows.Forms.Label()
        Me.Lgengx = New System.Windows.Forms.Label()
        Me.Lgoum = New System.Windows.Forms.Label()
        Me.Ldengl = New System.Windows.Forms.Label()
        Me.Lguan = New System.Windows.Forms.Label()
        Me.Lxiao = New System.Windows.Forms.Label()
        Me.Lfud = New System.Windows.Forms.Label()
        Me.Lbaob = New System.Windows.Forms.Label()
        Me.Lxiangm = New System.Windows.Forms.Label()
        Me.WebBrowser2 = New System.Windows.Forms.WebBrowser()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbeijing.SuspendLayout()
        Me.SuspendLayout()
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(1369, 720)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScrollBarsEnabled = False
        Me.WebBrowser1.Size = New System.Drawing.Size(250, 250)
        Me.WebBrowser1.TabIndex = 23
        Me.WebBrowser1.Visible = False
        '
        'lshang
        '
        Me.lshang.BackColor = System.Drawing.Color.Black
        Me.lshang.Location = New System.Drawing.Point(1380, 581)
        Me.lshang.Name = "lshang"
        Me.lshang.Size = New System.Drawing.Size(100, 23)
        Me.lshang.TabIndex = 24
        Me.lshang.Visible = False
        '
        'lxia
        '
        Me.lxia.BackColor = System.Drawing.Color.Black
        Me.lxia.Location = New System.Drawing.Point(1367, 558)
        Me.lxia.Name = "lxia"
        Me.lxia.Size = New System.Drawing.Size(100, 23)
        Me.lxia.TabIndex = 25
        Me.lxia.Visible = False
        '
        'lzuo
        '
        Me.lzuo.BackColor = System.Drawing.Color.Black
        Me.lzuo.Location = New System.Drawing.Point(1367, 511)
        Me.lzuo.Name = "lzuo"
        Me.lzuo.Size = New System.Drawing.Size(100, 23)
        Me.lzuo.TabIndex = 26
        Me.lzuo.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'lbeijing
        '
        Me.lbeijing.BackColor = System.Drawing.Color.Black
        Me.lbeijing.BackgroundImage = CType(resources.GetObject("lbeijing.BackgroundImage"), System.Drawing.Image)
        Me.lbeijing.Controls.Add(Me.banben)
        Me.lbeijing.Controls.Add(Me.Label13)
        Me.lbeijing.Controls.Add(Me.hfwq)
        Me.lbeijing.Controls.Add(Me.fuwuqiw)
        Me.lbeijing.Controls.Add(Me.Lshouc)
        Me.lbeijing.Controls.Add(Me.Llunt)
        Me.lbeijing.Controls.Add(Me.Lzhis)
        Me.lbeijing.Controls.Add(Me.Lgengx)
        Me.lbeijing.Controls.Add(Me.Lgoum)
        Me.lbeijing.Controls.Add(Me.Ldengl)
        Me.lbeijing.Controls.Add(Me.Lguan)
        Me.lbeijing.Controls.Add(Me.Lxiao)
        Me.lbeijing.Controls.Add(Me.Lfud)
        Me.lbeijing.Controls.Add(Me.Lbaob)
        Me.lbeijing.Controls.Add(Me.Lxiangm)
        Me.lbeijing.Controls.Add(Me.WebBrowser2)
        Me.lbeijing.Location = New System.Drawing.Point(239, 98)
        Me.lbeijing.Name = "lbeijing"
        Me.lbeijing.Size = New System.Drawing.Size(1024, 730)
        Me.lbeijing.TabIndex = 27
        Me.lbeijing.Visible = False
        '
        'banben
        '
        Me.banben.AutoSize = True
        Me.banben.BackColor = System.Drawing.Color.Transparent
        Me.banben.ForeColor = System.Drawing.Color.White
        Me.banben.Location = New System.Drawing.Point(339, 712)
        Me.banben.Name = "banben"
        Me.banben.Size = New System.Drawing.Size(65, 12)
        Me.banben.TabIndex = 38
        Me.banben.Text = "最新版本："
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(10, 711)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(287, 12)
        Me.Label13.TabIndex = 37
        Me.Label13.Text = "示例软件公司  版权所有 盗版必究"
        '
        'hfwq
        '
        Me.hfwq.ForeColor = System.Drawing.Color.Black
        Me.hfwq.FormattingEnabled = True
        Me.hfwq.Items.AddRange(New Object() {"上海", "香港"})
        Me.hfwq.Location = New System.Drawing.Point(864, 708)
        Me.hfwq.Name = "hfwq"
        Me.hfwq.Size = New System.Drawing.Size(90, 20)
        Me.hfwq.TabIndex = 36
        Me.hfwq.Text = "更换服务器"
        '
        'fuwuqiw
        '
        Me.fuwuqiw.AutoSize = True
        Me.fuwuqiw.BackColor = System.Drawing.Color.Transparent
        Me.fuwuqiw.ForeColor = System.Drawing.Color.White
        Me.fuwuqiw.Location = New System.Drawing.Point(739, 712)
        Me.fuwuqiw.Name = "fuwuqiw"
        Me.fuwuqiw.Size = New System.Drawing.Size(101, 12)
        Me.fuwuqiw.TabIndex = 35
        Me.fuwuqiw.Text = "当前服务器：上海"
        '
        'Lshouc
        '
        Me.Lshouc.BackColor = System.Drawing.Color.Transparent
        Me.Lshouc.Location = New System.Drawing.Point(10, 604)
        Me.Lshouc.Name = "Lshouc"
        Me.Lshouc.Size = New System.Drawing.Size(84, 82)
        Me.Lshouc.TabIndex = 34
        '
        'Llunt
        '
        Me.Llunt.BackColor = System.Drawing.Color.Transparent
        Me.Llunt.Location = New System.Drawing.Point(10, 518)
        Me.Llunt.Name = "Llunt"
        Me.Llunt.Size = New System.Drawing.Size(84, 82)
        Me.Llunt.TabIndex = 33
        '
        'Lzhis
        '
        Me.Lzhis.BackColor = System.Drawing.Color.Transparent
        Me.Lzhis.Location = New System.Drawing.Point(10, 432)
        Me.Lzhis.Name = "Lzhis"
        Me.Lzhis.Size = New System.Drawing.Size(84, 82)
        Me.Lzhis.TabIndex = 32
        '
        'Lgengx
        '
        Me.Lgengx.BackColor = System.Drawing.Color.Transparent
        Me.Lgengx.Location = New System.Drawing.Point(10, 343)
        Me.Lgengx.Name = "Lgengx"
        Me.Lgengx.Size = New System.Drawing.Size(84, 82)
        Me.Lgengx.TabIndex = 31
        '
        'Lgoum
        '
        Me.Lgoum.BackColor = System.Drawing.Color.Transparent
        Me.Lgoum.Location = New System.Drawing.Point(10, 252)
        Me.Lgoum.Name = "Lgoum"
        Me.Lgoum.Size = New System.Drawing.Size(84, 82)
        Me.Lgoum.TabIndex = 30
        '
        'Ldengl
        '
        Me.Ldengl.BackColor = System.Drawing.Color.Transparent
        Me.Ldengl.Location = New System.Drawing.Point(10, 159)
        Me.Ldengl.Name = "Ldengl"
        Me.Ldengl.Size = New System.Drawing.Size(84, 82)
        Me.Ldengl.TabIndex = 29
        '
        'Lguan
        '
        Me.Lguan.BackColor = System.Drawing.Color.Transparent
        Me.Lguan.Location = New System.Drawing.Point(975, 1)
        Me.Lguan.Name = "Lguan"
        Me.Lguan.Size = New System.Drawing.Size(47, 17)
        Me.Lguan.TabIndex = 18
        '
        'Lxiao
        '
        Me.Lxiao.BackColor = System.Drawing.Color.Transparent
        Me.Lxiao.Location = New System.Drawing.Point(938, 1)
        Me.Lxiao.Name = "Lxiao"
        Me.Lxiao.Size = New System.Drawing.Size(38, 17)
        Me.Lxiao.TabIndex = 17
        '
        'Lfud
        '
        Me.Lfud.BackColor = System.Drawing.Color.Transparent
        Me.Lfud.Location = New System.Drawing.Point(619, 0)
        Me.Lfud.Name = "Lfud"
        Me.Lfud.Size = New System.Drawing.Size(137, 142)
        Me.Lfud.TabIndex = 16
        '
        'Lbaob
        '
        Me.Lbaob.BackColor = System.Drawing.Color.Transparent
        Me.Lbaob.Location = New System.Drawing.Point(480, 1)
        Me.Lbaob.Name = "Lbaob"
        Me.Lbaob.Size = New System.Drawing.Size(137, 142)
        Me.Lbaob.TabIndex = 15
        '
        'Lxiangm
        '
        Me.Lxiangm.BackColor = System.Drawing.Color.Transparent
        Me.Lxiangm.Location = New System.Drawing.Point(333, 1)
        Me.Lxiangm.Name = "Lxiangm"
        Me.Lxiangm.Size = New System.Drawing.Size(137, 142)
        Me.Lxiangm.TabIndex = 14
        '
        'WebBrowser2
        '
        Me.WebBrowser2.Location = New System.Drawing.Point(131, 169)
        Me.WebBrowser2.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser2.Name = "WebBrowser2"
        Me.WebBrowser2.ScrollBarsEnabled = False
        Me.WebBrowser2.Size = New System.Drawing.Size(867, 509)
        Me.WebBrowser2.TabIndex = 13
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(1318, 477)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 23)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "Label1"
        '
        'main
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1457, 855)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lbeijing)
        Me.Controls.Add(Me.lzuo)
        Me.Controls.Add(Me.lxia)
        Me.Controls.Add(Me.lshang)
        Me.Controls.Add(Me.WebBrowser1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "大脑密码脑力训练"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.lbeijing.ResumeLayout(False)
        Me.lbeijing.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents lshang As System.Windows.Forms.Label
    Friend WithEvents lxia As System.Windows.Forms.Label
    Friend WithEvents lzuo As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lbeijing As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents WebBrowser2 As System.Windows.Forms.WebBrowser
    Friend WithEvents Lfud As System.Windows.Forms.Label
    Friend WithEvents Lbaob As System.Windows.Forms.Label
    Friend WithEvents Lxiangm As System.Windows.Forms.Label
    Friend WithEvents Lguan As System.Windows.Forms.Label
    Friend WithEvents Lxiao As System.Windows.Forms.Label
    Friend WithEvents Lshouc As System.Windows.Forms.Label
    Friend WithEvents Llunt As System.Windows.Forms.Label
    Friend WithEvents Lzhis As System.Windows.Forms.Label
    Friend WithEvents Lgengx As System.Windows.Forms.Label
    Friend WithEvents Lgoum As System.Windows.Forms.Label
    Friend WithEvents Ldengl As System.Windows.Forms.Label
    Friend WithEvents banben As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents hfwq As System.Windows.Forms.ComboBox
    Friend WithEvents fuwuqiw As System.Windows.Forms.Label

End Class
