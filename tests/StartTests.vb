''' <summary>The start: Form1 as the program shows it, and My.Settings kept over a restart.</summary>
Public Class StartTests
    Inherits FormTest

    <Fact>
    Public Sub Form1はクリップボードの文字と文字数を表示する()
        Clipboard.SetText("aあ")
        Dim f = My.Forms.Form1
        f.Show()
        Assert.Equal("aあ", f.TextBox1.Text)
        Assert.Equal("2文字 3byte", f.Text)
    End Sub

    ''' <summary>Raises the program's Shutdown, as the end of My.Application.Run does.</summary>
    Private Shared Sub 終了()
        My.Application.GetType().GetMethod("OnShutdown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(My.Application, Nothing)
    End Sub

    <Fact>
    Public Sub 終了時に設定が保存され次の起動で戻る()
        Dim 元 = My.Settings.テキストフォント
        Try
            Dim f = My.Forms.Form1
            f.Show()
            f.Size = New Drawing.Size(1000, 300)
            f.TextBox1.Font = New Drawing.Font(元.FontFamily, 20)
            f.Close()
            終了()

            My.Settings.Reload()
            Assert.Equal(New Drawing.Size(1000, 300), My.Settings.WindowSize)
            Assert.Equal(20.0F, My.Settings.テキストフォント.Size)
            ' A setting that was never changed is kept too.
            Assert.Contains("ggy年M月d日", My.Settings.日付Format)
            My.Forms.Form1.Show()
            Assert.Equal(New Drawing.Size(1000, 300), My.Forms.Form1.Size)
        Finally
            My.Settings.WindowSize = New Drawing.Size(0, 0)
            My.Settings.テキストフォント = 元
        End Try
    End Sub
End Class
