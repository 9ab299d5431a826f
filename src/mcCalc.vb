''' <summary>
''' 四則演算の式を評価する。数値、+ - * /、括弧、単項の符号を読み、空白は読み飛ばす。
''' </summary>
Public Class mcCalc
    Public ok As Boolean
    Private 式 As String
    Private 位置 As Integer

    ''' <summary>
    ''' ok is True only when the whole text was read as one expression; otherwise the returned
    ''' value is not meaningful.
    ''' </summary>
    Public Function evaluate(ByVal text As String) As Double
        ' Replace gives Nothing for an empty line, which VB reads as "".
        式 = If(text, "")
        位置 = 0
        ok = True
        Dim r As Double = 加減算()
        If 次の文字() <> "" Then ok = False
        Return r
    End Function

    ' + and - bind loosest, left to right.
    Private Function 加減算() As Double
        Dim r As Double = 乗除算()
        Do While ok
            Select Case 次の文字()
                Case "+" : 位置 += 1 : r += 乗除算()
                Case "-" : 位置 += 1 : r -= 乗除算()
                Case Else : Exit Do
            End Select
        Loop
        Return r
    End Function

    ' * and / bind tighter, left to right.
    Private Function 乗除算() As Double
        Dim r As Double = 因子()
        Do While ok
            Select Case 次の文字()
                Case "*" : 位置 += 1 : r *= 因子()
                Case "/" : 位置 += 1 : r /= 因子()
                Case Else : Exit Do
            End Select
        Loop
        Return r
    End Function

    ' A number, a parenthesised expression or a signed factor.
    Private Function 因子() As Double
        Dim c As String = 次の文字()
        Select Case c
            Case "+" : 位置 += 1 : Return 因子()
            Case "-" : 位置 += 1 : Return -因子()
            Case "("
                位置 += 1
                Dim r As Double = 加減算()
                If 次の文字() = ")" Then
                    位置 += 1
                Else
                    ok = False
                End If
                Return r
        End Select

        Dim 開始 As Integer = 位置
        Do While 位置 < 式.Length AndAlso (Char.IsDigit(式(位置)) OrElse 式(位置) = "."c)
            位置 += 1
        Loop
        Dim 数値 As Double
        If Not Double.TryParse(式.Substring(開始, 位置 - 開始), Globalization.NumberStyles.AllowDecimalPoint, Globalization.CultureInfo.InvariantCulture, 数値) Then
            ok = False
        End If
        Return 数値
    End Function

    ' Skips spaces and returns the next character, or "" at the end of the text.
    Private Function 次の文字() As String
        Do While 位置 < 式.Length AndAlso 式(位置) = " "c
            位置 += 1
        Loop
        If 位置 < 式.Length Then Return 式(位置)
        Return ""
    End Function
End Class
