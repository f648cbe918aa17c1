''' <summary>
''' Turns the absolute value of a constant into a single tutorial step held in a StepHolder.
''' removeAbs adds a step only when the inner polynomial has no variable and exactly one term; in
''' every other case it returns the StepHolder with no step added. The step's result is the term's
''' absNoSign text with a leading plus, wrapped in parentheses unless the text before the bars is
''' empty or a lone plus and nothing follows them.
''' </summary>
Public MustInherit Class AbsOperBase
    Public Function removeAbs(ByVal insideAbs As ComplexPolyStr, ByVal beforeabs As String, ByVal afterabs As String) As StepHolder
        Dim s As New StepHolder(Nothing)
        Dim plusStrNoAbs As String
        Dim sDetails As String
        Dim link As String

        If insideAbs.hasVariableNoConst = False Then
            ' does work for constants
            If insideAbs.numberOfTerms = 1 Then
                Dim absContents As New ExprStr(insideAbs.getExpr(0).str)

                s.startPoly = beforeabs
                s.endPoly = afterabs

                link = "The_Real_Number_System.htm#Absolute_Value"
                plusStrNoAbs = "+" & absContents.absNoSign
                sDetails = "The absolute value of #" & absContents.str & "# is #" & plusStrNoAbs & "#, so the absolute value symbols can be removed."

                If (beforeabs = "" Or beforeabs = "+") And afterabs = "" Then
                    s.add(plusStrNoAbs, sDetails, 1, insideAbs.str, link, False, False, False)
                Else
                    s.add("(" & plusStrNoAbs & ")", sDetails, 1, insideAbs.str, link, False, False, False)
                End If

                s.setTutorialLastStep(2, link)
                s.setTutorialLastStep(3, link)

            End If
        End If


        Return s
    End Function

End Class
