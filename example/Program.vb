' Removes the bars of |EXPR| with removeAbs: dotnet run --project example -- EXPR [BEFORE [AFTER]]
Module Program
    Class AbsOper : Inherits AbsOperBase : End Class

    Sub Main(ByVal args As String())
        Dim text As String() = {"", "", ""}
        args.CopyTo(text, 0)
        Dim sHold As StepHolder = New AbsOper().removeAbs(New ComplexPolyStr(text(0)), text(1), text(2))
        If sHold.steps.Count = 0 Then Console.WriteLine("No step was made.")
        For Each s As TutorStep In sHold.steps
            Console.WriteLine(s.newPoly & "  " & s.message)
        Next
    End Sub
End Module
