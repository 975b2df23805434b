''' <summary>
''' Declares operations that each return a StepHolder, several taking the variable name as a string;
''' IPolyOperations inherits all of them and adds one more.
''' </summary>
Public Interface IOperations

    Function simplify() As StepHolder
    Function factor() As StepHolder
    Function derivative(ByVal var As String, ByVal [implicit] As ImplicitInfo, ByVal usedName As ArrayList) As StepHolder
    Function evaluateLimit(ByVal lim As String, ByVal var As String) As StepHolder
    Function integrate(ByVal var As String, ByVal intStr As IntegralStr, ByVal noBar As Boolean) As StepHolder
    Function checkConvergent(ByVal var As String, ByVal start As String, ByVal lim As String) As StepHolder
    Function simplifyForLimit(ByVal var As String) As StepHolder

End Interface

''' <summary>
''' Any implementer must supply every IOperations member as well as combineToSingle.
''' </summary>
Public Interface IPolyOperations
    Inherits IOperations

    Function combineToSingle() As StepHolder

End Interface
