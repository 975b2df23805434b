' Stand-in for the outside library LybraVb, which no registry serves: only the members that geometrySolved06 calls.
''' <summary>
''' A polynomial as text, split into its terms at each + or - that begins one.
''' </summary>
Public Class ComplexPolyStr
    Public str As String
    Private terms As New List(Of ExprStr)

    Public Sub New(ByVal text As String)
        str = text
        Dim start As Integer = 0
        Dim depth As Integer = 0
        For i As Integer = 0 To text.Length - 1
            If text(i) = "(" Then depth += 1
            If text(i) = ")" Then depth -= 1
            ' a leading sign, a sign inside parentheses or one after ^, * or / (as in 2^-3) begins no term
            If i > 0 AndAlso depth = 0 AndAlso (text(i) = "+" Or text(i) = "-") AndAlso Not "^*/".Contains(text(i - 1)) Then
                terms.Add(New ExprStr(text.Substring(start, i - start)))
                start = i
            End If
        Next
        If text <> "" Then terms.Add(New ExprStr(text.Substring(start)))
    End Sub

    Public ReadOnly Property numberOfTerms As Integer
        Get
            Return terms.Count
        End Get
    End Property

    Public Function getExpr(ByVal i As Integer) As ExprStr
        Return terms(i)
    End Function

    ''' <summary>
    ''' True when a letter stands that is not part of a named constant, pi or e.
    ''' </summary>
    Public Function hasVariableNoConst() As Boolean
        Return str.Replace("pi", "").Any(Function(c) Char.IsLetter(c) And c <> "e")
    End Function
End Class

''' <summary>
''' One term as text, with its sign.
''' </summary>
Public Class ExprStr
    Public str As String

    Public Sub New(ByVal text As String)
        str = text
    End Sub

    Public Function absNoSign() As String
        Return If(str.StartsWith("+") Or str.StartsWith("-"), str.Substring(1), str)
    End Function
End Class
