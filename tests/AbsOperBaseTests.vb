''' <summary>
''' Checks removeAbs via an empty subclass: constant "-5" yields step "+5" with a level-3 tutorial,
''' a non-empty prefix parenthesizes it, and variable or multi-term input yields no steps.
''' </summary>
Public Class AbsOperBaseTests
    Class AbsOper : Inherits AbsOperBase : End Class

    <Fact>
    Public Sub removeAbsRemovesBarsOfOneConstant()
        Dim a As New AbsOper
        Dim s = a.removeAbs(New ComplexPolyStr("-5"), "", "").steps(0)
        Assert.Equal("+5", s.result)
        Assert.Equal("The_Real_Number_System.htm#Absolute_Value", s.tutorials(3))
        Assert.Equal("(+5)", a.removeAbs(New ComplexPolyStr("-5"), "2*", "").steps(0).result)
        Assert.Empty(a.removeAbs(New ComplexPolyStr("x"), "", "").steps)
        Assert.Empty(a.removeAbs(New ComplexPolyStr("-7+2"), "", "").steps)
    End Sub
End Class
