' Helpers convert lengths through the shared WdApp Word instance, unpack a numeric colour, read
' fixed-width numbers from strings, group shapes in the active document and round values.
Imports System.Convert
Imports Word = Microsoft.Office.Interop.Word
Imports Microsoft.VisualBasic
Imports System.Math

Partial Public Class GrafikObjekte
    Inherits System.Windows.Forms.UserControl

    Private Function cm_to_pt(ByVal x As Single) As Single
        Return WdApp.CentimetersToPoints(x)
    End Function

    Private Function pt_to_cm(ByVal x As Single) As Single
        Return WdApp.PointsToCentimeters(x)
    End Function

    Private Function Farbe(ByVal x As Single) As System.Drawing.Color
        ' The lowest byte is red, the next green and the third blue, with alpha fixed at 255; for
        ' example, 65280 gives red 0, green 255 and blue 0.
        Return System.Drawing.Color.FromArgb(255, x Mod 256, Int(x / 256) Mod 256, Int(x / 256 / 256) Mod 256)
    End Function

    Public Function mm_to_pt(ByVal x As Single) As Single
        Return WdApp.MillimetersToPoints(x)
    End Function

    Public Function x1Wert(ByVal x As String) As Single
        ' The three readers take five characters from offsets 2, 8 and 14, so the string needs at
        ' least 7, 13 or 19 characters.
        Return CDbl(Trim(KommaPunkt(x.Substring(2, 5))))
    End Function

    Public Function x2Wert(ByVal x As String) As Single
        Return CDbl(Trim(KommaPunkt(x.Substring(8, 5))))
    End Function

    Public Function x3Wert(ByVal x As String) As Single
        Return CDbl(Trim(KommaPunkt(x.Substring(14, 5))))
    End Function

    Private Sub gruppiereObjekte(ByVal start As Integer)
        ' gruppiert die ab Shape Start neu eingefügten Objekte im aktuellen Dokument
        Dim count As Integer = WdApp.ActiveDocument.Shapes.Count
        Dim range() As Object, i As Integer
        If count > start Then
            ' Grouping needs at least two shapes, and the array holds every index from start
            ' through count, with start included.
            ReDim range(count - start)
            For i = start To count
                range(i - start) = i
            Next
            WdApp.ActiveDocument.Shapes.Range(range).Group()
        End If
    End Sub

    Public Function RundDbl(ByVal zahl As Single, ByVal stellen As Integer) As Single
        ' rundet den Eingangswert zahl auf stellen Stellen nach dem Komma und gibt diesen zurück
        Dim fakt As Single
        fakt = 10 ^ stellen
        ' Adding 0.5 before Int rounds half up: 2.346 at two places gives 234.6 + 0.5, Int gives
        ' 235, and the result is 2.35.
        Return Int(CSng(zahl * fakt + 0.5)) / fakt
    End Function


End Class
