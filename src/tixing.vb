''' <summary>
''' Notice page shown in main's "aaa" slot: the notice text (tixing.txt) that main.duxinxi reads
''' from the update server. When duxinxi gives "" it has already said why, and no text is shown.
''' </summary>
Public Class tixing
    Private Sub tixing_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        neirong.Text = main.duxinxi("tixing.txt")
    End Sub
End Class
