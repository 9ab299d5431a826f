' Converts text obtained through GetClipText and shows the result in TextBox1, with the character
' count and Shift_JIS byte count in the window title. The conversions are width, case and kana
' changes, digit extraction, line joining and indentation, plus HTML built from the text: tables
' from tab-separated lines, br, p or div wrapping, ul or ol lists, and XHTML or HTML tag forms.
' Most handlers start with GetText, which records newly arrived outside text in 外部クリップ, and end
' with a DispText overload, which fills the box and records the operation kind in 前回処理種別.
' TextChanged passes the box's text to SetClipText, so the next GetText sees the program's own
' output and keeps 外部クリップ. That saved original lets table and br output restart from it and lets
' 戻す restore it. The nested htmlTag class accumulates the markup for the table and p or div
' output.
Imports System.Text.RegularExpressions
Imports System.Text
Imports クリップ文字変更.Module1

Public Class Form1
    Dim 日付 As Date
    ''' <summary>
    ''' Holds the last text from GetClipText that differed from the box. It is only replaced when
    ''' the incoming text is not what the box already shows.
    ''' </summary>
    Dim 外部クリップ As String
    ''' <summary>
    ''' Set after table or br output and cleared when new outside text arrives or 戻す is pressed.
    ''' </summary>
    Dim html処理済 As Boolean = False
    ''' <summary>
    ''' Empty after plain conversions. Otherwise holds "table", "br", or the tag name passed to
    ''' 単純tag, as set by the two-argument DispText.
    ''' </summary>
    Dim 前回処理種別 As String = ""
    ''' <summary>
    ''' Lets TextBox1_MouseClick refresh only on the first click after the box loses focus, not on
    ''' every click inside it.
    ''' </summary>
    Dim TextBoxFocused As Boolean = False

    ''' <summary>
    ''' Refreshes the display when the title bar is pressed. &amp;HA1 and &amp;HA4 are the Windows
    ''' non-client left and right button-down messages, and wParam 2 is the caption hit-test value.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Dim wparam As Int32 = m.WParam.ToInt32()

        Select Case m.Msg
            Case &HA1
                If wparam = 2 Then
                    クリップ文字長表示()
                End If
            Case &HA4
                If wparam = 2 Then
                    クリップ文字長表示()
                    ' A right press on the caption returns here, so the base handler never sees
                    ' that message.
                    Return
                End If
        End Select

        'base.WndProcの呼び出しは最後
        MyBase.WndProc(m)
    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' A saved size with zero width is not applied, so the form keeps its designer size.
        If My.Settings.WindowSize.Width > 0 Then
            Me.Size = My.Settings.WindowSize
        End If

        日付 = Today
        Call クリップ文字長表示()

        Button戻す.Select()

    End Sub

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If My.Settings.WindowSize <> Me.Size Then
            My.Settings.WindowSize = Me.Size
        End If
    End Sub

    Private Sub TextBox1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.Leave
        TextBoxFocused = False
    End Sub
    Private Sub TextBox1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox1.MouseClick
        If TextBoxFocused = False Then
            TextBoxFocused = True

            ' Skips the refresh when the incoming text still equals the saved original, so
            ' clicking into the box keeps the converted text shown.
            If GetClipText() <> 外部クリップ Then
                Call クリップ文字長表示()
            End If
        End If
    End Sub
    Private Sub Form1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick
        Call クリップ文字長表示()
    End Sub
    Private Sub クリップ文字長表示()
        ' Goes through GetText so a newly arrived outside text is recorded before it is displayed.
        Dim txt = GetText()
        Call DispText(txt)
    End Sub

    ''' <summary>
    ''' Returns the text from GetClipText unchanged. It treats the text as new outside input only
    ''' when it differs from the box. Text the box already shows came from this program, so 外部クリップ
    ''' keeps the earlier original.
    ''' </summary>
    Private Function GetText() As String
        Dim cText As String = GetClipText()

        If TextBox1.Text <> cText Then
            外部クリップ = cText
            html処理済 = False
        End If

        Return cText
    End Function

    Private Sub DispText(ByVal txt As String, ByVal 処理種別 As String)
        前回処理種別 = 処理種別
        ' Setting the box raises TextChanged, which also pushes the text through SetClipText.
        TextBox1.Text = txt

        ' Called explicitly because TextChanged does not fire when the new text equals the old,
        ' and the title must still update.
        Disp文字数勘定()
    End Sub

    ''' <summary>
    ''' Plain conversions clear 前回処理種別, so a later table or br build works on the shown text again.
    ''' </summary>
    Private Sub DispText(ByVal txt As String)
        前回処理種別 = ""
        TextBox1.Text = txt

        Disp文字数勘定()
    End Sub

    ''' <summary>
    ''' The title shows UTF-16 character count and Shift_JIS byte count. For example, "あA" gives
    ''' "2文字 3byte", because あ takes two bytes and A takes one.
    ''' </summary>
    Public Sub Disp文字数勘定()
        Dim s As String = TextBox1.Text

        Dim sjisEnc As Encoding = Encoding.GetEncoding("Shift_JIS")
        Dim byteCount As Integer = sjisEnc.GetByteCount(s)

        Me.Text = s.Length & "文字 " & byteCount & "byte"
    End Sub

    Private Sub 半角化_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 半角化.Click
        DispText(StrConv(GetText(), VbStrConv.Narrow))
    End Sub

    Private Sub 全角化_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 全角化.Click
        DispText(StrConv(GetText(), VbStrConv.Wide))
    End Sub

    Private Sub 大文字化_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 大文字化.Click
        DispText(StrConv(GetText(), VbStrConv.Uppercase))
    End Sub

    Private Sub 頭大文字_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 頭大文字.Click
        DispText(StrConv(GetText(), VbStrConv.ProperCase))
    End Sub

    Private Sub 小文字化_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 小文字化.Click
        DispText(StrConv(GetText(), VbStrConv.Lowercase))
    End Sub

    Private Sub ひらがな_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ひらがな.Click
        DispText(StrConv(GetText(), VbStrConv.Hiragana))
    End Sub

    Private Sub カタカナ_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles カタカナ.Click
        DispText(StrConv(GetText(), VbStrConv.Katakana))
    End Sub

    Private Sub 数字抽出_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 数字抽出.Click
        Dim sb As New StringBuilder

        Dim txt As String = GetText()

        ' Walks the text one character at a time with 1-based Mid and keeps only the characters
        ' IsNumeric accepts.
        For i As Integer = 1 To Len(txt)
            Dim c As Char = Mid(txt, i, 1)
            If IsNumeric(c) Then
                sb.Append(c)
            End If
        Next i
        txt = sb.ToString

        Call DispText(txt)
    End Sub

    Private Sub 英数半角化_Click(sender As Object, e As EventArgs) Handles 英数半角化.Click
        Dim sb As New StringBuilder

        Dim txt As String = GetText()

        ' 65281 to 65370 is U+FF01 to U+FF5A, full-width ！ through ｚ. Other characters, such as
        ' full-width kana or the ideographic space, are left as they are. For example, "ＡＢ１あ"
        ' becomes "AB1あ".
        Dim zStart As Integer = 65281
        Dim zEnd As Integer = 65370
        For i As Integer = 1 To Len(txt)
            Dim z As Char = Mid(txt, i, 1)

            Dim zI As Integer = AscW(z)
            If zI >= zStart And zI <= zEnd Then
                z = StrConv(z, VbStrConv.Narrow)
            End If

            sb.Append(z)
        Next i
        txt = sb.ToString

        Call DispText(txt)
    End Sub

    Private Sub カナ全角_Click(sender As Object, e As EventArgs) Handles カナ全角.Click
        Dim sb As New StringBuilder

        Dim txt As String = GetText()

        Dim i As Integer
        Dim nStart = 1
        Dim bNar As Boolean
        Dim bNar_flg As Boolean = False
        ' 65377 to 65439 is U+FF61 to U+FF9F, the half-width katakana block with its punctuation
        ' and sound marks.
        Dim zStart As Integer = 65377
        Dim zEnd As Integer = 65439
        Dim z As Integer

        ' Splits the text into alternating runs and widens only half-width kana runs, so
        ' neighbouring ASCII stays narrow. Each run is converted as one string, which keeps a kana
        ' and its following sound mark in the same call. For example, "abｶﾞc" appends "ab", then
        ' the widened "ｶﾞ", then "c".
        For i = 1 To Len(txt)
            z = AscW(Mid(txt, i, 1))

            bNar = (z >= zStart And z <= zEnd)

            If bNar_flg Then
                If Not bNar Then
                    sb.Append(StrConv(Mid(txt, nStart, i - nStart), VbStrConv.Wide))
                    bNar_flg = False
                    nStart = i
                End If
            Else
                If bNar Then
                    sb.Append(Mid(txt, nStart, i - nStart))
                    bNar_flg = True
                    nStart = i
                End If
            End If
        Next i

        ' Flushes the last run, which the loop never closes because no boundary follows it.
        If bNar_flg Then
            sb.Append(StrConv(Mid(txt, nStart), VbStrConv.Wide))
        Else
            sb.Append(Mid(txt, nStart))
        End If


        txt = sb.ToString

        Call DispText(txt)
    End Sub

    Private Sub Button行連結_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button行連結.Click
        Dim sb As New StringBuilder

        Dim txt As String = GetText()

        Dim lines() As String = Split(txt, vbCrLf)

        Dim lastIndex = lines.Length - 1
        For i As Integer = 0 To lastIndex - 1
            Dim c As String = Mid(lines(i + 1), 1, 1)
            If c = " " OrElse c = "　" Then
                sb.Append(lines(i) & vbCrLf)
            Else
                sb.Append(lines(i))
            End If
        Next i
        If lastIndex >= 0 Then
            sb.Append(lines(lastIndex))
        End If

        Call DispText(sb.ToString())
    End Sub

    Private Sub ButtonTable_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonTable.Click
        Dim txt As String = GetText()

        ' After any HTML operation the box holds markup, so the table is built from the saved
        ' original instead of wrapping that markup again.
        If 前回処理種別 <> "" Then
            txt = 外部クリップ
        End If

        ' Escaping happens before splitting, so the cell text in the output is already
        ' entity-encoded.
        txt = 文字参照変換(txt)

        Dim tableClass As String = TextBoxClass名.Text

        ' Rows are split on CRLF and cells on tabs; the grid takes the width of the widest row,
        ' and cells that a shorter row lacks stay empty. A final line break makes no row.
        Dim lines() As String = Split(txt, vbCrLf)

        Dim lastI = lines.Length - 1
        ' The last line is dropped only when at least two lines exist, so a single empty line
        ' still makes one empty row.
        If lastI > 0 AndAlso lines(lastI) = "" Then lastI -= 1

        Dim xMax As Integer = 1
        For i = 0 To lastI
            Dim row() As String = Split(lines(i), vbTab)
            xMax = Math.Max(xMax, row.Length)
        Next i
        Dim xlastI = xMax - 1

        ' Indexed as (column, row). Slots a shorter row does not fill stay Nothing, which VB
        ' string comparison treats as equal to "".
        Dim cells(xlastI, lastI) As String

        For y = 0 To lastI
            Dim row() As String = Split(lines(y), vbTab)
            For x = 0 To row.Length - 1
                cells(x, y) = row(x)
            Next x
        Next y

        ' Rewrites each non-empty cell in place as its td markup, and empty cells stay empty.
        ' Columns and rows to the right and below are read before they are rewritten, because the
        ' loops advance in that order.
        For y = 0 To lastI
            For x = 0 To xlastI
                Dim c As String = cells(x, y)

                If c <> "" Then
                    Dim tdwidth As Integer = 1
                    ' A cell spans right across following empty cells. In the row "a", "", "b",
                    ' cell a gets colspan="2" and stops at b.
                    For i = x + 1 To xlastI
                        If cells(i, y) <> "" Then
                            Exit For
                        End If
                        tdwidth += 1
                    Next i
                    Dim strTdwidth As String = ""
                    If tdwidth > 1 Then
                        strTdwidth = " colspan=" & Chr(34) & tdwidth & Chr(34)
                    End If

                    Dim tdheight As Integer = 1
                    For i = y + 1 To lastI
                        ' A row below is taken only where it is empty from its first cell through
                        ' this cell's columns, so no cell there takes the same cells as colspan.
                        Dim 空き As Boolean = True
                        For j = 0 To x + tdwidth - 1
                            If cells(j, i) <> "" Then 空き = False
                        Next j
                        If Not 空き Then
                            Exit For
                        End If
                        tdheight += 1
                    Next i
                    Dim strTdHeight As String = ""
                    If tdheight > 1 Then
                        strTdHeight = " rowspan=" & Chr(34) & tdheight & Chr(34)
                    End If

                    Dim WithClass As String = ""
                    If tableClass <> "" Then
                        ' The column index is appended to the class. With class "t", the first
                        ' column gets class "t0".
                        WithClass = " class=" & Chr(34) & tableClass & x & Chr(34)
                    End If

                    cells(x, y) = vbTab & vbTab & "<td" & WithClass & strTdHeight & strTdwidth & ">" & c & "</td>" & vbCrLf
                End If

            Next x
        Next y

        Dim out As New htmlTag
        With out
            .tagClass("table", tableClass)
            .CrLf()

            For y = 0 To lastI
                .Tab()
                If tableClass = "" Then
                    .tag("tr")
                Else
                    ' & binds looser than +, so this is tableClass & (y + 1). With class "t", the
                    ' first row gets "t1".
                    .tagClass("tr", tableClass & y + 1)
                End If
                .CrLf()
                For x = 0 To xlastI
                    .add(cells(x, y))
                Next x
                .Tab()
                .tag("/tr")
                .CrLf()
            Next y
            .tag("/table")
        End With
        Call DispText(out.ToString, "table")
        html処理済 = True
    End Sub

    Private Sub ButtonBR_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonBR.Click
        Call insertBR("<br>")
    End Sub

    Private Sub ButtonBR2_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Call insertBR("<br />")
    End Sub

    Public Sub insertBR(ByVal br As String)

        Dim txt As String = GetText()

        ' Repeating br uses the saved original, so the tags are not doubled.
        If 前回処理種別 = "br" Then
            txt = 外部クリップ
        End If

        txt = 文字参照変換(txt)

        Dim repText As String = br & vbCrLf
        ' Every CRLF becomes br + CRLF. A br is then added at the end only when the text did not
        ' end with a line break. For example, "a" + CRLF + "b" becomes "a<br>" + CRLF + "b<br>".
        txt = Replace(txt, vbCrLf, repText)

        If (Strings.Right(txt, 2) <> vbCrLf) Then
            txt = txt & br
        End If

        Call DispText(txt, "br")
        html処理済 = True
    End Sub

    Private Sub ButtonP_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonP.Click
        単純tag("p")
    End Sub

    Private Sub ButtonDiv_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonDiv.Click
        単純tag("div")
    End Sub

    Private Sub 単純tag(ByVal tag As String)
        Dim out As New htmlTag()
        ' Reads the box directly rather than GetText, so it wraps whatever is shown, including
        ' earlier output.
        Dim txt As String = TextBox1.Text

        ' Ensures the closing tag starts on its own line.
        If (Strings.Right(txt, 2) <> vbCrLf) Then
            txt = txt & vbCrLf
        End If

        With out
            .tagClass(tag, TextBoxClass名.Text)
            .CrLf()
            .add(txt)
            .tag("/" & tag)
            .CrLf()
            DispText(.ToString, tag)
        End With
    End Sub

    Private Sub Button行頭空_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button行頭空.Click
        Dim txt As String = GetText()

        txt = 各行先頭1文字付加(txt, "　")

        Call DispText(txt)
    End Sub

    Private Function 各行tab付加(ByVal s As String) As String
        Return 各行先頭1文字付加(s, vbTab)
    End Function

    Private Function 各行先頭1文字付加(ByVal s As String, ByVal 文字 As String) As String
        s = 文字 & Replace(s, vbCrLf, vbCrLf & 文字)

        '末尾の行頭空白を削除
        If s = 文字 OrElse Strings.Right(s, 3) = vbCrLf & 文字 Then
            s = Strings.Left(s, Len(s) - 1)
        End If
        Return s
    End Function

    Public Function 文字参照変換(ByVal text As String) As String
        Dim sb As New StringBuilder
        Dim rchar As String

        ' Walks UTF-16 units. Markup characters become named entities, and the listed symbols go
        ' to 機種依存文字置換 for numeric references.
        For i As Integer = 0 To Len(text) - 1
            Dim c As String = text.Substring(i, 1)
            rchar = c

            Select Case c
                Case """"
                    rchar = "&quot;"
                Case "&"
                    rchar = "&amp;"
                Case "<"
                    rchar = "&lt;"
                Case ">"
                    rchar = "&gt;"
                ' Case ranges compare one-character strings, so every character sorting between
                ' the two ends is taken.
                Case "①" To "⑳"
                    rchar = 機種依存文字置換(c)
                Case "ⅰ" To "ⅹ"
                    rchar = 機種依存文字置換(c)
                Case "Ⅰ" To "Ⅹ"
                    rchar = 機種依存文字置換(c)
                Case Else
                    If "㍉㌔㌢㍍㌘㌧㌃㌶㍑㍗㌍㌦㌣㌫㍊㌻㎜㎝㎞㎎㎏㏄㎡㍻〝〟№㏍℡㊤㊥㊦㊧㊨㈱㈲㈹㍾㍽㍼≒≡∫∮∑√⊥∠∟⊿∵∩∪".IndexOf(c) >= 0 Then
                        rchar = 機種依存文字置換(c)
                    End If
            End Select
            sb.Append(rchar)
        Next i
        Return sb.ToString
    End Function

    Public Function 機種依存文字置換(ByVal 対象文字 As String) As String
        Dim c As Integer = AscW(対象文字)
        ' Any negative value from AscW is moved into 0 to 65535, so the reference is always the
        ' unsigned code; for example ① gives "&#9312;".
        If c < 0 Then
            c += &H10000
        End If
        Return "&#" & c & ";"
    End Function

    Private Sub Button日付_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button日付.Click
        Form日付.Show()
    End Sub

    Private Sub Button計算_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button計算.Click
        Form計算式.Show()
    End Sub

    Private Sub Button設定_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button設定.Click
        With FontDialog1
            .Font = TextBox1.Font
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                TextBox1.Font = .Font
            End If
        End With
    End Sub

    Private Sub TextBox1_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles TextBox1.PreviewKeyDown
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        Call Disp文字数勘定()
        Call SetClipText(TextBox1.Text)
    End Sub

    Private Sub Button戻す_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button戻す.Click
        If 外部クリップ <> "" Then
            TextBox1.Text = 外部クリップ
        End If

        html処理済 = False
    End Sub

    Private Sub Buttonコンマ_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim txt As String = GetText()
        ' Replaces the half-width ideographic comma with "," and the ideographic comma with the
        ' full-width "，".
        txt = Regex.Replace(txt, "､", ",")

        txt = Regex.Replace(txt, "、", "，")

        Call DispText(txt)
    End Sub

    Private Sub ButtonHtml_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonHtml.Click
        Dim txt As String = GetText()
        Dim rep As Regex

        ' Matches "/>" with an optional leading space, so "<br />" and "<br/>" both become "<br>".
        rep = New Regex(" ?/>")

        ' GetText is called for its update of 外部クリップ, and the replacement works on the box's text.
        txt = rep.Replace(TextBox1.Text, ">")
        Call DispText(txt)
    End Sub

    Private Sub ButtonXhtml_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonXhtml.Click
        Dim txt As String = GetText()

        ' The lazy pattern matches from each "<" to the nearest ">". Because "." does not match a
        ' line break, tags split across lines are not matched.
        txt = Regex.Replace(txt, "<.+?>", New MatchEvaluator(AddressOf Xhtmlタグ処理))

        Call DispText(txt)
    End Sub

    Private Shared Function Xhtmlタグ処理(ByVal m As Match) As String
        Dim tag As String = m.Value

        ' Declarations and comments starting with "<!" are returned unchanged.
        If Mid(tag, 2, 1) = "!" Then
            Return tag
        End If


        tag = Mid(tag, 2, Len(tag) - 2)  '前後の<>を削除

        Dim os As New StringBuilder

        Dim i As Integer = 1
        ' Lowercases everything outside quotes and copies each quoted value, with its quotes,
        ' untouched. An unclosed quote copies the rest of the tag as it is.
        Do While i <= tag.Length
            Dim c As String = Mid(tag, i, 1)
            If c = """" OrElse c = "'" Then
                Dim idx = InStr(i + 1, tag, c)
                If idx = 0 Then
                    os.Append(Mid(tag, i))
                    Exit Do
                Else
                    os.Append(Mid(tag, i, idx + 1 - i))
                    i = idx + 1
                End If
            Else
                os.Append(c.ToLower)
                i = i + 1
            End If
        Loop
        tag = os.ToString

        ' Adds " /" to the listed empty elements that lack it. For example, <IMG SRC="A.png">
        ' becomes <img src="A.png" />, while <BR/> becomes <br/>.
        If Strings.Right(tag, 1) <> "/" Then
            Dim スラッシュを付加するタグ() As String = {"meta", "img", "br", "hr", "area", "base", "basefont", "col", "frame", "input", "isindex", "link", "param"}
            ' The element name is the text before the first space.
            Dim stag As String = Split(tag, " ")(0)
            For idx = 0 To スラッシュを付加するタグ.Length - 1
                If stag = スラッシュを付加するタグ(idx) Then
                    os.Append(" /")
                    Exit For
                End If
            Next
        End If

        Return "<" & os.ToString & ">"
    End Function

    Private Sub Button説明_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button説明.Click
        Call Module1.ProcessStart("Document/index.html")
    End Sub

    Private Sub ButtonUL_Click(sender As Object, e As EventArgs) Handles ButtonUL.Click
        Call OLUL("ul")
    End Sub

    Private Sub ButtonOL_Click(sender As Object, e As EventArgs) Handles ButtonOL.Click
        Call OLUL("ol")
    End Sub

    Private Sub OLUL(ByVal olorul As String)
        Dim out As New StringBuilder
        Dim txt As String = GetText()

        Call out.Append("<" & olorul & ">" & vbCrLf)

        ' Each line is trimmed, blank lines are dropped, and the text is not entity-encoded. For
        ' example, "a", "", " b" gives two li items.
        For Each line In Split(txt, vbCrLf)
            Dim t = Trim(line)
            If (t <> "") Then
                Call out.Append("<li>" & t & "</li>" & vbCrLf)
            End If
        Next

        Call out.Append("</" & olorul & ">" & vbCrLf)

        Call DispText(out.ToString)
    End Sub

    ''' <summary>
    ''' Collects markup in one StringBuilder. Callers emit opening tags, text, tabs and line breaks
    ''' in output order, then read the result with ToString.
    ''' </summary>
    Public Class htmlTag
        Private os As New System.Text.StringBuilder

        Public Sub add(ByVal data As String)
            Call os.Append(data)
        End Sub

        Public Sub tag(ByVal タグ名 As String)
            Call tag(タグ名, "")
        End Sub

        Public Sub tag(ByVal タグ名 As String, ByVal 付加 As String)
            Call os.Append("<" & タグ名 & 付加 & ">")
        End Sub

        Public Sub tagClass(ByVal タグ名 As String, ByVal クラス名 As String)
            Call tagClass(タグ名, クラス名, "")
        End Sub

        Public Sub tagClass(ByVal タグ名 As String, ByVal クラス名 As String, ByVal 付加 As String)
            ' An empty class name emits the tag with no class attribute. Otherwise tagClass("tr",
            ' "t1") emits <tr class="t1">.
            If クラス名 = "" Then
                Call tag(タグ名, 付加)
            Else
                Call os.Append("<" & タグ名 & " class=" & Chr(34) & クラス名 & Chr(34) & 付加 & ">")
            End If
        End Sub

        Public Sub CrLf()
            Call os.Append(vbCrLf)
        End Sub

        Public Sub Tab()
            Call os.Append(vbTab)
        End Sub

        Public Sub Tab(ByVal n As Integer)
            ' Appends n tab characters. For example, Tab(2) adds two tabs.
            Call os.Append(StrDup(n, vbTab))
        End Sub

        Public Overrides Function ToString() As String
            Return os.ToString
        End Function

    End Class

End Class
