''' <summary>
''' Groups five public string fields and holds no behaviour of its own.
''' </summary>
Public Structure DoublePair
    Public id1_1 As String
    Public id1_2 As String
    Public id2_1 As String
    Public id2_2 As String
    Public uses As String
End Structure
