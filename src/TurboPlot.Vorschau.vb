' Renders a preview of the whole plot through the shared Graphics object g, then hands BitMap to
' PictureBox5. Settings are read from the form's boxes and evaluated with Interpreter.fWert. They
' are then normalised by swapping, clamping or replacing zeros, and partly written back. Many
' results land in class fields such as n1, n2, dn, nvon, nbis, wk1 to wk4, TreffP, AnzN and the
' fill colours. Drawing follows a fixed order (background, grid, axes, graphs, vertical lines,
' parametric curve, sequence, table points, sigma dots, bar charts, axis titles), so later items
' paint over earlier ones. A value v maps to cm_to_pt(v / unit) - xlinks + mm_to_pt(5) across and
' yoben - cm_to_pt(v / unit) + mm_to_pt(5) down.
Partial Public Class TurboPlot
    Inherits UserControl

    '------------------------------- Private Funktionen -----------------------------------------------------------------
    Private Sub Vorschauzeichnen()
        ' Pixel position of the last sequence point that was drawn, used to join it to the next
        ' one when ChbLinie is checked.
        Dim xVorher, yVorher As Single
        ' Edges of the plot window in drawing units: each range end is divided by its unit and
        ' widened by half a unit before cm_to_pt. xlinks and yoben are later snapped to half
        ' steps.
        Dim xlinks, xrechts, yunten, yoben As Single
        ' Slots 1–5 hold y = f(x) graphs, 6 and 7 vertical lines, 8 and 9 the x and y parts of
        ' the parametric curve, and 10 the sequence term. Index 0 is unused, as in Fcheck.
        Dim formel(10) As String
        ' ny1 and ny2 bound the vertical band, in counts of yEinheit, inside which graph samples
        ' are kept. It is the y range widened by half a unit, like yunten and yoben.
        Dim xmin, xmax, ymin, ymax, ny1, ny2 As Single
        ' vorherGueltig marks that the previous sample was usable; Randpunkt marks that the
        ' current point was moved onto a band edge; frei is passed to every TextAusgabeVorschau
        ' call.
        Dim vorherGueltig, Randpunkt, frei As Boolean
        ' Slope and intercept of the straight line through the previous and the current sample,
        ' used to find where a curve crosses ny1 or ny2.
        Dim m, t_ As Single
        Dim realbeschriftung As String
        ' pm1Loop is the position of the current parameter value and AnzWertFunk the last
        ' position; both go to FarbConverter.selectionColor.
        Dim pm1Loop, AnzWertFunk As Integer
        ' von and bis are reused as start and end values by the grid, the arrows and the bar
        ' charts.
        Dim von, bis, xwert, ywert, pm1, xEinheit, yEinheit As Single
        Dim k, i, j As Integer
        ' dp1 to dp2 in steps of dpx is the parameter range of the parametric curve; xwertVorher
        ' keeps its previous x value.
        Dim tWert, dp1, dp2, dpx, xwertVorher As Single
        ' index first counts samples to size xArray. Later it is the last filled row of the
        ' current run, with -1 meaning the run is empty.
        Dim index, AnzahlSchritte, PSchritte As Integer
        Dim Fcheck(7) As Boolean
        ' Marker shape of one table row, using the same codes 1 to 5 as nPunktArt.
        Dim TabPunktart As Byte

        ' A single pen is reused for every element; colour, dash style and width are set again
        ' before each group of lines.
        Dim myPen As New Pen(Drawing.Color.White)

        g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias

        Fcheck(1) = ChkG1.Checked
        Fcheck(2) = ChkG2.Checked
        Fcheck(3) = ChkG3.Checked
        Fcheck(4) = ChkG4.Checked
        Fcheck(5) = ChkG5.Checked
        Fcheck(6) = ChkG6.Checked
        Fcheck(7) = ChkG7.Checked
        ' Inverted here so that a checked transparency box passes False to TextAusgabeVorschau.
        frei = Not chktransparent.Checked

        formel(1) = txtFkt1.Text
        formel(2) = txtFkt2.Text
        formel(3) = txtFkt3.Text
        formel(4) = txtFkt4.Text
        formel(5) = txtFkt5.Text
        formel(6) = txtSenkr1.Text
        formel(7) = txtSenkr2.Text
        formel(8) = txtpfkt1.Text
        formel(9) = txtpfkt2.Text
        formel(10) = txtan.Text

        Interpreter.dx = dx
        ' Each range box is passed through normstr and evaluated by the interpreter with all
        ' numeric arguments zero, before any check on the result.
        xmin = Interpreter.fWert(normstr(txtxMin.Text), 0, 0, 0)
        xmax = Interpreter.fWert(normstr(txtxMax.Text), 0, 0, 0)
        ymin = Interpreter.fWert(normstr(txtyMin.Text), 0, 0, 0)
        ymax = Interpreter.fWert(normstr(txtyMax.Text), 0, 0, 0)

        Dim xArray(,) As Single

        ' After these swaps min is never above max, which the span test and every later loop rely
        ' on.
        If xmin > xmax Then SwapR(xmin, xmax)
        If ymin > ymax Then SwapR(ymin, ymax)
        ' A span below 0.01 is replaced by -7 to 7, so the unit and layout maths below never work
        ' on an empty range. For example, xmin = xmax = 3 becomes -7 to 7.
        If Math.Abs(xmax - xmin) < 0.01 Then
            xmin = -7.0!
            xmax = 7.0!
        End If
        If Math.Abs(ymax - ymin) < 0.01 Then
            ymin = -7.0!
            ymax = 7.0!
        End If

        ' The normalised values are written back with two decimals, so the boxes show what was
        ' actually drawn and the next call reads them again.
        txtxMin.Text = Format(xmin, "0.00")
        txtxMax.Text = Format(xmax, "0.00")
        txtyMin.Text = Format(ymin, "0.00")
        txtyMax.Text = Format(ymax, "0.00")

        dp1 = Interpreter.fWert(normstr(txtp1.Text), 0, 0, 0)
        dp2 = Interpreter.fWert(normstr(txtp2.Text), 0, 0, 0)
        dpx = Interpreter.fWert(normstr(txtdp.Text), 0, 0, 0)

        ' Fix truncates toward zero before CInt, so 2.9 gives 2 and -2.9 gives -2.
        n1 = CInt(Fix(Interpreter.fWert(normstr(txtn1.Text), 0, 0, 0)))
        n2 = CInt(Fix(Interpreter.fWert(normstr(txtn2.Text), 0, 0, 0)))
        dn = CInt(Fix(Interpreter.fWert(normstr(txtdn.Text), 0, 0, 0)))
        ' xwert is only a temporary here, so that n1 ends up no greater than n2.
        If n1 > n2 Then
            xwert = n1
            n1 = n2
            n2 = CInt(xwert)
        End If
        ' A zero step would make a loop never advance, so dn and dpx fall back to 1.
        If dn = 0 Then dn = 1
        If dpx = 0 Then dpx = 1

        nvon = CInt(Fix(Interpreter.fWert(normstr(txtnvon.Text), 0, 0, 0)))
        nbis = CInt(Fix(Interpreter.fWert(normstr(txtnbis.Text), 0, 0, 0)))
        ' A negative start becomes 1, while 0 is kept; an end below 1 becomes 1. For example, nvon
        ' = -3 and nbis = 0 both end as 1.
        If nvon < 0 Then nvon = 1
        If nbis < 1 Then nbis = 1
        If nvon > nbis Then
            xwert = nbis
            nbis = nvon
            nvon = CInt(xwert)
        End If

        wk1 = CInt(Fix(Interpreter.fWert(normstr(txtk1.Text), 0, 0, 0)))
        wk2 = CInt(Fix(Interpreter.fWert(normstr(txtk2.Text), 0, 0, 0)))

        ' Negative thresholds are raised (wk1 to 0, wk2 to 1) before the swap. For example, wk1 =
        ' 5 and wk2 = -2 give wk2 = 1, then the swap gives wk1 = 1 and wk2 = 5.
        If wk1 < 0 Then wk1 = 0
        If wk2 < 0 Then wk2 = 1
        If wk1 > wk2 Then
            xwert = wk2
            wk2 = wk1
            wk1 = CInt(xwert)
        End If

        ' The second pair of colour thresholds follows the same rules for the second distribution.
        wk3 = CInt(Fix(Interpreter.fWert(normstr(txtk3.Text), 0, 0, 0)))
        wk4 = CInt(Fix(Interpreter.fWert(normstr(txtk4.Text), 0, 0, 0)))
        If wk3 < 0 Then wk3 = 0
        If wk4 < 0 Then wk4 = 1
        If wk3 > wk4 Then
            xwert = wk4
            wk4 = wk3
            wk3 = CInt(xwert)
        End If

        ' Hit probability and sample size for the two binomial distributions; AnzN and AnzN2 are
        ' truncated like n1.
        TreffP = Interpreter.fWert(normstr(txtptreffer.Text), 0, 0, 0)
        AnzN = CInt(Fix(Interpreter.fWert(normstr(txtnStichprobe.Text), 0, 0, 0)))
        TreffP2 = Interpreter.fWert(normstr(txtptreffer2.Text), 0, 0, 0)
        AnzN2 = CInt(Fix(Interpreter.fWert(normstr(txtnStichprobe2.Text), 0, 0, 0)))

        ' Each button colour is packed with the VB RGB function, which puts red in the low byte.
        ' FarbConverter.ColorRed, ColorGreen and ColorBlue later take it apart for the bar fills.
        w1fuellfarbe1 = RGB(cmdfuellfarbe1.BackColor.R, cmdfuellfarbe1.BackColor.G, cmdfuellfarbe1.BackColor.B)
        w2fuellfarbe2 = RGB(cmdfuellfarbe2.BackColor.R, cmdfuellfarbe2.BackColor.G, cmdfuellfarbe2.BackColor.B)
        w3fuellfarbe3 = RGB(cmdfuellfarbe3.BackColor.R, cmdfuellfarbe3.BackColor.G, cmdfuellfarbe3.BackColor.B)
        w4fuellfarbe4 = RGB(cmdfuellfarbe4.BackColor.R, cmdfuellfarbe4.BackColor.G, cmdfuellfarbe4.BackColor.B)
        w5fuellfarbe5 = RGB(cmdfuellfarbe5.BackColor.R, cmdfuellfarbe5.BackColor.G, cmdfuellfarbe5.BackColor.B)
        w6fuellfarbe6 = RGB(cmdfuellfarbe6.BackColor.R, cmdfuellfarbe6.BackColor.G, cmdfuellfarbe6.BackColor.B)

        ' With autoscale, skalieren derives each unit from the range and the result is shown in
        ' the box with three decimals. Otherwise the typed unit is used.
        If chkautoscale.Checked Then
            xEinheit = skalieren(xmax, xmin)
            yEinheit = skalieren(ymax, ymin)
            txtxEinheit.Text = Format(xEinheit, "0.000")
            txtyEinheit.Text = Format(yEinheit, "0.000")
        Else
            xEinheit = Interpreter.fWert(normstr(txtxEinheit.Text), 0, 0, 0)
            yEinheit = Interpreter.fWert(normstr(txtyEinheit.Text), 0, 0, 0)
            ' A zero unit, as from an empty box, is replaced by 1, like the zero step dn.
            If xEinheit = 0 Then xEinheit = 1
            If yEinheit = 0 Then yEinheit = 1
        End If

        ' The four constants must be stored in the interpreter before any formula below is
        ' evaluated.
        Interpreter.KonstA = Interpreter.fWert(normstr(txtKonstA.Text), 0, 0, 0)
        Interpreter.KonstB = Interpreter.fWert(normstr(txtKonstB.Text), 0, 0, 0)
        Interpreter.KonstC = Interpreter.fWert(normstr(txtKonstC.Text), 0, 0, 0)
        Interpreter.KonstD = Interpreter.fWert(normstr(txtKonstD.Text), 0, 0, 0)

        ' dx comes from UpDowndx; graphs are sampled every dx / 10 units of x.
        dx = CSng(UpDowndx.Value)

        ' For example, xmin = -7 with xEinheit = 1 gives xlinks = cm_to_pt(-7.5), and xmax = 7
        ' gives xrechts = cm_to_pt(7.5).
        xlinks = cm_to_pt(xmin / xEinheit - 0.5)
        xrechts = cm_to_pt(xmax / xEinheit + 0.5)
        yunten = cm_to_pt(ymin / yEinheit - 0.5)
        yoben = cm_to_pt(ymax / yEinheit + 0.5)

        lblBreite.Font = cmdFont.Font

        ' Hintergrund der Vorschau
        g.FillRectangle(New SolidBrush(Drawing.Color.FloralWhite), 0, 0, 500, 500)
        ' Grafikausschnitt
        g.FillRectangle(New SolidBrush(Drawing.Color.White), 0, 0, CInt(xrechts - xlinks + mm_to_pt(10)), CInt(yoben - yunten + mm_to_pt(10)))
        ' The white rectangle just filled covers the plot window plus mm_to_pt(10) of margin in
        ' each direction.
        PictureBox5.BackColor = Drawing.Color.FloralWhite

        ' Grid lines are drawn for every style except 1. ConvertDrawStyle1 gives a one-based
        ' style, hence the -1 before the cast to DashStyle.
        If KaestchenStil <> 1 Then 'Kästchen
            myPen.Color = cmdKaestchenfarbe.BackColor
            myPen.DashStyle = CType(ConvertDrawStyle1(KaestchenStil) - 1, Drawing2D.DashStyle)
            myPen.Width = CSng(Gitterlinienbreite.Value)

            von = 0.0!
            bis = yoben - yunten + mm_to_pt(10)
            ' Lines run every mm_to_pt(5) from 0. The +1 on the bound lets a last line at exactly
            ' the full width survive rounding in the Single loop.
            For xwert = 0.0! To xrechts - xlinks + mm_to_pt(10) + 1 Step mm_to_pt(5)
                g.DrawLine(myPen, CInt(xwert), CInt(von), CInt(xwert), CInt(bis))
            Next

            von = 0.0!
            bis = xrechts - xlinks + mm_to_pt(10)
            For ywert = 0.0! To yoben - yunten + mm_to_pt(10) + 1 Step mm_to_pt(5)
                g.DrawLine(myPen, CInt(von), CInt(ywert), CInt(bis), CInt(ywert))
            Next

        End If

        ' xlinks and yoben are rounded down to a multiple of 0.5 in pt_to_cm's scale, so unit
        ' positions line up with half steps. VB Int floors, so pt_to_cm(xlinks) = -7.3 gives
        ' Int(-14.6) = -15 and a result of -7.5.
        xlinks = cm_to_pt(Int(2 * pt_to_cm(xlinks)) / 2)
        yoben = cm_to_pt(Int(2 * pt_to_cm(yoben)) / 2)

        'Tricks zum zeichnen der Achsen --------------------------------------------------------------
        Marklaenge = CByte(MarkierungstrichLaenge.Value)

        ' Ticks, labels, arrows and titles are drawn only while chkAchsen is unchecked.
        If chkAchsen.Checked = False Then 'Achsen

            myPen.Color = cmdAchsenfarbe.BackColor
            myPen.DashStyle = Drawing2D.DashStyle.Solid
            myPen.Width = CSng(Achsenlinienbreite.Value)

            ' yoben + mm_to_pt(5) is where y = 0 lands. When ymin > 0, zero is off the window, so
            ' the x axis moves to the rounded bottom edge instead.
            ywert = yoben + mm_to_pt(5)
            If ymin > 0 Then ywert = cm_to_pt(Int(2 * pt_to_cm(yoben - yunten)) / 2)

            ' A tick is drawn for each whole unit except 0 that passes a checked filter. And binds
            ' tighter than Or, so each box pairs with its own test. With only Chksx2 checked and a
            ' range of -3 to 3, ticks appear at -2 and 2.
            For xwert = Int(xmin / xEinheit) To Int(xmax / xEinheit)
                If (xwert <> 0) And ((Chksx1.Checked) And (xwert = 1) Or (Chksx2.Checked) And ((xwert Mod 2) = 0) Or (Chksx5.Checked) And ((xwert Mod 5) = 0) Or (Chksxall.Checked)) Then
                    ' xx and yy are class fields reused by later sections for pixel positions.
                    xx = cm_to_pt(xwert) - xlinks + mm_to_pt(5)
                    g.DrawLine(myPen, CInt(xx), CInt(ywert + Marklaenge), CInt(xx), CInt(ywert - Marklaenge))
                End If
            Next

            ' The y axis sits at x = 0, or at the first whole unit of the range when xmin > 0.
            xwert = -xlinks + mm_to_pt(5)
            If xmin > 0 Then xwert = cm_to_pt(Int(xmin / xEinheit)) - xlinks + mm_to_pt(5)

            For ywert = Int(ymin / yEinheit) To Int(ymax / yEinheit)
                If (ywert <> 0) And ((chksy1.Checked) And (ywert = 1) Or (Chksy2.Checked) And ((ywert Mod 2) = 0) Or (Chksy5.Checked) And ((ywert Mod 5) = 0) Or (Chksyall.Checked)) Then
                    ' Screen y grows downward, so a larger value gives a smaller yy.
                    yy = yoben - cm_to_pt(ywert) + mm_to_pt(5)
                    g.DrawLine(myPen, CInt(xwert - Marklaenge), CInt(yy), CInt(xwert + Marklaenge), CInt(yy))
                End If
            Next
        End If

        If chkAchsen.Checked = False Then
            'x-achse
            ywert = yoben + mm_to_pt(6 - 0.5) + 2       '+0.5mm 5,5 mm
            ' When xmin > 0, the first whole unit is skipped because the y axis stands there.
            x1 = Int(xmin / xEinheit)
            If xmin > 0 Then x1 += 1

            If ymin > 0 Then ywert = cm_to_pt(Int(2 * pt_to_cm(yoben - yunten)) / 2) + mm_to_pt(0.5) + 1

            ' The upper bound uses Math.Round, while the ticks use Int. So xmax / xEinheit = 6.6
            ' labels up to 7 but ticks only up to 6.
            For xwert = x1 To Math.Round(xmax / xEinheit)
                If (xwert <> 0) And ((Chkx1.Checked) And (xwert = 1) Or (Chkx2.Checked) And ((xwert Mod 2) = 0) Or (Chkx5.Checked) And ((xwert Mod 5) = 0) Or (Chkxall.Checked)) Then
                    xx = cm_to_pt(xwert) - xlinks + mm_to_pt(5)

                    ' Smaller units get a fixed number of decimals after RundDbl, and later tests
                    ' override earlier ones. For xEinheit = 0.05 and xwert = 3, the text is 0.15
                    ' in format 0.00.
                    realbeschriftung = Trim(CStr(xwert * xEinheit))
                    If xEinheit < 1 Then realbeschriftung = Trim(Format(RundDbl(xwert * xEinheit, 2), "0.0"))
                    If xEinheit < 0.1 Then realbeschriftung = Trim(Format(RundDbl(xwert * xEinheit, 3), "0.00"))
                    If xEinheit < 0.01 Then realbeschriftung = Trim(Format(RundDbl(xwert * xEinheit, 4), "0.000"))

                    TextAusgabeVorschau(realbeschriftung, xx, ywert, 2, frei)
                End If
            Next

            'y-achse
            y1 = Int(ymin / yEinheit)
            ' Y labels use an offset of mm_to_pt(3) from the axis, while ticks use mm_to_pt(5).
            xwert = -xlinks + mm_to_pt(3)
            If xmin > 0 Then xwert = cm_to_pt(Int(xmin / xEinheit)) - xlinks + mm_to_pt(3)

            ' As for the x labels, the first unit is skipped when the x axis stands on it.
            If ymin > 0 Then y1 += 1

            For ywert = y1 To Math.Round(ymax / yEinheit)
                If (ywert <> 0) And ((Chky1.Checked) And (ywert = 1) Or (Chky2.Checked) And ((ywert Mod 2) = 0) Or (Chky5.Checked) And ((ywert Mod 5) = 0) Or (Chkyall.Checked)) Then
                    yy = yoben - cm_to_pt(ywert) + mm_to_pt(5)

                    realbeschriftung = Trim(CStr(ywert * yEinheit))
                    If yEinheit < 1 Then realbeschriftung = Trim(Format(RundDbl(ywert * yEinheit, 2), "0.0"))
                    If yEinheit < 0.1 Then realbeschriftung = Trim(Format(RundDbl(ywert * yEinheit, 3), "0.00"))
                    If yEinheit < 0.01 Then realbeschriftung = Trim(Format(RundDbl(ywert * yEinheit, 4), "0.000"))

                    TextAusgabeVorschau(Trim(realbeschriftung), xwert, yy, 6, frei)

                End If
            Next
        End If

        'Pfeile zeichnen -------------------------------------------------------------
        If chkAchsen.Checked = False Then 'Achsen
            myPen.Color = cmdAchsenfarbe.BackColor
            myPen.DashStyle = Drawing2D.DashStyle.Solid
            myPen.Width = CSng(Achsenlinienbreite.Value)

            '---------------------------------------------------------------------------
            von = 0
            ' The vertical axis runs from mm_to_pt(5) above the bottom of the white area up to
            ' mm_to_pt(2) below its top. The tip of the arrow sits at that top end.
            bis = yoben - yunten + mm_to_pt(10)
            xwert = mm_to_pt(5) - xlinks
            If xmin > 0 Then xwert = cm_to_pt(Int(xmin / xEinheit)) - xlinks + mm_to_pt(5)
            g.DrawLine(myPen, CInt(xwert), CInt(bis - mm_to_pt(5)), CInt(xwert), CInt(von + mm_to_pt(2)))

            ' Pfeilart 3 draws two strokes. Pfeilart 2 fans four pairs from one base line to fill
            ' the head. Pfeilart 4 moves the base toward the tip as the spread narrows. Any other
            ' value draws no head.
            Select Case Pfeilart
                Case 3
                    'Pfeilspitze
                    g.DrawLine(myPen, CInt(xwert + mm_to_pt(1)), CInt(von + mm_to_pt(5)), CInt(xwert), CInt(von + mm_to_pt(2)))
                    g.DrawLine(myPen, CInt(xwert - mm_to_pt(1)), CInt(von + mm_to_pt(5)), CInt(xwert), CInt(von + mm_to_pt(2)))
                Case 2
                    g.DrawLine(myPen, CInt(xwert + mm_to_pt(1)), CInt(von + mm_to_pt(5)), CInt(xwert), CInt(von + mm_to_pt(2)))
                    g.DrawLine(myPen, CInt(xwert - mm_to_pt(1)), CInt(von + mm_to_pt(5)), CInt(xwert), CInt(von + mm_to_pt(2)))

                    g.DrawLine(myPen, CInt(xwert + mm_to_pt(0.75)), CInt(von + mm_to_pt(5)), CInt(xwert), CInt(von + mm_to_pt(2)))
                    g.DrawLine(myPen, CInt(xwert - mm_to_pt(0.75)), CInt(von + mm_to_pt(5)), CInt(xwert), CInt(von + mm_to_pt(2)))

                    g.DrawLine(myPen, CInt(xwert + mm_to_pt(0.5)), CInt(von + mm_to_pt(5)), CInt(xwert), CInt(von + mm_to_pt(2)))
                    g.DrawLine(myPen, CInt(xwert - mm_to_pt(0.5)), CInt(von + mm_to_pt(5)), CInt(xwert), CInt(von + mm_to_pt(2)))

                    g.DrawLine(myPen, CInt(xwert + mm_to_pt(0.25)), CInt(von + mm_to_pt(5)), CInt(xwert), CInt(von + mm_to_pt(2)))
                    g.DrawLine(myPen, CInt(xwert - mm_to_pt(0.25)), CInt(von + mm_to_pt(5)), CInt(xwert), CInt(von + mm_to_pt(2)))
                Case 4
                    g.DrawLine(myPen, CInt(xwert + mm_to_pt(1)), CInt(von + mm_to_pt(5)), CInt(xwert), CInt(von + mm_to_pt(2)))
                    g.DrawLine(myPen, CInt(xwert - mm_to_pt(1)), CInt(von + mm_to_pt(5)), CInt(xwert), CInt(von + mm_to_pt(2)))

                    g.DrawLine(myPen, CInt(xwert + mm_to_pt(0.75)), CInt(von + mm_to_pt(4.75)), CInt(xwert), CInt(von + mm_to_pt(2)))
                    g.DrawLine(myPen, CInt(xwert - mm_to_pt(0.75)), CInt(von + mm_to_pt(4.75)), CInt(xwert), CInt(von + mm_to_pt(2)))

                    g.DrawLine(myPen, CInt(xwert + mm_to_pt(0.5)), CInt(von + mm_to_pt(4.5)), CInt(xwert), CInt(von + mm_to_pt(2)))
                    g.DrawLine(myPen, CInt(xwert - mm_to_pt(0.5)), CInt(von + mm_to_pt(4.5)), CInt(xwert), CInt(von + mm_to_pt(2)))

                    g.DrawLine(myPen, CInt(xwert + mm_to_pt(0.25)), CInt(von + mm_to_pt(4.25)), CInt(xwert), CInt(von + mm_to_pt(2)))
                    g.DrawLine(myPen, CInt(xwert - mm_to_pt(0.25)), CInt(von + mm_to_pt(4.25)), CInt(xwert), CInt(von + mm_to_pt(2)))
            End Select

            '-------------------------------------------------------------------------
            von = 0.0!
            bis = xrechts - xlinks + mm_to_pt(10)
            ' Same placement rule as the x ticks, so the axis line and its ticks share one height.
            ywert = yoben + mm_to_pt(5)
            If ymin > 0 Then ywert = cm_to_pt(Int(2 * pt_to_cm(yoben - yunten)) / 2)
            ' The horizontal axis ends mm_to_pt(2) before the right edge of the white area, where
            ' its arrow tip is.
            g.DrawLine(myPen, CInt(von + mm_to_pt(5)), CInt(ywert), CInt(bis - mm_to_pt(2)), CInt(ywert))

            Select Case Pfeilart
                Case 3
                    'Pfeilspitze
                    g.DrawLine(myPen, CInt(bis - mm_to_pt(5)), CInt(ywert) + mm_to_pt(1), CInt(bis - mm_to_pt(2)), CInt(ywert))
                    g.DrawLine(myPen, CInt(bis - mm_to_pt(5)), CInt(ywert) - mm_to_pt(1), CInt(bis - mm_to_pt(2)), CInt(ywert))
                Case 2
                    g.DrawLine(myPen, CInt(bis - mm_to_pt(5)), CInt(ywert) + mm_to_pt(1), CInt(bis - mm_to_pt(2)), CInt(ywert))
                    g.DrawLine(myPen, CInt(bis - mm_to_pt(5)), CInt(ywert) - mm_to_pt(1), CInt(bis - mm_to_pt(2)), CInt(ywert))

                    g.DrawLine(myPen, CInt(bis - mm_to_pt(5)), CInt(ywert) + mm_to_pt(0.75), CInt(bis - mm_to_pt(2)), CInt(ywert))
                    g.DrawLine(myPen, CInt(bis - mm_to_pt(5)), CInt(ywert) - mm_to_pt(0.75), CInt(bis - mm_to_pt(2)), CInt(ywert))

                    g.DrawLine(myPen, CInt(bis - mm_to_pt(5)), CInt(ywert) + mm_to_pt(0.5), CInt(bis - mm_to_pt(2)), CInt(ywert))
                    g.DrawLine(myPen, CInt(bis - mm_to_pt(5)), CInt(ywert) - mm_to_pt(0.5), CInt(bis - mm_to_pt(2)), CInt(ywert))

                    g.DrawLine(myPen, CInt(bis - mm_to_pt(5)), CInt(ywert) + mm_to_pt(0.25), CInt(bis - mm_to_pt(2)), CInt(ywert))
                    g.DrawLine(myPen, CInt(bis - mm_to_pt(5)), CInt(ywert) - mm_to_pt(0.25), CInt(bis - mm_to_pt(2)), CInt(ywert))
                Case 4
                    g.DrawLine(myPen, CInt(bis - mm_to_pt(5)), CInt(ywert) + mm_to_pt(1), CInt(bis - mm_to_pt(2)), CInt(ywert))
                    g.DrawLine(myPen, CInt(bis - mm_to_pt(5)), CInt(ywert) - mm_to_pt(1), CInt(bis - mm_to_pt(2)), CInt(ywert))

                    g.DrawLine(myPen, CInt(bis - mm_to_pt(4.75)), CInt(ywert) + mm_to_pt(0.75), CInt(bis - mm_to_pt(2)), CInt(ywert))
                    g.DrawLine(myPen, CInt(bis - mm_to_pt(4.75)), CInt(ywert) - mm_to_pt(0.75), CInt(bis - mm_to_pt(2)), CInt(ywert))

                    g.DrawLine(myPen, CInt(bis - mm_to_pt(4.5)), CInt(ywert) + mm_to_pt(0.5), CInt(bis - mm_to_pt(2)), CInt(ywert))
                    g.DrawLine(myPen, CInt(bis - mm_to_pt(4.5)), CInt(ywert) - mm_to_pt(0.5), CInt(bis - mm_to_pt(2)), CInt(ywert))

                    g.DrawLine(myPen, CInt(bis - mm_to_pt(4.25)), CInt(ywert) + mm_to_pt(0.25), CInt(bis - mm_to_pt(2)), CInt(ywert))
                    g.DrawLine(myPen, CInt(bis - mm_to_pt(4.25)), CInt(ywert) - mm_to_pt(0.25), CInt(bis - mm_to_pt(2)), CInt(ywert))
            End Select
        End If

        ' Funktionen Zeichnen--------------------------------------------------------------------------
        index = 0
        ' This dry run uses the same bounds and step as the graph loop, to count its samples. With
        ' -7 to 7, unit 1 and dx = 1, it runs from -7.5 to 7.5 in steps of 0.1, about 151 samples;
        ' Single rounding can shift the count by one.
        For xwert = xmin - 0.5 * xEinheit To xmax + 0.5 * xEinheit Step dx / 10 * xEinheit
            index = index + 1
        Next
        AnzahlSchritte = index

        index = 0
        ' Counts the steps of the parametric curve the same way.
        For xwert = dp1 To dp2 Step dpx
            index = index + 1
        Next
        PSchritte = index

        ' index still holds PSchritte here, so afterwards it is the larger of the two counts.
        If AnzahlSchritte > PSchritte Then index = AnzahlSchritte

        ' Column 0 holds pixel x and column 1 pixel y of the current run. The 200 spare rows leave
        ' room for edge crossings added besides the samples.
        ReDim xArray(index + 200, 1)

        'Funk1 bis 7 -----------------------------------------------------------------------------------

        If Trim(formel(1) + formel(2) + formel(3) + formel(4) + formel(5) + formel(6) + formel(7)) <> "" Then

            'Achsen einstellen
            ny1 = CSng(ymin / yEinheit - 0.5)
            ' Half a unit beyond the visible range in each direction, matching the margins of
            ' yunten and yoben.
            ny2 = CSng(ymax / yEinheit + 0.5)

            ' Slots 1 to 5 are sampled as graphs; 6 and 7 are drawn as vertical lines.
            For k = 1 To 7 'Funktionsnummer

                ' Both flags are cleared and read right after this evaluation, so this call is
                ' what can set them. Its result only seeds xwert.
                Interpreter.tflag = False
                Interpreter.nflag = False
                xwert = Interpreter.fWert(formel(k), xwert, 1, 1)

                'Funktionsdefinition
                If (Trim(formel(k)) <> "") And Fcheck(k) Then

                    ' Without a parameter there is one pass. Otherwise Parameterkontrolle runs
                    ' before AnzahlParameterWerte and ParameterListe are read.
                    If Interpreter.tflag = False Then
                        AnzahlParameterWerte = 1
                    Else : Parameterkontrolle()
                    End If

                    'Farbeneinstellung
                    AnzWertFunk = AnzahlParameterWerte - 1
                    ' Each parameter value draws its own copy of the curve, with a colour picked
                    ' by its position.
                    pm1Loop = 0
                    For j = 0 To AnzahlParameterWerte - 1

                        pm1 = ParameterListe(j)
                        pm1Loop = j

                        If k < 6 Then

                            ' Each parameter value starts a fresh run, so no segment joins two
                            ' curves.
                            vorherGueltig = False 'neu
                            index = -1  'neu
                            ' Colour uses Farbeinstellungen(k) and (k + 7); the dash comes from
                            ' Linieneinstellungen(k + 7), and the width is Linieneinstellungen(k)
                            ' divided by 4.
                            myPen.Color = ColorTranslator.FromOle(CInt(FarbConverter.selectionColor(Farbeinstellungen(k), Farbeinstellungen(k + 7), pm1Loop, AnzWertFunk)))
                            myPen.DashStyle = CType(ConvertDrawStyle(Linieneinstellungen(k + 7)) - 1, Drawing2D.DashStyle)
                            myPen.Width = CSng(Linieneinstellungen(k) / 4)

                            For xwert = xmin - 0.5 * xEinheit To xmax + 0.5 * xEinheit Step dx / 10 * xEinheit
                                Randpunkt = False
                                Interpreter.Fehler = ""
                                Interpreter.IntervallFlag = False
                                ' ywert is kept in counts of yEinheit so it can be compared with
                                ' ny1 and ny2 directly.
                                ywert = fvonx(formel(k), xwert, pm1) / yEinheit

                                ' Results are clamped to yminZahl and ymaxZahl before any pixel
                                ' maths.
                                If ywert > ymaxZahl Then ywert = ymaxZahl
                                If ywert < yminZahl Then ywert = yminZahl

                                ' And binds tighter than Or: an interpreter error, or a zero
                                ' result with IntervallFlag set, marks the sample unusable and
                                ' ends the run.
                                If Interpreter.Fehler <> "" Or ywert = 0 And Interpreter.IntervallFlag = True Then
                                    ywert = 0.0!
                                    vorherGueltig = False
                                Else
                                    ' yy still holds the previous sample's ywert. For example, a
                                    ' previous y of 8 and a current y of 6 with step 0.1 at x = 2
                                    ' give m = -20 and t_ = 46. The edge ny2 = 7.5 is then met at
                                    ' (7.5 - 46) / -20 = 1.925.
                                    m = (ywert - yy) / (dx / 10 * xEinheit)
                                    t_ = ywert - m * xwert

                                    If vorherGueltig = True Then

                                        ' Coming back into the band from above or below, the
                                        ' crossing on that edge is stored before the current
                                        ' point, so the visible line starts at the edge.
                                        If ny1 < ywert And ywert < ny2 And yy > ny2 Then
                                            x0 = cm_to_pt((ny2 - t_) / m / xEinheit) - xlinks + mm_to_pt(5)
                                            y0 = yoben - cm_to_pt(ny2) + mm_to_pt(5)
                                            index = index + 1
                                            xArray(index, 0) = x0
                                            xArray(index, 1) = y0
                                        End If

                                        If ny1 < ywert And ywert < ny2 And yy < ny1 Then
                                            x0 = cm_to_pt((ny1 - t_) / m / xEinheit) - xlinks + mm_to_pt(5)
                                            y0 = yoben - cm_to_pt(ny1) + mm_to_pt(5)
                                            index = index + 1
                                            xArray(index, 0) = x0
                                            xArray(index, 1) = y0
                                        End If

                                    End If

                                    ' Default pixel position of the sample itself, used unless an
                                    ' exit crossing replaces it below.
                                    x0 = cm_to_pt(xwert / xEinheit) - xlinks + mm_to_pt(5)
                                    y0 = yoben - cm_to_pt(ywert) + mm_to_pt(5)
                                    ' When the curve leaves the band, the current point is
                                    ' replaced by the crossing on the edge, and Randpunkt
                                    ' forces it to be kept. The next sample outside the band
                                    ' then ends the run. A jump from above the band to below
                                    ' it in one step gets no point at all.
                                    If ny1 < yy And yy < ny2 And ywert > ny2 Then
                                        x0 = cm_to_pt((ny2 - t_) / m / xEinheit) - xlinks + mm_to_pt(5)
                                        y0 = yoben - cm_to_pt(ny2) + mm_to_pt(5)
                                        Randpunkt = True
                                    End If

                                    If ny1 < yy And yy < ny2 And ywert < ny1 Then
                                        x0 = cm_to_pt((ny1 - t_) / m / xEinheit) - xlinks + mm_to_pt(5)

                                        y0 = yoben - cm_to_pt(ny1) + mm_to_pt(5)
                                        Randpunkt = True
                                    End If
                                    vorherGueltig = True 'neu

                                End If

                                ' A point is kept when it is usable and either lies in the band
                                ' (edges included) or is an edge crossing. Anything else flushes
                                ' the run.
                                If vorherGueltig = True And (Randpunkt = True Or ny1 <= ywert And ywert <= ny2) Then
                                    index = index + 1
                                    xArray(index, 0) = x0
                                    xArray(index, 1) = y0
                                Else
                                    ' index > 0 means at least two points, which DrawLines needs;
                                    ' a single point is dropped.
                                    If index > 0 Then
                                        Dim xPunkte1(index) As Point
                                        For i = 0 To index
                                            xPunkte1(i) = New Point(CInt(xArray(i, 0)), CInt(xArray(i, 1)))
                                        Next
                                        g.DrawLines(myPen, xPunkte1)
                                    End If
                                    ' An empty run is marked by -1, so the next kept point lands
                                    ' in row 0.
                                    index = -1
                                End If
                                ' Saves this sample as the previous one for the next slope. After
                                ' an unusable sample this is 0.
                                yy = ywert

                            Next

                            ' Draws what is left of the last run once sampling ends.
                            If index > 0 Then
                                Dim xPunkte2(index) As Point
                                For i = 0 To index
                                    xPunkte2(i) = New Point(CInt(xArray(i, 0)), CInt(xArray(i, 1)))
                                Next
                                g.DrawLines(myPen, xPunkte2)
                            End If

                        Else : 'Senkrechte Gerade
                            ' The formula, evaluated with the parameter value, gives the x
                            ' position of the line. It is drawn only when strictly inside xmin and
                            ' xmax.
                            xwert = Interpreter.fWert(formel(k), xwert, pm1, 1)
                            If xwert > xmin And xwert < xmax Then
                                xx = cm_to_pt(xwert / xEinheit) - xlinks + mm_to_pt(5)
                                myPen.Color = ColorTranslator.FromOle(CInt(FarbConverter.selectionColor(Farbeinstellungen(k), Farbeinstellungen(k + 7), pm1Loop, AnzWertFunk)))
                                myPen.DashStyle = CType(ConvertDrawStyle(Linieneinstellungen(k + 7)) - 1, Drawing2D.DashStyle)
                                myPen.Width = CSng(Linieneinstellungen(k) / 4)

                                ' The line runs from the lower band edge ny1 up to the pixel
                                ' height of ymax / yEinheit, which has no mm_to_pt(5) margin.
                                g.DrawLine(myPen, CInt(xx), CInt(yoben - cm_to_pt(ny1) + mm_to_pt(5)), CInt(xx), CInt(yoben - cm_to_pt(ymax / yEinheit)))

                            End If

                        End If
                        pm1Loop = pm1Loop + 1
                    Next 'Parameter

                End If

            Next k

        End If

        'Funktion: ParameterFunktion xwert --------------------------------------------

        If Trim(formel(8)) <> "" And Trim(formel(9)) <> "" Then
            'Achsen einstellen
            ny1 = CSng(ymin / yEinheit - 0.5)
            ' The band is set again here because the function block above is skipped when all
            ' seven slots are empty.
            ny2 = CSng(ymax / yEinheit + 0.5)

            vorherGueltig = False
            index = -1
            ' The curve takes its colour from Farbeinstellungen(5) and (12) at position 0 of 0,
            ' its dash from Linieneinstellungen(12) and its width from Linieneinstellungen(5).
            myPen.Color = ColorTranslator.FromOle(CInt(FarbConverter.selectionColor(Farbeinstellungen(5), Farbeinstellungen(12), 0, 0)))
            myPen.DashStyle = CType(ConvertDrawStyle(Linieneinstellungen(12)) - 1, Drawing2D.DashStyle)
            myPen.Width = CSng(Linieneinstellungen(5) / 4)
            ' dpx is never 0 here; when its sign runs against dp1 to dp2, the loop body never
            ' runs.
            For tWert = dp1 To dp2 Step dpx
                Randpunkt = False
                Interpreter.Fehler = ""
                Interpreter.IntervallFlag = False
                ' The previous x is kept for the slope. On the first pass it is whatever xwert was
                ' left by earlier code, but vorherGueltig is False then.
                xwertVorher = xwert
                ' x(t) is computed first, and the y formula then receives that new x together with
                ' t.
                xwert = fvonx(formel(8), xwert, tWert)
                ' Only y is divided by its unit here; x stays a plain value and is divided by
                ' xEinheit at each pixel mapping.
                ywert = fvonx(formel(9), xwert, tWert) / yEinheit

                If ywert > ymaxZahl Then ywert = ymaxZahl
                If ywert < yminZahl Then ywert = yminZahl

                If Interpreter.Fehler <> "" Or ywert = 0 And Interpreter.IntervallFlag = True Then
                    ywert = 0.0!
                    vorherGueltig = False
                Else
                    ' x(t) need not move by the graphs' step, so the line through the previous point
                    ' and this one is taken as x = t_ + m * y: an edge y = ny2 is met at t_ + m * ny2.
                    m = (xwert - xwertVorher) / (ywert - yy)
                    ' For example, a previous point (1, 8) and a current point (2, 6) give m =
                    ' -0.5 and t_ = 5, so the edge 7.5 is met at x = 5 - 0.5 * 7.5 = 1.25.
                    t_ = xwert - m * ywert

                    If vorherGueltig = True Then

                        ' Same entry logic as for the graphs, using the x-from-y form of the line.
                        If ny1 < ywert And ywert < ny2 And yy > ny2 Then
                            x0 = cm_to_pt((t_ + m * ny2) / xEinheit) - xlinks + mm_to_pt(5)
                            y0 = yoben - cm_to_pt(ny2) + mm_to_pt(5)
                            index += 1
                            xArray(index, 0) = x0
                            xArray(index, 1) = y0
                        End If

                        If ny1 < ywert And ywert < ny2 And yy < ny1 Then
                            x0 = cm_to_pt((t_ + m * ny1) / xEinheit) - xlinks + mm_to_pt(5)
                            y0 = yoben - cm_to_pt(ny1) + mm_to_pt(5)
                            index += 1
                            xArray(index, 0) = x0
                            xArray(index, 1) = y0
                        End If

                    End If

                    x0 = cm_to_pt(xwert / xEinheit) - xlinks + mm_to_pt(5)
                    y0 = yoben - cm_to_pt(ywert) + mm_to_pt(5)
                    If ny1 < yy And yy < ny2 And ywert > ny2 Then
                        x0 = cm_to_pt((t_ + m * ny2) / xEinheit) - xlinks + mm_to_pt(5)
                        y0 = yoben - cm_to_pt(ny2) + mm_to_pt(5)
                        Randpunkt = True
                    End If

                    If ny1 < yy And yy < ny2 And ywert < ny1 Then
                        x0 = cm_to_pt((t_ + m * ny1) / xEinheit) - xlinks + mm_to_pt(5)

                        y0 = yoben - cm_to_pt(ny1) + mm_to_pt(5)
                        Randpunkt = True
                    End If
                    vorherGueltig = True

                End If

                ' Same keep-or-flush rule as for the graphs.
                If vorherGueltig = True And (Randpunkt = True Or ny1 <= ywert And ywert <= ny2) Then
                    index = index + 1
                    xArray(index, 0) = x0
                    xArray(index, 1) = y0
                Else
                    If index > 0 Then
                        Dim xPunkte3(index) As Point
                        For i = 0 To index
                            xPunkte3(i) = New Point(CInt(xArray(i, 0)), CInt(xArray(i, 1)))
                        Next
                        g.DrawLines(myPen, xPunkte3)
                    End If
                    index = -1
                End If
                yy = ywert

            Next tWert

            ' Draws the unfinished run after the last parameter step.
            If index > 0 Then
                Dim xPunkte4(index) As Point
                For i = 0 To index
                    xPunkte4(i) = New Point(CInt(xArray(i, 0)), CInt(xArray(i, 1)))
                Next
                g.DrawLines(myPen, xPunkte4)
            End If

        End If

        'n-Punkt Funkt Berechnen
        If Trim(formel(10)) <> "" Then

            ' The sequence uses the class fields nPunktFarbe, nPunktBreite, nPunktArt and
            ' nPunktGroesse, not per-row settings.
            myPen.Color = ColorTranslator.FromOle(nPunktFarbe)
            myPen.DashStyle = Drawing2D.DashStyle.Solid
            myPen.Width = CSng(nPunktBreite)

            vorherGueltig = False
            ' The sequence index advances by 1 from nvon to nbis; the term text is evaluated with
            ' k as the fourth argument.
            For k = nvon To nbis
                'Normierter Punkt-------------------------------------------------------------------------
                xwert = k
                ywert = Interpreter.fWert(txtan.Text, 0, 0, k)

                ' Points must lie within xmin to xmax across, but may reach one unit beyond the y
                ' range.
                If xwert >= xmin And xwert <= xmax And ywert >= ymin - yEinheit And ywert <= ymax + yEinheit Then

                    xx = cm_to_pt(xwert / xEinheit) - xlinks + mm_to_pt(5)
                    yy = yoben - cm_to_pt(ywert / yEinheit) + mm_to_pt(5)

                    ' Marker codes: 1 is an X whose arms reach nPunktGroesse each way, so it is
                    ' twice as wide as the size-wide circle of code 2. Code 3 is a square, 4 a
                    ' filled circle, and 5 a circle with an X whose ends, at 0.355 of the size,
                    ' touch the circle.
                    Select Case nPunktArt
                        Case 1
                            g.DrawLine(myPen, CInt(xx + mm_to_pt(nPunktGroesse)), CInt(yy + mm_to_pt(nPunktGroesse)), CInt(xx - mm_to_pt(nPunktGroesse)), CInt(yy - mm_to_pt(nPunktGroesse)))
                            g.DrawLine(myPen, CInt(xx + mm_to_pt(nPunktGroesse)), CInt(yy - mm_to_pt(nPunktGroesse)), CInt(xx - mm_to_pt(nPunktGroesse)), CInt(yy + mm_to_pt(nPunktGroesse)))

                        Case 2
                            g.DrawEllipse(myPen, CInt(xx - mm_to_pt(CSng(0.5 * nPunktGroesse))), CInt(yy - mm_to_pt(CSng(0.5 * nPunktGroesse))), CInt(mm_to_pt(nPunktGroesse)), CInt(mm_to_pt(nPunktGroesse)))
                        Case 3
                            g.DrawRectangle(myPen, CInt(xx - mm_to_pt(CSng(0.5 * nPunktGroesse))), CInt(yy - mm_to_pt(CSng(0.5 * nPunktGroesse))), CInt(mm_to_pt(nPunktGroesse)), mm_to_pt(nPunktGroesse))
                        Case 4
                            g.FillEllipse(New SolidBrush(ColorTranslator.FromOle(nPunktFarbe)), CInt(xx - mm_to_pt(CSng(0.5 * nPunktGroesse))), CInt(yy - mm_to_pt(CSng(0.5 * nPunktGroesse))), CInt(mm_to_pt(nPunktGroesse)), mm_to_pt(nPunktGroesse))

                        Case 5
                            g.DrawEllipse(myPen, CInt(xx - mm_to_pt(CSng(0.5 * nPunktGroesse))), CInt(yy - mm_to_pt(CSng(0.5 * nPunktGroesse))), CInt(mm_to_pt(nPunktGroesse)), CInt(mm_to_pt(nPunktGroesse)))
                            g.DrawLine(myPen, CInt(xx + mm_to_pt(CSng(0.355 * nPunktGroesse))), CInt(yy + mm_to_pt(CSng(0.355 * nPunktGroesse))), CInt(xx - mm_to_pt(CSng(0.355 * nPunktGroesse))), CInt(yy - mm_to_pt(CSng(0.355 * nPunktGroesse))))
                            g.DrawLine(myPen, CInt(xx + mm_to_pt(CSng(0.355 * nPunktGroesse))), CInt(yy - mm_to_pt(CSng(0.355 * nPunktGroesse))), CInt(xx - mm_to_pt(CSng(0.355 * nPunktGroesse))), CInt(yy + mm_to_pt(CSng(0.355 * nPunktGroesse))))

                    End Select

                    ' vorherGueltig is not cleared for points outside the window. With lines on,
                    ' the next visible point is joined to the last visible one across the gap.
                    If vorherGueltig And ChbLinie.Checked = True Then
                        g.DrawLine(myPen, CInt(xVorher), CInt(yVorher), CInt(xx), CInt(yy))
                    End If

                    ' Pixel position saved for the next connecting line.
                    xVorher = xx
                    yVorher = yy
                    vorherGueltig = True

                End If

            Next
        End If

        ' Tabellenwerte
        For k = 0 To xWertetabelle.Items.Count - 1
            ' The table lists are parallel: row k of xWertetabelle, yWertetabelle, ListPunktArt,
            ' ListPunktfarbe, ListPunktBreite and ListPunktGroesse describe one point.
            xwert = Interpreter.fWert(normstr(CStr(xWertetabelle.Items(k))), 0, 0, 0)
            ywert = Interpreter.fWert(normstr(CStr(yWertetabelle.Items(k))), 0, 0, 0)

            ' Table points may lie up to one unit beyond the window in each direction.
            If xwert >= xmin - xEinheit And xwert <= xmax + xEinheit And ywert >= ymin - yEinheit And ywert <= ymax + yEinheit Then
                xx = cm_to_pt(xwert / xEinheit) - xlinks + mm_to_pt(5)
                yy = yoben - cm_to_pt(ywert / yEinheit) + mm_to_pt(5)

                ' Shape, colour and width come from row k, with the same shape codes as the
                ' sequence markers.
                TabPunktart = CByte(ListPunktArt.Items(k))
                myPen.Color = ColorTranslator.FromOle(CInt(ListPunktfarbe.Items(k)))
                myPen.DashStyle = Drawing2D.DashStyle.Solid
                myPen.Width = CSng(ListPunktBreite.Items(k))

                Select Case TabPunktart
                    Case 1
                        g.DrawLine(myPen, CInt(xx + mm_to_pt(CSng(ListPunktGroesse.Items(k)))), CInt(yy + mm_to_pt(CSng(ListPunktGroesse.Items(k)))), CInt(xx - mm_to_pt(CSng(ListPunktGroesse.Items(k)))), CInt(yy - mm_to_pt(CSng(ListPunktGroesse.Items(k)))))
                        g.DrawLine(myPen, CInt(xx + mm_to_pt(CSng(ListPunktGroesse.Items(k)))), CInt(yy - mm_to_pt(CSng(ListPunktGroesse.Items(k)))), CInt(xx - mm_to_pt(CSng(ListPunktGroesse.Items(k)))), CInt(yy + mm_to_pt(CSng(ListPunktGroesse.Items(k)))))

                    Case 2
                        g.DrawEllipse(myPen, CInt(xx - mm_to_pt(CSng(0.5 * ListPunktGroesse.Items(k)))), CInt(yy - mm_to_pt(CSng(0.5 * ListPunktGroesse.Items(k)))), CInt(mm_to_pt(CSng(ListPunktGroesse.Items(k)))), CInt(mm_to_pt(CSng(ListPunktGroesse.Items(k)))))
                    Case 3
                        g.DrawRectangle(myPen, CInt(xx - mm_to_pt(CSng(0.5 * ListPunktGroesse.Items(k)))), CInt(yy - mm_to_pt(CSng(0.5 * ListPunktGroesse.Items(k)))), CInt(mm_to_pt(CSng(ListPunktGroesse.Items(k)))), CInt(mm_to_pt(CSng(ListPunktGroesse.Items(k)))))
                    Case 4
                        g.FillEllipse(New SolidBrush(ColorTranslator.FromOle(CInt(ListPunktfarbe.Items(k)))), CInt(xx - mm_to_pt(CSng(0.5 * ListPunktGroesse.Items(k)))), CInt(yy - mm_to_pt(CSng(0.5 * ListPunktGroesse.Items(k)))), CInt(mm_to_pt(CSng(ListPunktGroesse.Items(k)))), mm_to_pt(CSng(ListPunktGroesse.Items(k))))
                    Case 5
                        g.DrawEllipse(myPen, CInt(xx - mm_to_pt(CSng(0.5 * ListPunktGroesse.Items(k)))), CInt(yy - mm_to_pt(CSng(0.5 * ListPunktGroesse.Items(k)))), CInt(mm_to_pt(CSng(ListPunktGroesse.Items(k)))), CInt(mm_to_pt(CSng(ListPunktGroesse.Items(k)))))
                        g.DrawLine(myPen, CInt(xx + mm_to_pt(CSng(0.355 * ListPunktGroesse.Items(k)))), CInt(yy + mm_to_pt(CSng(0.355 * ListPunktGroesse.Items(k)))), CInt(xx - mm_to_pt(CSng(0.355 * ListPunktGroesse.Items(k)))), CInt(yy - mm_to_pt(CSng(0.355 * ListPunktGroesse.Items(k)))))
                        g.DrawLine(myPen, CInt(xx + mm_to_pt(CSng(0.355 * ListPunktGroesse.Items(k)))), CInt(yy - mm_to_pt(CSng(0.355 * ListPunktGroesse.Items(k)))), CInt(xx - mm_to_pt(CSng(0.355 * ListPunktGroesse.Items(k)))), CInt(yy + mm_to_pt(CSng(0.355 * ListPunktGroesse.Items(k)))))

                End Select
            End If

        Next

        ' Funktion Sigma und Mittelwert Zeichnen--------------------------------------------------------------------------
        ' With p 0 or 1, or n 0, sigma is 0 and the density has no finite height, so no dots.
        If ChkHW.Checked And AnzN * TreffP * (1 - TreffP) > 0 Then

            ' sigma is the square root of n·p·(1 - p) and the mean is n·p. For n = 100 and p =
            ' 0.5, that gives sigma = 5 and mean = 50.
            sigma = CSng(Math.Sqrt(AnzN * TreffP * (1 - TreffP)))
            Mittelwert = AnzN * TreffP

            ' Werte berechnen
            xx = cm_to_pt(Mittelwert / xEinheit) - xlinks + mm_to_pt(5)
            ' The dot height is a constant divided by sigma and by the unit. With sigma 5 and unit
            ' 1, that is 0.39894 / 5, about 0.0798 units above the axis.
            yy = yoben - cm_to_pt(CSng(0.39894 / sigma / yEinheit)) + mm_to_pt(5)

            myPen.Color = Drawing.Color.Black
            myPen.DashStyle = Drawing2D.DashStyle.Solid
            myPen.Width = 1

            g.FillEllipse(New SolidBrush(Drawing.Color.Black), CInt(xx - mm_to_pt(1)), CInt(yy - mm_to_pt(1)), CInt(mm_to_pt(2)), CInt(mm_to_pt(2)))

            ' Werte berechnen
            xx = cm_to_pt((Mittelwert + sigma) / xEinheit) - xlinks + mm_to_pt(5)
            ' One height serves both side dots, at mean + sigma and mean - sigma, so they are
            ' symmetric about the centre dot.
            yy = yoben - cm_to_pt(CSng(0.24197 / sigma / yEinheit)) + mm_to_pt(5)

            g.FillEllipse(New SolidBrush(Drawing.Color.Black), CInt(xx - mm_to_pt(1)), CInt(yy - mm_to_pt(1)), CInt(mm_to_pt(2)), mm_to_pt(2))

            ' Werte berechnen
            xx = cm_to_pt((Mittelwert - sigma) / xEinheit) - xlinks + mm_to_pt(5)

            g.FillEllipse(New SolidBrush(Drawing.Color.Black), CInt(xx - mm_to_pt(1)), CInt(yy - mm_to_pt(1)), CInt(mm_to_pt(2)), mm_to_pt(2))

        End If

        'Binomialverteilung--------------------------------------------

        If ChkBnk.Checked Then

            ' The bars cover the mean ± 3.5 sigma, rounded, cut to 0..AnzN and to
            ' Int(xmin)..Int(xmax). For n = 20 and p = 0.5, sigma ≈ 2.236 gives 2 to 18.
            sigma = CSng(Math.Sqrt(AnzN * TreffP * (1 - TreffP)))
            Mittelwert = AnzN * TreffP

            bis = CSng(Math.Round(Mittelwert + 3.5 * sigma))
            von = CSng(Math.Round(Mittelwert - 3.5 * sigma))
            If bis > AnzN Then bis = AnzN
            If von < 0 Then von = 0
            If von < xmin Then von = Int(xmin)
            If bis > xmax Then bis = Int(xmax)

            ' Each bar is one unit wide, centred on k, with its top at the probability. Its height
            ' cm_to_pt(ywert / yEinheit) brings it down to the y = 0 line.
            For xwert = von To bis
                ywert = Interpreter.DBinomial(CInt(xwert), AnzN, TreffP)
                xx = cm_to_pt(xwert / xEinheit) - xlinks + mm_to_pt(5)
                yy = yoben - cm_to_pt(ywert / yEinheit) + mm_to_pt(5)

                ' Colour 1 is used up to wk1, colour 2 above wk1 and below wk2, and colour 3 from
                ' wk2 on. With wk1 = 5 and wk2 = 10: 5 uses 1, 6 to 9 use 2, and 10 upward use 3.
                wfuellfarbe = w1fuellfarbe1
                If xwert > wk1 Then wfuellfarbe = w2fuellfarbe2
                If xwert >= wk2 Then wfuellfarbe = w3fuellfarbe3

                ' Alpha is 255 - 255 × transparency / 100, so 40 gives 153 and 100 gives a fully
                ' transparent fill.
                g.FillRectangle(New SolidBrush(Drawing.Color.FromArgb(CInt(255 - 255 * spnwTransparenz.Value / 100), FarbConverter.ColorRed(wfuellfarbe), FarbConverter.ColorGreen(wfuellfarbe), FarbConverter.ColorBlue(wfuellfarbe))), CInt(xx - cm_to_pt(0.5 / xEinheit)), CInt(yy), CInt(cm_to_pt(1 / xEinheit)), CInt(cm_to_pt(ywert / yEinheit)))
                ' The border uses wRandfarbe, wLinienart and wLinienbreite, shared by both charts
                ' of the first distribution.
                myPen.Color = ColorTranslator.FromOle(wRandfarbe)
                myPen.DashStyle = CType(ConvertDrawStyle(CByte(wLinienart)) - 1, Drawing2D.DashStyle)
                myPen.Width = wLinienbreite

                g.DrawRectangle(myPen, CInt(xx - cm_to_pt(0.5 / xEinheit)), CInt(yy), CInt(cm_to_pt(1 / xEinheit)), CInt(cm_to_pt(ywert / yEinheit)))

            Next
        End If

        'Cumulativeverteilung-------------------------------------------------------

        If ChkCnk.Checked Then

            ' Same range, colours and border as the bar chart above, with CBinomial giving the bar
            ' heights.
            sigma = CSng(Math.Sqrt(AnzN * TreffP * (1 - TreffP)))
            Mittelwert = AnzN * TreffP

            bis = CSng(Math.Round(Mittelwert + 3.5 * sigma))
            von = CSng(Math.Round(Mittelwert - 3.5 * sigma))
            If bis > AnzN Then bis = AnzN
            If von < 0 Then von = 0
            If von < xmin Then von = Int(xmin)
            If bis > xmax Then bis = Int(xmax)

            For xwert = von To bis
                ywert = Interpreter.CBinomial(CInt(xwert), AnzN, TreffP)
                xx = cm_to_pt(xwert / xEinheit) - xlinks + mm_to_pt(5)
                yy = yoben - cm_to_pt(ywert / yEinheit) + mm_to_pt(5)

                wfuellfarbe = w1fuellfarbe1
                If xwert > wk1 Then wfuellfarbe = w2fuellfarbe2
                If xwert >= wk2 Then wfuellfarbe = w3fuellfarbe3

                g.FillRectangle(New SolidBrush(Drawing.Color.FromArgb(CInt(255 - 255 * spnwTransparenz.Value / 100), FarbConverter.ColorRed(wfuellfarbe), FarbConverter.ColorGreen(wfuellfarbe), FarbConverter.ColorBlue(wfuellfarbe))), CInt(xx - cm_to_pt(0.5 / xEinheit)), CInt(yy), CInt(cm_to_pt(1 / xEinheit)), CInt(cm_to_pt(ywert / yEinheit)))
                myPen.Color = ColorTranslator.FromOle(wRandfarbe)
                myPen.DashStyle = CType(ConvertDrawStyle(CByte(wLinienart)) - 1, Drawing2D.DashStyle)
                myPen.Width = wLinienbreite

                g.DrawRectangle(myPen, CInt(xx - cm_to_pt(0.5 / xEinheit)), CInt(yy), CInt(cm_to_pt(1 / xEinheit)), CInt(cm_to_pt(ywert / yEinheit)))

            Next

        End If

        'Binomialverteilung-2--------------------------------------------

        If ChkBnk2.Checked Then

            ' This distribution uses colours 4–6, the thresholds wk3 and wk4 and its own
            ' transparency and border.
            sigma2 = CSng(Math.Sqrt(AnzN2 * TreffP2 * (1 - TreffP2)))
            ' Mean and sigma go to their own fields, so the first distribution's values stay
            ' untouched.
            Mittelwert2 = AnzN2 * TreffP2

            bis = CSng(Math.Round(Mittelwert2 + 3.5 * sigma2))
            von = CSng(Math.Round(Mittelwert2 - 3.5 * sigma2))
            If bis > AnzN2 Then bis = AnzN2
            If von < 0 Then von = 0
            If von < xmin Then von = Int(xmin)
            If bis > xmax Then bis = Int(xmax)

            For xwert = von To bis
                ywert = Interpreter.DBinomial(CInt(xwert), AnzN2, TreffP2)
                xx = cm_to_pt(xwert / xEinheit) - xlinks + mm_to_pt(5)
                yy = yoben - cm_to_pt(ywert / yEinheit) + mm_to_pt(5)

                wfuellfarbe = w4fuellfarbe4
                If xwert > wk3 Then wfuellfarbe = w5fuellfarbe5
                If xwert >= wk4 Then wfuellfarbe = w6fuellfarbe6

                g.FillRectangle(New SolidBrush(Drawing.Color.FromArgb(CInt(255 - 255 * spnwTransparenz2.Value / 100), FarbConverter.ColorRed(wfuellfarbe), FarbConverter.ColorGreen(wfuellfarbe), FarbConverter.ColorBlue(wfuellfarbe))), CInt(xx - cm_to_pt(0.5 / xEinheit)), CInt(yy), CInt(cm_to_pt(1 / xEinheit)), CInt(cm_to_pt(ywert / yEinheit)))
                myPen.Color = ColorTranslator.FromOle(wRandfarbe2)
                myPen.DashStyle = CType(ConvertDrawStyle(CByte(wLinienart2)) - 1, Drawing2D.DashStyle)
                myPen.Width = wLinienbreite2

                g.DrawRectangle(myPen, CInt(xx - cm_to_pt(0.5 / xEinheit)), CInt(yy), CInt(cm_to_pt(1 / xEinheit)), CInt(cm_to_pt(ywert / yEinheit)))
            Next
        End If

        'Cumulativeverteilung-2-----------------------------------------------------------

        If ChkCnk2.Checked Then

            ' Same range and colour rules as the second bar chart, with CBinomial heights.
            sigma2 = CSng(Math.Sqrt(AnzN2 * TreffP2 * (1 - TreffP2)))
            Mittelwert2 = AnzN2 * TreffP2

            bis = CSng(Math.Round(Mittelwert2 + 3.5 * sigma2))
            von = CSng(Math.Round(Mittelwert2 - 3.5 * sigma2))
            If bis > AnzN2 Then bis = AnzN2
            If von < 0 Then von = 0
            If von < xmin Then von = Int(xmin)
            If bis > xmax Then bis = Int(xmax)

            For xwert = von To bis
                ywert = Interpreter.CBinomial(CInt(xwert), AnzN2, TreffP2)

                xx = cm_to_pt(xwert / xEinheit) - xlinks + mm_to_pt(5)
                yy = yoben - cm_to_pt(ywert / yEinheit) + mm_to_pt(5)

                wfuellfarbe = w4fuellfarbe4
                If xwert > wk3 Then wfuellfarbe = w5fuellfarbe5
                If xwert >= wk4 Then wfuellfarbe = w6fuellfarbe6

                g.FillRectangle(New SolidBrush(Drawing.Color.FromArgb(CInt(255 - 255 * spnwTransparenz2.Value / 100), FarbConverter.ColorRed(wfuellfarbe), FarbConverter.ColorGreen(wfuellfarbe), FarbConverter.ColorBlue(wfuellfarbe))), CInt(xx - cm_to_pt(0.5 / xEinheit)), CInt(yy), CInt(cm_to_pt(1 / xEinheit)), CInt(cm_to_pt(ywert / yEinheit)))
                myPen.Color = ColorTranslator.FromOle(wRandfarbe2)
                myPen.DashStyle = CType(ConvertDrawStyle(CByte(wLinienart2)) - 1, Drawing2D.DashStyle)
                myPen.Width = wLinienbreite2

                g.DrawRectangle(myPen, CInt(xx - cm_to_pt(0.5 / xEinheit)), CInt(yy), CInt(cm_to_pt(1 / xEinheit)), CInt(cm_to_pt(ywert / yEinheit)))

            Next

        End If

        ' Achsen beschriften
        If chkAchsen.Checked = False Then
            'X-Beschriftung
            ywert = yoben + mm_to_pt(7)
            ' Same bottom-edge rule as the axis when ymin > 0, moved down by mm_to_pt(1).
            If ymin > 0 Then ywert = cm_to_pt(Int(2 * pt_to_cm(yoben - yunten)) / 2) + mm_to_pt(1)

            If chkxA.Checked = True Then
                ' The x title is placed near the right end of the axis, mm_to_pt(4) above the
                ' label row.
                TextAusgabeVorschau(txtxBeschriftung.Text, xrechts - xlinks + mm_to_pt(9), ywert - mm_to_pt(4), 9, frei)
            End If

            'Y-Beschriftung
            xwert = -xlinks + mm_to_pt(7)
            ' The y title follows the y axis's x position, moved right by mm_to_pt(7).
            If xmin > 0 Then xwert = cm_to_pt(Int(xmin / xEinheit)) - xlinks + mm_to_pt(7)

            If chkyA.Checked = True Then
                ' The y title is placed at the very top of the drawing.
                TextAusgabeVorschau(txtyBeschriftung.Text, xwert, 1.0!, 1, frei)
            End If

        End If

        ' StretchImage scales BitMap to the box size when it is assigned below.
        PictureBox5.SizeMode = PictureBoxSizeMode.StretchImage
        PictureBox5.Image = BitMap

    End Sub

End Class
