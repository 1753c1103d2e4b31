''' <summary>
''' Splits a color packed with red in the low byte, green in the second and blue in the third into
''' its channels, blends step by step between two such colors, and turns one into an opaque Color.
''' </summary>
Public Class ConvertColor
    Public Function ColorBlue(ByVal Color As Long) As Integer
        ColorBlue = (Color \ &H10000) And &HFF
    End Function
    Public Function ColorRed(ByVal Color As Long) As Integer
        ColorRed = Color And &HFF
    End Function
    Public Function ColorGreen(ByVal Color As Long) As Integer
        ColorGreen = (Color \ &H100) And &HFF
    End Function
    Public Function selectionColor(ByVal c1 As Long, ByVal c2 As Long, _
        ByVal nr As Integer, ByVal maxNr As Integer) As Long
        ' A zero step count would divide by zero below, so c1 is returned unchanged.
        If maxNr = 0 Then
            selectionColor = c1
            Return selectionColor
        End If
        Dim R1, R2, G1, G2, B1, B2 As Integer
        Dim deltaR, deltaG, deltaB As Integer

        R1 = c1 And &HFF
        G1 = (c1 And &HFF00) \ &H100
        B1 = (c1 And &HFF0000) \ &H10000
        R2 = c2 And &HFF
        G2 = (c2 And &HFF00) \ &H100
        B2 = (c2 And &HFF0000) \ &H10000

        ' Integer division truncates each step: R1 200, R2 0 and maxNr 3 give deltaR 66, so nr 3
        ' reaches 198, not 200.
        deltaR = (R1 - R2) \ maxNr
        deltaG = (G1 - G2) \ maxNr
        deltaB = (B1 - B2) \ maxNr
        selectionColor = RGB(R2 + deltaR * nr, G2 + deltaG * nr, B2 + deltaB * nr)

    End Function
    Public Function Farbe(ByVal x As Single) As System.Drawing.Color
        Farbe = System.Drawing.Color.FromArgb(255, x Mod 256, Int(x / 256) Mod 256, Int(x / 256 / 256) Mod 256)

    End Function
End Class
