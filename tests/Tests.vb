''' <summary>
''' Tests removeAbs through an empty subclass of AbsOperBase, and tests how
''' CongruentMeasuresDoneData turns its measure strings into integers. Each removeAbs case wraps the
''' text inside the bars in ComplexPolyStr, passes the text that stands before and after the bars,
''' and inspects the steps of the returned StepHolder.
''' </summary>
Public Class AbsOperBaseTests
    Class AbsOper : Inherits AbsOperBase : End Class

    ''' <summary>
    ''' A lone sign or no text before the bars leaves +5 bare, while a term before them (3+) or text
    ''' after them (+1) puts the result in parentheses.
    ''' </summary>
    <Theory>
    <InlineData("", "", "+5")>
    <InlineData("+", "", "+5")>
    <InlineData("3+", "", "(+5)")>
    <InlineData("", "+1", "(+5)")>
    Public Sub ConstantTermLosesItsBars(ByVal before As String, ByVal after As String, ByVal expected As String)
        Dim sHold = New AbsOper().removeAbs(New ComplexPolyStr("-5"), before, after)
        Dim s = Assert.Single(sHold.steps)
        Assert.Equal(expected, s.newPoly)
        Assert.Equal("The absolute value of #-5# is #+5#, so the absolute value symbols can be removed.", s.message)
        Assert.Equal("-5", s.oldPoly)
        ' Tutorial levels 1 through 3 all point at the same page.
        Assert.Equal({1, 2, 3}, s.tutorials.Keys.OrderBy(Function(k) k))
        Assert.All(s.tutorials.Values, Sub(p) Assert.Equal("The_Real_Number_System.htm#Absolute_Value", p))
    End Sub

    ''' <summary>
    ''' A variable, a second term or empty input yields no step.
    ''' </summary>
    <Theory>
    <InlineData("x")>
    <InlineData("-3y")>
    <InlineData("2-5")>
    <InlineData("")>
    Public Sub VariableOrSeveralTermsGiveNoStep(ByVal inside As String)
        Assert.Empty(New AbsOper().removeAbs(New ComplexPolyStr(inside), "", "").steps)
    End Sub
End Class

Public Class CongruentMeasuresDoneDataTests
    <Fact>
    Public Sub ReadsMeasuresRoundingHalvesToEven()
        ' 2.5 reads as 2 and 3.5 as 4, since halves round to the even integer, while an empty
        ' string cannot be converted and throws.
        Dim d As New CongruentMeasuresDoneData("A", "2.5", "3.5")
        Assert.Equal(2, d.cAngleMesId)
        Assert.Equal(4, d.angMes)
        Assert.Equal(7, New CongruentMeasuresDoneData("A", "7", "7").angMes)
        Assert.Throws(Of InvalidCastException)(Function() New CongruentMeasuresDoneData("A", "", "1"))
    End Sub
End Class
