' Shows a menu form of ten label tiles, each opening a training module that lives in its own DLL
' beside the executable. Hovering over a tile loads a highlight image from the image folder, and
' leaving disposes it; pressing nudges the tile down one pixel and releasing moves it back.
' Clicking a tile checks that its DLL exists, loads it by path, creates the form type whose
' namespace and class both match the file name, and shows it modally. Every tile except Label2
' first reads a value through the yan field, adds one and compares the sum with a minimum for that
' tile; any exception in that path opens the qidong module instead.
Imports System.IO

Public Class xiangm
    ''' <summary>
    ''' Created with the form and shared by all gated Click handlers. Each of them calls yan1 with
    ''' the same key, so all tiles read one value and differ only in the minimum they compare it
    ''' against.
    ''' </summary>
    Dim yan As New yanzh
    Private Sub Label2_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label2.MouseMove
        ' MouseMove fires on every pointer move over the tile; the image file is read only while
        ' none is shown, so once on entry. A missing file throws FileNotFoundException from this
        ' handler.
        If Label2.Image Is Nothing Then Label2.Image = Image.FromFile(Application.StartupPath & "/image/yqo.png")

    End Sub

    Private Sub Label2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label2.MouseLeave
        ' Disposing and clearing the image releases its file and lets the transparent label show
        ' the form's background picture again, which ends the hover highlight.
        If Label2.Image IsNot Nothing Then Label2.Image.Dispose()
        Label2.Image = Nothing

    End Sub

    ''' <summary>
    ''' Label1 and Label3 to Label10 repeat Label2's hover pair, each with its own file in the image
    ''' folder. The forward slash in these paths works because Windows file APIs accept it alongside
    ''' the backslash used for the DLL paths further down.
    ''' </summary>
    Private Sub Label1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label1.MouseMove
        If Label1.Image Is Nothing Then Label1.Image = Image.FromFile(Application.StartupPath & "/image/fso.png")

    End Sub

    Private Sub Label1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.MouseLeave
        If Label1.Image IsNot Nothing Then Label1.Image.Dispose()
        Label1.Image = Nothing

    End Sub


    Private Sub Label3_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label3.MouseMove
        If Label3.Image Is Nothing Then Label3.Image = Image.FromFile(Application.StartupPath & "/image/tpl.png")
    End Sub

    Private Sub Label3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label3.MouseLeave
        If Label3.Image IsNot Nothing Then Label3.Image.Dispose()
        Label3.Image = Nothing
    End Sub

    Private Sub Label4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label4.MouseMove
        If Label4.Image Is Nothing Then Label4.Image = Image.FromFile(Application.StartupPath & "/image/cyl.png")
    End Sub

    Private Sub Label4_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label4.MouseLeave
        If Label4.Image IsNot Nothing Then Label4.Image.Dispose()
        Label4.Image = Nothing
    End Sub

    Private Sub Label5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label5.MouseMove
        ' Without the Is Nothing test, every move event would load a fresh bitmap and replace the
        ' shown one without disposing it, so the leave handler would release only the last of
        ' them.
        If Label5.Image Is Nothing Then Label5.Image = Image.FromFile(Application.StartupPath & "/image/hjo.png")
    End Sub

    Private Sub Label5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label5.MouseLeave
        If Label5.Image IsNot Nothing Then Label5.Image.Dispose()
        Label5.Image = Nothing
    End Sub

    Private Sub Label6_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label6.MouseMove
        If Label6.Image Is Nothing Then Label6.Image = Image.FromFile(Application.StartupPath & "/image/ynqo.png")

    End Sub

    Private Sub Label6_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label6.MouseLeave
        If Label6.Image IsNot Nothing Then Label6.Image.Dispose()
        Label6.Image = Nothing

    End Sub

    Private Sub Label7_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label7.MouseMove
        If Label7.Image Is Nothing Then Label7.Image = Image.FromFile(Application.StartupPath & "/image/xxo.png")
    End Sub

    Private Sub Label7_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label7.MouseLeave
        If Label7.Image IsNot Nothing Then Label7.Image.Dispose()
        Label7.Image = Nothing
    End Sub

    Private Sub Label8_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label8.MouseMove
        If Label8.Image Is Nothing Then Label8.Image = Image.FromFile(Application.StartupPath & "/image/xxs1.png")
    End Sub

    Private Sub Label8_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label8.MouseLeave
        If Label8.Image IsNot Nothing Then Label8.Image.Dispose()
        Label8.Image = Nothing
    End Sub

    Private Sub Label9_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label9.MouseMove
        If Label9.Image Is Nothing Then Label9.Image = Image.FromFile(Application.StartupPath & "/image/xxs2.png")
    End Sub

    Private Sub Label9_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label9.MouseLeave
        If Label9.Image IsNot Nothing Then Label9.Image.Dispose()
        Label9.Image = Nothing
    End Sub

    Private Sub Label10_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label10.MouseMove
        If Label10.Image Is Nothing Then Label10.Image = Image.FromFile(Application.StartupPath & "/image/xxj.png")
    End Sub

    Private Sub Label10_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label10.MouseLeave
        If Label10.Image IsNot Nothing Then Label10.Image.Dispose()
        Label10.Image = Nothing
    End Sub
    ''' <summary>
    ''' The pressed look comes from moving the tile down one pixel here and back up in MouseUp. Its
    ''' rest position holds only while every MouseDown is matched by a MouseUp on the same label,
    ''' which the control's mouse capture on press normally ensures.
    ''' </summary>
    Private Sub Label2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label2.MouseDown

        Label2.Top += 1

    End Sub

    Private Sub Label2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label2.MouseUp

        Label2.Top -= 1

    End Sub

    ''' <summary>
    ''' Each Down and Up pair below adds and removes exactly one pixel, so changing one side of a
    ''' pair without the other makes that tile drift by a pixel per click.
    ''' </summary>
    Private Sub Label1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label1.MouseDown

        Label1.Top += 1

    End Sub

    Private Sub Label1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label1.MouseUp

        Label1.Top -= 1

    End Sub

    Private Sub Label3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label3.MouseDown

        Label3.Top += 1

    End Sub

    Private Sub Label3_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label3.MouseUp


        Label3.Top -= 1

    End Sub

    Private Sub Label4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label4.MouseDown

        Label4.Top += 1

    End Sub

    Private Sub Label4_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label4.MouseUp

        Label4.Top -= 1

    End Sub

    Private Sub Label5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label5.MouseDown

        Label5.Top += 1

    End Sub

    Private Sub Label5_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label5.MouseUp

        Label5.Top -= 1

    End Sub

    Private Sub Label6_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label6.MouseDown

        Label6.Top += 1

    End Sub

    Private Sub Label6_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label6.MouseUp

        Label6.Top -= 1

    End Sub

    Private Sub Label7_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label7.MouseDown

        Label7.Top += 1

    End Sub

    Private Sub Label7_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label7.MouseUp

        Label7.Top -= 1

    End Sub

    Private Sub Label8_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label8.MouseDown

        Label8.Top += 1

    End Sub

    Private Sub Label8_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label8.MouseUp

        Label8.Top -= 1

    End Sub

    Private Sub Label9_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label9.MouseDown

        Label9.Top += 1

    End Sub

    Private Sub Label9_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label9.MouseUp

        Label9.Top -= 1

    End Sub

    Private Sub Label10_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label10.MouseDown

        Label10.Top += 1

    End Sub

    Private Sub Label10_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label10.MouseUp

        Label10.Top -= 1

    End Sub

    ''' <summary>
    ''' Overwrites the file at path str with the text nr. The False argument turns off appending, so
    ''' earlier content is replaced, and the text is encoded as GB2312 rather than the StreamWriter
    ''' default of UTF-8.
    ''' </summary>
    Sub xieru(ByVal str As String, ByVal nr As String)
        Dim wst As New StreamWriter(str, False, System.Text.Encoding.GetEncoding("GB2312"))
        wst.Write(nr)
        ' Close flushes the buffered text to disk and releases the file handle; until it runs, the
        ' written text may not yet be in the file.
        wst.Close()
    End Sub
    ''' <summary>
    ''' Unlike the other nine tiles, this one has no level check and no Try block. It opens for any
    ''' user, and an exception from loading or creating the form leaves the handler instead of
    ''' falling back to qidong.
    ''' </summary>
    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click
        ' Only the file's presence is checked here; whether it holds a loadable assembly with the
        ' expected type is learned only when the next lines run.
        If File.Exists(Application.StartupPath & "\yinqie.dll") Then
            Dim myAssembly As Reflection.Assembly = Reflection.Assembly.LoadFrom(Application.StartupPath & "\yinqie.dll")
            ' Passing False makes GetType return Nothing rather than throw when the assembly has
            ' no type named yinqie.yinqie. The lookup relies on each module's namespace and class
            ' both carrying the DLL's base name.
            Dim t As Type = myAssembly.GetType("yinqie.yinqie", False)

            ' CreateInstance calls the type's public parameterless constructor. TryCast yields
            ' Nothing instead of throwing if the created object is not a Form.
            Dim mainForm As System.Windows.Forms.Form = _
                TryCast(Activator.CreateInstance(t), System.Windows.Forms.Form)
            ' ShowDialog opens the module modally and returns only when it closes, so the menu
            ' cannot be used meanwhile.
            mainForm.ShowDialog()
            ' A form shown with ShowDialog is only hidden when closed, so it is disposed here to
            ' release its window and controls before the handler ends.
            mainForm.Dispose()
        Else
            MsgBox("未找到训练项目，请按照 我的训练 模式练习，会下载相应训练项目")
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Gated launch used by Label1 and Label3 to Label10, with different minimums and DLL names. It
    ''' reads a value through yan.yan1 and adds one. If the sum is below this tile's minimum, it
    ''' refuses with a message; otherwise it loads the module the same way Label2 does.
    ''' </summary>
    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click
        Try
            ' Int rounds down, so a value of 1 gives 1 + 1 = 2 and opens this tile, while 0.9
            ' gives 0 + 1 = 1 and is refused. A result that cannot be converted to a number
            ' throws, and the Catch below handles that.
            Dim grsxj As Integer = Int(yan.yan1("yanzhengxinxnlg")) + 1
            ' A minimum of 2 means yan1 must yield at least 1. Label4 uses the same minimum,
            ' Label1 needs 3, Label5 to Label7 need 4, and Label8, Label9 and Label10 need 9, 10
            ' and 11.
            If grsxj < 2 Then
                MsgBox("您还没有训练到此阶段，请按照 我的训练 模式，一步步的升级练习。")
                Exit Sub
            End If
            ' A missing DLL shows the not-found message rather than the fallback, because
            ' File.Exists returns False without throwing.
            If File.Exists(Application.StartupPath & "\tupianl.dll") Then
                Dim myAssembly As Reflection.Assembly = Reflection.Assembly.LoadFrom(Application.StartupPath & "\tupianl.dll")
                Dim t As Type = myAssembly.GetType("tupianl.tupianl", False)
                Dim mainForm As System.Windows.Forms.Form = _
                    TryCast(Activator.CreateInstance(t), System.Windows.Forms.Form)
                mainForm.ShowDialog()
                mainForm.Dispose()
            Else
                MsgBox("未找到训练项目，请按照 我的训练 模式练习，会下载相应训练项目")
                Exit Sub
            End If
        Catch ex As Exception
            ' qidong.dll is loaded without an existence check and outside any Try, so it must be
            ' present beside the executable. If it is missing or its type cannot be created, the
            ' exception leaves the Click handler.
            Dim myAssembly As Reflection.Assembly = Reflection.Assembly.LoadFrom(Application.StartupPath & "\qidong.dll")
            Dim t As Type = myAssembly.GetType("qidong.qidong", False)
            Dim mainForm As System.Windows.Forms.Form = _
                TryCast(Activator.CreateInstance(t), System.Windows.Forms.Form)
            mainForm.ShowDialog()
            mainForm.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Same gate and minimum of 2 as Label3, launching ciyl.dll instead.
    ''' </summary>
    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click
        Try
            Dim grsxj As Integer = Int(yan.yan1("yanzhengxinxnlg")) + 1
            If grsxj < 2 Then
                MsgBox("您还没有训练到此阶段，请按照 我的训练 模式，一步步的升级练习。")
                Exit Sub
            End If
            If File.Exists(Application.StartupPath & "\ciyl.dll") Then
                Dim myAssembly As Reflection.Assembly = Reflection.Assembly.LoadFrom(Application.StartupPath & "\ciyl.dll")
                Dim t As Type = myAssembly.GetType("ciyl.ciyl", False)
                Dim mainForm As System.Windows.Forms.Form = _
                    TryCast(Activator.CreateInstance(t), System.Windows.Forms.Form)
                mainForm.ShowDialog()
                mainForm.Dispose()
            Else
                MsgBox("未找到训练项目，请按照 我的训练 模式练习，会下载相应训练项目")
                Exit Sub
            End If
        Catch ex As Exception
            Dim myAssembly As Reflection.Assembly = Reflection.Assembly.LoadFrom(Application.StartupPath & "\qidong.dll")
            Dim t As Type = myAssembly.GetType("qidong.qidong", False)
            Dim mainForm As System.Windows.Forms.Form = _
                TryCast(Activator.CreateInstance(t), System.Windows.Forms.Form)
            mainForm.ShowDialog()
            mainForm.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Needs a minimum of 3, so yan1 must yield at least 2. For example, 2.5 rounds down to 2, and
    ''' 2 + 1 = 3 passes.
    ''' </summary>
    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
        Try
            Dim grsxj As Integer = Int(yan.yan1("yanzhengxinxnlg")) + 1
            If grsxj < 3 Then
                MsgBox("您还没有训练到此阶段，请按照 我的训练 模式，一步步的升级练习。")
                Exit Sub
            End If
            If File.Exists(Application.StartupPath & "\zyfs.dll") Then
                Dim myAssembly As Reflection.Assembly = Reflection.Assembly.LoadFrom(Application.StartupPath & "\zyfs.dll")
                Dim t As Type = myAssembly.GetType("zyfs.zyfs", False)
                Dim mainForm As System.Windows.Forms.Form = _
                    TryCast(Activator.CreateInstance(t), System.Windows.Forms.Form)
                mainForm.ShowDialog()
                mainForm.Dispose()
            Else
                MsgBox("未找到训练项目，请按照 我的训练 模式练习，会下载相应训练项目")
                Exit Sub
            End If
        Catch ex As Exception
            Dim myAssembly As Reflection.Assembly = Reflection.Assembly.LoadFrom(Application.StartupPath & "\qidong.dll")
            Dim t As Type = myAssembly.GetType("qidong.qidong", False)
            Dim mainForm As System.Windows.Forms.Form = _
                TryCast(Activator.CreateInstance(t), System.Windows.Forms.Form)
            mainForm.ShowDialog()
            mainForm.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' From here the minimum rises to 4, shared with Label6 and Label7, so a value of 3 passes and
    ''' 2 does not.
    ''' </summary>
    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click
        Try
            Dim grsxj As Integer = Int(yan.yan1("yanzhengxinxnlg")) + 1
            If grsxj < 4 Then
                MsgBox("您还没有训练到此阶段，请按照 我的训练 模式，一步步的升级练习。")
                Exit Sub
            End If
            If File.Exists(Application.StartupPath & "\hjsw.dll") Then
                Dim myAssembly As Reflection.Assembly = Reflection.Assembly.LoadFrom(Application.StartupPath & "\hjsw.dll")
                Dim t As Type = myAssembly.GetType("hjsw.hjsw", False)
                Dim mainForm As System.Windows.Forms.Form = _
                    TryCast(Activator.CreateInstance(t), System.Windows.Forms.Form)
                mainForm.ShowDialog()
                mainForm.Dispose()
            Else
                MsgBox("未找到训练项目，请按照 我的训练 模式练习，会下载相应训练项目")
                Exit Sub
            End If
        Catch ex As Exception
            Dim myAssembly As Reflection.Assembly = Reflection.Assembly.LoadFrom(Application.StartupPath & "\qidong.dll")
            Dim t As Type = myAssembly.GetType("qidong.qidong", False)
            Dim mainForm As System.Windows.Forms.Form = _
                TryCast(Activator.CreateInstance(t), System.Windows.Forms.Form)
            mainForm.ShowDialog()
            mainForm.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Same minimum of 4 as Label5; only the DLL file and the type name change.
    ''' </summary>
    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click
        Try
            Dim grsxj As Integer = Int(yan.yan1("yanzhengxinxnlg")) + 1
            If grsxj < 4 Then
                MsgBox("您还没有训练到此阶段，请按照 我的训练 模式，一步步的升级练习。")
                Exit Sub
            End If
            If File.Exists(Application.StartupPath & "\youqi.dll") Then
                Dim myAssembly As Reflection.Assembly = Reflection.Assembly.LoadFrom(Application.StartupPath & "\youqi.dll")
                Dim t As Type = myAssembly.GetType("youqi.youqi", False)
                Dim mainForm As System.Windows.Forms.Form = _
                    TryCast(Activator.CreateInstance(t), System.Windows.Forms.Form)
                mainForm.ShowDialog()
                mainForm.Dispose()
            Else
                MsgBox("未找到训练项目，请按照 我的训练 模式练习，会下载相应训练项目")
                Exit Sub
            End If
        Catch ex As Exception
            Dim myAssembly As Reflection.Assembly = Reflection.Assembly.LoadFrom(Application.StartupPath & "\qidong.dll")
            Dim t As Type = myAssembly.GetType("qidong.qidong", False)
            Dim mainForm As System.Windows.Forms.Form = _
                TryCast(Activator.CreateInstance(t), System.Windows.Forms.Form)
            mainForm.ShowDialog()
            mainForm.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Last tile with a minimum of 4; it opens xinx.dll once yan1 yields 3 or more.
    ''' </summary>
    Private Sub Label7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label7.Click
        Try
            Dim grsxj As Integer = Int(yan.yan1("yanzhengxinxnlg")) + 1
            If grsxj < 4 Then
                MsgBox("您还没有训练到此阶段，请按照 我的训练 模式，一步步的升级练习。")
                Exit Sub
            End If
            If File.Exists(Application.StartupPath & "\xinx.dll") Then
                Dim myAssembly As Reflection.Assembly = Reflection.Assembly.LoadFrom(Application.StartupPath & "\xinx.dll")
                Dim t As Type = myAssembly.GetType("xinx.xinx", False)
                Dim mainForm As System.Windows.Forms.Form = _
                    TryCast(Activator.CreateInstance(t), System.Windows.Forms.Form)
                mainForm.ShowDialog()
                mainForm.Dispose()
            Else
                MsgBox("未找到训练项目，请按照 我的训练 模式练习，会下载相应训练项目")
                Exit Sub
            End If
        Catch ex As Exception
            Dim myAssembly As Reflection.Assembly = Reflection.Assembly.LoadFrom(Application.StartupPath & "\qidong.dll")
            Dim t As Type = myAssembly.GetType("qidong.qidong", False)
            Dim mainForm As System.Windows.Forms.Form = _
                TryCast(Activator.CreateInstance(t), System.Windows.Forms.Form)
            mainForm.ShowDialog()
            mainForm.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' The jump to a minimum of 9 means yan1 must yield 8 or more. A value of 7.9 rounds down to 7,
    ''' giving 8, and is refused.
    ''' </summary>
    Private Sub Label8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label8.Click
        Try
            Dim grsxj As Integer = Int(yan.yan1("yanzhengxinxnlg")) + 1
            If grsxj < 9 Then
                MsgBox("您还没有训练到此阶段，请按照 我的训练 模式，一步步的升级练习。")
                Exit Sub
            End If
            If File.Exists(Application.StartupPath & "\xxswd.dll") Then
                Dim myAssembly As Reflection.Assembly = Reflection.Assembly.LoadFrom(Application.StartupPath & "\xxswd.dll")
                Dim t As Type = myAssembly.GetType("xxswd.xxswd", False)
                Dim mainForm As System.Windows.Forms.Form = _
                    TryCast(Activator.CreateInstance(t), System.Windows.Forms.Form)
                mainForm.ShowDialog()
                mainForm.Dispose()
            Else
                MsgBox("未找到训练项目，请按照 我的训练 模式练习，会下载相应训练项目")
                Exit Sub
            End If
        Catch ex As Exception
            Dim myAssembly As Reflection.Assembly = Reflection.Assembly.LoadFrom(Application.StartupPath & "\qidong.dll")
            Dim t As Type = myAssembly.GetType("qidong.qidong", False)
            Dim mainForm As System.Windows.Forms.Form = _
                TryCast(Activator.CreateInstance(t), System.Windows.Forms.Form)
            mainForm.ShowDialog()
            mainForm.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Minimum 10, one above Label8, so the last three tiles unlock one at a time as the value
    ''' grows from 8 to 10.
    ''' </summary>
    Private Sub Label9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label9.Click
        Try
            Dim grsxj As Integer = Int(yan.yan1("yanzhengxinxnlg")) + 1
            If grsxj < 10 Then
                MsgBox("您还没有训练到此阶段，请按照 我的训练 模式，一步步的升级练习。")
                Exit Sub
            End If
            If File.Exists(Application.StartupPath & "\xxswz.dll") Then
                Dim myAssembly As Reflection.Assembly = Reflection.Assembly.LoadFrom(Application.StartupPath & "\xxswz.dll")
                Dim t As Type = myAssembly.GetType("xxswz.xxswz", False)
                Dim mainForm As System.Windows.Forms.Form = _
                    TryCast(Activator.CreateInstance(t), System.Windows.Forms.Form)
                mainForm.ShowDialog()
                mainForm.Dispose()
            Else
                MsgBox("未找到训练项目，请按照 我的训练 模式练习，会下载相应训练项目")
                Exit Sub
            End If
        Catch ex As Exception
            Dim myAssembly As Reflection.Assembly = Reflection.Assembly.LoadFrom(Application.StartupPath & "\qidong.dll")
            Dim t As Type = myAssembly.GetType("qidong.qidong", False)
            Dim mainForm As System.Windows.Forms.Form = _
                TryCast(Activator.CreateInstance(t), System.Windows.Forms.Form)
            mainForm.ShowDialog()
            mainForm.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Highest minimum, 11, so only a value of at least 10 opens xxjy.dll.
    ''' </summary>
    Private Sub Label10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label10.Click
        Try
            Dim grsxj As Integer = Int(yan.yan1("yanzhengxinxnlg")) + 1
            If grsxj < 11 Then
                MsgBox("您还没有训练到此阶段，请按照 我的训练 模式，一步步的升级练习。")
                Exit Sub
            End If
            If File.Exists(Application.StartupPath & "\xxjy.dll") Then
                Dim myAssembly As Reflection.Assembly = Reflection.Assembly.LoadFrom(Application.StartupPath & "\xxjy.dll")
                Dim t As Type = myAssembly.GetType("xxjy.xxjy", False)
                Dim mainForm As System.Windows.Forms.Form = _
                    TryCast(Activator.CreateInstance(t), System.Windows.Forms.Form)
                mainForm.ShowDialog()
                mainForm.Dispose()
            Else
                MsgBox("未找到训练项目，请按照 我的训练 模式练习，会下载相应训练项目")
                Exit Sub
            End If
        Catch ex As Exception
            Dim myAssembly As Reflection.Assembly = Reflection.Assembly.LoadFrom(Application.StartupPath & "\qidong.dll")
            Dim t As Type = myAssembly.GetType("qidong.qidong", False)
            Dim mainForm As System.Windows.Forms.Form = _
                TryCast(Activator.CreateInstance(t), System.Windows.Forms.Form)
            mainForm.ShowDialog()
            mainForm.Dispose()
        End Try
    End Sub
End Class
