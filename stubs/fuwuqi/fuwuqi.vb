' Stand-in for the vendor's server, for running and testing on this machine only. Started as
' "mono fuwuqi.exe PORT", it listens on http://*:PORT/ (any host name, so that a hosts line can
' point the 香港 address at it), serves the files of the folder wenjian beside it as they are
' (update.txt, the notice tixing.txt, the training module DLLs), and
' answers /denglu.aspx?yhm=&mm= from yonghu.txt beside it (a line per user: name,password,level)
' with the user's level, or with 403 and no level.
Module fuwuqi
    Sub Main(ByVal args() As String)
        Dim mulu As String = AppDomain.CurrentDomain.BaseDirectory
        Dim jianting As New Net.HttpListener
        jianting.Prefixes.Add("http://*:" & args(0) & "/")
        jianting.Start()
        Console.WriteLine("fuwuqi: http://*:" & args(0) & "/")
        Do
            Dim lianjie As Net.HttpListenerContext = jianting.GetContext()
            Dim lujing As String = lianjie.Request.Url.AbsolutePath.TrimStart("/"c)
            Dim shuju() As Byte = Nothing
            If lujing = "denglu.aspx" Then
                For Each hang As String In File.ReadAllLines(Path.Combine(mulu, "yonghu.txt"))
                    Dim ziduan() As String = hang.Split(","c)
                    If ziduan.Length = 3 AndAlso ziduan(0) = lianjie.Request.QueryString("yhm") AndAlso ziduan(1) = lianjie.Request.QueryString("mm") Then
                        shuju = Text.Encoding.ASCII.GetBytes(ziduan(2))
                    End If
                Next
                lianjie.Response.StatusCode = If(shuju Is Nothing, 403, 200)
            ElseIf File.Exists(Path.Combine(mulu, "wenjian", lujing)) Then
                shuju = File.ReadAllBytes(Path.Combine(mulu, "wenjian", lujing))
            Else
                lianjie.Response.StatusCode = 404
            End If
            If shuju IsNot Nothing Then
                lianjie.Response.OutputStream.Write(shuju, 0, shuju.Length)
            End If
            lianjie.Response.Close()
        Loop
    End Sub
End Module
