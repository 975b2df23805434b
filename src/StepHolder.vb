''' <summary>
''' Collects the steps of one operation in order, from startPoly to endPoly.
''' </summary>
Public Class StepHolder
    Public parent As StepHolder
    Public startPoly As String
    Public endPoly As String
    Public steps As New List(Of TutorStep)

    Public Sub New(ByVal parent As StepHolder)
        Me.parent = parent
    End Sub

    Public Sub add(ByVal newPoly As String, ByVal message As String, ByVal level As Integer, ByVal oldPoly As String, ByVal tutorialFile As String, ByVal flag1 As Boolean, ByVal flag2 As Boolean, ByVal flag3 As Boolean)
        Dim s As New TutorStep With {.newPoly = newPoly, .message = message, .oldPoly = oldPoly, .flag1 = flag1, .flag2 = flag2, .flag3 = flag3}
        s.tutorials(level) = tutorialFile
        steps.Add(s)
    End Sub

    ' keeps the tutorial page under another level for the last step added
    Public Sub setTutorialLastStep(ByVal level As Integer, ByVal tutorialFile As String)
        steps(steps.Count - 1).tutorials(level) = tutorialFile
    End Sub
End Class

''' <summary>
''' One step: the new expression, its message, the old expression and the tutorial page by level.
''' </summary>
Public Class TutorStep
    Public newPoly As String
    Public message As String
    Public oldPoly As String
    Public tutorials As New Dictionary(Of Integer, String)
    Public flag1 As Boolean
    Public flag2 As Boolean
    Public flag3 As Boolean
End Class

' named only as parameter types of IOperations
Public Class ImplicitInfo
End Class

Public Class IntegralStr
End Class
