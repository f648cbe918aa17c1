''' <summary>
''' Records the solution steps for a starting polynomial; add appends a step with result, details,
''' changed text and three flags, then writes the link into that step's tutorial slot for the given
''' level.
''' </summary>
Public Class StepHolder
    Public startPoly As String
    Public endPoly As String
    Public steps As New List(Of SolutionStep)

    Public Sub New(ByVal startPoly As String)
        Me.startPoly = startPoly
    End Sub

    Public Sub add(ByVal result As String, ByVal details As String, ByVal level As Integer, ByVal changed As String, ByVal link As String, ByVal flag1 As Boolean, ByVal flag2 As Boolean, ByVal flag3 As Boolean)
        steps.Add(New SolutionStep With {.result = result, .details = details, .changed = changed, .flags = {flag1, flag2, flag3}})
        setTutorialLastStep(level, link)
    End Sub

    Public Sub setTutorialLastStep(ByVal level As Integer, ByVal link As String)
        steps.Last.tutorials(level) = link
    End Sub
End Class

Public Class SolutionStep
    Public result, details, changed As String
    ''' <summary>
    ''' Declared with upper bound 3, so levels 0 to 3 are valid.
    ''' </summary>
    Public tutorials(3) As String
    Public flags As Boolean()
End Class
