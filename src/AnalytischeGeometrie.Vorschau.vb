' Draws a preview of an oblique three-axis coordinate system into myBitMap through g and shows it
' in PictureBox5. zeichnenVorschau reads the x2 and x3 ranges from the text boxes, derives the x1
' range and the three units, and writes the normalised values back to the form. It then paints in
' a fixed order: background, grid, axes with ticks, numbers and arrow heads, the points of
' Punktliste, the polygons and segments of Polygonliste, and last the axis names. A point lands at
' the origin plus x2 to the right and x3 upward, each divided by its unit, and is shifted by x1
' divided by its unit and halved, both left and down. myPen is shared by every section, and the
' style lists are read by the same index as Punktliste or Polygonliste, so they need an entry for
' each item.
Imports System.Math
Imports System.Drawing.Drawing2D
Imports System.Drawing

Partial Public Class AnalytischeGeometrie
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Rebuilds the whole picture on every call, since the bitmap is filled first. It also rewrites
    ''' the range and unit boxes and calls Registry_Schreiben, so a call changes the form's state as
    ''' well as the image.
    ''' </summary>
    Public Sub zeichnenVorschau()


        Dim xAnfang As Single, xEnde As Single, yAnfang As Single, yEnde As Single, xMin As Single, xMax As Single, yMin As Single, yMax As Single, x1Min As Single, x1Max As Single, zahlText As String
        Dim xa As Single, xe As Single, ya As Single, ye As Single, x2invers As Single, y2invers As Single, x1inverseEinheit As Single
        Dim x As Single, y As Single, xxx As Single, Xa1 As Single, Xe1 As Single, i As Integer, j As Integer, k As Integer, Style As Byte
        'Zeichnet die Vorschau des Koordinatensystems mit Punkten und Polygonen in die Zeichenflaeche

        Dim deltaX, deltaY As Single

        ' deltaX and deltaY stay zero throughout this method, so all positions are measured from
        ' the bitmap's top-left corner.
        deltaX = 0
        deltaY = 0
        ' Fix truncates toward zero, so a box holding -3.7 gives -3 and 3.7 gives 3; the ranges
        ' are whole numbers from here on and are written back that way further down.
        xMin = Fix(CDbl(KommaPunkt(txtxMin.Text)))
        xMax = Fix(CDbl(KommaPunkt(txtxMax.Text)))
        yMin = Fix(CDbl(KommaPunkt(txtyMin.Text)))
        yMax = Fix(CDbl(KommaPunkt(txtyMax.Text)))

        If chkautoscale.Checked Then 'Autoscale ist aktiv
            ' In autoscale mode the same values are computed again after the x1 range is set; this
            ' block also puts the text into txtx2Einheit and txtx3Einheit.
            x2invers = skalieren(xMax, xMin)
            y2invers = skalieren(yMax, yMin)
            txtx2Einheit.Text = Format(x2invers, "0.000")
            txtx3Einheit.Text = Format(y2invers, "0.000")
        Else 'x2Einheit und y2Einheit manuell einstellen
            x2invers = Interpreter.fWert(normstr(txtx1Einheit.Text), 0, 0, 0)
            y2invers = Interpreter.fWert(normstr(txtx2Einheit.Text), 0, 0, 0)
        End If

        'Hinzugefügt 10.5.12
        If yMax > xMax Then
            ' x1Min is minus twice the smaller of xMax and yMax, and x1Max is minus twice the
            ' larger of xMin and yMin. Example: x2 from -3 to 5 and x3 from -2 to 4 give x1Min =
            ' -8 (from yMax 4) and x1Max = 4 (from yMin -2). Equal values take the Else branch,
            ' which gives the same number.
            x1Min = 2 * -xMax
        Else
            x1Min = 2 * -yMax
        End If
        If yMin < xMin Then
            x1Max = 2 * -xMin
        Else
            x1Max = 2 * -yMin
        End If

        'hinzugefügt 15.5.12
        x2invers = CDbl(KommaPunkt(txtx2Einheit.Text))
        y2invers = CDbl(KommaPunkt(txtx3Einheit.Text))
        ' The x2invers and y2invers read here are replaced by the block below.
        x1inverseEinheit = CDbl(KommaPunkt(txtx1Einheit.Text))

        'hinzugefügt 25.5.2014 automatische Ermittlung von x2Einheit, falls checkautoscale aktiv
        If chkautoscale.Checked Then 'checkautoscale ist aktiv

            ' Autoscale derives each unit from its axis range with skalieren and shows it with
            ' three decimals; otherwise the text of each unit box goes through normstr and
            ' Interpreter.fWert. x1inverseEinheit is read from its box with plain CDbl in both
            ' cases.
            x2invers = skalieren(xMax, xMin)
            y2invers = skalieren(yMax, yMin)
            txtx2Einheit.Text = Format(x2invers, "0.000")
            txtx3Einheit.Text = Format(y2invers, "0.000")

        Else 'x2Einheit und y2Einheit manuell einstellen
            x2invers = Interpreter.fWert(normstr(txtx2Einheit.Text), 0, 0, 0)
            y2invers = Interpreter.fWert(normstr(txtx3Einheit.Text), 0, 0, 0)
        End If
        ' A zero unit, as from an empty box, is replaced by 1.
        If x2invers = 0 Then x2invers = 1
        If y2invers = 0 Then y2invers = 1
        If x1inverseEinheit = 0 Then x1inverseEinheit = 1

        'Damit die eingelesenen Werte bei der Funktion die gleiche Genauigkeit wie xMin, xMax, yMin und yMax aufweisen

        txtxMin.Text = Format(xMin, "0.00")
        txtxMax.Text = Format(xMax, "0.00")
        txtyMin.Text = Format(yMin, "0.00")
        txtyMax.Text = Format(yMax, "0.00")
        ' The derived x1 range goes only into labels, because it is computed from the other two
        ' ranges instead of being entered.
        minx1lbl.Text = Format(x1Min, "0.00")
        maxx1lbl.Text = Format(x1Max, "0.00")
        '
        'Zeichenbereich (Pixel) berechnen
        '
        xAnfang = cm_to_pt(xMin / x2invers - 0.5F)
        ' Each edge is the range end divided by its unit, widened by 0.5 outward, then passed to
        ' cm_to_pt. Example: xMin -4 and xMax 6 with unit 2 give -2.5 and 3.5 before conversion, a
        ' span of 6 although the data cover 5.
        xEnde = cm_to_pt(xMax / x2invers + 0.5F)
        yAnfang = cm_to_pt(yMin / y2invers - 0.5F)
        yEnde = cm_to_pt(yMax / y2invers + 0.5F)
        Xa1 = cm_to_pt(x1Min / x1inverseEinheit - 0.5F)
        Xe1 = cm_to_pt(x1Max / x1inverseEinheit + 0.5F)
        '
        'Parameter in Registry speichern
        '
        Registry_Schreiben()
        '
        'Einstellungen für die Zeichenfläche
        '
        xMaxPixel = (xEnde - xAnfang) + mm_to_pt(10)
        ' xMaxPixel and yMaxPixel hold the drawing size: the span plus mm_to_pt(10), a 5 mm border
        ' on each side that the mm_to_pt(5) offsets below build on.
        yMaxPixel = (yEnde - yAnfang) + mm_to_pt(10)
        ' High-quality smoothing and antialiased text apply to everything drawn through g after
        ' this point.
        g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
        'geändert am 24.2.2022
        myPen.EndCap = Drawing2D.LineCap.NoAnchor
        lblBreite.Font = cmdFont.Font

        Using br As New SolidBrush(Color.FloralWhite)
            ' The whole bitmap is painted FloralWhite first, then only the drawing area from the
            ' top-left corner is painted white. Any bitmap space beyond that area keeps the
            ' FloralWhite that PictureBox5 also gets as its back colour.
            g.FillRectangle(br, 0, 0, myBitMap.Width, myBitMap.Height)
        End Using

        Using br As New SolidBrush(Color.White)
            g.FillRectangle(br, 0, 0, CInt((xEnde - xAnfang) + mm_to_pt(10)), CInt((yEnde - yAnfang) + mm_to_pt(10)))
        End Using

        PictureBox5.BackColor = Color.FloralWhite


        '
        ' Kästchen zeichnen
        '

        If KaestchenStil <> 1 Then
            ' No grid is drawn when KaestchenStil is 1. The pen is shared, so colour, dash style
            ' and width are set here before any grid line.
            myPen.Color = cmdKaestchenfarbe.BackColor
            ' DashStyle is zero-based (Solid is 0), so one is subtracted from the code
            ' ConvertDrawStyle1 returns.
            myPen.DashStyle = ConvertDrawStyle1(KaestchenStil) - 1
            myPen.Width = Gitterlinienbreite.Value

            ' Heftdarstellung draws a plain square grid with 5 mm spacing over the whole drawing
            ' area from the top-left corner, wherever the origin lies. The other branch aligns the
            ' grid to the origin and adds the oblique x1 pattern.
            If Heftdarstellung.Checked Then
                xa = 0
                ya = yEnde - yAnfang + mm_to_pt(10)
                For x = 0 To xEnde - xAnfang + mm_to_pt(10) Step mm_to_pt(5)
                    g.DrawLine(myPen, x + deltaX, xa + deltaY, x + deltaX, ya + deltaY)
                Next x
                '
                'Kästchen parallel zur x-Achse zeichnen
                '
                xa = 0
                ' ya is reused here as the right-hand x end of each horizontal line, which is the
                ' full drawing width.
                ya = xEnde - xAnfang + mm_to_pt(10)
                For y = 0 To yEnde - yAnfang + mm_to_pt(10) Step mm_to_pt(5)
                    g.DrawLine(myPen, xa + deltaX, y + deltaY, ya + deltaX, y + deltaY)
                Next y

            Else
                '
                'Kästchen parallel zur y-Achse zeichnen
                '
                xa = 0
                ya = yEnde + mm_to_pt(5)
                ' Vertical lines start at the origin column (-xAnfang plus the 5 mm border) and
                ' reach the x2 axis row at yEnde plus 5 mm. The area left of the origin gets its
                ' own pattern further down.
                For x = -xAnfang + mm_to_pt(5) To xEnde - xAnfang + mm_to_pt(10) Step mm_to_pt(5)
                    g.DrawLine(myPen, x + deltaX, xa + deltaY, x + deltaX, ya + deltaY)
                Next x
                '
                'Kästchen parallel zur x-Achse zeichnen
                '
                xa = -xAnfang + mm_to_pt(5)
                xe = xEnde - xAnfang + mm_to_pt(10)
                ' The extra 1 in the bound lets the last line land on the axis row even when the
                ' Single steps collect a small rounding error.
                For y = 0 To yEnde + mm_to_pt(5) + 1 Step mm_to_pt(5)
                    g.DrawLine(myPen, xa + deltaX, y + deltaY, xe + deltaX, y + deltaY)
                Next y
                '
                'Schräge Kästchenlinien in Richtung der x1-Achse
                '
                ya = yEnde + mm_to_pt(5)
                'am 20.4.20 durch xxx ersetzt
                xxx = mm_to_pt(5) * (x1Max / x1inverseEinheit + 1)
                xe = ya + xxx
                ' Each diagonal starts where a vertical grid line meets the x2 axis and runs
                ' down-left at 45 degrees. The count is 2·xMax/x2invers + 2, for example 8 for
                ' xMax 6 and unit 2.
                For x = 1 To 2 * xMax / x2invers + 2
                    g.DrawLine(myPen, -xAnfang + mm_to_pt(5) + x * mm_to_pt(5) + deltaX, ya + deltaY, -xAnfang + mm_to_pt(5) + x * mm_to_pt(5) - xxx + deltaX, xe + deltaY)
                Next x

                '16.4.20 neu einzeichnen
                xa = -xAnfang + mm_to_pt(5)
                xe = xEnde - xAnfang + mm_to_pt(10)
                xxx = mm_to_pt(5)
                ' Line i lies i·5 mm below the axis and is shifted i·5 mm left, so its left end
                ' sits on the oblique line through the origin and the rows fill the x1 band under
                ' the axis.
                For i = 1 To x1Max / x1inverseEinheit + 1
                    g.DrawLine(myPen, xa + deltaX - (i * xxx), deltaY + (i * xxx) + xxx + yEnde, deltaX + xe - (i * xxx), deltaY + (i * xxx) + xxx + yEnde)
                Next i
                '
                'Senkrechte Kästchenlinien im Bereich der x1-Achse
                '
                ya = 0
                ye = yEnde + mm_to_pt(5)
                xxx = mm_to_pt(5)
                xa = -xAnfang + mm_to_pt(5)
                ' Left of the origin, vertical line i stands i·5 mm to the left and runs from i·5
                ' mm below the top edge to the same depth below the axis, so its foot meets the
                ' oblique line through the origin. The second line uses (2i-1)/2 steps and falls
                ' halfway between, giving this zone 2.5 mm column spacing (i = 1 gives 2.5 mm).
                For i = 1 To x1Max / x1inverseEinheit + 1
                    g.DrawLine(myPen, deltaX + xa - (i * xxx), deltaY + ya + (i * xxx), deltaX + xa - (i * xxx), deltaY + ye + xxx * i)
                    'doppelte Zeilen für Kästchenanzahl 22.11.11
                    g.DrawLine(myPen, deltaX + xa - (2 * i - 1) * xxx / 2, deltaY + ya + (2 * i - 1) * xxx / 2, deltaX + xa - (2 * i - 1) * xxx / 2, deltaY + ye + xxx * (2 * i - 1) / 2)
                Next i
                '
                'Schräge Linien im linken Rand der Grafik
                '
                xa = -xAnfang + mm_to_pt(5)
                xe = xAnfang + mm_to_pt(10)
                xxx = mm_to_pt(5) * (x1Max / x1inverseEinheit + 1)
                ' At each horizontal grid height a line runs from the origin column down-left over
                ' the full x1 length xxx. This carries the horizontal grid into the oblique band.
                For y = 0 To yEnde + mm_to_pt(5) + 1 Step mm_to_pt(5)
                    '4.4.23 Balkenmaterial eliminieren
                    g.DrawLine(myPen, deltaX + xa, deltaY + y, deltaX + xa - xxx, deltaY + y + xxx)
                Next y
            End If
        End If
        '
        'Mittelpunkt auf halbe cm runden
        '
        xAnfang = cm_to_pt(Int(2 * (0 + pt_to_cm(xAnfang))) / 2)
        ' xAnfang and yEnde are floored to half steps of their pt_to_cm value, which moves the
        ' origin for everything drawn from here on; the grid above used the unrounded values. Int
        ' rounds toward minus infinity: -2.7 gives Int(-5.4) / 2 = -3, and 3.3 gives Int(6.6) / 2
        ' = 3.
        yEnde = cm_to_pt(Int(2 * (0 + pt_to_cm(yEnde))) / 2)
        '
        'Markierungsstriche und Zahlen zeichnen

        Marklaenge = MarkierungstrichLaenge.Value

        ' Ticks, numbers, arrows and extra axes are drawn only when chkAchsen is not checked; the
        ' axis names at the end follow the same test.
        If Not chkAchsen.Checked Then

            myPen.Color = cmdAchsenfarbe.BackColor
            myPen.DashStyle = DashStyle.Solid
            myPen.Width = Achsenlinienbreite.Value

            '
            'Markierungsstriche der x1-Achse
            '
            For y = x1Min / x1inverseEinheit + 1 To x1Max / x1inverseEinheit Step 1
                ' And binds tighter than Or, so a tick appears at 1 when Chksx1 is checked and at
                ' every non-zero position when Chksxall is checked; 0 never gets one. Unit y sits
                ' y/2 along each direction from the origin, so y = 2 lies cm_to_pt(1) left of and
                ' below it. The loop starts one unit above x1Min/x1inverseEinheit, at -7 for x1Min
                ' -8 and unit 1.
                If y <> 0 And (Chksx1.Checked And y = 1 Or Chksxall.Checked) Then
                    yy = yEnde + cm_to_pt(y / 2) + mm_to_pt(5)
                    x = -cm_to_pt(y / 2) - xAnfang + mm_to_pt(5)
                    ' (y > 0 And Not checked) Or checked reduces to y > 0 Or checked, so the
                    ' negative half is marked only when chknx1Achse is checked. The same pattern
                    ' guards every tick and number loop below.
                    If y > 0 And Not chknx1Achse.Checked Or chknx1Achse.Checked Then
                        g.DrawLine(myPen, deltaX + x - Marklaenge, deltaY + yy, deltaX + x + Marklaenge, deltaY + yy)
                    Else
                        'keine Ausgabe der 0
                    End If
                End If
            Next y

            '
            'Markierungsstriche der x2-Achse
            '
            y = yEnde + mm_to_pt(5)
            ' When yMin is positive the x2 ticks move from the origin row to the height yEnde −
            ' yAnfang, floored to a half step of its pt_to_cm value.
            If yMin > 0 Then
                y = cm_to_pt(Int(2 * (0 + pt_to_cm(yEnde - yAnfang))) / 2)
            End If

            ' Indices run in whole multiples of the unit, and each tick sits cm_to_pt(index) right
            ' of the origin. Example: xMin -4 and xMax 6 with unit 2 give indices -2 to 3.
            For x = Int(xMin / x2invers) To Int(xMax / x2invers) Step 1
                If x <> 0 And (Chksx1.Checked And x = 1 Or Chksxall.Checked) Then
                    xx = cm_to_pt(x) - xAnfang + mm_to_pt(5)
                    If x > 0 And Not Chknx2Achse.Checked Or Chknx2Achse.Checked Then
                        g.DrawLine(myPen, deltaX + xx, deltaY + y + Marklaenge, deltaX + xx, deltaY + y - Marklaenge)
                    Else
                        'keine Ausgabe der 0
                    End If
                End If
            Next x

            '
            'Markierungsstriche der x3-Achse
            '
            x = -xAnfang + mm_to_pt(5)
            ' x3 counts upward, so each index is subtracted from the origin row: index 2 sits
            ' cm_to_pt(2) above it.
            For y = Int(yMin / y2invers) To Int(yMax / y2invers) Step 1

                If y <> 0 And (Chksx1.Checked And y = 1 Or Chksxall.Checked) Then
                    yy = yEnde - cm_to_pt(y) + mm_to_pt(5)
                    If y > 0 And Not Chknx3Achse.Checked Or Chknx3Achse.Checked Then
                        g.DrawLine(myPen, deltaX + x - Marklaenge, deltaY + yy, deltaX + x + Marklaenge, deltaY + yy)
                    Else
                        'keine Ausgabe der 0
                    End If
                End If
            Next y

            '
            'Zahlen an der x1-Achse
            '
            x = -xAnfang + mm_to_pt(5)
            ' Numbers stop one index short of the last x1 tick, and each is drawn 5 mm left of and
            ' 3 mm above its tick position.
            For y = x1Min / x1inverseEinheit + 1 To x1Max / x1inverseEinheit - 1 Step 1
                If y <> 0 And (Chkx1.Checked And y = 1 Or Chkxall.Checked) Then
                    yy = yEnde + cm_to_pt(y / 2) + mm_to_pt(5)
                    x = -cm_to_pt(y / 2) - xAnfang + mm_to_pt(5)
                    ' Str puts a leading space before a non-negative number, which Trim removes.
                    ' Example: y = 3 with unit 0.5 gives "1.5", and because the unit is below 1
                    ' that text is then replaced by RundDbl(1.5, 1).
                    zahlText = Trim(Str(y * x1inverseEinheit))
                    ' The decimals here follow x1inverseEinheit. Below 1 a value gets one decimal, and
                    ' below 0.1 the next test replaces that with two.
                    If x1inverseEinheit < 1 Then
                        zahlText = Trim(RundDbl(y * x1inverseEinheit, 1))
                    End If

                    If x1inverseEinheit < 0.1 Then
                        zahlText = Trim(RundDbl(y * x1inverseEinheit, 2))
                    End If

                    ' Code neu geschrieben am 19.11.11
                    If y > 0 And Not chknx1Achse.Checked Or chknx1Achse.Checked Then
                        TextAusgabeVorschau(g, zahlText, deltaX + x - mm_to_pt(5), deltaY + yy - mm_to_pt(3), 2, True)
                    Else
                        'keine Ausgabe der 0
                    End If
                End If
            Next y

            '
            'Zahlen an der x2-Achse
            '
            y = yEnde + mm_to_pt(5.5) + 1

            ' Numbers sit 5.5 mm plus 1 below the origin row; with a positive yMin they follow the
            ' shifted tick row, 0.5 mm plus 1 below it.
            If yMin > 0 Then
                '30.9.2015 gültig
                y = cm_to_pt(Int(2 * pt_to_cm(yEnde - yAnfang)) / 2) + mm_to_pt(0.5) + 1
            End If

            For x = Int(xMin / x2invers) To Int(xMax / x2invers) Step 1

                If x <> 0 And (Chkx1.Checked And x = 1 Or Chkxall.Checked) Then
                    'geändert am 10.5.12
                    xx = cm_to_pt(x) - xAnfang + mm_to_pt(5)
                    ' The label is index times unit, so indices -2 to 3 with x2invers 2 show -4,
                    ' -2, 2, 4 and 6, with 0 skipped. Units below 1 and below 0.1 switch to one
                    ' and two decimals, as on the x1 axis.
                    zahlText = Trim(Str(x * x2invers))
                    If x2invers < 1 Then
                        zahlText = Trim(RundDbl(x * x2invers, 1))

                    End If
                    If x2invers < 0.1 Then
                        zahlText = Trim(RundDbl(x * x2invers, 2))
                    End If

                    If x > 0 And Not Chknx2Achse.Checked Or Chknx2Achse.Checked Then
                        TextAusgabeVorschau(g, zahlText, deltaX + xx, deltaY + y, 2, True)
                    Else
                        'keine Ausgabe der 0
                    End If
                End If
            Next x

            '
            'Zahlen an der x3-Achse
            '
            y1 = Int(yMin / y2invers)

            ' With a positive yMin the first number moves one index up. Example: yMin 3 with unit
            ' 2 gives Int(1.5) = 1, so numbering starts at index 2, label 4.
            If yMin > 0 Then
                y1 = y1 + 1
            End If

            For y = y1 To Int(yMax / y2invers) Step 1
                If y <> 0 And (Chkx1.Checked And y = 1 Or Chkxall.Checked) Then
                    zahlText = Trim(Str(y * y2invers))
                    ' Numbers on the vertical axis sit 1 mm left of the axis column, which lies 5
                    ' mm right of -xAnfang.
                    x = -xAnfang + mm_to_pt(4)
                    yy = yEnde - cm_to_pt(y) + mm_to_pt(5)
                    If y2invers < 1 Then
                        zahlText = Trim(RundDbl(y * y2invers, 1))
                    End If
                    If y2invers < 0.1 Then
                        zahlText = Trim(RundDbl(y * y2invers, 2))
                    End If
                    If y > 0 And Not Chknx3Achse.Checked Or Chknx3Achse.Checked Then
                        TextAusgabeVorschau(g, Trim(zahlText), x + deltaX, yy + deltaY, 6, True)
                    Else
                        'keine Ausgabe der 0
                    End If
                End If
            Next y

            ' ==========================================
            ' Pfeile zeichnen
            '
            'Achse senkrecht nach oben
            '
            myPen.Color = cmdAchsenfarbe.BackColor
            myPen.DashStyle = DashStyle.Solid
            myPen.Width = Achsenlinienbreite.Value

            xa = mm_to_pt(5) - xAnfang
            ya = yEnde + mm_to_pt(5)

            ' The vertical axis runs from the origin row straight to the top edge at 0, so its
            ' arrow tip is at the top of the bitmap.
            g.DrawLine(myPen, xa + deltaX, ya + deltaY, xa + deltaX, deltaY)

            '
            ' Pfeilspitze nach oben
            '
            xa = 0
            xe = mm_to_pt(5) - xAnfang

            ' Pfeilart selects the head. 3 gives two strokes 1 mm to either side and 3 mm back
            ' from the tip; 2 adds pairs at 0.75, 0.5 and 0.25 mm to the same depth, filling the
            ' head. 4 shortens each inner pair by as much as it narrows, so the base ends form a
            ' notched back. Any other value leaves the axis without a head.
            Select Case Pfeilart
                Case 3
                    g.DrawLine(myPen, xe + mm_to_pt(1), xa + mm_to_pt(3), xe, 0)
                    g.DrawLine(myPen, xe - mm_to_pt(1), xa + mm_to_pt(3), xe, 0)
                Case 2
                    g.DrawLine(myPen, xe + mm_to_pt(1), xa + mm_to_pt(3), xe, 0)
                    g.DrawLine(myPen, xe - mm_to_pt(1), xa + mm_to_pt(3), xe, 0)

                    g.DrawLine(myPen, xe + mm_to_pt(0.75), xa + mm_to_pt(3), xe, 0)
                    g.DrawLine(myPen, xe - mm_to_pt(0.75), xa + mm_to_pt(3), xe, 0)

                    g.DrawLine(myPen, xe + mm_to_pt(0.5), xa + mm_to_pt(3), xe, 0)
                    g.DrawLine(myPen, xe - mm_to_pt(0.5), xa + mm_to_pt(3), xe, 0)

                    g.DrawLine(myPen, xe + mm_to_pt(0.25), xa + mm_to_pt(3), xe, 0)
                    g.DrawLine(myPen, xe - mm_to_pt(0.25), xa + mm_to_pt(3), xe, 0)

                Case 4

                    g.DrawLine(myPen, xe + mm_to_pt(1), xa + mm_to_pt(3), xe, 0)
                    g.DrawLine(myPen, xe - mm_to_pt(1), xa + mm_to_pt(3), xe, 0)

                    g.DrawLine(myPen, xe + mm_to_pt(0.75), xa + mm_to_pt(2.75), xe, 0)
                    g.DrawLine(myPen, xe - mm_to_pt(0.75), xa + mm_to_pt(2.75), xe, 0)

                    g.DrawLine(myPen, xe + mm_to_pt(0.5), xa + mm_to_pt(2.5), xe, 0)
                    g.DrawLine(myPen, xe - mm_to_pt(0.5), xa + mm_to_pt(2.5), xe, 0)

                    g.DrawLine(myPen, xe + mm_to_pt(0.25), xa + mm_to_pt(2.25), xe, 0)
                    g.DrawLine(myPen, xe - mm_to_pt(0.25), xa + mm_to_pt(2.25), xe, 0)
            End Select

            'hinzugefügt geändert 29.12.11
            xa = -xAnfang
            ' The horizontal axis spans from the origin column to the right edge of the drawing
            ' area, where its tip lies.
            xe = xEnde - xAnfang + mm_to_pt(10)
            ya = yEnde + mm_to_pt(5)
            '
            'Waagerechte Achse nach rechts
            g.DrawLine(myPen, xa + mm_to_pt(5) + deltaX, ya + deltaY, xe + deltaX, ya + deltaY)
            '
            'Pfeil und Spitze

            Select Case Pfeilart
                Case 3
                    g.DrawLine(myPen, xe - mm_to_pt(3), ya + mm_to_pt(1), xe, ya)
                    g.DrawLine(myPen, xe - mm_to_pt(3), ya - mm_to_pt(1), xe, ya)
                Case 2
                    g.DrawLine(myPen, xe - mm_to_pt(3), ya + mm_to_pt(1), xe, ya)
                    g.DrawLine(myPen, xe - mm_to_pt(3), ya - mm_to_pt(1), xe, ya)

                    g.DrawLine(myPen, xe - mm_to_pt(3), ya + mm_to_pt(0.75), xe, ya)
                    g.DrawLine(myPen, xe - mm_to_pt(3), ya - mm_to_pt(0.75), xe, ya)

                    g.DrawLine(myPen, xe - mm_to_pt(3), ya + mm_to_pt(0.5), xe, ya)
                    g.DrawLine(myPen, xe - mm_to_pt(3), ya - mm_to_pt(0.5), xe, ya)

                    g.DrawLine(myPen, xe - mm_to_pt(3), ya + mm_to_pt(0.25), xe, ya)
                    g.DrawLine(myPen, xe - mm_to_pt(3), ya - mm_to_pt(0.25), xe, ya)
                Case 4
                    g.DrawLine(myPen, xe - mm_to_pt(3), ya + mm_to_pt(1), xe, ya)
                    g.DrawLine(myPen, xe - mm_to_pt(3), ya - mm_to_pt(1), xe, ya)

                    g.DrawLine(myPen, xe - mm_to_pt(2.75), ya + mm_to_pt(0.75), xe, ya)
                    g.DrawLine(myPen, xe - mm_to_pt(2.75), ya - mm_to_pt(0.75), xe, ya)

                    g.DrawLine(myPen, xe - mm_to_pt(2.5), ya + mm_to_pt(0.5), xe, ya)
                    g.DrawLine(myPen, xe - mm_to_pt(2.5), ya - mm_to_pt(0.5), xe, ya)

                    g.DrawLine(myPen, xe - mm_to_pt(2.25), ya + mm_to_pt(0.25), xe, ya)
                    g.DrawLine(myPen, xe - mm_to_pt(2.25), ya - mm_to_pt(0.25), xe, ya)
            End Select

            '
            'Schräge x1-Achse
            '
            xx = -xAnfang + mm_to_pt(5) - cm_to_pt((x1Max / x1inverseEinheit / 2) + 0.5)
            yy = yEnde + mm_to_pt(5) + cm_to_pt((x1Max / x1inverseEinheit / 2) + 0.5)

            xa = cm_to_pt(0 / x2invers) - xAnfang + mm_to_pt(5)
            ya = yEnde - cm_to_pt(0 / y2invers) + mm_to_pt(5)


            g.DrawLine(myPen, deltaX + xa, deltaY + ya, deltaX + xx, deltaY + yy)
            ' The x1 head points down-left, so its strokes come from above and to the right of the
            ' tip; case 2 adds a cross stroke between two inner strokes.
            Select Case Pfeilart
                Case 3
                    g.DrawLine(myPen, deltaX + xx + mm_to_pt(1.5), deltaY + yy - mm_to_pt(3), deltaX + xx, deltaY + yy)
                    g.DrawLine(myPen, deltaX + xx + mm_to_pt(3), deltaY + yy - mm_to_pt(1.5), deltaX + xx, deltaY + yy)


                Case 2
                    g.DrawLine(myPen, deltaX + xx + mm_to_pt(1.5), deltaY + yy - mm_to_pt(3), deltaX + xx, deltaY + yy)
                    g.DrawLine(myPen, deltaX + xx + mm_to_pt(3), deltaY + yy - mm_to_pt(1.5), deltaX + xx, deltaY + yy)

                    g.DrawLine(myPen, deltaX + xx + mm_to_pt(2), deltaY + yy - mm_to_pt(2.5), deltaX + xx, deltaY + yy)
                    g.DrawLine(myPen, deltaX + xx + mm_to_pt(2.5), deltaY + yy - mm_to_pt(2), deltaX + xx, deltaY + yy)

                    g.DrawLine(myPen, deltaX + xx + mm_to_pt(2), deltaY + yy - mm_to_pt(2.5), deltaX + xx + mm_to_pt(2.5), deltaY + yy - mm_to_pt(1))
                Case 4
                    g.DrawLine(myPen, deltaX + xx + mm_to_pt(1.5), deltaY + yy - mm_to_pt(3), deltaX + xx, deltaY + yy)
                    g.DrawLine(myPen, deltaX + xx + mm_to_pt(3), deltaY + yy - mm_to_pt(1.5), deltaX + xx, deltaY + yy)

                    g.DrawLine(myPen, deltaX + xx + mm_to_pt(1.5), deltaY + yy - mm_to_pt(2.75), deltaX + xx, deltaY + yy)
                    g.DrawLine(myPen, deltaX + xx + mm_to_pt(1.5), deltaY + yy - mm_to_pt(2.5), deltaX + xx, deltaY + yy)

                    g.DrawLine(myPen, deltaX + xx + mm_to_pt(2.75), deltaY + yy - mm_to_pt(1.5), deltaX + xx, deltaY + yy)
                    g.DrawLine(myPen, deltaX + xx + mm_to_pt(2.5), deltaY + yy - mm_to_pt(1.5), deltaX + xx, deltaY + yy)
            End Select

            '
            ' zusätzliche Achsen in den negativen Bereich
            '
            myPen.Width = Achsenlinienbreite.Value * 3 / 4


            If Chknx3Achse.Checked Then

                xa = mm_to_pt(5) - xAnfang
                ' This extension starts at height yEnde − yAnfang plus 5 mm and runs to the top
                ' edge, covering the main axis above the origin.
                ya = yEnde - yAnfang + mm_to_pt(5)
                g.DrawLine(myPen, xa + deltaX, ya + deltaY, xa + deltaX, deltaY)
            End If

            If Chknx2Achse.Checked Then
                ' This line runs from the 5 mm border on the left to the right edge along the
                ' origin row.
                xa = 0 + mm_to_pt(5)
                xe = xEnde - xAnfang + mm_to_pt(10)
                y = yEnde + mm_to_pt(5)
                g.DrawLine(myPen, xa + deltaX, y + deltaY, xe + deltaX, y + deltaY)
            End If

            If chknx1Achse.Checked Then

                ' The offset formula of the main x1 axis gives both ends, once with x1Max and once
                ' with x1Min. With x1Min -8 and unit 1 the second end lies 3.5 up and to the right
                ' of the origin before cm_to_pt.
                xx = -xAnfang + mm_to_pt(5) - cm_to_pt((x1Max / x1inverseEinheit / 2) + 0.5)
                yy = yEnde + mm_to_pt(5) + cm_to_pt((x1Max / x1inverseEinheit / 2) + 0.5)

                xa = -xAnfang + mm_to_pt(5) - cm_to_pt((x1Min / x1inverseEinheit / 2) + 0.5)
                ya = yEnde + mm_to_pt(5) + cm_to_pt((x1Min / x1inverseEinheit / 2) + 0.5)
                g.DrawLine(myPen, deltaX + xa, deltaY + ya, deltaX + xx, deltaY + yy)

            End If
        End If
        '
        'Die in ListPunktart eingetragenen Zahlen legen fest,
        'wie die Punkte gezeichnet werden sollen
        For j = 0 To Punktliste.Items.Count - 1
            'Aktuelle Punkte setzen
            x = x2Wert(Punktliste.Items(j))
            y = x3Wert(Punktliste.Items(j))
            z = x1Wert(Punktliste.Items(j))

            ' Example with all units 1: x2 4, x3 2 and x1 2 land cm_to_pt(4) − cm_to_pt(1) right
            ' of the origin column and cm_to_pt(2) − cm_to_pt(1) above the origin row.
            xx = cm_to_pt(x / x2invers) - xAnfang + mm_to_pt(5) - cm_to_pt(z / x1inverseEinheit / 2)
            yy = yEnde - cm_to_pt(y / y2invers) + mm_to_pt(5) + cm_to_pt(z / x1inverseEinheit / 2)

            'aktuellen Punktarten setzen
            Style = ListPunktArt.Items(j)

            myPen.Color = ColorTranslator.FromOle(ListPunktfarbe.Items(j))

            myPen.DashStyle = DashStyle.Solid
            myPen.Width = ListPunktBreite.Items(j)

            ' Style 1 is an X whose arms reach ListPunktGroesse millimetres from the centre along
            ' each axis; 2 is a circle and 3 a square with that size as diameter or side; 4 is a
            ' filled circle; 5 is a circle with an inner X. Other values draw nothing.
            Select Case Style

                Case 1
                    g.DrawLine(myPen, xx + mm_to_pt(ListPunktGroesse.Items(j)) + deltaX, yy + mm_to_pt(ListPunktGroesse.Items(j)) + deltaY, xx - mm_to_pt(ListPunktGroesse.Items(j)) + deltaX, yy - mm_to_pt(ListPunktGroesse.Items(j)) + deltaY)
                    g.DrawLine(myPen, xx + mm_to_pt(ListPunktGroesse.Items(j)) + deltaX, yy - mm_to_pt(ListPunktGroesse.Items(j)) + deltaY, xx - mm_to_pt(ListPunktGroesse.Items(j)) + deltaX, yy + mm_to_pt(ListPunktGroesse.Items(j)) + deltaY)

                Case 2
                    g.DrawEllipse(myPen, CInt(xx - mm_to_pt(0.5 * ListPunktGroesse.Items(j))), CInt(yy - mm_to_pt(0.5 * ListPunktGroesse.Items(j))), CInt(mm_to_pt(ListPunktGroesse.Items(j))), CInt(mm_to_pt(ListPunktGroesse.Items(j))))

                Case 3
                    g.DrawRectangle(myPen, CInt(xx - mm_to_pt(0.5 * ListPunktGroesse.Items(j))), CInt(yy - mm_to_pt(0.5 * ListPunktGroesse.Items(j))), CInt(mm_to_pt(ListPunktGroesse.Items(j))), CInt(mm_to_pt(ListPunktGroesse.Items(j))))

                Case 4
                    ' The fill takes its colour straight from ListPunktfarbe; ListPunktBreite
                    ' plays no part here.
                    Using br As New SolidBrush(ColorTranslator.FromOle(ListPunktfarbe.Items(j)))
                        g.FillEllipse(br, CInt(xx - mm_to_pt(0.5 * ListPunktGroesse.Items(j))), CInt(yy - mm_to_pt(0.5 * ListPunktGroesse.Items(j))), CInt(mm_to_pt(ListPunktGroesse.Items(j))), mm_to_pt(ListPunktGroesse.Items(j)))
                    End Using

                    'selber eingefügt 25.3.13
                Case 5
                    g.DrawEllipse(myPen, CInt(xx - mm_to_pt(0.5 * ListPunktGroesse.Items(j))), CInt(yy - mm_to_pt(0.5 * ListPunktGroesse.Items(j))), CInt(mm_to_pt(ListPunktGroesse.Items(j))), CInt(mm_to_pt(ListPunktGroesse.Items(j))))

                    ' 0.355 is close to 0.5/√2, so the X ends lie on the circle of radius
                    ' 0.5·size: 0.355² · 2 ≈ 0.252 ≈ 0.5².
                    g.DrawLine(myPen, CInt(xx + mm_to_pt(0.355 * ListPunktGroesse.Items(j))), CInt(yy + mm_to_pt(0.355 * ListPunktGroesse.Items(j))), CInt(xx - mm_to_pt(0.355 * ListPunktGroesse.Items(j))), CInt(yy - mm_to_pt(0.355 * ListPunktGroesse.Items(j))))
                    g.DrawLine(myPen, CInt(xx + mm_to_pt(0.355 * ListPunktGroesse.Items(j))), CInt(yy - mm_to_pt(0.355 * ListPunktGroesse.Items(j))), CInt(xx - mm_to_pt(0.355 * ListPunktGroesse.Items(j))), CInt(yy + mm_to_pt(0.355 * ListPunktGroesse.Items(j))))
            End Select
        Next j

        'Die einzelnen Eckpunkte der Polygone werden aus der Punktliste gesucht

        For k = 0 To Polygonliste.Items.Count - 1
            '
            'Eckpunkte eingelesen 1,2,3 .....n Punkte
            '
            If Polygonliste.Items(k).Length > 2 Then
                'Es sind mehr als zwei Punkte vorhanden
                Dim Eckpunkte(Polygonliste.Items(k).Length - 1) As Point
                'Loop über alle Punkte des aktuellen Polygons
                For j = 0 To Polygonliste.Items(k).Length - 1
                    'Loop über alle Werte der Punktliste
                    For i = 0 To Punktliste.Items.Count - 1
                        'hinzugefügt geändert 16.12.11
                        If Punktliste.Items(i).chars(0) = Polygonliste.Items(k).Chars(j) Then
                            'aktueller Punkt der Punktliste ist identisch mit dem Punkt j des Polygons
                            x = x2Wert(Punktliste.Items(i))
                            ' Each letter of the polygon string is matched against the first
                            ' character of every Punktliste entry. The loop does not stop at a
                            ' hit, so when entries share a first character the last one wins, and
                            ' a letter without a match keeps whatever xx and yy held before.
                            y = x3Wert(Punktliste.Items(i))
                            z = x1Wert(Punktliste.Items(i))

                            xx = cm_to_pt(x / x2invers) - xAnfang + mm_to_pt(5) - cm_to_pt(z / x1inverseEinheit / 2)


                            yy = yEnde - cm_to_pt(y / y2invers) + mm_to_pt(5) + cm_to_pt(z / x1inverseEinheit / 2)


                        End If
                    Next i

                    ' Corners are stored as integer Points, so the Single coordinates are
                    ' converted here.
                    Eckpunkte(j) = New Point(xx + deltaX, yy + deltaY)

                    ' The pen is set for polygon k on every corner pass; only the values in place
                    ' when DrawPolygon runs take effect.
                    myPen.Color = ColorTranslator.FromOle(ListRandFarbe.Items(k))
                    myPen.Width = ListLinienBreite.Items(k)
                    myPen.DashStyle = ConvertDrawStyle(ListLinienArt.Items(k)) - 1

                Next j

                ' The fill is painted before the outline, so the whole outline stroke stays
                ' visible.
                ' Alpha is 255 − 255 · T / 100, so a transparency of 40 gives 153. Values above
                ' 100 make the alpha negative, and FromArgb rejects that.
                Using br As New SolidBrush(Color.FromArgb(255 - (255 * ListTransparenz.Items(k) / 100), FarbConverter.ColorRed(ListFuellFarbe.Items(k)), FarbConverter.ColorGreen(ListFuellFarbe.Items(k)), FarbConverter.ColorBlue(ListFuellFarbe.Items(k))))
                    g.FillPolygon(br, Eckpunkte)
                End Using
                g.DrawPolygon(myPen, Eckpunkte)


            Else

                ' Strings of two or fewer letters are drawn as one segment from the first corner
                ' to the second.
                Dim Eckpunkte(Polygonliste.Items(k).Length - 1) As Point
                'Loop über alle Punkte des aktuellen Ausdrucks
                For j = 0 To Polygonliste.Items(k).Length - 1
                    'Loop über alle Werte der Punktliste
                    For i = 0 To Punktliste.Items.Count - 1
                        If Punktliste.Items(i).chars(0) = Polygonliste.Items(k).Chars(j) Then
                            'aktueller Punkt der Punktliste ist identisch mit dem Punkt j der Strecke
                            x = x2Wert(Punktliste.Items(i))
                            y = x3Wert(Punktliste.Items(i))
                            z = x1Wert(Punktliste.Items(i))

                            xx = cm_to_pt(x / x2invers) - xAnfang + mm_to_pt(5) - cm_to_pt(z / x1inverseEinheit / 2)


                            yy = yEnde - cm_to_pt(y / y2invers) + mm_to_pt(5) + cm_to_pt(z / x1inverseEinheit / 2)
                        End If
                    Next i
                    Eckpunkte(j) = New Point(xx + deltaX, yy + deltaY)
                Next j
                myPen.DashStyle = ConvertDrawStyle(ListLinienArt.Items(k)) - 1
                myPen.Color = ColorTranslator.FromOle(ListRandFarbe.Items(k))
                myPen.Width = ListLinienBreite.Items(k)

                ' A ListVektorPfeile value of 2 puts an arrow cap at the second corner; the end
                ' cap is set back to plain after the polygon loop.
                If ListVektorPfeile.Items(k) = 2 Then
                    ' AdjustableArrowCap(8, 16) sizes the head in multiples of the pen width, 8
                    ' wide and 16 long.
                    Using pfeil As New System.Drawing.Drawing2D.AdjustableArrowCap(8, 16)
                        myPen.CustomEndCap = pfeil

                        g.DrawLine(myPen, Eckpunkte(0), Eckpunkte(1))
                    End Using
                Else
                    myPen.EndCap = Drawing2D.LineCap.NoAnchor
                    g.DrawLine(myPen, Eckpunkte(0), Eckpunkte(1))

                End If

            End If
        Next k


        ' Resets the end cap so the pen carries no arrow into the axis names or the next call.
        myPen.EndCap = Drawing2D.LineCap.NoAnchor

        If Not chkAchsen.Checked Then
            'Achsenbezeichnungen ausgeben

            y = yEnde - BoxHoehe

            ' y starts BoxHoehe above yEnde, which puts the x2 name above the horizontal axis row;
            ' with a positive yMin it follows the shifted tick row, 1 mm lower.
            If yMin > 0 Then
                'geändert am 10.5.12
                y = cm_to_pt(Int(2 * pt_to_cm(yEnde - yAnfang)) / 2) + mm_to_pt(1)
            End If

            ' xyzAchsenflag switches between the single letters y, z and x and an x with an index
            ' digit. The digit is set 0.75 Boxbreite to the right and half a BoxHoehe lower, so it
            ' reads as a subscript.
            If xyzAchsenflag Then
                TextAusgabeVorschau(g, "y", (deltaX + xEnde - xAnfang) + mm_to_pt(5), deltaY + y + (BoxHoehe / 2), 1, True)
            Else
                TextAusgabeVorschau(g, "x", (deltaX + xEnde - xAnfang), deltaY + y, 1, True)
                TextAusgabeVorschau(g, "2", (deltaX + xEnde - xAnfang) + 0.75 * Boxbreite, deltaY + y + BoxHoehe / 2, 1, True)
            End If
            '
            If xyzAchsenflag Then
                TextAusgabeVorschau(g, "z", (deltaX + mm_to_pt(8)) - xAnfang, deltaY, 1, True)
            Else
                TextAusgabeVorschau(g, "x", (deltaX + mm_to_pt(8)) - xAnfang, deltaY, 1, True)
                TextAusgabeVorschau(g, "3", (deltaX + mm_to_pt(8)) - xAnfang + 0.75 * Boxbreite, deltaY + BoxHoehe / 2, 1, True)
            End If

            'Bezeichnung der x1-Achse ausgeben
            '
            yy = yEnde + cm_to_pt(x1Max / (x1inverseEinheit * 2)) + mm_to_pt(5)
            ' The x1 name is placed along the lower part of the x1 axis,
            ' x1Max/(2·x1inverseEinheit) along the diagonal; the x offset is widened by 0.4 and
            ' then moved back by 9 mm.
            xx = -cm_to_pt((x1Max / (x1inverseEinheit * 2)) + 0.4) - xAnfang
            If xyzAchsenflag Then
                TextAusgabeVorschau(g, "x", (deltaX + xx) + mm_to_pt(9), deltaY + yy, 1, True)
            Else
                TextAusgabeVorschau(g, "x", (deltaX + xx) + mm_to_pt(9), deltaY + yy, 1, True)
                TextAusgabeVorschau(g, "1", (deltaX + xx) + mm_to_pt(9) + 0.75 * Boxbreite, deltaY + yy + BoxHoehe / 2, 1, True)
            End If
        End If
        '
        'Darstellung der Grafik im Display, das Bild wird auf die Größe der PictureBox gestreckt
        PictureBox5.SizeMode = Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox5.Image = myBitMap
    End Sub

End Class
