''' <summary>
''' Splits a polynomial string into terms at each sign that starts a new term, keeping each sign on
''' its term, and hands terms out by index as ExprStr.
''' </summary>
Public Class ComplexPolyStr
    Public str As String
    Private terms As New List(Of String)

    Public Sub New(ByVal str As String)
        Me.str = str
        Dim start As Integer = 0
        For i As Integer = 1 To str.Length - 1
            ' Example: "x^-2+3" splits into "x^-2" and "+3".
            If "+-".Contains(str(i)) And Not "+-*/^(".Contains(str(i - 1)) Then
                terms.Add(str.Substring(start, i - start))
                start = i
            End If
        Next
        terms.Add(str.Substring(start))
    End Sub

    Public Function numberOfTerms() As Integer
        Return terms.Count
    End Function

    Public Function getExpr(ByVal i As Integer) As ExprStr
        Return New ExprStr(terms(i))
    End Function

    Public Function hasVariableNoConst() As Boolean
        Return str.Any(AddressOf Char.IsLetter)
    End Function
End Class
