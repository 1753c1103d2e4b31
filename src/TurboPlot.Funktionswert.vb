' Adds Interpreter.fWert results for the term at x and t, once per index from n1 to n2 by dn.
Partial Public Class TurboPlot
    Inherits UserControl
    Private Function fvonx(fktterm As String, x As Single, t As Single) As Single
        Dim summe As Single = 0
        ' When the range is empty for the given step, the loop is skipped and zero is returned.
        For i = n1 To n2 Step dn
            summe = summe + Interpreter.fWert(fktterm, x, t, i)
        Next
        Return summe
    End Function

End Class
