Imports System.Math
Imports Microsoft.Office.Interop

Partial Public Class AnalytischeGeometrie
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' WdApp must be assigned before any conversion runs.
    ''' </summary>
    Private Function cm_to_pt(ByVal x As Single) As Single
        cm_to_pt = WdApp.CentimetersToPoints(x)
    End Function
    Private Function pt_to_cm(ByVal x As Single) As Single
        pt_to_cm = WdApp.PointsToCentimeters(x)
    End Function
    Public Function mm_to_pt(ByVal x As Single) As Single
        mm_to_pt = WdApp.MillimetersToPoints(x)
    End Function
    ''' <summary>
    ''' Each value is seven characters from position 2, 10 or 18; shorter text makes Substring
    ''' throw.
    ''' </summary>
    Public Function x1Wert(ByVal x As String) As Single
        x1Wert = CDbl(Trim(KommaPunkt(x.Substring(2, 7))))
    End Function

    Public Function x2Wert(ByVal x As String) As Single
        x2Wert = CDbl(Trim(KommaPunkt(x.Substring(10, 7))))
    End Function
    Public Function x3Wert(ByVal x As String) As Single
        x3Wert = CDbl(Trim(KommaPunkt(x.Substring(18, 7))))
    End Function
    Private Function normstr(ByVal d As String) As String
        d = LCase(d)
        ' Replacements run once each in this order, so "+--" becomes "--", then "+".
        If InStr(d, "++") Then d = Replace(d, "++", "+")
        If InStr(d, "+-") Then d = Replace(d, "+-", "-")
        If InStr(d, "-+") Then d = Replace(d, "-+", "-")
        If InStr(d, "--") Then d = Replace(d, "--", "+")
        normstr = Replace(d, ".", ",")     'wenn als dezimaltrenner wirklich das komma genommen werden soll, sonst punkt
    End Function

    Private Function skalieren(ByVal MaxWert As Single, ByVal Minwert As Single) As Single
        Dim ex As Integer
        ' For a span below 1 the logarithm is negative and Truncate rounds toward zero, so the
        ' next line lowers the exponent. Equal max and min would give negative infinity, so a
        ' zero span is taken as 1 and yields the smallest step.
        If MaxWert = Minwert Then MaxWert = Minwert + 1
        ex = Math.Truncate(Math.Log10(Math.Abs(MaxWert - Minwert)))
        If Math.Abs(MaxWert - Minwert) < 1 Then ex = ex - 1
        ' The ratio lies above 1 and at most 10: span 25 gives ex 1, ratio 2.5, tick 2; span 0.5
        ' gives ex -1, ratio 5, tick 0.05.
        skalieren = (MaxWert - Minwert) / (10 ^ ex)
        If skalieren < 1.6 Then
            skalieren = 0.1 * 10 ^ ex
        ElseIf skalieren < 3.2 Then
            skalieren = 0.2 * 10 ^ ex
        ElseIf skalieren < 4 Then
            skalieren = 0.25 * 10 ^ ex
        Else
            skalieren = 0.5 * 10 ^ ex
        End If
    End Function
    Private Sub gruppiereObjekte(ByVal start As Integer)
        Dim Shapecount As Integer
        Dim i As Integer
        Dim s() As Object
        Shapecount = WdApp.ActiveDocument.Shapes.Count
        If Shapecount > start Then
            ' Word shape indices start at 1. Shapecount > start ensures the two shapes Group
            ' needs; start 3 with 5 shapes groups 3, 4 and 5.
            ReDim s(Shapecount - start)
            For i = start To Shapecount
                s(i - start) = i
            Next
            WdApp.ActiveDocument.Shapes.Range(s).Group()
        End If
    End Sub
    Public Function RundDbl(ByVal zahl As Single, ByVal stellen As Integer) As Single
        'rundet zahl auf steller stellen
        Dim Skalierung As Single = 10 ^ stellen
        ' Int floors, so halves round upward: 1.25 to one place gives 1.3, -1.25 gives -1.2.
        RundDbl = (Int(zahl * Skalierung + 0.5F)) / Skalierung
    End Function

End Class
