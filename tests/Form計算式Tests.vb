''' <summary>Form計算式 (計算メモ) as Form1's 計算(&amp;C) opens it.</summary>
Public Class Form計算式Tests
    Inherits FormTest

    ''' <summary>Opens the memo and types the lines, ending with Enter, so the timer recalculates.</summary>
    Private Shared Function 計算(ByVal ParamArray 行() As String) As Form計算式
        Dim f = My.Forms.Form1
        f.Show()
        f.Button計算.PerformClick()
        Dim c = My.Forms.Form計算式
        ' The lines are joined with CRLF, then the Enter key and a 400 ms wait let the form's
        ' timer recalculate.
        c.TextBox1.Text = Join(行, vbCrLf)
        発生(c.TextBox1, "KeyDown", New KeyEventArgs(Keys.Enter))
        待つ(400)
        Return c
    End Function

    <Fact>
    Public Sub 各行の答えをその行に示し読めない行は数字で始まれば先頭の数を数える()
        ' Empty and unreadable lines show a blank answer, while "120円" starts with digits and so
        ' counts as 120, which makes the total 3+120+6 = 129.
        Dim c = 計算("1+2", "", "abc", "120円", "2*3")
        Assert.Equal({"3", "", "", "120", "6"}, c.TextBoxA.Lines.Take(5))
        Assert.Equal("129", c.Button合計.Text)
    End Sub

    <Fact>
    Public Sub 名前を定義すると後の行で使え定義の行は答えを示さない()
        ' A name defined again takes its new value, and a final "=" makes no name.
        Dim c = 計算("x = 5", "", "x*2", "y=x-1", "y*y", "x = 7", "x*2", "1+2=", "2*2")
        Assert.Equal({"", "", "10", "", "16", "", "14", "3", "4"}, c.TextBoxA.Lines.Take(9))
        Assert.Equal("47", c.Button合計.Text)
    End Sub

    <Fact>
    Public Sub 全角の数字と掛け割りの記号を読む()
        ' Full-width digits and × ÷ are read as digits and * /, so 12×3 = 36 and 10÷4 = 2.5.
        Dim c = 計算("１２×３", "１０÷４")
        Assert.Equal({"36", "2.5"}, c.TextBoxA.Lines.Take(2))
    End Sub

    <Fact>
    Public Sub 書式は答えと合計に付く()
        Dim c = 計算("1234", "1000")
        Dim 元 As String = My.Settings.計算結果書式
        Try
            ' The format applies to each answer and to the total, and Finally restores it because
            ' the setting persists.
            c.ComboBox書式.Text = "#,##0"
            Assert.Equal({"1,234", "1,000"}, c.TextBoxA.Lines.Take(2))
            Assert.Equal("2,234", c.Button合計.Text)
        Finally
            My.Settings.計算結果書式 = 元
        End Try
    End Sub

    ''' <summary>Converts "ａ１＋（２）×" or "a1+(2)*" for each 処理対象 and checks the box and the clipboard.</summary>
    Private Shared Sub 変換する(ByVal 入力 As String, ByVal ボタン As Func(Of Form計算式, Button), ByVal 処理対象 As String, ByVal 結果 As String)
        Dim c = 計算(入力)
        ' The chosen target decides which characters convert, so one input gives a different
        ' result for each choice.
        c.ComboBox処理対象.Text = 処理対象
        ボタン(c).PerformClick()
        Assert.Equal(結果, c.TextBox1.Text)
        ' The clipboard holds the memo as tab-separated rows, so the converted line must appear
        ' after a tab and end with CRLF.
        Assert.Contains(vbTab & 結果 & vbCrLf, Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub 半角化は処理対象の文字だけを半角にしてコピーする()
        Dim 入力 As String = "ａ１＋（２）×"
        変換する(入力, Function(c) c.Button半角化, "全ての文字を", "a1+(2)*")
        変換する(入力, Function(c) c.Button半角化, "英数字を", "a1+(2)×")
        変換する(入力, Function(c) c.Button半角化, "算術式を", "ａ1+(2)*")
        変換する(入力, Function(c) c.Button半角化, "算術記号を", "ａ１+（２）*")
        変換する(入力, Function(c) c.Button半角化, "数字だけを", "ａ1＋（2）×")
    End Sub

    <Fact>
    Public Sub 全角化は処理対象の文字だけを全角にしてコピーする()
        Dim 入力 As String = "a1+(2)*"
        変換する(入力, Function(c) c.Button全角化, "全ての文字を", "ａ１＋（２）×")
        変換する(入力, Function(c) c.Button全角化, "英数字を", "ａ１+(２)*")
        変換する(入力, Function(c) c.Button全角化, "算術式を", "a１＋(２)×")
        変換する(入力, Function(c) c.Button全角化, "算術記号を", "a1＋(2)×")
        変換する(入力, Function(c) c.Button全角化, "数字だけを", "a１+(２)*")
    End Sub

    <Fact>
    Public Sub 全選択は答えと式の行と合計の行をコピーする()
        Dim c = 計算("1+2", "abc")
        c.Button全選択.PerformClick()
        ' Each row is answer, "=", expression; an unreadable line leaves the first two columns
        ' empty, and a final 合計 row carries the total.
        Assert.Equal("3" & vbTab & "=" & vbTab & "1+2" & vbCrLf &
                     vbTab & vbTab & "abc" & vbCrLf &
                     "3" & vbTab & "=" & vbTab & "合計" & vbCrLf, Clipboard.GetText())

        ' Scrolled to the end, the answer rows are the bottom lines' and stay beside them.
        c = 計算(Enumerable.Range(1, 60).Select(Function(i) CStr(i)).ToArray())
        c.TextBox1.Select(c.TextBox1.TextLength, 0)
        c.TextBox1.ScrollToCaret()
        待つ(400)
        Assert.Contains("60", c.TextBoxA.Lines)
        c.Button全選択.PerformClick()
        Assert.Contains(vbTab & vbTab & "1" & vbCrLf, Clipboard.GetText())
        Assert.Contains("60" & vbTab & "=" & vbTab & "60" & vbCrLf, Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub 答えの行と合計はクリックでコピーする()
        Dim c = 計算("1+2", "2*3")
        ' Clicking an answer line copies only that answer, and the total button copies 3+6 = 9.
        c.TextBoxA.SelectionStart = c.TextBoxA.Text.IndexOf("6")
        発生(c.TextBoxA, "MouseClick", クリック)
        Assert.Equal("6", Clipboard.GetText())
        c.Button合計.PerformClick()
        Assert.Equal("9", Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub 説明はプログラムのフォルダのDocument_Calculator_htmlを開く()
        Dim c = 計算("1")
        Dim 文書 As String = 開いた文書(c.Button説明)
        Assert.Equal(IO.Path.Combine(My.Application.Info.DirectoryPath, "Document/Calculator.html"), 文書)
        Assert.True(IO.File.Exists(文書))
    End Sub
End Class
