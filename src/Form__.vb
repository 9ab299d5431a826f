''' <summary>
''' Renders the date picked on the calendar through each line of the saved format setting, one list
''' row per non-empty line, optionally in full-width characters. Changing the date or the full-width
''' box rebuilds the list and reselects the previously chosen row by index. Choosing a row stores
''' its index and passes its text to SetClipText. The window size is restored from settings and
''' saved back on close.
''' </summary>
Public Class Form日付
    Public 日付文字列 As String ' 出力する文字列
    Public 日付クリップ As Boolean
    Private 日付 As DateTime
    Private 選択ix As Integer

    Private Sub Form日付_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' A zero width means no size has been saved yet, so the designer size stays.
        If My.Settings.日付windowSize.Width > 0 Then Size = My.Settings.日付windowSize
        日付クリップ = False
        日付 = Today
        リスト表現()
    End Sub

    Private Sub Form日付_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If My.Settings.日付windowSize <> Size Then My.Settings.日付windowSize = Size
    End Sub

    Public Sub リスト表現()
        ' CRLF is turned into LF before splitting so no line keeps a trailing carriage return.
        Dim Fmts As String() = Split(Replace(My.Settings.日付Format, vbCrLf, vbLf), vbLf)
        With ListBox表現
            .Items.Clear()
            For Each fmt As String In Fmts
                Dim 表記 As String = 日付toString(fmt)
                If CheckBox全角.Checked Then
                    表記 = StrConv(表記, vbWide)
                End If
                ' Blank format lines add no row, but a format that fails still adds an empty row.
                If fmt <> "" Then .Items.Add(表記)
            Next
        End With
    End Sub

    Private Sub Button設定_Click(sender As Object, e As EventArgs) Handles Button設定.Click
        With Form日付Format
            Dim windowPos = New Point
            ' Places the editor to the right of the list with its text box level with the list
            ' top, then grows it by the height difference so both boxes match.
            windowPos.Y = (Location.Y + ListBox表現.Location.Y - .TextBox1.Location.Y)
            windowPos.X = Location.X + ListBox表現.Location.X + ListBox表現.Width
            .Height = .Height + ListBox表現.Height - .TextBox1.Height
            .Location = windowPos
            .Show()
        End With
    End Sub

    Private Sub MonthCalendar1_DateChanged(sender As Object, e As DateRangeEventArgs) Handles MonthCalendar1.DateChanged
        日付 = e.Start
        リスト表現()
        SelectIndex()
    End Sub

    Private Function 日付toString(fmt As String) As String
        Try
            ' A format starting with "g" is rendered with the Japanese calendar so era output
            ' works.
            If Mid(fmt, 1, 1) = "g" Then
                Dim ja = New Globalization.CultureInfo("ja-JP").DateTimeFormat()
                ja.Calendar = New Globalization.JapaneseCalendar
                Return 日付.ToString(fmt, ja)
            Else
                Return 日付.ToString(fmt)
            End If
        Catch ex As Exception
            Return ""
        End Try
    End Function


    Private Sub ListBox表現_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox表現.SelectedIndexChanged
        選択ix = ListBox表現.SelectedIndex
        SetClipText(CStr(ListBox表現.SelectedItem))
    End Sub

    Private Sub CheckBox全角_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox全角.CheckedChanged
        リスト表現()
        SelectIndex()
    End Sub

    Private Sub SelectIndex()
        ' Reselects only when the stored index still fits the rebuilt list.
        If 選択ix >= 0 And 選択ix < ListBox表現.Items.Count Then ListBox表現.SelectedIndex = 選択ix
    End Sub

End Class
