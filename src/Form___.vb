''' <summary>
''' Evaluates each line of TextBox1 as an arithmetic formula and shows the answers beside it in
''' TextBoxA, with the sum of the visible answers on Button合計. 一括計算処理 clears the variable lists and
''' runs 行計算 on every line from the top, so a line of the form name = expression stores a value that
''' later lines can use. It then hands off to 答えデータ表示, which writes only the rows currently scrolled
''' into view. Timer1 polls and reruns the whole pass when the top visible line changes or a key
''' handler has set 答欄の再表示指令, and the buttons convert text between full-width and half-width forms
''' and copy formulas, answers or the total to the clipboard.
''' </summary>
Public Class Form計算式
    ''' <summary>
    ''' Index of the last line of TextBox1, and so the upper bound of 計算結果 and 正常計算; it is -1 when
    ''' the text has no lines.
    ''' </summary>
    Dim LineMax As Integer
    Dim 計算装置 As New mcCalc
    ''' <summary>
    ''' Parallel arrays indexed by formula line: the value and whether it counts as an answer to
    ''' show and sum.
    ''' </summary>
    Dim 計算結果() As Double
    Dim 正常計算() As Boolean
    Dim A行頭位置 As New ArrayList
    ''' <summary>
    ''' Set from TextBox1's font in 答えデータ表示 just before that method calls yから行番号, which needs it for
    ''' its probe point.
    ''' </summary>
    Dim Font高 As Integer
    ''' <summary>
    ''' Set by the key handlers and read by Timer1_Tick; the shown code never sets it back to False.
    ''' </summary>
    Dim 答欄の再表示指令 As Boolean = False
    ''' <summary>
    ''' Top visible line as last seen by 表示領域が変わった, also used by 出力用文字列作成 to line answer rows up
    ''' with formula lines.
    ''' </summary>
    Dim 表示先頭行メモ As Integer
    ''' <summary>
    ''' Name at index k in 変数名List belongs to the value at index k in 変数値list.
    ''' </summary>
    Dim 変数名List As New ArrayList
    Dim 変数値list As New ArrayList

    ''' <summary>
    ''' A saved width of 0 means no size has been stored yet, so the designer size is kept.
    ''' </summary>
    Private Sub Form計算式_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If My.Settings.計算式windowSize.Width > 0 Then
            Me.Size = My.Settings.計算式windowSize
        End If

        一括計算処理()

        Timer1.Start()
        TextBox1.Select()
    End Sub

    Private Sub Form計算式_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If My.Settings.計算式windowSize <> Me.Size Then
            My.Settings.計算式windowSize = Me.Size
        End If
    End Sub


    ''' <summary>
    ''' Back, Enter and Delete change lines without raising a digit KeyPress, so they must ask for a
    ''' recompute here.
    ''' </summary>
    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        Select Case e.KeyCode
            Case Keys.Back, Keys.Enter, Keys.Delete 'メニュー表示時にもここで応答してしまう
                答欄の再表示指令 = True
        End Select
    End Sub

    ''' <summary>
    ''' Only digits trigger a recompute from typing; operators and letters wait for a later trigger
    ''' such as a scroll or Enter.
    ''' </summary>
    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        If Char.IsDigit(e.KeyChar) Then
            答欄の再表示指令 = True
        End If
    End Sub

    Private Sub TextBox1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox1.MouseDoubleClick

    End Sub

    Public Function 現在の先頭行() As Integer
        Return yから行番号(0)
    End Function

    'テキストの中のy座標位置にある行番号を見つける
    Function yから行番号(ByVal y As Integer) As Integer
        ' The probe is half a line below y at x=4, so the point lands inside a line, not on the
        ' border between two. Mono adds the scroll to the first character's Y and reads the probe
        ' as unscrolled, so that scroll is added to y; elsewhere that Y is 1 or less.
        Dim p As New Point(4, y + Font高 * 0.5 + Math.Max(0, TextBox1.GetPositionFromCharIndex(0).Y - 1))
        ' A point past the end of the text returns the nearest character, so the result is always
        ' an existing line.
        Dim i As Integer = TextBox1.GetCharIndexFromPosition(p)
        ' Mono counts lines from 1, so the line of the first character is taken off.
        Return TextBox1.GetLineFromCharIndex(i) - TextBox1.GetLineFromCharIndex(0) 'その行番号を見つけ返す
    End Function

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

    End Sub

    Private Sub 一括計算処理()

        ' Empty text gives LineMax = -1, so both arrays become empty and the loop below does
        ' nothing.
        LineMax = TextBox1.Lines.Length - 1

        ReDim 計算結果(LineMax)
        ReDim 正常計算(LineMax)
        変数名List.Clear()
        変数値list.Clear()


        '行数分すべての行の計算を実行

        For i As Integer = 0 To LineMax
            'TextBox1から内容を取り出し計算実行
            行計算(i)
        Next

        '計算結果を横に並んだテキスト欄に書き出す
        答えデータ表示()

    End Sub

    ''' <summary>
    ''' Normalizes the line to half-width formula characters, splits off a variable definition,
    ''' substitutes known variables, then evaluates; a definition line stores its value and leaves
    ''' its answer slot at 0 and False.
    ''' </summary>
    Private Sub 行計算(ByVal i As Integer)
        Dim myText As String
        If i < TextBox1.Lines.Length Then
            myText = TextBox1.Lines(i)
        Else
            Exit Sub
        End If

        '全角数字を環境依存しない半角数字に戻す
        myText = 半角化(myText, 数式)
        ' A final "=", as typed on a calculator, is dropped, so "1+2=" reads as 1+2.
        myText = myText.TrimEnd(" "c, "="c)

        ' Not anchored, so the first word followed by "=" anywhere on the line is taken; "x = 3*2"
        ' gives name "x" and expression " 3*2".
        Dim rg As New System.Text.RegularExpressions.Regex(
            "\s*(\w+)\s*=(.*)", System.Text.RegularExpressions.RegexOptions.IgnoreCase
    )

        Dim m As System.Text.RegularExpressions.Match = rg.Match(myText)
        Dim f変数作成 As Boolean = m.Success
        Dim strVarName As String = ""
        If f変数作成 Then
            strVarName = m.Groups(1).Value
            myText = m.Groups(2).Value
        End If

        myText = 計算式の変数置換(myText)

        ' Evaluation must run after substitution, since the evaluator sees only numbers in place
        ' of names.
        Dim r As Double = 計算装置.evaluate(myText)
        Dim iOK As Boolean = 計算装置.ok
        If f変数作成 Then
            ' A name defined again keeps its place and takes the new value.
            Dim 既存 As Integer = 変数名List.IndexOf(strVarName)
            If 既存 >= 0 Then
                変数値list(既存) = r
            Else
                変数名List.Add(strVarName)
                変数値list.Add(r)
            End If

            ' Returns before the result arrays are set, so a definition shows no answer and adds
            ' nothing to the total.
            Exit Sub
        End If

        'もし計算できなかったら先頭の数値だけ使えないか試してみる
        計算結果(i) = r
        正常計算(i) = iOK
        If iOK = False Then
            ' A line that fails but starts with a digit keeps its leading number; "3 pens" gives 3
            ' through Val.
            If Char.IsDigit(Mid(Trim(myText), 1, 1)) Then
                計算結果(i) = Val(myText)
                正常計算(i) = True
            End If
        End If

    End Sub

    Function 計算式の変数置換(ByVal s As String) As String
        For i As Integer = 0 To 変数名List.Count - 1
            Dim varName As String = 変数名List(i)
            ' The stored Double becomes text by the default conversion before it is put into the
            ' formula.
            Dim varValue As String = 変数値list(i)
            ' Names are replaced as plain text, in the order of their first definition, with the
            ' latest value, and only names defined on earlier lines are known. Every occurrence is
            ' replaced, even inside a longer word.
            ' With x=5 defined, "x*2" becomes "5*2".
            s = Replace(s, varName, varValue)
        Next
        Return s

    End Function

    ''' <summary>
    ''' Row count is the usable height over the font height; height 300, scroll bar 17 and font 15
    ''' give 283 \ 15 = 18 rows.
    ''' </summary>
    Sub 答えデータ表示()
        '表示する行数を計算する
        Dim 表示行数 As Integer
        With TextBox1
            Font高 = .Font.Height
            Dim 水平スクロバー幅 As Integer = SystemInformation.HorizontalScrollBarHeight
            表示行数 = (.Height - 水平スクロバー幅) \ Font高
        End With

        Dim 書式 As String = ComboBox書式.Text
        Dim 先頭行NO As Integer = yから行番号(0)
        Dim sb As New System.Text.StringBuilder
        Dim total As Double = 0
        ' Only lines in view are written, starting at the top line, so answer row k sits beside
        ' formula line 先頭行NO + k, and the total sums only these visible answers.
        For i As Integer = 先頭行NO To 先頭行NO + 表示行数 - 1
            If i > LineMax Then Exit For
            Dim oneLine As String = ""
            If 正常計算(i) Then
                If 書式 = "" Then
                    oneLine = 計算結果(i)
                Else
                    ' The combo text is a Format pattern; "#,##0" turns 1234.5 into "1,235".
                    oneLine = Format(計算結果(i), 書式)
                End If
                total = total + 計算結果(i)
            Else
                oneLine = ""
            End If
            ' Lines without an answer still get an empty row so later rows stay aligned.
            sb.Append(oneLine & vbNewLine)
        Next
        TextBoxA.Text = sb.ToString

        'ボタン合計は書式が加わる
        If 書式 = "" Then
            Button合計.Text = total
        Else
            Button合計.Text = Format(total, 書式)
        End If


    End Sub

    ''' <summary>
    ''' The clipboard text is built from the current TextBoxA rows, which still hold answers from
    ''' the last pass.
    ''' </summary>
    Private Sub Button半角化_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button半角化.Click
        Dim s As String = TextBox1.Text
        TextBox1.Text = 半角化(s, get処理対象())
        ClipMsg(出力用文字列作成())
    End Sub

    Private Sub Button全角化_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button全角化.Click
        Dim s As String = TextBox1.Text
        TextBox1.Text = 全角化(s, get処理対象())
        ClipMsg(出力用文字列作成())
    End Sub

    ''' <summary>
    ''' Any text not in the list falls back to converting digits only.
    ''' </summary>
    Private Function get処理対象() As Integer
        Select Case ComboBox処理対象.Text
            Case "全ての文字を" : Return 全て
            Case "英数字を" : Return 英数字
            Case "算術式を" : Return 数式
            Case "算術記号を" : Return 算術記号
            Case "数字だけを" : Return 数字
            Case Else : Return 数字
        End Select
    End Function

    Private Const 全て As Integer = 0
    Private Const 数字 As Integer = 1
    Private Const 算術記号 As Integer = 2
    Private Const 数式 As Integer = 3
    Private Const 英数字 As Integer = 4

    ''' <summary>
    ''' For 全て the whole string is widened and then * and / become × and ÷; otherwise each character
    ''' is widened only if it belongs to the chosen class, so with 数式 "3*4" becomes "３×４".
    ''' </summary>
    Private Function 全角化(ByVal s As String, ByVal 処理対象 As Integer) As String
        If 処理対象 = 全て Then
            s = StrConv(s, VbStrConv.Wide, 0)
            s = s.Replace("＊", "×")
            s = s.Replace("／", "÷")

            Return s
        Else                                 '特定の文字だけを対象とする
            Dim sb As New System.Text.StringBuilder
            For i As Integer = 1 To Len(s)                            '文字ごとに処理
                Dim c As Char = Mid(s, i, 1)
                Dim newCode As Char = StrConv(c, VbStrConv.Wide, 0)
                Select Case 処理対象
                    Case 数式, 算術記号 '変換対象は算術記号
                        If c = "/" Then newCode = "÷"
                        If c = "*" Then newCode = "×"
                End Select                   '算術以外は不変
                Select Case 処理対象
                    Case 算術記号
                        If InStr("/*+-", c) > 0 Then c = newCode
                    Case 数式
                        If InStr("/*+-=", c) > 0 Then c = newCode
                        If 数字類である(c) Then c = newCode
                    Case 英数字
                        ' Asc below 128 limits this to ASCII letters and digits.
                        If Char.IsLetterOrDigit(c) And Asc(c) < 128 Then c = newCode
                    Case 数字
                        If 数字類である(c) Then c = newCode
                End Select

                sb.Append(c) ' その他の新しい文字 

            Next
            Return sb.ToString                    '新しい文字列
        End If
    End Function

    ''' <summary>
    ''' For 全て, × and ÷ are first swapped for full-width ＊ and ／ so the narrowing turns them into *
    ''' and /; otherwise each character takes its narrow form only if that form is in the chosen
    ''' class.
    ''' </summary>
    Private Function 半角化(ByVal s As String, ByVal 処理対象 As Integer) As String
        If 処理対象 = 全て Then
            s = s.Replace("×", "＊")
            s = s.Replace("÷", "／")
            s = StrConv(s, VbStrConv.Narrow, 0)
            Return s
        Else                                 '特定の文字だけを対象とする
            Dim sb As New System.Text.StringBuilder
            For i As Integer = 1 To Len(s)                            '文字ごとに処理
                Dim c As Char = Mid(s, i, 1)
                Dim newCode As Char = StrConv(c, VbStrConv.Narrow, 0)
                '全角なら不変とする残しておく
                If Asc(newCode) > 128 Then newCode = c
                Select Case 処理対象
                    Case 算術記号
                        If InStr("/*+-", newCode) > 0 Then c = newCode
                    Case 数式
                        If InStr(".=/*+-()÷×", newCode) > 0 Then c = newCode
                        If 数字類である(newCode) Then c = newCode
                    Case 英数字
                        If Asc(newCode) < 128 Then c = newCode
                    Case 数字
                        If 数字類である(newCode) Then c = newCode
                End Select
                Select Case 処理対象
                    ' ÷ and × have no narrow forms, so they are mapped by hand; with 数式 "１２÷３"
                    ' becomes "12/3".
                    Case 数式, 算術記号
                        If c = "÷" Then c = "/"             '全角を半角へ
                        If c = "×" Then c = "*"
                End Select
                sb.Append(c) ' その他の新しい文字 

            Next
            Return sb.ToString                    '新しい文字列
        End If
    End Function

    ''' <summary>
    ''' The Asc check rejects full-width digits, so only ASCII digits count; callers pass the
    ''' narrowed character to catch full-width input.
    ''' </summary>
    Function 数字類である(ByVal c As Char) As Boolean
        If Asc(c) > 128 Then
            数字類である = False
            Exit Function
        End If

        If Char.IsNumber(c) Then
            数字類である = True
            Exit Function
        End If
        Return False
    End Function


    ''' <summary>
    ''' Updates the memo as a side effect, so each scroll position change reports True only once.
    ''' </summary>
    Function 表示領域が変わった() As Boolean
        Dim y先頭行 As Integer = 現在の先頭行()
        If y先頭行 <> 表示先頭行メモ Then
            表示先頭行メモ = y先頭行
            Return True
        End If
        Return False
    End Function

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Or evaluates both sides, so the memo is updated even when the flag alone would trigger
        ' the recompute.
        If 表示領域が変わった() Or 答欄の再表示指令 Then
            ' Stopped during the pass so the next interval counts from when the recompute
            ' finishes.
            Timer1.Stop()
            一括計算処理()
            Timer1.Start()
        End If
    End Sub

    Public Sub 計算列設定()
        一括計算処理()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With FontDialog1
            .Font = TextBox1.Font
            If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                TextBox1.Font = .Font
            End If
        End With
    End Sub


    Private Sub ClipMsg(ByVal s As String)
        SetClipText(s)
    End Sub

    ''' <summary>
    ''' The caret's line index is taken relative to the first line, as in yから行番号, and bounded by the
    ''' row count before the row is copied.
    ''' </summary>
    Private Sub TextBoxA_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxA.MouseClick
        With TextBoxA
            Dim i As Integer = .GetFirstCharIndexOfCurrentLine

            Dim lineNo As Integer = TextBoxA.GetLineFromCharIndex(i) - TextBoxA.GetLineFromCharIndex(0)
            If lineNo < TextBoxA.Lines.Length Then
                Dim s As String = TextBoxA.Lines(lineNo)
                ClipMsg(s)
            End If
        End With
    End Sub


    Private Sub Button全選択_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button全選択.Click
        TextBox1.SelectAll()
        'クリップボードにコピー
        ClipMsg(出力用文字列作成())
    End Sub

    Private Function 出力用文字列作成() As String
        Dim sb As New System.Text.StringBuilder()
        With TextBox1
            For i As Integer = 0 To .Lines.Length - 1
                Dim ansLine As String = ""
                ' Answer rows start at the top line they were shown for; formula lines without an
                ' answer row get an empty answer and no "=".
                Dim k As Integer = i - 表示先頭行メモ
                If k >= 0 AndAlso k < TextBoxA.Lines.Length Then ansLine = TextBoxA.Lines(k)
                sb.Append(ansLine & vbTab)
                If ansLine <> "" Then sb.Append("=")
                sb.Append(vbTab & .Lines(i) & vbCrLf)
            Next
        End With
        sb.Append(Button合計.Text & vbTab & "=" & vbTab _
                  & "合計" & vbCrLf)
        Return sb.ToString()
    End Function

    Private Sub Button説明_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button説明.Click
        ProcessStart("Document/Calculator.html")
    End Sub

    ''' <summary>
    ''' Results are unchanged by a new format, so only the display is redone, without recomputing.
    ''' </summary>
    Private Sub ComboBox書式_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox書式.TextChanged
        答えデータ表示()
    End Sub

    Private Sub Button合計_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button合計.Click
        ClipMsg(Button合計.Text)
    End Sub
End Class
