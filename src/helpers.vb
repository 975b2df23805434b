''' <summary>
''' Plain holder: sides start as Nothing and congruent as False until assigned.
''' </summary>
Public Class SidePairCong
    Public side1 As String
    Public side2 As String
    Public congruent As Boolean
End Class

''' <summary>
''' Links a segment name to its proof step.
''' </summary>
Public Class SegStepPair
    Public name As String
    Public stepId As String
End Class

Public Class IdStepPair
    ' used for identifying steps which apply angle equivalence etc.
    ' the Id can be the name of a side or angle, and a stepId represents the step
    ' where this equivalence was introduced
    Public id As String
    Public stepId As String

End Class
