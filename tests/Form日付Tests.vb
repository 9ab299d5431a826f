''' <summary>
''' Form日付 (日付クリップ) as Form1's 日付(&amp;D) opens it, and Form日付Format beside it.
''' </summary>
Public Class Form日付Tests
    Inherits FormTest

    Private Shared Function 開く() As Form日付
        Dim f = My.Forms.Form1
        f.Show()
        f.Button日付.PerformClick()
        Return My.Forms.Form日付
    End Function

    Private Shared Function 一覧(ByVal d As Form日付) As String()
        ' The items are strings, and the Cast lets them be compared with string arrays.
        Return d.ListBox表現.Items.Cast(Of String)().ToArray()
    End Function

    <Fact>
    Public Sub 一覧は今日を書式ごとに示しgの行は和暦で選ぶとコピーする()
        Dim d = 開く()
        ' The first two lines follow the default formats, and the third, the era line, starts with
        ' "令和" for today.
        Assert.Equal({Today.ToString("yyyy/MM/dd"), Today.ToString("yyyy年M月d日")}, 一覧(d).Take(2))
        Assert.StartsWith("令和", 一覧(d)(2))
        ' Selecting a line copies it at once.
        d.ListBox表現.SelectedIndex = 1
        Assert.Equal(Today.ToString("yyyy年M月d日"), Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub 日付を選び直すと一覧を作り直し選んだ行をまたコピーする()
        Dim d = 開く()
        d.ListBox表現.SelectedIndex = 2
        ' Picking a date rebuilds the list, keeps the selected index and copies the new third
        ' line: 2024-02-29 in the era form is "令和6年2月29日".
        d.MonthCalendar1.SetDate(New Date(2024, 2, 29))
        Assert.Equal("令和6年2月29日", Clipboard.GetText())
        Assert.Equal(2, d.ListBox表現.SelectedIndex)

        ' The full-width option widens the digits and slashes and copies the selected line again.
        d.CheckBox全角.Checked = True
        Assert.Equal("２０２４／０２／２９", 一覧(d)(0))
        Assert.Equal("令和６年２月２９日", Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub Format登録は一覧の横に開き編集すると一覧を作り直す()
        Dim d = 開く()
        Dim 元 As String = My.Settings.日付Format
        Try
            d.Button設定.PerformClick()
            Dim fmt = My.Forms.Form日付Format
            Assert.True(fmt.Visible)
            ' The format editor's left edge lines up with the list's right edge, measured from the
            ' form's X.
            Assert.Equal(d.Location.X + d.ListBox表現.Location.X + d.ListBox表現.Width, fmt.Location.X)
            Assert.Equal(元, fmt.TextBox1.Text)

            ' Each edit rebuilds the list, one line for each format, and the empty line adds no
            ' entry.
            fmt.TextBox1.Text = "yyyy" & vbCrLf & "" & vbCrLf & "MM"
            Assert.Equal({Today.ToString("yyyy"), Today.ToString("MM")}, 一覧(d))
            ' A line typed with Enter in Mono's TextBox ends in a lone LF.
            fmt.TextBox1.Text = "yyyy" & vbLf & "MM"
            Assert.Equal({Today.ToString("yyyy"), Today.ToString("MM")}, 一覧(d))
        Finally
            My.Settings.日付Format = 元
        End Try
    End Sub
End Class
