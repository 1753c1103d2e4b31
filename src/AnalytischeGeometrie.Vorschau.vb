Imports System.Math
Imports System.Drawing.Drawing2D
Imports System.Drawing

Partial Public Class AnalytischeGeometrie
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Reads every setting from the form's controls, draws the complete figure into g and shows
    ''' myBitMap in PictureBox5. It also rewrites the limit and unit text boxes as a side effect.
    ''' </summary>
    Public Sub zeichnenVorschau()


        Dim a As Single, b As Single, c As Single, d As Single, e As Single, f As Single, h As Single, n As Single, o As Single, p As Single, q As String
        Dim xa As Single, xe As Single, ya As Single, ye As Single, x2invers As Single, y2invers As Single, x1inverseEinheit As Single
        Dim x As Single, y As Single, xxx As Single, Xa1 As Single, Xe1 As Single, i As Integer, j As Integer, k As Integer, Style As Byte
        'Zeichnet die Vorschau des Koordinatensystems mit Punkten und Polygonen in die Zeichenflaeche

        Dim deltaX, deltaY As Single

        ' The arrowheads and polygon fills below are drawn without deltaX and deltaY, so the parts
        ' stay aligned only while both are 0.
        deltaX = 0
        deltaY = 0
        ' Fix truncates toward zero, so 3.9 becomes 3 and −2.7 becomes −2.
        e = Fix(CDbl(KommaPunkt(txtxMin.Text)))
        f = Fix(CDbl(KommaPunkt(txtxMax.Text)))
        h = Fix(CDbl(KommaPunkt(txtyMin.Text)))
        n = Fix(CDbl(KommaPunkt(txtyMax.Text)))

        If chkautoscale.Checked Then 'Autoscale ist aktiv
            x2invers = skalieren(f, e)
            y2invers = skalieren(n, h)
            txtx2Einheit.Text = Format(x2invers, "0.000")
            txtx3Einheit.Text = Format(y2invers, "0.000")
        Else 'x2Einheit und y2Einheit manuell einstellen
            x2invers = Interpreter.fWert(normstr(txtx1Einheit.Text), 0, 0, 0)
            y2invers = Interpreter.fWert(normstr(txtx2Einheit.Text), 0, 0, 0)
        End If

        'Hinzugefügt 10.5.12
        If n > f Then
            ' o and p set the x1 range from the other two ranges: o = −2 · min(f, n) and p = −2 ·
            ' max(e, h). For example, e = −3, f = 5, h = −2, n = 4 gives x1 from −8 to 4.
            o = 2 * -f
        Else
            o = 2 * -n
        End If
        If h < e Then
            p = 2 * -e
        Else
            p = 2 * -h
        End If

        'hinzugefügt 15.5.12
        x2invers = CDbl(KommaPunkt(txtx2Einheit.Text))
        y2invers = CDbl(KommaPunkt(txtx3Einheit.Text))
        ' The x2invers and y2invers read here are replaced by the block below.
        x1inverseEinheit = CDbl(KommaPunkt(txtx1Einheit.Text))

        'hinzugefügt 25.5.2014 automatische Ermittlung von x2Einheit, falls checkautoscale aktiv
        If chkautoscale.Checked Then 'checkautoscale ist aktiv

            x2invers = skalieren(f, e)
            y2invers = skalieren(n, h)
            txtx2Einheit.Text = Format(x2invers, "0.000")
            txtx3Einheit.Text = Format(y2invers, "0.000")

        Else 'x2Einheit und y2Einheit manuell einstellen
            x2invers = Interpreter.fWert(normstr(txtx2Einheit.Text), 0, 0, 0)
            y2invers = Interpreter.fWert(normstr(txtx3Einheit.Text), 0, 0, 0)
        End If

        'Damit die eingelesenen Werte bei der Funktion die gleiche Genauigkeit wie xMin, xMax, yMin und yMax aufweisen

        txtxMin.Text = Format(e, "0.00")
        txtxMax.Text = Format(f, "0.00")
        txtyMin.Text = Format(h, "0.00")
        txtyMax.Text = Format(n, "0.00")
        minx1lbl.Text = Format(o, "0.00")
        maxx1lbl.Text = Format(p, "0.00")
        '
        'Zeichenbereich (Pixel) berechnen
        '
        a = cm_to_pt(e / x2invers - 0.5F)
        b = cm_to_pt(f / x2invers + 0.5F)
        c = cm_to_pt(h / y2invers - 0.5F)
        d = cm_to_pt(n / y2invers + 0.5F)
        Xa1 = cm_to_pt(o / x1inverseEinheit - 0.5F)
        Xe1 = cm_to_pt(p / x1inverseEinheit + 0.5F)
        '
        'Parameter in Registry speichern
        '
        Registry_Schreiben()
        '
        'Einstellungen für die Zeichenfläche
        '
        xMaxPixel = (b - a) + mm_to_pt(10)
        ' The extra 10 mm is the 5 mm margin on each side. Every position below adds mm_to_pt(5)
        ' to stay inside it.
        yMaxPixel = (d - c) + mm_to_pt(10)
        g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
        'geändert am 24.2.2022
        myPen.EndCap = Drawing2D.LineCap.NoAnchor
        lblBreite.Font = cmdFont.Font

        ' Outside the figure the image stays FloralWhite, which matches the PictureBox background
        ' set below.
        Using br As New SolidBrush(Color.FloralWhite)
            g.FillRectangle(br, 0, 0, 512, 512)
        End Using

        Using br As New SolidBrush(Color.White)
            g.FillRectangle(br, 0, 0, CInt((b - a) + mm_to_pt(10)), CInt((d - c) + mm_to_pt(10)))
        End Using

        PictureBox5.BackColor = Color.FloralWhite


        '
        ' Kästchen zeichnen
        '

        If KaestchenStil <> 1 Then
            myPen.Color = cmdKaestchenfarbe.BackColor
            myPen.DashStyle = ConvertDrawStyle1(KaestchenStil) - 1
            myPen.Width = Gitterlinienbreite.Value

            ' In notebook mode, 5 mm squares cover the whole image from the top-left corner,
            ' independent of where the axes are.
            If Heftdarstellung.Checked Then
                xa = 0
                ya = d - c + mm_to_pt(10)
                For x = 0 To b - a + mm_to_pt(10) Step mm_to_pt(5)
                    g.DrawLine(myPen, x + deltaX, xa + deltaY, x + deltaX, ya + deltaY)
                Next x
                '
                'Kästchen parallel zur x-Achse zeichnen
                '
                xa = 0
                ya = b - a + mm_to_pt(10)
                For y = 0 To d - c + mm_to_pt(10) Step mm_to_pt(5)
                    g.DrawLine(myPen, xa + deltaX, y + deltaY, ya + deltaX, y + deltaY)
                Next y

            Else
                '
                'Kästchen parallel zur y-Achse zeichnen
                '
                xa = 0
                ya = d + mm_to_pt(5)
                ' The grid starts at the x3 axis (−a + 5 mm), which is where the origin lies, and
                ' reaches down to the origin level d + 5 mm.
                For x = -a + mm_to_pt(5) To b - a + mm_to_pt(10) Step mm_to_pt(5)
                    g.DrawLine(myPen, x + deltaX, xa + deltaY, x + deltaX, ya + deltaY)
                Next x
                '
                'Kästchen parallel zur x-Achse zeichnen
                '
                xa = -a + mm_to_pt(5)
                xe = b - a + mm_to_pt(10)
                ' The extra 1 pt keeps the row at the origin level inside the loop when the
                ' accumulated Single steps overshoot slightly.
                For y = 0 To d + mm_to_pt(5) + 1 Step mm_to_pt(5)
                    g.DrawLine(myPen, xa + deltaX, y + deltaY, xe + deltaX, y + deltaY)
                Next y
                '
                'Schräge Kästchenlinien in Richtung der x1-Achse
                '
                ya = d + mm_to_pt(5)
                'am 20.4.20 durch xxx ersetzt
                xxx = mm_to_pt(5) * (p / x1inverseEinheit + 1)
                xe = ya + xxx
                ' Each x2 unit is 1 cm, which is two 5 mm squares, hence 2 · f / x2invers lines
                ' plus two for the margin.
                For x = 1 To 2 * f / x2invers + 2
                    g.DrawLine(myPen, -a + mm_to_pt(5) + x * mm_to_pt(5) + deltaX, ya + deltaY, -a + mm_to_pt(5) + x * mm_to_pt(5) - xxx + deltaX, xe + deltaY)
                Next x

                '16.4.20 neu einzeichnen
                xa = -a + mm_to_pt(5)
                xe = b - a + mm_to_pt(10)
                xxx = mm_to_pt(5)
                ' The Single bound is converted to the Integer counter's type before the loop
                ' starts.
                For i = 1 To p / x1inverseEinheit + 1
                    g.DrawLine(myPen, xa + deltaX - (i * xxx), deltaY + (i * xxx) + xxx + d, deltaX + xe - (i * xxx), deltaY + (i * xxx) + xxx + d)
                Next i
                '
                'Senkrechte Kästchenlinien im Bereich der x1-Achse
                '
                ya = 0
                ye = d + mm_to_pt(5)
                xxx = mm_to_pt(5)
                xa = -a + mm_to_pt(5)
                For i = 1 To p / x1inverseEinheit + 1
                    g.DrawLine(myPen, deltaX + xa - (i * xxx), deltaY + ya + (i * xxx), deltaX + xa - (i * xxx), deltaY + ye + xxx * i)
                    'doppelte Zeilen für Kästchenanzahl 22.11.11
                    g.DrawLine(myPen, deltaX + xa - (2 * i - 1) * xxx / 2, deltaY + ya + (2 * i - 1) * xxx / 2, deltaX + xa - (2 * i - 1) * xxx / 2, deltaY + ye + xxx * (2 * i - 1) / 2)
                Next i
                '
                'Schräge Linien im linken Rand der Grafik
                '
                xa = -a + mm_to_pt(5)
                xe = a + mm_to_pt(10)
                xxx = mm_to_pt(5) * (p / x1inverseEinheit + 1)
                For y = 0 To d + mm_to_pt(5) + 1 Step mm_to_pt(5)
                    '4.4.23 Balkenmaterial eliminieren
                    g.DrawLine(myPen, deltaX + xa, deltaY + y, deltaX + xa - xxx, deltaY + y + xxx)
                Next y
            End If
        End If
        '
        'Mittelpunkt auf halbe cm runden
        '
        a = cm_to_pt(Int(2 * (0 + pt_to_cm(a))) / 2)
        d = cm_to_pt(Int(2 * (0 + pt_to_cm(d))) / 2)
        '
        'Markierungsstriche und Zahlen zeichnen

        Marklaenge = MarkierungstrichLaenge.Value

        If Not chkAchsen.Checked Then

            myPen.Color = cmdAchsenfarbe.BackColor
            myPen.DashStyle = DashStyle.Solid
            myPen.Width = Achsenlinienbreite.Value

            '
            'Markierungsstriche der x1-Achse
            '
            For y = o / x1inverseEinheit + 1 To p / x1inverseEinheit Step 1
                ' And binds tighter than Or, so this reads (Chksx1 And y = 1) Or Chksxall. The
                ' result is either only the tick at 1 or every tick. Neither And nor Or
                ' short-circuits here.
                If y <> 0 And (Chksx1.Checked And y = 1 Or Chksxall.Checked) Then
                    yy = d + cm_to_pt(y / 2) + mm_to_pt(5)
                    x = -cm_to_pt(y / 2) - a + mm_to_pt(5)
                    ' This reads (y > 0 And Not box) Or box, so negative ticks appear only when
                    ' the negative-axis box is checked.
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
            y = d + mm_to_pt(5)
            ' When yMin is positive, the origin lies below the drawn area. The x2 ticks then move
            ' to the lower edge, at d − c rounded down to half a cm.
            If h > 0 Then
                y = cm_to_pt(Int(2 * (0 + pt_to_cm(d - c))) / 2)
            End If

            For x = Int(e / x2invers) To Int(f / x2invers) Step 1
                If x <> 0 And (Chksx1.Checked And x = 1 Or Chksxall.Checked) Then
                    ' Ticks are placed 1 cm apart by index, not by value. With x2invers = 0.5,
                    ' tick 3 sits at 3 cm and is labelled 1.5.
                    xx = cm_to_pt(x) - a + mm_to_pt(5)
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
            x = -a + mm_to_pt(5)
            For y = Int(h / y2invers) To Int(n / y2invers) Step 1

                If y <> 0 And (Chksx1.Checked And y = 1 Or Chksxall.Checked) Then
                    yy = d - cm_to_pt(y) + mm_to_pt(5)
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
            x = -a + mm_to_pt(5)
            ' This stops one step before the x1 tick loop, so the outermost x1 tick gets no
            ' number.
            For y = o / x1inverseEinheit + 1 To p / x1inverseEinheit - 1 Step 1
                If y <> 0 And (Chkx1.Checked And y = 1 Or Chkxall.Checked) Then
                    yy = d + cm_to_pt(y / 2) + mm_to_pt(5)
                    x = -cm_to_pt(y / 2) - a + mm_to_pt(5)
                    ' Str puts a leading space before non-negative numbers, and Trim removes it.
                    q = Trim(Str(y * x1inverseEinheit))
                    ' The decimals here follow x1inverseEinheit. Below 1 a value gets one decimal, and
                    ' below 0.1 the next test replaces that with two.
                    If x1inverseEinheit < 1 Then
                        q = Trim(RundDbl(y * x1inverseEinheit, 1))
                    End If

                    If x1inverseEinheit < 0.1 Then
                        q = Trim(RundDbl(y * x1inverseEinheit, 2))
                    End If

                    ' Code neu geschrieben am 19.11.11
                    If y > 0 And Not chknx1Achse.Checked Or chknx1Achse.Checked Then
                        TextAusgabeVorschau(g, q, deltaX + x - mm_to_pt(5), deltaY + yy - mm_to_pt(3), 2, True)
                    Else
                        'keine Ausgabe der 0
                    End If
                End If
            Next y

            '
            'Zahlen an der x2-Achse
            '
            y = d + mm_to_pt(5.5) + 1

            If h > 0 Then
                '30.9.2015 gültig
                y = cm_to_pt(Int(2 * pt_to_cm(d - c)) / 2) + mm_to_pt(0.5) + 1
            End If

            For x = Int(e / x2invers) To Int(f / x2invers) Step 1

                If x <> 0 And (Chkx1.Checked And x = 1 Or Chkxall.Checked) Then
                    'geändert am 10.5.12
                    xx = cm_to_pt(x) - a + mm_to_pt(5)
                    q = Trim(Str(x * x2invers))
                    ' Below 1 a value gets one decimal. Below 0.1 the following test overrides
                    ' this with two.
                    If x2invers < 1 Then
                        q = Trim(RundDbl(x * x2invers, 1))

                    End If
                    If x2invers < 0.1 Then
                        q = Trim(RundDbl(x * x2invers, 2))
                    End If

                    If x > 0 And Not Chknx2Achse.Checked Or Chknx2Achse.Checked Then
                        TextAusgabeVorschau(g, q, deltaX + xx, deltaY + y, 2, True)
                    Else
                        'keine Ausgabe der 0
                    End If
                End If
            Next x

            '
            'Zahlen an der x3-Achse
            '
            y1 = Int(h / y2invers)

            ' With a positive yMin, the lowest value is skipped because it lies on the lower edge
            ' where the x2 numbers are printed.
            If h > 0 Then
                y1 = y1 + 1
            End If

            For y = y1 To Int(n / y2invers) Step 1
                If y <> 0 And (Chkx1.Checked And y = 1 Or Chkxall.Checked) Then
                    q = Trim(Str(y * y2invers))
                    x = -a + mm_to_pt(4)
                    yy = d - cm_to_pt(y) + mm_to_pt(5)
                    If y2invers < 1 Then
                        q = Trim(RundDbl(y * y2invers, 1))
                    End If
                    If y2invers < 0.1 Then
                        q = Trim(RundDbl(y * y2invers, 2))
                    End If
                    If y > 0 And Not Chknx3Achse.Checked Or Chknx3Achse.Checked Then
                        TextAusgabeVorschau(g, Trim(q), x + deltaX, yy + deltaY, 6, True)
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

            xa = mm_to_pt(5) - a
            ya = d + mm_to_pt(5)

            g.DrawLine(myPen, xa + deltaX, ya + deltaY, xa + deltaX, deltaY)

            '
            ' Pfeilspitze nach oben
            '
            xa = 0
            xe = mm_to_pt(5) - a

            ' Case 3 draws an open head from two strokes. Case 2 fills the head with stroke pairs
            ' of equal length, at half-widths of 1 to 0.25 mm. Case 4 shortens each inner pair as
            ' well. Any other value draws no head.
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
            xa = -a
            xe = b - a + mm_to_pt(10)
            ya = d + mm_to_pt(5)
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
            xx = -a + mm_to_pt(5) - cm_to_pt((p / x1inverseEinheit / 2) + 0.5)
            yy = d + mm_to_pt(5) + cm_to_pt((p / x1inverseEinheit / 2) + 0.5)

            xa = cm_to_pt(0 / x2invers) - a + mm_to_pt(5)
            ya = d - cm_to_pt(0 / y2invers) + mm_to_pt(5)


            g.DrawLine(myPen, deltaX + xa, deltaY + ya, deltaX + xx, deltaY + yy)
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

                xa = mm_to_pt(5) - a
                ya = d - c + mm_to_pt(5)
                g.DrawLine(myPen, xa + deltaX, ya + deltaY, xa + deltaX, deltaY)
            End If

            If Chknx2Achse.Checked Then
                xa = 0 + mm_to_pt(5)
                xe = b - a + mm_to_pt(10)
                y = d + mm_to_pt(5)
                g.DrawLine(myPen, xa + deltaX, y + deltaY, xe + deltaX, y + deltaY)
            End If

            If chknx1Achse.Checked Then

                xx = -a + mm_to_pt(5) - cm_to_pt((p / x1inverseEinheit / 2) + 0.5)
                yy = d + mm_to_pt(5) + cm_to_pt((p / x1inverseEinheit / 2) + 0.5)

                ' This runs from the o end to the p end of the x1 axis, through the origin.
                xa = -a + mm_to_pt(5) - cm_to_pt((o / x1inverseEinheit / 2) + 0.5)
                ya = d + mm_to_pt(5) + cm_to_pt((o / x1inverseEinheit / 2) + 0.5)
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

            ' Each x1 unit shifts a point half a cm left and half a cm down. For example, z = 2
            ' with unit 1 moves it 1 cm left and 1 cm down, which gives the 45° oblique axis.
            xx = cm_to_pt(x / x2invers) - a + mm_to_pt(5) - cm_to_pt(z / x1inverseEinheit / 2)
            yy = d - cm_to_pt(y / y2invers) + mm_to_pt(5) + cm_to_pt(z / x1inverseEinheit / 2)

            'aktuellen Punktarten setzen
            Style = ListPunktArt.Items(j)

            ' ListPunktfarbe holds OLE colour values, which FromOle converts.
            myPen.Color = ColorTranslator.FromOle(ListPunktfarbe.Items(j))

            myPen.DashStyle = DashStyle.Solid
            myPen.Width = ListPunktBreite.Items(j)

            Select Case Style

                Case 1
                    g.DrawLine(myPen, xx + mm_to_pt(ListPunktGroesse.Items(j)) + deltaX, yy + mm_to_pt(ListPunktGroesse.Items(j)) + deltaY, xx - mm_to_pt(ListPunktGroesse.Items(j)) + deltaX, yy - mm_to_pt(ListPunktGroesse.Items(j)) + deltaY)
                    g.DrawLine(myPen, xx + mm_to_pt(ListPunktGroesse.Items(j)) + deltaX, yy - mm_to_pt(ListPunktGroesse.Items(j)) + deltaY, xx - mm_to_pt(ListPunktGroesse.Items(j)) + deltaX, yy + mm_to_pt(ListPunktGroesse.Items(j)) + deltaY)

                Case 2
                    g.DrawEllipse(myPen, CInt(xx - mm_to_pt(0.5 * ListPunktGroesse.Items(j))), CInt(yy - mm_to_pt(0.5 * ListPunktGroesse.Items(j))), CInt(mm_to_pt(ListPunktGroesse.Items(j))), CInt(mm_to_pt(ListPunktGroesse.Items(j))))

                Case 3
                    g.DrawRectangle(myPen, CInt(xx - mm_to_pt(0.5 * ListPunktGroesse.Items(j))), CInt(yy - mm_to_pt(0.5 * ListPunktGroesse.Items(j))), CInt(mm_to_pt(ListPunktGroesse.Items(j))), CInt(mm_to_pt(ListPunktGroesse.Items(j))))

                Case 4
                    Using br As New SolidBrush(ColorTranslator.FromOle(ListPunktfarbe.Items(j)))
                        g.FillEllipse(br, CInt(xx - mm_to_pt(0.5 * ListPunktGroesse.Items(j))), CInt(yy - mm_to_pt(0.5 * ListPunktGroesse.Items(j))), CInt(mm_to_pt(ListPunktGroesse.Items(j))), mm_to_pt(ListPunktGroesse.Items(j)))
                    End Using

                    'selber eingefügt 25.3.13
                Case 5
                    g.DrawEllipse(myPen, CInt(xx - mm_to_pt(0.5 * ListPunktGroesse.Items(j))), CInt(yy - mm_to_pt(0.5 * ListPunktGroesse.Items(j))), CInt(mm_to_pt(ListPunktGroesse.Items(j))), CInt(mm_to_pt(ListPunktGroesse.Items(j))))

                    ' 0.355 · size is about half the diameter divided by √2, so the arms of the
                    ' cross end on the circle.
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
                Dim Punkteart(Polygonliste.Items(k).Length - 1) As Point
                'Loop über alle Punkte des aktuellen Polygons
                For j = 0 To Polygonliste.Items(k).Length - 1
                    'Loop über alle Werte der Punktliste
                    For i = 0 To Punktliste.Items.Count - 1
                        'hinzugefügt geändert 16.12.11
                        If Punktliste.Items(i).chars(0) = Polygonliste.Items(k).Chars(j) Then
                            'aktueller Punkt der Punktliste ist identisch mit dem Punkt j des Polygons
                            x = x2Wert(Punktliste.Items(i))
                            y = x3Wert(Punktliste.Items(i))
                            z = x1Wert(Punktliste.Items(i))

                            xx = cm_to_pt(x / x2invers) - a + mm_to_pt(5) - cm_to_pt(z / x1inverseEinheit / 2)


                            yy = d - cm_to_pt(y / y2invers) + mm_to_pt(5) + cm_to_pt(z / x1inverseEinheit / 2)


                        End If
                    Next i

                    Punkteart(j) = New Point(xx + deltaX, yy + deltaY)

                    myPen.Color = ColorTranslator.FromOle(ListRandFarbe.Items(k))
                    myPen.Width = ListLinienBreite.Items(k)
                    myPen.DashStyle = ConvertDrawStyle(ListLinienArt.Items(k)) - 1

                Next j

                ' The fill is painted before the outline, so the whole outline stroke stays
                ' visible.
                ' Alpha is 255 − 255 · T / 100, so a transparency of 40 gives 153. Values above
                ' 100 make the alpha negative, and FromArgb rejects that.
                Using br As New SolidBrush(Color.FromArgb(255 - (255 * ListTransparenz.Items(k) / 100), FarbConverter.ColorRed(ListFuellFarbe.Items(k)), FarbConverter.ColorGreen(ListFuellFarbe.Items(k)), FarbConverter.ColorBlue(ListFuellFarbe.Items(k))))
                    g.FillPolygon(br, Punkteart)
                End Using
                g.DrawPolygon(myPen, Punkteart)


            Else

                Dim Punkteart(Polygonliste.Items(k).Length - 1) As Point
                'Loop über alle Punkte des aktuellen Ausdrucks
                For j = 0 To Polygonliste.Items(k).Length - 1
                    'Loop über alle Werte der Punktliste
                    For i = 0 To Punktliste.Items.Count - 1
                        If Punktliste.Items(i).chars(0) = Polygonliste.Items(k).Chars(j) Then
                            'aktueller Punkt der Punktliste ist identisch mit dem Punkt j der Strecke
                            x = x2Wert(Punktliste.Items(i))
                            y = x3Wert(Punktliste.Items(i))
                            z = x1Wert(Punktliste.Items(i))

                            xx = cm_to_pt(x / x2invers) - a + mm_to_pt(5) - cm_to_pt(z / x1inverseEinheit / 2)


                            yy = d - cm_to_pt(y / y2invers) + mm_to_pt(5) + cm_to_pt(z / x1inverseEinheit / 2)
                        End If
                    Next i
                    Punkteart(j) = New Point(xx + deltaX, yy + deltaY)
                Next j
                myPen.DashStyle = ConvertDrawStyle(ListLinienArt.Items(k)) - 1
                myPen.Color = ColorTranslator.FromOle(ListRandFarbe.Items(k))
                myPen.Width = ListLinienBreite.Items(k)

                If ListVektorPfeile.Items(k) = 2 Then
                    ' The cap size is 8 wide and 16 long, in multiples of the pen width, so wider
                    ' lines get larger heads.
                    Using pfeil As New System.Drawing.Drawing2D.AdjustableArrowCap(8, 16)
                        myPen.CustomEndCap = pfeil

                        g.DrawLine(myPen, Punkteart(0), Punkteart(1))
                    End Using
                Else
                    ' This resets the cap so an arrowhead set for an earlier vector does not carry
                    ' over to a plain segment.
                    myPen.EndCap = Drawing2D.LineCap.NoAnchor
                    g.DrawLine(myPen, Punkteart(0), Punkteart(1))

                End If

            End If
        Next k


        ' This clears any custom arrow cap so the axis labels and the next preview are not drawn
        ' with it.
        myPen.EndCap = Drawing2D.LineCap.NoAnchor

        If Not chkAchsen.Checked Then
            'Achsenbezeichnungen ausgeben

            y = d - BoxHoehe

            If h > 0 Then
                'geändert am 10.5.12
                y = cm_to_pt(Int(2 * pt_to_cm(d - c)) / 2) + mm_to_pt(1)
            End If

            ' In both modes the x1 axis is labelled "x". Only the subscript digit, offset 0.75 box
            ' widths right and half a box down, tells the modes apart.
            If xyzAchsenflag Then
                TextAusgabeVorschau(g, "y", (deltaX + b - a) + mm_to_pt(5), deltaY + y + (BoxHoehe / 2), 1, True)
            Else
                TextAusgabeVorschau(g, "x", (deltaX + b - a), deltaY + y, 1, True)
                TextAusgabeVorschau(g, "2", (deltaX + b - a) + 0.75 * Boxbreite, deltaY + y + BoxHoehe / 2, 1, True)
            End If
            '
            If xyzAchsenflag Then
                TextAusgabeVorschau(g, "z", (deltaX + mm_to_pt(8)) - a, deltaY, 1, True)
            Else
                TextAusgabeVorschau(g, "x", (deltaX + mm_to_pt(8)) - a, deltaY, 1, True)
                TextAusgabeVorschau(g, "3", (deltaX + mm_to_pt(8)) - a + 0.75 * Boxbreite, deltaY + BoxHoehe / 2, 1, True)
            End If

            'Bezeichnung der x1-Achse ausgeben
            '
            yy = d + cm_to_pt(p / (x1inverseEinheit * 2)) + mm_to_pt(5)
            xx = -cm_to_pt((p / (x1inverseEinheit * 2)) + 0.4) - a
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
