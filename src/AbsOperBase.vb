' Records the step that removes absolute value bars around a single constant term in a StepHolder,
' and returns the holder without adding any step when the inside has a variable or more than one
' term.
Imports System.Math
Imports LybraVb
Public MustInherit Class AbsOperBase
    Public Sub New()
    End Sub
    Public Function removeAbs(ByVal insideAbs As ComplexPolyStr, ByVal beforeabs As String, ByVal afterabs As String) As StepHolder


        Dim sHold As New StepHolder(Nothing)
        Dim ab As String
        Dim return_msg As String
        ' Only a lone term with no variable is handled; any other input falls through to return
        ' sHold with no step added.
        If insideAbs.hasVariableNoConst = False Then
            If insideAbs.numberOfTerms = 1 Then
                Dim term As ExprStr
                term = New ExprStr(insideAbs.getExpr(0).str)
                sHold.startPoly = beforeabs
                sHold.endPoly = afterabs

                Dim resourceFile As String = "The_Real_Number_System.htm#Absolute_Value"
                ' The result always gets an explicit leading plus sign.
                ab = "+" + term.absNoSign()
                return_msg = "The absolute value of #" & term.str & "# is #" & ab & "#, so the absolute value symbols can be removed."
                ' Parentheses are left off only when at most a plus precedes the bars and nothing
                ' follows them; otherwise the signed result is wrapped so it joins the surrounding
                ' text.
                If (beforeabs = "" Or beforeabs = "+") And afterabs = "" Then
                    sHold.add(ab, return_msg, 1, insideAbs.str, resourceFile, False, False, False)
                Else
                    sHold.add("(" & ab & ")", return_msg, 1, insideAbs.str, resourceFile, False, False, False)
                End If
                sHold.setTutorialLastStep(2, resourceFile)
                sHold.setTutorialLastStep(3, resourceFile)

            End If
        End If
        Return sHold
    End Function
End Class
