Imports Word = Microsoft.Office.Interop.Word
Imports System.Windows.Forms
Imports Microsoft.Office.Core
Imports System.Math
Imports System.Drawing.Imaging

Partial Public Class TurboPlot
    Inherits System.Windows.Forms.UserControl

    Public WithEvents lblBreite As System.Windows.Forms.Label

#Region "PlotFrame"

    Private Function mm_to_pt(ByVal x As Single) As Single
        Return WdApp.MillimetersToPoints(x)
    End Function

    Private Function cm_to_pt(ByVal x As Single) As Single
        Return WdApp.CentimetersToPoints(x)
    End Function

    Private Function pt_to_cm(ByVal x As Single) As Single
        Return WdApp.PointsToCentimeters(x)
    End Function

    Private Sub gruppiereObjekte(ByVal start As Integer)
        '----------------------------------------------------------
        ' Gruppiert alle Shapes ab Index "start" zu einem Objekt
        '----------------------------------------------------------
        Dim aDoc As Word.Document
        Dim ende, i As Integer

        aDoc = WdApp.ActiveDocument
        ende = aDoc.Shapes.Count
        ' Grouping happens only when at least two shapes lie from start to the last one, so a
        ' single new shape is left ungrouped.
        If ende > start Then
            ' Word's Shapes collection is 1-based and start is counted inclusively: start 5 with 8
            ' shapes gives the array {5, 6, 7, 8}.
            Dim index(0 To ende - start) As Object
            For i = start To ende
                index(i - start) = i
            Next
            aDoc.Shapes.Range(index).Group()
        End If
        aDoc = Nothing
    End Sub

    Private Function skalieren(ByVal MaxWert As Single, ByVal Minwert As Single) As Single
        '-------------------------------------------------------------------------------
        ' Ermittelt ausgehend vom gefundenen Ma­ximum bzw. Minimum bestmögliche 
        ' Skalierung
        '-------------------------------------------------------------------------------
        Dim a As Integer
        Dim y, Differenz As Single

        Differenz = Abs(MaxWert - Minwert)  ' Differenz Max - Min
        ' Equal maximum and minimum would make Log10 return negative infinity, so a zero span
        ' is taken as 1 and yields the smallest step.
        If Differenz = 0 Then Differenz = 1
        a = Truncate(Log10(Differenz))
        ' Truncate rounds toward zero, so a span below 1 needs one step down: 0.05 gives -1.3,
        ' truncated to -1, then -2.
        If Differenz < 1 Then a = a - 1
        ' This scales the span to 1 up to under 10, so the thresholds below pick the step from its
        ' leading digits.
        y = (MaxWert - Minwert) / 10 ^ a
        ' Example: Max 37, Min 0 gives a = 1 and y = 3.7, so the step is 0.25 * 10 = 2.5.
        If y < 1.8 Then
            y = 0.1 * 10 ^ a
        ElseIf y < 3.2 Then
            y = 0.2 * 10 ^ a
        ElseIf y < 4 Then
            y = 0.25 * 10 ^ a
        Else
            y = 0.5 * 10 ^ a
        End If
        Return y    ' Gridfaktor
    End Function

    Private Function RundDbl(ByVal zahl As Single, ByVal stellen As Integer) As Single
        '----------------------------------------------------------------------------------
        ' Rundet ein Single auf eine gewünschte Anzahl an Stellen
        '----------------------------------------------------------------------------------
        Dim m As Single

        m = 10 ^ stellen
        ' Int floors, so adding 0.5 rounds halves upward, and -2.5 becomes -2. Example: 3.14159
        ' with 2 places gives Int(314.659) / 100 = 3.14. A negative stellen rounds to tens,
        ' hundreds and so on.
        RundDbl = Int(zahl * m + 0.5F) / m
    End Function

#End Region

End Class
