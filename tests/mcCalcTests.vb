''' <summary>The evaluator's rules, as 行計算 hands it one line.</summary>
Public Class mcCalcTests

    Private Shared Function 計算(ByVal 式 As String) As Double
        Dim c As New mcCalc
        Dim r As Double = c.evaluate(式)
        ' ok is asserted because the returned value means nothing when it is False, and the
        ' expression serves as the failure message.
        Assert.True(c.ok, 式)
        Return r
    End Function

    <Fact>
    Public Sub 掛け割りは足し引きより先にそれぞれ左から計算する()
        Assert.Equal(14.0, 計算("2+3*4"))
        Assert.Equal(3.0, 計算("10-4-3"))
        Assert.Equal(1.0, 計算("8/4/2"))
        Assert.Equal(4.0, 計算("2*3-8/4"))
    End Sub

    <Fact>
    Public Sub 括弧の中を先に計算する()
        Assert.Equal(20.0, 計算("(2+3)*4"))
        Assert.Equal(12.0, 計算("2*(3+(4-1))"))
    End Sub

    <Fact>
    Public Sub 単項の符号と小数を読み空白を飛ばす()
        ' "2--3" reads as 2 minus a negated 3, since a factor may begin with its own sign.
        Assert.Equal(5.0, 計算("2--3"))
        Assert.Equal(-5.0, 計算("-(2+3)"))
        Assert.Equal(4.0, 計算("+4"))
        Assert.Equal(3.0, 計算("1.5*2"))
        ' A leading point is accepted, so ".5" parses as 0.5.
        Assert.Equal(1.5, 計算(".5+1"))
        Assert.Equal(3.0, 計算(" 1 + 2 "))
    End Sub

    <Theory>
    <InlineData("")>
    <InlineData(" ")>
    <InlineData("a")>
    <InlineData("1+")>
    <InlineData("*2")>
    <InlineData("(1+2")>
    <InlineData("1+2)")>
    <InlineData("1 2")>
    <InlineData("1..2")>
    <InlineData("2x")>
    Public Sub 一つの式として読めなければokはFalse(ByVal 式 As String)
        Dim c As New mcCalc
        ' Evaluating "1" first leaves ok True, so each case shows that the failure comes from its
        ' own text and not from an earlier call.
        c.evaluate("1")
        c.evaluate(式)
        ' "1 2" fails because text is left over, and "1..2" fails because the digit scan takes
        ' both points and TryParse rejects them.
        Assert.False(c.ok)
    End Sub
End Class
