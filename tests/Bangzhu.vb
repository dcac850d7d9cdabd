Imports System.Reflection
Imports System.Text

''' <summary>
''' What the tests share: the program's folder (the test run's own copy of it), the stand-in
''' server, and the events that a user's hand raises.
''' </summary>
Public Module Bangzhu
    Public ReadOnly Mulu As String = Application.StartupPath
    Public Const Dizhi As String = "http://127.0.0.1:18808"
    ''' <summary>An address where no server listens.</summary>
    Public Const Siwang As String = "http://127.0.0.1:18809"
    Public ReadOnly Wenjian As String = Path.GetFullPath(Mulu & "/../../../../stubs/fuwuqi/bin/Debug/net48/wenjian")
    ReadOnly GB2312 As Encoding = Encoding.GetEncoding("GB2312")

    ''' <summary>Writes figures/ming.txt as the program does; Nothing deletes it.</summary>
    Sub Xie(ByVal ming As String, ByVal neirong As String)
        Dim lujing As String = Mulu & "/figures/" & ming & ".txt"
        If neirong Is Nothing Then
            File.Delete(lujing)
        Else
            File.WriteAllText(lujing, neirong, GB2312)
        End If
    End Sub

    Function Du(ByVal ming As String) As String
        Dim lujing As String = Mulu & "/figures/" & ming & ".txt"
        Return If(File.Exists(lujing), File.ReadAllText(lujing, GB2312), Nothing)
    End Function

    ''' <summary>Puts a module DLL from the server's folder into the program's folder, or takes it away.</summary>
    Sub Mokuai(ByVal ming As String, ByVal you As Boolean)
        If you Then
            File.Copy(Wenjian & "/" & ming & ".dll", Mulu & "/" & ming & ".dll", True)
        Else
            File.Delete(Mulu & "/" & ming & ".dll")
        End If
    End Sub

    Function Kongjian(ByVal chuangti As Control, ByVal ming As String) As Control
        Return chuangti.Controls.Find(ming, True)(0)
    End Function

    ''' <summary>Raises an event the way Windows Forms does, through the protected OnXxx method.</summary>
    Sub Yinfa(ByVal duixiang As Object, ByVal fangfa As String, Optional ByVal e As EventArgs = Nothing)
        duixiang.GetType().GetMethod(fangfa, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(duixiang, {If(e, EventArgs.Empty)})
    End Sub

    Sub Dian(ByVal chuangti As Control, ByVal ming As String)
        Yinfa(Kongjian(chuangti, ming), "OnClick")
    End Sub

    ''' <summary>
    ''' Runs an action and closes each modal window that it opens, a message or a module's form,
    ''' recording the message's text or the form's type. The download helper closes itself.
    ''' </summary>
    Function Guanbi(ByVal dongzuo As Action) As List(Of String)
        Dim jilu As New List(Of String)
        Dim jishi As New Timer With {.Interval = 100}
        AddHandler jishi.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                       If f.Modal AndAlso f.GetType().Name <> "xiazaid" Then
                                           Dim wenben As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                           jilu.Add(If(wenben Is Nothing, f.GetType().FullName, wenben.GetValue(f)))
                                           f.Close()
                                       End If
                                   Next
                               End Sub
        jishi.Start()
        Try
            dongzuo()
        Finally
            jishi.Dispose()
        End Try
        Return jilu
    End Function

    ''' <summary>
    ''' Shows the main window (a new one unless given) and raises its Timer1's tick that many
    ''' times; after nine the intro has ended and the panel shows.
    ''' </summary>
    Function Kaishi(ByVal ci As Integer, Optional ByVal zhu As main.main = Nothing) As main.main
        If zhu Is Nothing Then
            zhu = New main.main
            zhu.Show()
        End If
        Dim jishi As Object = zhu.GetType().GetProperty("Timer1", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(zhu)
        For i As Integer = 1 To ci
            Yinfa(jishi, "OnTick")
        Next
        Return zhu
    End Function

    ''' <summary>Waits up to ten seconds for a condition.</summary>
    Function Deng(ByVal tiaojian As Func(Of Boolean)) As Boolean
        Dim jieshu As Date = Now.AddSeconds(10)
        Do Until tiaojian() OrElse Now > jieshu
            Threading.Thread.Sleep(100)
        Loop
        Return tiaojian()
    End Function
End Module

''' <summary>The stand-in server, started once for all tests on the port that figures/url.txt names.</summary>
Public Class Fuwuqi
    Implements IDisposable
    ReadOnly jincheng As Process = Process.Start("mono", Path.GetFullPath(Wenjian & "/../fuwuqi.exe") & " 18808")
    Sub New()
        Dim zhu As New main.main
        Deng(Function() zhu.yuanhuo(Dizhi & "/update.txt"))
    End Sub
    Sub Dispose() Implements IDisposable.Dispose
        If Not jincheng.HasExited Then jincheng.Kill()
    End Sub
End Class

<CollectionDefinition("chengxu")>
Public Class Chengxu
    Implements ICollectionFixture(Of Fuwuqi)
End Class
