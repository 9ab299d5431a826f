Public Class StartTests
    <Fact>
    Public Sub Form1はクリップボードの文字と文字数を表示する()
        Clipboard.SetText("aあ")
        Dim f = My.Forms.Form1
        f.Show()
        Assert.Equal("aあ", f.TextBox1.Text)
        Assert.Equal("2文字 3byte", f.Text)
    End Sub
End Class
