''' <summary>
''' Form1 (文字変更): each button takes the clipboard's text, shows the result and puts it on the
''' clipboard.
''' </summary>
Public Class Form1Tests
    Inherits FormTest

    ''' <summary>Copies the text, shows Form1, presses the button and returns the box.</summary>
    Private Shared Function 押す(ByVal 入力 As String, ByVal ボタン As Func(Of Form1, Button)) As String
        ' Setting the clipboard before Show matters because Form1 loads the clipboard's text into
        ' its box when it is shown, and My.Forms gives the default instance that FormTest closes
        ' after each test.
        Clipboard.SetText(入力)
        Dim f = My.Forms.Form1
        f.Show()
        ボタン(f).PerformClick()
        ' Every button both shows and copies its result, so the box and the clipboard must agree
        ' after each click.
        Assert.Equal(f.TextBox1.Text, Clipboard.GetText())
        Return f.TextBox1.Text
    End Function

    <Fact>
    Public Sub 幅と大文字小文字とかなを変換する()
        ' Half-width conversion narrows full-width letters, digits, the ideographic space and
        ' katakana ("アイウ" becomes "ｱｲｳ"), and full-width conversion is its exact reverse.
        Assert.Equal("ABC 123ｱｲｳ", 押す("ＡＢＣ　１２３アイウ", Function(f) f.半角化))
        Assert.Equal("ＡＢＣ　１２３アイウ", 押す("ABC 123ｱｲｳ", Function(f) f.全角化))
        Assert.Equal("ABC", 押す("abc", Function(f) f.大文字化))
        Assert.Equal("abc", 押す("ABC", Function(f) f.小文字化))
        Assert.Equal("Hello World", 押す("hello world", Function(f) f.頭大文字))
        Assert.Equal("かたかな", 押す("カタカナ", Function(f) f.ひらがな))
        Assert.Equal("ヒラガナ", 押す("ひらがな", Function(f) f.カタカナ))
        ' The title describes the last result, "ヒラガナ": 4 characters and 8 bytes, two per kana,
        ' just as "aあ" counts as 2 characters and 3 bytes.
        Assert.Equal("4文字 8byte", My.Forms.Form1.Text)
    End Sub

    <Fact>
    Public Sub 英数だけ半角にし半角カナは続きごと全角にする()
        ' Only letters, digits and symbols narrow here, while the ideographic space, hiragana and
        ' full-width katakana stay as they are.
        Assert.Equal("AB1!z　あア", 押す("ＡＢ１！ｚ　あア", Function(f) f.英数半角化))
        ' A half-width kana followed by its voicing mark joins into one full-width character: "ｶﾞ"
        ' becomes "ガ", and "ﾊﾟ" becomes "パ" even between Latin letters.
        Assert.Equal("ガギabc", 押す("ｶﾞｷﾞabc", Function(f) f.カナ全角))
        Assert.Equal("aアbパ", 押す("aｱbﾊﾟ", Function(f) f.カナ全角))
    End Sub

    <Fact>
    Public Sub 数字を抜き出し行をつなぎ行頭に空白を付ける()
        Assert.Equal("123", 押す("a1b2c3", Function(f) f.数字抽出))
        Assert.Equal("ab" & vbCrLf & " c" & vbCrLf & "　d", 押す("a" & vbCrLf & "b" & vbCrLf & " c" & vbCrLf & "　d", Function(f) f.Button行連結))
        ' An ideographic space is put in front of each line.
        Assert.Equal("　a" & vbCrLf & "　b", 押す("a" & vbCrLf & "b", Function(f) f.Button行頭空))
        ' A final line break gets no space after it.
        Assert.Equal("　a" & vbCrLf, 押す("a" & vbCrLf, Function(f) f.Button行頭空))
    End Sub

    <Fact>
    Public Sub BRは各行に付き二度押しても重ならない()
        ' "<br>" is appended at each line end, and the second click on the already marked text
        ' must not add another.
        Assert.Equal("a<br>" & vbCrLf & "b<br>", 押す("a" & vbCrLf & "b", Function(f) f.ButtonBR))
        My.Forms.Form1.ButtonBR.PerformClick()
        Assert.Equal("a<br>" & vbCrLf & "b<br>", Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub 特殊文字と機種依存文字は文字参照になる()
        ' HTML special characters become named entities, and the circled, Roman-numeral and unit
        ' characters become numeric references, while ordinary kana pass through unchanged.
        Assert.Equal("&lt;a href=&quot;x&quot;&gt;&amp;&#9312;&#8560;&#8544;&#13129;あ<br>",
                     押す("<a href=""x"">&①ⅰⅠ㍉あ", Function(f) f.ButtonBR))
    End Sub

    <Fact>
    Public Sub TABLEは空のセルをcolspanとrowspanにしクラスを付ける()
        ' A cell empty on its left takes no rowspan over it, and a final line break makes no row.
        Dim t = 押す("a" & vbTab & "b" & vbTab & "c" & vbCrLf & "" & vbTab & "d" & vbTab & "" & vbCrLf & "e" & vbCrLf, Function(f) f.ButtonTable)
        Assert.Equal("<table class=""c"">" & vbCrLf &
                     vbTab & "<tr class=""c1"">" & vbCrLf &
                     vbTab & vbTab & "<td class=""c0"" rowspan=""2"">a</td>" & vbCrLf &
                     vbTab & vbTab & "<td class=""c1"">b</td>" & vbCrLf &
                     vbTab & vbTab & "<td class=""c2"">c</td>" & vbCrLf &
                     vbTab & "</tr>" & vbCrLf &
                     vbTab & "<tr class=""c2"">" & vbCrLf &
                     vbTab & vbTab & "<td class=""c1"" colspan=""2"">d</td>" & vbCrLf &
                     vbTab & "</tr>" & vbCrLf &
                     vbTab & "<tr class=""c3"">" & vbCrLf &
                     vbTab & vbTab & "<td class=""c0"" colspan=""3"">e</td>" & vbCrLf &
                     vbTab & "</tr>" & vbCrLf &
                     "</table>", t)
    End Sub

    <Fact>
    Public Sub クラス名が空ならTABLEはクラスを付けない()
        ' With the class-name box empty, no class attribute appears anywhere, and "<" in a cell is
        ' still escaped.
        My.Forms.Form1.TextBoxClass名.Text = ""
        Assert.Equal("<table>" & vbCrLf & vbTab & "<tr>" & vbCrLf & vbTab & vbTab & "<td>&lt;</td>" & vbCrLf & vbTab & "</tr>" & vbCrLf & "</table>",
                     押す("<", Function(f) f.ButtonTable))
    End Sub

    <Fact>
    Public Sub PとDIVは入れ子になりOLとULは空でない行をLIにする()
        押す("x", Function(f) f.ButtonP)
        Assert.Equal("<div class=""c"">" & vbCrLf & "<p class=""c"">" & vbCrLf & "x" & vbCrLf & "</p>" & vbCrLf & "</div>" & vbCrLf,
                     押す("x", Function(f) f.ButtonDiv))
        ' Blank lines are dropped and each item is trimmed, so " b " becomes "<li>b</li>".
        Assert.Equal("<ol>" & vbCrLf & "<li>a</li>" & vbCrLf & "<li>b</li>" & vbCrLf & "</ol>" & vbCrLf,
                     押す("a" & vbCrLf & "" & vbCrLf & " b ", Function(f) f.ButtonOL))
        Assert.Equal("<ul>" & vbCrLf & "<li>a</li>" & vbCrLf & "</ul>" & vbCrLf, 押す("a", Function(f) f.ButtonUL))
    End Sub

    <Fact>
    Public Sub XHTMLは引用符の外を小文字にし空要素を閉じHTMLで戻す()
        ' Lowercasing skips quoted values such as "A.png" and 'X' and the DOCTYPE, and only void
        ' elements such as br, img and col gain " /", while an existing "<hr/>" stays as it is.
        Assert.Equal("<br /><img src=""A.png"" /><p class='X'><!DOCTYPE HTML><hr/><colgroup><col span=""2"" /></colgroup><frameset>",
                     押す("<BR><IMG SRC=""A.png""><P CLASS='X'><!DOCTYPE HTML><hr/><colgroup><col span=""2""></colgroup><frameset>", Function(f) f.ButtonXhtml))
        ' HTML reverses this, removing both the added " /" and the "/" of "<hr/>".
        My.Forms.Form1.ButtonHtml.PerformClick()
        Assert.Equal("<br><img src=""A.png""><p class='X'><!DOCTYPE HTML><hr><colgroup><col span=""2""></colgroup><frameset>", Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub 戻すと編集とフォームのクリックでクリップボードが入れ替わる()
        Dim f = My.Forms.Form1
        Assert.Equal("ABC", 押す("abc", Function(x) x.大文字化))
        ' Undo restores the text from before the last conversion to both the box and the
        ' clipboard.
        f.Button戻す.PerformClick()
        Assert.Equal("abc", f.TextBox1.Text)
        Assert.Equal("abc", Clipboard.GetText())

        ' Editing the box copies each change to the clipboard.
        f.TextBox1.Text = "編集"
        Assert.Equal("編集", Clipboard.GetText())

        Clipboard.SetText("外の文字")
        発生(f, "MouseClick", クリック)
        Assert.Equal("外の文字", f.TextBox1.Text)
        Assert.Equal("4文字 8byte", f.Text)
    End Sub

    <Fact>
    Public Sub タイトルバーと欄の最初のクリックだけがクリップボードを読み直す()
        Dim f = My.Forms.Form1
        f.Show()
        ' WndProc is protected, so it is fetched by reflection to feed the form raw messages.
        Dim wndProc = GetType(Form1).GetMethod("WndProc", BindingFlags.Instance Or BindingFlags.NonPublic)

        Clipboard.SetText("右")
        ' The same message with a wParam of 1 leaves the box alone, and with 2 it reloads the
        ' clipboard.
        wndProc.Invoke(f, {Message.Create(f.Handle, &HA4, New IntPtr(1), IntPtr.Zero)})
        Assert.NotEqual("右", f.TextBox1.Text)
        wndProc.Invoke(f, {Message.Create(f.Handle, &HA4, New IntPtr(2), IntPtr.Zero)})
        Assert.Equal("右", f.TextBox1.Text)

        Clipboard.SetText("欄")
        発生(f.TextBox1, "MouseClick", クリック)
        Assert.Equal("欄", f.TextBox1.Text)
        ' Only the box's first click reloads, so after this second click the box still holds "欄".
        Clipboard.SetText("二度目")
        発生(f.TextBox1, "MouseClick", クリック)
        Assert.Equal("欄", f.TextBox1.Text)
    End Sub

    <Fact>
    Public Sub コピーしたファイルはパスを1行ずつ読む()
        Dim col As New Specialized.StringCollection
        col.Add("/tmp/a.txt")
        col.Add("/tmp/b.txt")
        ' A copied file list shows as its paths, each ended by a line break, including the last.
        Clipboard.SetFileDropList(col)
        Dim f = My.Forms.Form1
        f.Show()
        Assert.Equal("/tmp/a.txt" & vbCrLf & "/tmp/b.txt" & vbCrLf, f.TextBox1.Text)
    End Sub

    <Fact>
    Public Sub Font設定のフォントは設定を通して後で開くフォームの欄にも付く()
        Dim f = My.Forms.Form1
        f.Show()
        Dim 元 = My.Settings.テキストフォント
        Try
            ' The box's font is stored in My.Settings at once, and the calculator opened
            ' afterwards takes its font from there; Finally restores it because settings outlive
            ' the test.
            f.TextBox1.Font = New Drawing.Font(元.FontFamily, 20)
            Assert.Equal(20.0F, My.Settings.テキストフォント.Size)
            f.Button計算.PerformClick()
            Assert.Equal(20.0F, My.Forms.Form計算式.TextBox1.Font.Size)
        Finally
            My.Settings.テキストフォント = 元
        End Try
    End Sub

    <Fact>
    Public Sub 説明はプログラムのフォルダのDocument_index_htmlを開く()
        Dim f = My.Forms.Form1
        f.Show()
        ' 開いた文書 puts a recording xdg-open first on the PATH, so the path returned is the one the
        ' button asked to open.
        Dim 文書 As String = 開いた文書(f.Button説明)
        Assert.Equal(IO.Path.Combine(My.Application.Info.DirectoryPath, "Document/index.html"), 文書)
        Assert.True(IO.File.Exists(文書))
    End Sub

    <Fact>
    Public Sub 日付と計算のボタンはそれぞれのフォームを開く()
        Dim f = My.Forms.Form1
        f.Show()
        f.Button日付.PerformClick()
        f.Button計算.PerformClick()
        Assert.True(My.Forms.Form日付.Visible)
        Assert.True(My.Forms.Form計算式.Visible)
    End Sub
End Class
