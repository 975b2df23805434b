' Stores an angle identifier plus two integers converted from string arguments when the object is
' constructed.
Option Strict Off
Option Explicit On 
Public Class CongruentMeasuresDoneData

    Public angId As String
    Public cAngleMesId As Integer
    Public angMes As Integer

    Public Sub New(ByVal aId As String, ByVal cAngleMesId As String, ByVal angMes As String)
        angId = aId
        ' CInt fails on non-numeric text, and rounds fractional text to the nearest integer, e.g.
        ' "2.5" becomes 2.
        Me.cAngleMesId = CInt(cAngleMesId)
        Me.angMes = CInt(angMes)
    End Sub

End Class
