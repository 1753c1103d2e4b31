' Draws a complete coordinate plot into the active Word document as shapes, placed at the page
' position of the current selection, and takes every range, formula, colour and switch from the
' form's controls. zeichnen evaluates each entry through Interpreter.fWert, turns values into
' paper centimetres by dividing by xEinheit and yEinheit, and then into points around the frame
' origin P0x0, P0y1. It adds the grid, ticks, labels and arrows first. Then come the clipped graph
' polylines, the x(t), y(t) curve, sequence and table points, binomial bars and axis names.
' ShapesStart marks where each group starts for gruppiereObjekte, and screen updating stays off
' until the Finally block.
Option Explicit On
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Core
Imports System.Math

Partial Public Class TurboPlot
    Inherits System.Windows.Forms.UserControl

#Region "Zeichnenprogramm"
    Private Sub zeichnen()
        ' Fx is used from index 1. Entries 1 to 5 are graphs sampled over x, 6 and 7 give x
        ' positions of vertical lines, 8 and 9 are the x(t) and y(t) formulas, and 10 is the term
        ' drawn at the indices nvon to nbis.
        Dim Fx(10) As String
        ' Several of these change unit within the method. yy, xx and yy1 hold cm values while
        ' curves are sampled, and point positions, widths or lengths in the frame and label
        ' sections, so read each use against its last assignment.
        Dim xmin, xmax, ymin, ymax, yy, xVorher, yVorher, xx, yy0, dstrich, yWert, tWert As Single
        Dim i As Integer
        Dim X0, Y0 As Single
        Dim vorherGueltig, Randpunkt As Boolean
        Dim M, n As Single
        Dim StrichText As String
        Dim TF As Boolean
        Dim Tausch As Short
        ' Fkt is the running value of most loops: the x sample of a graph, x(t) of the parametric
        ' curve, the sequence index, a table x value and the bar index k.
        Dim Fkt, yy1, yy2, xx1, Px1, Px2, dP, FktVorher As Single
        Dim PSchritte As Integer
        Dim x1, y1 As Single
        ' Only the seven entries that share the Fx indices 1 to 7 can be switched off here; the
        ' x(t), y(t) curve and the points have no check box in this array.
        Dim Fcheck(7) As Boolean
        Dim Farbindex As Byte
        Dim Parameterwert As Single
        ' P0x0 and P0x1 are the left and right frame edges, P0y0 and P0y1 the lower and upper
        ' ones, in points from the value origin. A value pair lands at cm_to_pt(x / xEinheit) -
        ' P0x0 + 5 mm + ow across and at P0y1 - cm_to_pt(y / yEinheit) + 5 mm + oh down, so larger
        ' y values sit higher on the page. Example: xmin = -5 and xEinheit = 1 give P0x0 at -5.5
        ' cm, and x = 0 lands 6 cm right of ow.
        Dim P0x0, P0x1, P0y0, P0y1 As Single
        ' Value units per centimetre of paper: a value v lies v / xEinheit cm from the origin.
        ' Example: xEinheit = 0.5 puts x = 3 at 6 cm.
        Dim xEinheit, yEinheit As Single
        ' Clip band of the curves in cm, half a centimetre beyond ymin and ymax like the frame.
        Dim yminGrenze, ymaxGrenze As Single
        Dim Fkt1, Fkt2 As Single
        Dim ststrich, strich2, xstrich, ystrich As Single
        Dim iTeilung, AnzahlSchritte As Integer
        Dim numval, anzl, iparameter, rq As Integer
        ' Werte collects the page points of the current curve run, with column 0 across and column
        ' 1 down. Wertezeichnen receives an exact copy of one finished run for AddPolyline.
        Dim Werte(,) As Single
        Dim Wertezeichnen(,) As Single

        Dim ow, oh As Single
        ' ow and oh are the selection's position on the page in points. Every shape below adds
        ' them, so the top left corner of the grid sits at (ow, oh).
        ow = WdApp.Selection.Information(Word.WdInformation.wdHorizontalPositionRelativeToPage)
        oh = WdApp.Selection.Information(Word.WdInformation.wdVerticalPositionRelativeToPage)
        
        Fcheck(1) = ChkG1.Checked
        Fcheck(2) = ChkG2.Checked
        Fcheck(3) = ChkG3.Checked
        Fcheck(4) = ChkG4.Checked
        Fcheck(5) = ChkG5.Checked
        Fcheck(6) = ChkG6.Checked
        Fcheck(7) = ChkG7.Checked
        ' TF goes unchanged to every TextAusgabe call for tick labels and axis names; it is True
        ' when the transparency box is unchecked.
        TF = Not chktransparent.Checked

        Fx(1) = txtFkt1.Text
        Fx(2) = txtFkt2.Text
        Fx(3) = txtFkt3.Text
        Fx(4) = txtFkt4.Text
        Fx(5) = txtFkt5.Text
        Fx(6) = txtSenkr1.Text
        Fx(7) = txtSenkr2.Text
        Fx(8) = txtpfkt1.Text
        Fx(9) = txtpfkt2.Text
        Fx(10) = txtan.Text

        Call Registry_Schreiben()
        Interpreter.dx = dx

        ' The range boxes pass through normstr and Interpreter.fWert with zero for the remaining
        ' arguments, the same evaluator the curve formulas use, rather than through a plain number
        ' conversion.
        xmin = Interpreter.fWert(normstr(txtxMin.Text), 0, 0, 0)
        xmax = Interpreter.fWert(normstr(txtxMax.Text), 0, 0, 0)
        ymin = Interpreter.fWert(normstr(txtyMin.Text), 0, 0, 0)
        ymax = Interpreter.fWert(normstr(txtyMax.Text), 0, 0, 0)

        ' Px1 to Px2 in steps of dP is the t range of the x(t), y(t) curve; it also sets PSchritte
        ' when the point buffer is sized.
        Px1 = Interpreter.fWert(normstr(txtp1.Text), 0, 0, 0)
        Px2 = Interpreter.fWert(normstr(txtp2.Text), 0, 0, 0)
        dP = Interpreter.fWert(normstr(txtdp.Text), 0, 0, 0)
        ' Fix truncates toward zero, so 2.9 becomes 2 and -2.9 becomes -2. The pair is then
        ' ordered so n1 is not above n2. Tausch is a Short, so swapping values beyond the Short
        ' range throws an overflow.
        n1 = Fix(Interpreter.fWert(normstr(txtn1.Text), 0, 0, 0))
        n2 = Fix(Interpreter.fWert(normstr(txtn2.Text), 0, 0, 0))
        dn = Fix(Interpreter.fWert(normstr(txtdn.Text), 0, 0, 0))

        If n1 > n2 Then
            Tausch = n1
            n1 = n2
            n2 = Tausch
        End If

        ' A For loop with Step 0 never ends, so a zero step from a zero or empty box becomes 1
        ' before the t loops step by dP.
        If dn = 0 Then dn = 1
        If dP = 0 Then dP = 1


        ' nvon to nbis is the index range of the sequence points drawn from txtan. A negative
        ' start and an end below 1 both become 1 before the pair is ordered. Example: -3 and 0
        ' give 1 and 1, while a start of 0 is kept.
        nvon = Fix(Interpreter.fWert(normstr(txtnvon.Text), 0, 0, 0))
        nbis = Fix(Interpreter.fWert(normstr(txtnbis.Text), 0, 0, 0))
        If nvon < 0 Then nvon = 1
        If nbis < 1 Then nbis = 1
        If nvon > nbis Then
            Tausch = nbis
            nbis = nvon
            nvon = Tausch
        End If

        ' wk1 and wk2 split the bars of the first distribution into three fill colours: k up to
        ' wk1, k above wk1, and k from wk2 on. Negative values become 0 and 1, then the pair is
        ' ordered. Example: 7 and 3 give 3 and 7.
        wk1 = Fix(Interpreter.fWert(normstr(txtk1.Text), 0, 0, 0))
        wk2 = Fix(Interpreter.fWert(normstr(txtk2.Text), 0, 0, 0))
        If wk1 < 0 Then wk1 = 0
        If wk2 < 0 Then wk2 = 1
        If wk1 > wk2 Then
            Tausch = wk2
            wk2 = wk1
            wk1 = Tausch
        End If

        ' Same limits and ordering for the second distribution, whose bars use fill colours 4 to
        ' 6.
        wk3 = Fix(Interpreter.fWert(normstr(txtk3.Text), 0, 0, 0))
        wk4 = Fix(Interpreter.fWert(normstr(txtk4.Text), 0, 0, 0))
        If wk3 < 0 Then wk3 = 0
        If wk4 < 0 Then wk4 = 1
        If wk3 > wk4 Then
            Tausch = wk4
            wk4 = wk3
            wk3 = Tausch
        End If

        ' TreffP and AnzN are p and n of the first binomial distribution, TreffP2 and AnzN2 those
        ' of the second; both counts are truncated with Fix.
        TreffP = Interpreter.fWert(normstr(txtptreffer.Text), 0, 0, 0)
        AnzN = Fix(Interpreter.fWert(normstr(txtnStichprobe.Text), 0, 0, 0))
        TreffP2 = Interpreter.fWert(normstr(txtptreffer2.Text), 0, 0, 0)
        AnzN2 = Fix(Interpreter.fWert(normstr(txtnStichprobe2.Text), 0, 0, 0))

        ' RGB packs the button back colours into the colour values Word shapes take. Fill colours
        ' 1 to 3 belong to the first distribution's bars, 4 to 6 to the second.
        w1fuellfarbe1 = RGB(cmdfuellfarbe1.BackColor.R, cmdfuellfarbe1.BackColor.G, cmdfuellfarbe1.BackColor.B)
        w2fuellfarbe2 = RGB(cmdfuellfarbe2.BackColor.R, cmdfuellfarbe2.BackColor.G, cmdfuellfarbe2.BackColor.B)
        w3fuellfarbe3 = RGB(cmdfuellfarbe3.BackColor.R, cmdfuellfarbe3.BackColor.G, cmdfuellfarbe3.BackColor.B)
        w4fuellfarbe4 = RGB(cmdfuellfarbe4.BackColor.R, cmdfuellfarbe4.BackColor.G, cmdfuellfarbe4.BackColor.B)
        w5fuellfarbe5 = RGB(cmdfuellfarbe5.BackColor.R, cmdfuellfarbe5.BackColor.G, cmdfuellfarbe5.BackColor.B)
        w6fuellfarbe6 = RGB(cmdfuellfarbe6.BackColor.R, cmdfuellfarbe6.BackColor.G, cmdfuellfarbe6.BackColor.B)

        ' With autoscale on, skalieren derives both units from the ranges and writes them back
        ' into the unit boxes with three decimals, so the boxes show the scale in use.
        If chkautoscale.Checked = True Then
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


        ' The four constants are stored on the Interpreter before any curve formula is evaluated
        ' further down.
        Interpreter.KonstA = Interpreter.fWert(normstr(txtKonstA.Text), 0, 0, 0)
        Interpreter.KonstB = Interpreter.fWert(normstr(txtKonstB.Text), 0, 0, 0)
        Interpreter.KonstC = Interpreter.fWert(normstr(txtKonstC.Text), 0, 0, 0)
        Interpreter.KonstD = Interpreter.fWert(normstr(txtKonstD.Text), 0, 0, 0)

        ' Curve samples are dx / 10 cm of paper apart, which is dx / 10 * xEinheit in x units. Example:
        ' dx = 1 and xEinheit = 2 give 0.2 x units per step.
        dx = UpDowndx.Value                                     'Schrittfaktor füRandpunkt x-Werte
        'Position fester Punkt
        P0x0 = cm_to_pt(xmin / xEinheit - 0.5)
        ' The four frame edges are each range end in cm plus half a centimetre of margin,
        ' converted to points. Example: ymin = -3, ymax = 4 and yEinheit = 1 give P0y0 at -3.5 cm
        ' and P0y1 at 4.5 cm.
        P0x1 = cm_to_pt(xmax / xEinheit + 0.5)
        P0y0 = cm_to_pt(ymin / yEinheit - 0.5)
        P0y1 = cm_to_pt(ymax / yEinheit + 0.5)

        Call Registry_Schreiben()

        lblBreite.Font = cmdFont.Font
        ' Stays off while the shapes are added and is switched back on at the end of the method,
        ' also after an error.
        WdApp.Application.ScreenUpdating = False
        Try

        Dim ED As Word.Shapes
        ED = WdApp.ActiveDocument.Shapes
        ' ShapesStart is the index of the first shape the next group will add. ShapesStart0 keeps
        ' the first index of this whole call for the final grouping. After each gruppiereObjekte
        ' call the code formats ED.Range(ED.Count), the newest shape in the collection.
        ShapesStart = ED.Count + 1
        ShapesStart0 = ShapesStart

        '-------------------------------------Kästchenzeichnung
        If KaestchenStil <> 1 Then
            ' Grid: vertical lines every 5 mm across the frame width plus 10 mm, each running from
            ' the top down to the frame height plus 10 mm. The added point in the limit keeps the
            ' closing line at full width within the loop, even when the Single steps drift a
            ' little. Example: a frame 11 cm wide gives 12 cm and 25 lines.
            xx = 0
            yy = (P0y1 - P0y0) + mm_to_pt(10)
            xx1 = P0x1 - P0x0 + mm_to_pt(10) + 1
            dstrich = mm_to_pt(5)
            For ststrich = 0 To xx1 Step dstrich
                ED.AddLine(ststrich + ow, xx + oh, ststrich + ow, yy + oh)

            Next ststrich
            ProgressBar1.Value = 5

            xx = 0
            ' For the horizontal lines the roles swap: yy holds the full grid width and yy1 the
            ' height limit, and each line runs from x = 0 to that width at every 5 mm step down.
            yy = (P0x1 - P0x0) + mm_to_pt(10)
            yy1 = (P0y1 - P0y0) + mm_to_pt(10) + 1
            dstrich = mm_to_pt(5)
            For strich2 = 0 To yy1 Step dstrich
                ED.AddLine(xx + ow, strich2 + oh, yy + ow, strich2 + oh)

            Next strich2
            ProgressBar1.Value = 10

            ' The grid lines are grouped first so that one format block sets weight, colour and
            ' dash style for all of them.
            Call gruppiereObjekte(ShapesStart)

            With ED.Range(ED.Count)
                .Line.Weight = Gitterlinienbreite.Value
                .Line.BeginArrowheadStyle = MsoArrowheadStyle.msoArrowheadNone
                .Line.EndArrowheadStyle = MsoArrowheadStyle.msoArrowheadNone
                .Line.ForeColor.RGB = RGB(cmdKaestchenfarbe.BackColor.R, cmdKaestchenfarbe.BackColor.G, cmdKaestchenfarbe.BackColor.B)
                .Line.BackColor.RGB = RGB(255, 255, 255)
                .Line.DashStyle = ConvertDrawStyle1(KaestchenStil)
                .WrapFormat.Type = Word.WdWrapType.wdWrapNone
            End With
            ' Advanced past the grid group so that the tick group starts after it.
            ShapesStart = ED.Count + 1
        End If
        '*******************************************************************************************
        ProgressBar1.Value = 15
        ' Int floors, so 3.7 cm becomes 3.5 and -5.3 cm becomes -5.5. With P0x0 and P0y1 on half
        ' centimetres, ticks at whole-cm values fall on the 5 mm grid drawn from the page origin.
        ' P0x1 and P0y0 stay unsnapped, and the grid above already used the unsnapped values.
        P0x0 = cm_to_pt(Int(2 * pt_to_cm(P0x0)) / 2)        'P0 Koordinaten umrechnen in ganze oder halbe cm-Werte
        P0y1 = cm_to_pt(Int(2 * pt_to_cm(P0y1)) / 2)
        Marklaenge = MarkierungstrichLaenge.Value           'Länge Markierungsstriche x Achse in mm

        If Not (chkAchsen.Checked) Then
            ' The x axis sits at value 0, which is P0y1 + 5 mm down. When ymin is above zero, the
            ' axis drops to the frame height snapped to half a centimetre, near the position of
            ' ymin.
            yy = P0y1 + mm_to_pt(5)                             'y füRandpunkt die Position der Beschriftung1 x-Achse ohne Text
            If ymin > 0 Then yy = cm_to_pt(Int(2 * pt_to_cm(P0y1 - P0y0)) / 2)

            ' X1 and x1 are the same variable because Visual Basic names are case-insensitive; the
            ' same holds for Y1 and y1. Ticks run over whole-cm positions from Int(xmin /
            ' xEinheit) to Int(xmax / xEinheit).
            X1 = Int(xmin / xEinheit)
            yy1 = Int(xmax / xEinheit)
            For xstrich = X1 To yy1

                If xstrich = 0 Then GoTo nextxstrich
                ' A tick is kept when a checked box matches it: 1 for the value 1, 2 for even
                ' values, 5 for multiples of 5, or all. And binds tighter than Or here. Example:
                ' with only the 2 box checked over -5 to 5, the ticks kept are -4, -2, 2 and 4,
                ' since -4 Mod 2 is 0 while -3 Mod 2 is -1.
                If Not (Chksx1.Checked And xstrich = 1 Or Chksx2.Checked And (xstrich Mod 2) = 0 Or Chksx5.Checked And (xstrich Mod 5) = 0 Or Chksxall.Checked) Then GoTo nextxstrich

                ' Each tick stands k cm from the origin and reaches Marklaenge above and below the
                ' axis row.
                xx = cm_to_pt(xstrich) - P0x0 + mm_to_pt(5)
                ED.AddLine(xx + ow, yy + Marklaenge + oh, xx + ow, yy - Marklaenge + oh)   'senkrechte x-Striche zeichnen
                'kurze senkrechte Striche
nextxstrich:
            Next
            ProgressBar1.Value = 20

            ' The y axis and its ticks stand at the column of x = 0, which is 5 mm right of -P0x0.
            xx = -P0x0 + mm_to_pt(5)
            ' When xmin is above zero, the y axis moves to the whole-cm column Int(xmin / xEinheit)
            ' instead of x = 0.
            If xmin > 0 Then xx = cm_to_pt(Int(xmin / xEinheit)) - P0x0 + mm_to_pt(5)

            Y1 = Int(ymin / yEinheit)
            yy2 = Int(ymax / yEinheit)
            For ystrich = Y1 To yy2
                If ystrich = 0 Then GoTo nextystrich
                If Not (chksy1.Checked And ystrich = 1 Or Chksy2.Checked And (ystrich Mod 2) = 0 Or Chksy5.Checked And (ystrich Mod 5) = 0 Or Chksyall.Checked) Then GoTo nextystrich
                ' Page y grows downward, so the tick for value k sits k cm above P0y1 + 5 mm.
                yy = P0y1 - cm_to_pt(ystrich) + mm_to_pt(5)     'y-Wert der Achsenbeschriftung
                ED.AddLine(xx + ow - Marklaenge, yy + oh, xx + ow + Marklaenge, yy + oh)   'waagerechte y-Striche zeichnen
nextystrich:
            Next


            ' Grouping runs only when the loops added shapes; with every tick box unchecked there
            ' is nothing to group.
            If WdApp.ActiveDocument.Shapes.Count + 1 > ShapesStart Then
                Call gruppiereObjekte(ShapesStart)
                With ED.Range(ED.Count)
                    .Line.Weight = Achsenlinienbreite.Value
                    .Line.BeginArrowheadStyle = MsoArrowheadStyle.msoArrowheadNone
                    .Line.EndArrowheadStyle = MsoArrowheadStyle.msoArrowheadNone
                    .Line.ForeColor.RGB = RGB(cmdAchsenfarbe.BackColor.R, cmdAchsenfarbe.BackColor.G, cmdAchsenfarbe.BackColor.B)
                    .Line.BackColor.RGB = RGB(255, 255, 255)
                    .Line.DashStyle = MsoLineDashStyle.msoLineSolid
                    .WrapFormat.Type = Word.WdWrapType.wdWrapNone
                End With
            End If
        End If

        ProgressBar1.Value = 45
        'Teilstriche: Textausgabe Achsbeschriftung

        If Not (chkAchsen.Checked) Then
            ' The label row lies 5.5 mm plus one point below P0y1, just under the x axis. With
            ' xmin above zero, the first column, where the y axis stands, gets no label. With ymin
            ' above zero, the row follows the lowered axis.
            yy = P0y1 + mm_to_pt(5.5) + 1               'y füRandpunkt die Position der Beschriftung1 x-Achse ohne Text
            x1 = Int(xmin / xEinheit)
            If xmin > 0 Then x1 = x1 + 1
            If ymin > 0 Then yy = cm_to_pt(Int(2 * pt_to_cm(P0y1 - P0y0)) / 2) + mm_to_pt(0.5) + 1
            For xstrich = x1 To Round(xmax / xEinheit)
                If xstrich = 0 Then GoTo nxTA
                If Not (Chkx1.Checked And xstrich = 1 Or Chkx2.Checked And (xstrich Mod 2) = 0 Or Chkx5.Checked And (xstrich Mod 5) = 0 Or Chkxall.Checked) Then GoTo nxTA

                xx = cm_to_pt(xstrich) - P0x0 + mm_to_pt(5)
                ' Label precision follows the unit: xEinheit below 1, 0.1 and 0.01 gives one, two and
                ' three decimals. Example: xEinheit = 0.05 and tick 3 give "0.15".
                StrichText = Trim(xstrich * xEinheit)
                If xEinheit < 1 Then StrichText = Trim(Format(RundDbl(xstrich * xEinheit, 2), "0.0"))
                If xEinheit < 0.1 Then StrichText = Trim(Format(RundDbl(xstrich * xEinheit, 3), "0.00"))
                If xEinheit < 0.01 Then StrichText = Trim(Format(RundDbl(xstrich * xEinheit, 4), "0.000"))
                ' The label is placed through TextAusgabe at the tick column, and the number after
                ' the position is passed on unchanged.
                Call TextAusgabe(StrichText, xx + ow, yy + oh, 2, TF)
nxTA:
            Next xstrich

            ProgressBar1.Value = 70
            y1 = Int(ymin / yEinheit)
            ' In the y label loop the roles swap: yy holds the column 4 mm right of the y axis and
            ' xx the height of each label, so TextAusgabe receives yy + ow and xx + oh.
            yy = -P0x0 + mm_to_pt(4)

            If xmin > 0 Then yy = cm_to_pt(Int(xmin / xEinheit)) - P0x0 + mm_to_pt(4)
            If ymin > 0 Then y1 = y1 + 1
            For ystrich = y1 To Round(ymax / yEinheit)
                If ystrich = 0 Then GoTo nxTB
                If Not (Chky1.Checked And ystrich = 1 Or Chky2.Checked And (ystrich Mod 2) = 0 Or Chky5.Checked And (ystrich Mod 5) = 0 Or Chkyall.Checked) Then GoTo nxTB

                xx = P0y1 - cm_to_pt(ystrich) + mm_to_pt(5)
                StrichText = Trim(ystrich * yEinheit)
                If yEinheit < 1 Then StrichText = Trim(Format(RundDbl(ystrich * yEinheit, 2), "0.0"))
                If yEinheit < 0.1 Then StrichText = Trim(Format(RundDbl(ystrich * yEinheit, 3), "0.00"))
                If yEinheit < 0.01 Then StrichText = Trim(Format(RundDbl(ystrich * yEinheit, 4), "0.000"))
                Call TextAusgabe(Trim(StrichText), yy + ow, xx + oh, 6, TF)

nxTB:
            Next ystrich
            ' ShapesStart has not moved since the tick grouping, so this call starts at the same
            ' index as that one.
            Call gruppiereObjekte(ShapesStart)
        End If
        '*******************************************************************************************


        '---------------------Pfeilzeichnung
        If chkAchsen.Checked = False Then
            ' The arrows get a fresh group start so that their format is set apart from ticks and
            ' labels.
            ShapesStart = WdApp.ActiveDocument.Shapes.Count + 1

            'senkrechter Pfeil
            xx = 0
            yy = (P0y1 - P0y0) + mm_to_pt(10)
            xx1 = mm_to_pt(5) - P0x0
            If xmin > 0 Then xx1 = cm_to_pt(Int(xmin / xEinheit)) - P0x0 + mm_to_pt(5)
            ' Both axis lines are drawn toward their tip, so the end arrowhead set below appears
            ' at the top of this one. It runs from 5 mm above the grid bottom up to 2 mm below the
            ' grid top.
            ED.AddLine(xx1 + ow, yy - mm_to_pt(5) + oh, xx1 + ow, xx + mm_to_pt(2) + oh)

            'waagerechter Pfeil
            xx = 0
            yy = P0x1 - P0x0 + mm_to_pt(10)
            yy1 = P0y1 + mm_to_pt(5)
            If ymin > 0 Then yy1 = cm_to_pt(Int(2 * pt_to_cm(P0y1 - P0y0)) / 2)
            ' The horizontal axis runs from 5 mm to 2 mm short of the grid's right edge at the
            ' height of the x axis, with its end on the right.
            ED.AddLine(xx + mm_to_pt(5) + ow, yy1 + oh, yy - mm_to_pt(2) + ow, yy1 + oh)

            Call gruppiereObjekte(ShapesStart)
            ' Styles the newest shape, the arrow group, with the arrowhead Pfeilart at the line
            ' ends and the axis weight and colour.
            With WdApp.ActiveDocument.Shapes.Range(ED.Count).Line

                .BeginArrowheadStyle = MsoArrowheadStyle.msoArrowheadNone
                .EndArrowheadLength = MsoArrowheadLength.msoArrowheadLengthMedium
                .EndArrowheadWidth = MsoArrowheadWidth.msoArrowheadWidthMedium
                .EndArrowheadStyle = Pfeilart
                .Weight = Achsenlinienbreite.Value
                .ForeColor.RGB = RGB(cmdAchsenfarbe.BackColor.R, cmdAchsenfarbe.BackColor.G, cmdAchsenfarbe.BackColor.B)
                .BackColor.RGB = RGB(255, 255, 255)
                .DashStyle = MsoLineDashStyle.msoLineSolid
                ED.Range(ED.Count).WrapFormat.Type = Word.WdWrapType.wdWrapNone
            End With
        End If
        '*******************************************************************************************

        ProgressBar1.Value = 80
        'Berechnung von iTeilung #######################################################################################################################################
        iTeilung = 0

        ' Dry run of the curve loop below, used only to count its samples. Example: xmin = -5,
        ' xmax = 5, xEinheit = 1 and dx = 1 give step 0.1 over -5.5 to 5.5, about 111 samples.
        For Fkt = xmin - 0.5 * xEinheit To xmax + 0.5 * xEinheit Step dx / 10 * xEinheit
            iTeilung = iTeilung + 1
        Next Fkt
        AnzahlSchritte = iTeilung

        iTeilung = 0

        ' PSchritte counts the t values from Px1 to Px2 the same way the loop above counted graph
        ' samples.
        For Fkt = Px1 To Px2 Step dP
            iTeilung = iTeilung + 1
        Next Fkt
        PSchritte = iTeilung            'Position des parametrisierten Punktes

        '#######################################################################################################
        If AnzahlSchritte > PSchritte Then iTeilung = AnzahlSchritte

        ReDim Werte(iTeilung + 200, 1)
        ' '-----------------------------------------------------------------------------------------------------
        If Trim(Fx(1) & Fx(2) & Fx(3) & Fx(4) & Fx(5) & Fx(6) & Fx(7)) <> "" Then
            ShapesStart = ED.Count + 1

            ' Band limits are in cm, half a centimetre past the y range. Example: ymin = -3, ymax
            ' = 3 and yEinheit = 1 give -3.5 and 3.5.
            yminGrenze = ymin / yEinheit - 0.5
            ymaxGrenze = ymax / yEinheit + 0.5

            For i = 1 To 7
                Interpreter.tflag = False

                ProgressBar1.Value = 80 + i * 2
                Interpreter.nflag = False
                ' This trial evaluation runs before the blank and check box test and sets
                ' Interpreter.tflag. With tflag False a single parameter value is used. Otherwise
                ' Parameterkontrolle runs, and AnzahlParameterWerte and ParameterListe are read as
                ' they stand after it.
                Fkt = Interpreter.fWert(Fx(i), Fkt, 1, 1)
                If (Trim(Fx(i)) = "") Or Fcheck(i) = False Then GoTo NextFunktion
                If Interpreter.tflag = False Then
                    AnzahlParameterWerte = 1
                Else
                    Parameterkontrolle()
                End If
                ' anzl is the last parameter index and numval the current one. Both go to
                ' FarbConverter.selectionColor together with the colour settings of curve i.
                anzl = AnzahlParameterWerte - 1

                numval = 0
                For iparameter = 0 To AnzahlParameterWerte - 1
                    Parameterwert = ParameterListe(iparameter)
                    numval = iparameter

                    ' Indices 1 to 5 are sampled over x; 6 and 7 take the Else branch and become
                    ' vertical lines.
                    If i < 6 Then                                         'Funktion oder Senkrechte
                        vorherGueltig = False
                        ' -1 marks an empty run, so the first stored point lands at row 0. A run
                        ' is drawn only once iTeilung reaches 1, that is, with two or more points.
                        iTeilung = -1

                        ' Sampling runs half a unit beyond each end of the x range, matching the
                        ' frame margin.
                        For Fkt = xmin - 0.5 * xEinheit To xmax + 0.5 * xEinheit Step dx / 10 * xEinheit     ' Einstellung x-Achse und Infostring
                            Randpunkt = False
                            Interpreter.Fehler = ""
                            Interpreter.IntervallFlag = False
                            ' fvonx gives y for x = Fkt and the current parameter. Dividing by
                            ' yEinheit turns it into cm, and it is then clamped to the fields
                            ' yminZahl and ymaxZahl.
                            yy = fvonx(Fx(i), Fkt, Parameterwert) / yEinheit
                            If yy > ymaxZahl Then yy = ymaxZahl
                            If yy < yminZahl Then yy = yminZahl

                            ' An Interpreter error, or a 0 together with IntervallFlag, counts as
                            ' undefined. vorherGueltig is cleared, and the jump to verzweigen
                            ' takes the Else branch there, which closes and draws the current run.
                            If Interpreter.Fehler <> "" Or (yy = 0 And Interpreter.IntervallFlag) Then
                                yy = 0          'Außerhalb des Definitionsbereichs
                                vorherGueltig = False
                                GoTo verzweigen
                            End If

                            ' Slope and intercept of the chord from the previous sample. yy is
                            ' already in cm (divided by yEinheit) while Fkt stays in x units, so (bound
                            ' - n) / M is the x value where the chord meets a clip bound, and the
                            ' extra / xEinheit turns that into cm. Example: yy0 = 4, yy = 6, step 0.1
                            ' and bound 5.5 give M = 20 and a crossing 0.075 x units after the
                            ' previous sample.
                            M = (yy - yy0) / (dx / 10 * xEinheit)
                            n = yy - M * Fkt
                            ' Entry into the band: the previous valid sample lay above or below it
                            ' and this one lies inside, so the point where the chord meets that
                            ' bound is stored first. Example: yy0 = 6, yy = 5 and bound 5.5 add a
                            ' point on the upper edge before the sample.
                            If vorherGueltig = True Then
                                If (yminGrenze < yy And yy < ymaxGrenze) And (yy0 > ymaxGrenze) Then
                                    X0 = cm_to_pt((ymaxGrenze - n) / M / xEinheit) - P0x0 + mm_to_pt(5)
                                    Y0 = P0y1 - cm_to_pt(ymaxGrenze) + mm_to_pt(5)
                                    iTeilung = iTeilung + 1
                                    Werte(iTeilung, 0) = X0 + ow
                                    Werte(iTeilung, 1) = Y0 + oh
                                End If

                                If (yminGrenze < yy And yy < ymaxGrenze) And (yy0 < yminGrenze) Then
                                    X0 = cm_to_pt((yminGrenze - n) / M / xEinheit) - P0x0 + mm_to_pt(5)
                                    Y0 = P0y1 - cm_to_pt(yminGrenze) + mm_to_pt(5)
                                    iTeilung = iTeilung + 1
                                    Werte(iTeilung, 0) = X0 + ow
                                    Werte(iTeilung, 1) = Y0 + oh
                                End If
                            End If

                            ' Default page position of the sample; it is replaced below when the
                            ' curve leaves the band at this step.
                            X0 = cm_to_pt(Fkt / xEinheit) - P0x0 + mm_to_pt(5)
                            Y0 = P0y1 - cm_to_pt(yy) + mm_to_pt(5)
                            ' The curve leaves the band here. The current point is replaced by the
                            ' exit point on the bound, and Randpunkt forces it to be stored although yy
                            ' itself is outside.
                            If (yminGrenze < yy0 And yy0 < ymaxGrenze) And (yy > ymaxGrenze) Then
                                X0 = cm_to_pt((ymaxGrenze - n) / M / xEinheit) - P0x0 + mm_to_pt(5)
                                Y0 = P0y1 - cm_to_pt(ymaxGrenze) + mm_to_pt(5)
                                Randpunkt = True
                            End If

                            If (yminGrenze < yy0 And yy0 < ymaxGrenze) And (yy < yminGrenze) Then
                                X0 = cm_to_pt((yminGrenze - n) / M / xEinheit) - P0x0 + mm_to_pt(5)
                                Y0 = P0y1 - cm_to_pt(yminGrenze) + mm_to_pt(5)
                                Randpunkt = True
                            End If
                            ' Marks this sample as defined for the entry test of the next step.
                            vorherGueltig = True

verzweigen:
                            ' Inside the band, or on an exit edge, the point is appended;
                            ' otherwise the run collected so far becomes one polyline. Example:
                            ' samples 4, 5, 6, 7 against bound 5.5 store 4 and 5, then the exit
                            ' point at 5.5 for 6, and at 7 the three stored points are drawn.
                            If vorherGueltig And (Randpunkt Or (yminGrenze <= yy And yy <= ymaxGrenze)) Then
                                iTeilung = iTeilung + 1
                                Werte(iTeilung, 0) = X0 + ow
                                Werte(iTeilung, 1) = Y0 + oh
                            Else
                                If iTeilung > 0 Then
                                    ' AddPolyline draws every row of the array it receives, so
                                    ' rows 0 to iTeilung are copied into an array of exactly that
                                    ' size instead of handing over the larger Werte.
                                    ReDim Wertezeichnen(iTeilung, 1)
                                    For rq = 0 To iTeilung
                                        Wertezeichnen(rq, 0) = Werte(rq, 0)
                                        Wertezeichnen(rq, 1) = Werte(rq, 1)
                                    Next

                                    With ED
                                        .AddPolyline(Wertezeichnen)

                                        With .Range(ED.Count).Line
                                            ' Colour comes from Farbeinstellungen at i and i + 7,
                                            ' weight from Linieneinstellungen(i) / 4 and dash from
                                            ' Linieneinstellungen(i + 7). Example: curve 3 uses
                                            ' entries 3 and 10.
                                            .ForeColor.RGB = FarbConverter.selectionColor(Farbeinstellungen(i), Farbeinstellungen(i + 7), numval, anzl)
                                            .Weight = Linieneinstellungen(i) / 4
                                            .DashStyle = ConvertDrawStyle(Linieneinstellungen(i + 7))
                                        End With
                                    End With
                                End If
                                ' Starts a new empty run after a gap or a band exit.
                                iTeilung = -1
                            End If

                            ' yy0 keeps this step's y for the chord of the next step, also after
                            ' an undefined sample, when it is 0.
                            yy0 = yy
                        Next Fkt

                        ' Draws the last run, which no gap closed before the end of the range.
                        If iTeilung > 0 Then
                            ReDim Wertezeichnen(iTeilung, 1)        'Pixelwerte einer Kurve ausgeben
                            For rq = 0 To iTeilung
                                Wertezeichnen(rq, 0) = Werte(rq, 0)
                                Wertezeichnen(rq, 1) = Werte(rq, 1)
                            Next

                            With ED
                                .AddPolyline(Wertezeichnen)

                                With .Range(ED.Count).Line
                                    .ForeColor.RGB = FarbConverter.selectionColor(Farbeinstellungen(i), Farbeinstellungen(i + 7), numval, anzl)
                                    .Weight = Linieneinstellungen(i) / 4
                                    .DashStyle = ConvertDrawStyle(Linieneinstellungen(i + 7))
                                End With
                            End With
                        End If

                    Else
                        ' Vertical lines: the formula's value with the current parameter is an x
                        ' position. Only values strictly between xmin and xmax are drawn, from the
                        ' lower band edge up to ymax.
                        Fkt = Interpreter.fWert(Fx(i), Fkt, Parameterwert, 1)
                        If Fkt > xmin And Fkt < xmax Then                ' Einstellung x-Achse senkrechte Kurve
                            xx = cm_to_pt(Fkt / xEinheit) - P0x0 + mm_to_pt(5)
                            ED.AddLine(xx + ow, P0y1 - cm_to_pt(yminGrenze) + mm_to_pt(5) + oh, xx + ow, P0y1 - cm_to_pt(ymax / yEinheit) + oh)
                            With ED.Range(ED.Count).Line
                                .ForeColor.RGB = FarbConverter.selectionColor(Farbeinstellungen(i), Farbeinstellungen(i + 7), numval, anzl)
                                .Weight = Linieneinstellungen(i) / 4
                                .DashStyle = ConvertDrawStyle(Linieneinstellungen(i + 7))
                            End With
                        End If
                    End If
                    numval = numval + 1
                Next iparameter
NextFunktion:
            Next i
            ' Groups every curve and vertical line drawn since ShapesStart was set for this
            ' section.
            Call gruppiereObjekte(ShapesStart)
            ED.Range(ED.Count).WrapFormat.Type = Word.WdWrapType.wdWrapNone
        End If

        '-----------------------------------------------------------------------------------------------------
        'Funktionszeichnung
        If Trim(Fx(8)) <> "" And Trim(Fx(9)) <> "" Then
            ShapesStart = ED.Count + 1
            yminGrenze = ymin / yEinheit - 0.5
            ymaxGrenze = ymax / yEinheit + 0.5
            vorherGueltig = False

            iTeilung = -1

            For tWert = Px1 To Px2 Step dP
                Randpunkt = False
                Interpreter.Fehler = ""
                Interpreter.IntervallFlag = False
                ' FktVorher keeps x of the previous t for the chord. fvonx receives the previous
                ' Fkt as its x argument for x(t), and y(t) is then evaluated with the new x and
                ' divided by yEinheit.
                FktVorher = Fkt
                Fkt = fvonx(Fx(8), Fkt, tWert)
                yy = fvonx(Fx(9), Fkt, tWert) / yEinheit


                If yy > ymaxZahl Then yy = ymaxZahl
                If yy < yminZahl Then yy = yminZahl
                If Interpreter.Fehler <> "" Or (yy = 0 And Interpreter.IntervallFlag) Then
                    yy = 0          'Außerhalb des Definitionsbereichs
                    vorherGueltig = False
                    GoTo verzweigenXY
                End If

                ' x(t) need not move by the graphs' step, so the line through the previous point and
                ' this one is taken as x = n + M * y: an edge y = g is met at n + M * g.
                M = (Fkt - FktVorher) / (yy - yy0)
                ' Example: a previous point at x 1, y 2 cm and a current point at x 3, y 6 cm give
                ' M = 0.5 and n = 0, so the edge y = 5.5 is met at x 2.75, which is then divided
                ' by xEinheit for cm.
                n = Fkt - M * yy
                If vorherGueltig = True Then
                    ' Entry into the band, handled as for the graphs but with the edge x taken
                    ' from n + M * bound.
                    If (yminGrenze < yy And yy < ymaxGrenze) And (yy0 > ymaxGrenze) Then
                        X0 = cm_to_pt((n + M * ymaxGrenze) / xEinheit) - P0x0 + mm_to_pt(5)
                        Y0 = P0y1 - cm_to_pt(ymaxGrenze) + mm_to_pt(5)
                        iTeilung = iTeilung + 1
                        Werte(iTeilung, 0) = X0 + ow
                        Werte(iTeilung, 1) = Y0 + oh
                    End If

                    If (yminGrenze < yy And yy < ymaxGrenze) And (yy0 < yminGrenze) Then
                        X0 = cm_to_pt((n + M * yminGrenze) / xEinheit) - P0x0 + mm_to_pt(5)
                        Y0 = P0y1 - cm_to_pt(yminGrenze) + mm_to_pt(5)
                        iTeilung = iTeilung + 1
                        Werte(iTeilung, 0) = X0 + ow
                        Werte(iTeilung, 1) = Y0 + oh
                    End If
                End If

                X0 = cm_to_pt(Fkt / xEinheit) - P0x0 + mm_to_pt(5)
                Y0 = P0y1 - cm_to_pt(yy) + mm_to_pt(5)
                ' Exit from the band: the current point moves onto the bound it crossed, and
                ' Randpunkt makes sure it is stored.
                If (yminGrenze < yy0 And yy0 < ymaxGrenze) And (yy > ymaxGrenze) Then
                    X0 = cm_to_pt((n + M * ymaxGrenze) / xEinheit) - P0x0 + mm_to_pt(5)
                    Y0 = P0y1 - cm_to_pt(ymaxGrenze) + mm_to_pt(5)
                    Randpunkt = True
                End If

                If (yminGrenze < yy0 And yy0 < ymaxGrenze) And (yy < yminGrenze) Then
                    X0 = cm_to_pt((n + M * yminGrenze) / xEinheit) - P0x0 + mm_to_pt(5)
                    Y0 = P0y1 - cm_to_pt(yminGrenze) + mm_to_pt(5)
                    Randpunkt = True
                End If
                vorherGueltig = True
verzweigenXY:

                If vorherGueltig And (Randpunkt Or (yminGrenze <= yy And yy <= ymaxGrenze)) Then
                    iTeilung = iTeilung + 1
                    Werte(iTeilung, 0) = X0 + ow
                    Werte(iTeilung, 1) = Y0 + oh
                Else
                    If iTeilung > 0 Then
                        ReDim Wertezeichnen(iTeilung, 1)
                        For rq = 0 To iTeilung
                            Wertezeichnen(rq, 0) = Werte(rq, 0)
                            Wertezeichnen(rq, 1) = Werte(rq, 1)
                        Next
                        With ED
                            .AddPolyline(Wertezeichnen)
                            With .Range(ED.Count).Line
                                ' The curve takes colour, weight and dash from slot 5 (entries 5
                                ' and 12), the same slot as the fifth graph, with 0 and 0 as
                                ' parameter index and count.
                                .ForeColor.RGB = FarbConverter.selectionColor(Farbeinstellungen(5), Farbeinstellungen(12), 0, 0)
                                .Weight = Linieneinstellungen(5) / 4
                                .DashStyle = ConvertDrawStyle(Linieneinstellungen(12))
                            End With
                        End With
                    End If
                    iTeilung = -1
                End If

                yy0 = yy
            Next tWert

            If iTeilung > 0 Then
                ReDim Wertezeichnen(iTeilung, 1)
                For rq = 0 To iTeilung
                    Wertezeichnen(rq, 0) = Werte(rq, 0)
                    Wertezeichnen(rq, 1) = Werte(rq, 1)
                Next
                With ED
                    .AddPolyline(Wertezeichnen)
                    With .Range(ED.Count).Line
                        .ForeColor.RGB = FarbConverter.selectionColor(Farbeinstellungen(5), Farbeinstellungen(12), 0, 0)
                        .Weight = Linieneinstellungen(5) / 4
                        .DashStyle = ConvertDrawStyle(Linieneinstellungen(12))
                    End With
                End With
            End If

            Call gruppiereObjekte(ShapesStart)
            With ED.Range(ED.Count)
                .WrapFormat.Type = Word.WdWrapType.wdWrapNone
            End With

        End If

        '----------------------------------------------------------------
        '-------------Punkt an Position P(i) zeichnen-------------------
        If Trim(Fx(10)) <> "" Then
            vorherGueltig = False
            For i = nvon To nbis
                Fkt = i
                ' Sequence points: x is the index i itself, and y is txtan's term evaluated with i
                ' as the last fWert argument.
                yy = Interpreter.fWert(txtan.Text, 0, 0, i)

                ' x must lie within xmin..xmax, while y may exceed the range by one unit yEinheit.
                If (Fkt >= xmin And Fkt <= xmax And yy >= ymin - yEinheit And yy <= ymax + yEinheit) Then
                    xx = cm_to_pt(Fkt / xEinheit) - P0x0 + mm_to_pt(5)
                    yy = P0y1 - cm_to_pt(yy / yEinheit) + mm_to_pt(5)

                    ' nPunktArt picks the marker. 1 is a diagonal cross reaching nPunktGroesse mm
                    ' from the centre in each direction; 2 and 3 are a circle and a square
                    ' nPunktGroesse mm wide; 4 is a circle filled opaque in the point colour; 5 is
                    ' a circle with a smaller cross. Other values draw no marker. Example: size 2
                    ' gives a 4 mm wide cross but a 2 mm circle.
                    Select Case nPunktArt
                        Case 1
                            ED.AddLine(xx + mm_to_pt(nPunktGroesse) + ow, yy + mm_to_pt(nPunktGroesse) + oh, xx - mm_to_pt(nPunktGroesse) + ow, yy - mm_to_pt(nPunktGroesse) + oh)

                            With ED.Range(ED.Count).Line
                                .ForeColor.RGB = nPunktFarbe
                                .Weight = nPunktBreite
                                .DashStyle = MsoLineDashStyle.msoLineSolid
                            End With


                            ED.AddLine(xx + mm_to_pt(nPunktGroesse) + ow, yy - mm_to_pt(nPunktGroesse) + oh, xx - mm_to_pt(nPunktGroesse) + ow, yy + mm_to_pt(nPunktGroesse) + oh)
                            With ED.Range(ED.Count).Line
                                .ForeColor.RGB = nPunktFarbe
                                .Weight = nPunktBreite
                                .DashStyle = MsoLineDashStyle.msoLineSolid
                            End With

                        Case 2
                            ED.AddShape(MsoAutoShapeType.msoShapeOval, xx - mm_to_pt(0.5 * nPunktGroesse) + ow, yy - mm_to_pt(0.5 * nPunktGroesse) + oh, mm_to_pt(nPunktGroesse), mm_to_pt(nPunktGroesse))
                            With ED.Range(ED.Count).Line
                                .ForeColor.RGB = nPunktFarbe
                                .Weight = nPunktBreite
                                .DashStyle = MsoLineDashStyle.msoLineSolid
                            End With

                        Case 3
                            ED.AddShape(MsoAutoShapeType.msoShapeRectangle, xx - mm_to_pt(0.5 * nPunktGroesse) + ow, yy - mm_to_pt(0.5 * nPunktGroesse) + oh, mm_to_pt(nPunktGroesse), mm_to_pt(nPunktGroesse))
                            With ED.Range(ED.Count).Line
                                .ForeColor.RGB = nPunktFarbe
                                .Weight = nPunktBreite
                                .DashStyle = MsoLineDashStyle.msoLineSolid
                            End With

                        Case 4
                            ED.AddShape(MsoAutoShapeType.msoShapeOval, xx - mm_to_pt(0.5 * nPunktGroesse) + ow, yy - mm_to_pt(0.5 * nPunktGroesse) + oh, mm_to_pt(nPunktGroesse), mm_to_pt(nPunktGroesse))
                            With ED.Range(ED.Count).Line
                                .ForeColor.RGB = nPunktFarbe
                                .Weight = nPunktBreite
                                .DashStyle = MsoLineDashStyle.msoLineSolid
                            End With
                            With ED.Range(ED.Count).Fill
                                .ForeColor.RGB = nPunktFarbe
                                .Transparency = 0
                            End With

                        Case 5
                            ED.AddShape(MsoAutoShapeType.msoShapeOval, xx - mm_to_pt(0.5 * nPunktGroesse) + ow, yy - mm_to_pt(0.5 * nPunktGroesse) + oh, mm_to_pt(nPunktGroesse), mm_to_pt(nPunktGroesse))
                            With ED.Range(ED.Count).Line
                                .ForeColor.RGB = nPunktFarbe
                                .Weight = nPunktBreite
                                .DashStyle = MsoLineDashStyle.msoLineSolid
                            End With

                            ED.AddLine(xx + mm_to_pt(0.355 * nPunktGroesse) + ow, yy + mm_to_pt(0.355 * nPunktGroesse) + oh, xx - mm_to_pt(0.355 * nPunktGroesse) + ow, yy - mm_to_pt(0.355 * nPunktGroesse) + oh)
                            With ED.Range(ED.Count).Line
                                .ForeColor.RGB = nPunktFarbe
                                .Weight = nPunktBreite
                                .DashStyle = MsoLineDashStyle.msoLineSolid
                            End With

                            ED.AddLine(xx + mm_to_pt(0.355 * nPunktGroesse) + ow, yy - mm_to_pt(0.355 * nPunktGroesse) + oh, xx - mm_to_pt(0.355 * nPunktGroesse) + ow, yy + mm_to_pt(0.355 * nPunktGroesse) + oh)
                            With ED.Range(ED.Count).Line
                                .ForeColor.RGB = nPunktFarbe
                                .Weight = nPunktBreite
                                .DashStyle = MsoLineDashStyle.msoLineSolid
                            End With
                    End Select


                    ' The connecting line joins the last drawn point to this one. Points outside
                    ' the range are skipped without clearing vorherGueltig, so the line bridges
                    ' over them.
                    If vorherGueltig And ChbLinie.Checked = True Then
                        ED.AddLine(xVorher + ow, yVorher + oh, xx + ow, yy + oh)
                    End If
                    xVorher = xx ' x-Wert des vorherigen Punktes  (zur Verbindung der Einzelpunkte)
                    yVorher = yy
                    vorherGueltig = True
                End If
            Next
        End If

        '-----------------------------------------------------------------------------------------------------
        'Liste der Punkte auszeichnen  #####################################################################################################################################################
        For i = 0 To xWertetabelle.Items.Count - 1
            Fkt = Interpreter.fWert(normstr(xWertetabelle.Items(i)), 0, 0, 0)
            yy = Interpreter.fWert(normstr(yWertetabelle.Items(i)), 0, 0, 0)

            If (Fkt >= xmin - xEinheit And Fkt <= xmax + xEinheit And yy >= ymin - yEinheit And yy <= ymax + yEinheit) Then
                xx = cm_to_pt(Fkt / xEinheit) - P0x0 + mm_to_pt(5)
                yy = P0y1 - cm_to_pt(yy / yEinheit) + mm_to_pt(5)

                ' Farbindex receives the marker type of this row and picks among the same five
                ' forms as the sequence points, with size, colour and width taken from the lists
                ' at i. A value outside the Byte range fails in the conversion.
                Farbindex = ListPunktArt.Items(i)
                Select Case Farbindex
                    Case 1
                        ED.AddLine(xx + mm_to_pt(ListPunktGroesse.Items(i)) + ow, yy + mm_to_pt(ListPunktGroesse.Items(i)) + oh, xx - mm_to_pt(ListPunktGroesse.Items(i)) + ow, yy - mm_to_pt(ListPunktGroesse.Items(i)) + oh)

                        With ED.Range(ED.Count).Line
                            .ForeColor.RGB = ListPunktfarbe.Items(i)
                            .Weight = ListPunktBreite.Items(i)
                            .DashStyle = MsoLineDashStyle.msoLineSolid
                        End With


                        ED.AddLine(xx + mm_to_pt(ListPunktGroesse.Items(i)) + ow, yy - mm_to_pt(ListPunktGroesse.Items(i)) + oh, xx - mm_to_pt(ListPunktGroesse.Items(i)) + ow, yy + mm_to_pt(ListPunktGroesse.Items(i)) + oh)
                        With ED.Range(ED.Count).Line
                            .ForeColor.RGB = ListPunktfarbe.Items(i)
                            .Weight = ListPunktBreite.Items(i)
                            .DashStyle = MsoLineDashStyle.msoLineSolid
                        End With

                    Case 2
                        ED.AddShape(MsoAutoShapeType.msoShapeOval, xx - mm_to_pt(0.5 * ListPunktGroesse.Items(i)) + ow, yy - mm_to_pt(0.5 * ListPunktGroesse.Items(i)) + oh, mm_to_pt(ListPunktGroesse.Items(i)), mm_to_pt(ListPunktGroesse.Items(i)))
                        With ED.Range(ED.Count).Line
                            .ForeColor.RGB = ListPunktfarbe.Items(i)
                            .Weight = ListPunktBreite.Items(i)
                            .DashStyle = MsoLineDashStyle.msoLineSolid
                        End With

                    Case 3
                        ED.AddShape(MsoAutoShapeType.msoShapeRectangle, xx - mm_to_pt(0.5 * ListPunktGroesse.Items(i)) + ow, yy - mm_to_pt(0.5 * ListPunktGroesse.Items(i)) + oh, mm_to_pt(ListPunktGroesse.Items(i)), mm_to_pt(ListPunktGroesse.Items(i)))
                        With ED.Range(ED.Count).Line
                            .ForeColor.RGB = ListPunktfarbe.Items(i)
                            .Weight = ListPunktBreite.Items(i)
                            .DashStyle = MsoLineDashStyle.msoLineSolid
                        End With

                    Case 4
                        ED.AddShape(MsoAutoShapeType.msoShapeOval, xx - mm_to_pt(0.5 * ListPunktGroesse.Items(i)) + ow, yy - mm_to_pt(0.5 * ListPunktGroesse.Items(i)) + oh, mm_to_pt(ListPunktGroesse.Items(i)), mm_to_pt(ListPunktGroesse.Items(i)))
                        With ED.Range(ED.Count).Line
                            .ForeColor.RGB = ListPunktfarbe.Items(i)
                            .Weight = ListPunktBreite.Items(i)
                            .DashStyle = MsoLineDashStyle.msoLineSolid
                        End With
                        With ED.Range(ED.Count).Fill
                            .ForeColor.RGB = ListPunktfarbe.Items(i)
                            .Transparency = 0
                        End With

                    Case 5
                        ED.AddShape(MsoAutoShapeType.msoShapeOval, xx - mm_to_pt(0.5 * ListPunktGroesse.Items(i)) + ow, yy - mm_to_pt(0.5 * ListPunktGroesse.Items(i)) + oh, mm_to_pt(ListPunktGroesse.Items(i)), mm_to_pt(ListPunktGroesse.Items(i)))
                        With ED.Range(ED.Count).Line
                            .ForeColor.RGB = ListPunktfarbe.Items(i)
                            .Weight = ListPunktBreite.Items(i)
                            .DashStyle = MsoLineDashStyle.msoLineSolid
                        End With

                        ED.AddLine(xx + mm_to_pt(0.355 * ListPunktGroesse.Items(i)) + ow, yy + mm_to_pt(0.355 * ListPunktGroesse.Items(i)) + oh, xx - mm_to_pt(0.355 * ListPunktGroesse.Items(i)) + ow, yy - mm_to_pt(0.355 * ListPunktGroesse.Items(i)) + oh)
                        With ED.Range(ED.Count).Line
                            .ForeColor.RGB = ListPunktfarbe.Items(i)
                            .Weight = ListPunktBreite.Items(i)
                            .DashStyle = MsoLineDashStyle.msoLineSolid
                        End With

                        ED.AddLine(xx + mm_to_pt(0.355 * ListPunktGroesse.Items(i)) + ow, yy - mm_to_pt(0.355 * ListPunktGroesse.Items(i)) + oh, xx - mm_to_pt(0.355 * ListPunktGroesse.Items(i)) + ow, yy + mm_to_pt(0.355 * ListPunktGroesse.Items(i)) + oh)
                        With ED.Range(ED.Count).Line
                            .ForeColor.RGB = ListPunktfarbe.Items(i)
                            .Weight = ListPunktBreite.Items(i)
                            .DashStyle = MsoLineDashStyle.msoLineSolid
                        End With
                End Select
            End If
        Next i


        '-----------------------
        'Histogramme B(n,p) erzeugen
        ' With p 0 or 1, or n 0, sigma is 0 and the density has no finite height, so no dots.
        If ChkHW.Checked = True And AnzN * TreffP * (1 - TreffP) > 0 Then
            'Mittelwert eintragen (P0x0)
            sigma = Sqrt(AnzN * TreffP * (1 - TreffP))
            Mittelwert = AnzN * TreffP
            xx = cm_to_pt(Mittelwert / xEinheit) - P0x0 + mm_to_pt(5)
            yy = P0y1 - cm_to_pt(0.39894 / sigma / yEinheit) + mm_to_pt(5)
            ED.AddShape(MsoAutoShapeType.msoShapeOval, xx - mm_to_pt(0.5) + ow, yy - mm_to_pt(0.5) + oh, mm_to_pt(1), mm_to_pt(1))
            With ED.Range(ED.Count).Line
                .ForeColor.RGB = 0
                .Weight = 1
                .DashStyle = MsoLineDashStyle.msoLineSolid
            End With
            With ED.Range(ED.Count).Fill
                .ForeColor.RGB = 0
                .Transparency = 0
            End With

            xx = cm_to_pt((Mittelwert + sigma) / xEinheit) - P0x0 + mm_to_pt(5)
            yy = P0y1 - cm_to_pt(0.24197 / sigma / yEinheit) + mm_to_pt(5)
            ED.AddShape(MsoAutoShapeType.msoShapeOval, xx - mm_to_pt(0.5) + ow, yy - mm_to_pt(0.5) + oh, mm_to_pt(1), mm_to_pt(1))
            With ED.Range(ED.Count).Line
                .ForeColor.RGB = 0
                .Weight = 1
                .DashStyle = MsoLineDashStyle.msoLineSolid
            End With
            With ED.Range(ED.Count).Fill
                .ForeColor.RGB = 0
                .Transparency = 0
            End With

            ' yy is reused from the right dot, so both side dots sit at the same height.
            xx = cm_to_pt((Mittelwert - sigma) / xEinheit) - P0x0 + mm_to_pt(5)
            ED.AddShape(MsoAutoShapeType.msoShapeOval, xx - mm_to_pt(0.5) + ow, yy - mm_to_pt(0.5) + oh, mm_to_pt(1), mm_to_pt(1))
            With ED.Range(ED.Count).Line
                .ForeColor.RGB = 0
                .Weight = 1
                .DashStyle = MsoLineDashStyle.msoLineSolid
            End With
            With ED.Range(ED.Count).Fill
                .ForeColor.RGB = 0
                .Transparency = 0
            End With
        End If


        'Balken B(n,p) zeichnen
        If ChkBnk.Checked = True Then
            ' Bars cover k from Round(mean - 3.5 sigma) to Round(mean + 3.5 sigma), cut to 0..n
            ' and to the x range; Math.Round takes halves to the even neighbour. Example: n = 20
            ' and p = 0.5 give mean 10, sigma about 2.24 and k from 2 to 18, and xmin = 5 moves
            ' the start to 5. With p at 0 or 1, sigma is 0 and only k = Round(n p) remains.
            sigma = Sqrt(AnzN * TreffP * (1 - TreffP))
            Mittelwert = AnzN * TreffP
            Fkt2 = Round(Mittelwert + 3.5 * sigma)
            Fkt1 = Round(Mittelwert - 3.5 * sigma)
            If Fkt2 > AnzN Then Fkt2 = AnzN
            If Fkt1 < 0 Then Fkt1 = 0

            If Fkt1 < xmin Then Fkt1 = Int(xmin)
            If Fkt2 > xmax Then Fkt2 = Int(xmax)
            For Fkt = Fkt1 To Fkt2
                ' Each rectangle is one unit wide and centred on k. Its top is at the bar height
                ' and its height is yWert / yEinheit cm, so its bottom rests on the line of value
                ' 0.
                yWert = Interpreter.DBinomial(Fkt, AnzN, TreffP)
                xx = cm_to_pt(Fkt / xEinheit) - P0x0 + mm_to_pt(5)
                yy = P0y1 - cm_to_pt(yWert / yEinheit) + mm_to_pt(5)

                ' Fill by k: colour 1 up to wk1, colour 2 above wk1, colour 3 from wk2 on.
                ' Example: wk1 = 3 and wk2 = 7 give colour 1 for k = 3, colour 2 for 4 to 6, and
                ' colour 3 for 7 and up.
                wfuellfarbe = w1fuellfarbe1
                If Fkt > wk1 Then wfuellfarbe = w2fuellfarbe2
                If Fkt >= wk2 Then wfuellfarbe = w3fuellfarbe3

                '2.Balken
                ED.AddShape(MsoAutoShapeType.msoShapeRectangle, xx - cm_to_pt(0.5 / xEinheit) + ow, yy + oh, cm_to_pt(1 / xEinheit), cm_to_pt(yWert / yEinheit))
                With ED.Range(ED.Count).Line
                    .ForeColor.RGB = wRandfarbe
                    .Weight = wLinienbreite
                    .DashStyle = ConvertDrawStyle(wLinienart)
                End With
                With ED.Range(ED.Count).Fill
                    .ForeColor.RGB = wfuellfarbe
                    ' The spin value is read as a percentage, so 30 gives a transparency of 0.3.
                    .Transparency = Convert.ToSingle(spnwTransparenz.Value / 100)
                End With
            Next
        End If


        'Balken C(n,p) zeichnen
        If ChkCnk.Checked = True Then
            ' Same layout, k range and colour rules as the B(n,p) bars, with heights from
            ' Interpreter.CBinomial; the range is still the mean plus or minus 3.5 sigma.
            sigma = Sqrt(AnzN * TreffP * (1 - TreffP))
            Mittelwert = AnzN * TreffP
            Fkt2 = Round(Mittelwert + 3.5 * sigma)
            Fkt1 = Round(Mittelwert - 3.5 * sigma)
            If Fkt2 > AnzN Then Fkt2 = AnzN
            If Fkt1 < 0 Then Fkt1 = 0
            If Fkt1 < xmin Then Fkt1 = Int(xmin)
            If Fkt2 > xmax Then Fkt2 = Int(xmax)
            For Fkt = Fkt1 To Fkt2
                yWert = Interpreter.CBinomial(Fkt, AnzN, TreffP)       '1.reduziert
                xx = cm_to_pt(Fkt / xEinheit) - P0x0 + mm_to_pt(5)
                yy = P0y1 - cm_to_pt(yWert / yEinheit) + mm_to_pt(5)

                wfuellfarbe = w1fuellfarbe1
                If Fkt > wk1 Then wfuellfarbe = w2fuellfarbe2
                If Fkt >= wk2 Then wfuellfarbe = w3fuellfarbe3

                '2.Balken
                ED.AddShape(MsoAutoShapeType.msoShapeRectangle, xx - cm_to_pt(0.5 / xEinheit) + ow, yy + oh, cm_to_pt(1 / xEinheit), cm_to_pt(yWert / yEinheit))
                With ED.Range(ED.Count).Line
                    .ForeColor.RGB = wRandfarbe
                    .Weight = wLinienbreite
                    .DashStyle = ConvertDrawStyle(wLinienart)
                End With
                With ED.Range(ED.Count).Fill
                    .ForeColor.RGB = wfuellfarbe
                    .Transparency = Convert.ToSingle(spnwTransparenz.Value / 100)
                End With
            Next
        End If

        'Balken B(n,p2) zeichnen
        If ChkBnk2.Checked = True Then
            ' Second distribution: AnzN2 and TreffP2, fill colours 4 to 6 split at wk3 and wk4,
            ' and its own border colour, width, dash and transparency.
            sigma2 = Sqrt(AnzN2 * TreffP2 * (1 - TreffP2))
            Mittelwert2 = AnzN2 * TreffP2
            Fkt2 = Round(Mittelwert2 + 3.5 * sigma2)
            Fkt1 = Round(Mittelwert2 - 3.5 * sigma2)
            If Fkt2 > AnzN2 Then Fkt2 = AnzN2
            If Fkt1 < 0 Then Fkt1 = 0
            If Fkt1 < xmin Then Fkt1 = Int(xmin)
            If Fkt2 > xmax Then Fkt2 = Int(xmax)
            For Fkt = Fkt1 To Fkt2
                yWert = Interpreter.DBinomial(Fkt, AnzN2, TreffP2)

                xx = cm_to_pt(Fkt / xEinheit) - P0x0 + mm_to_pt(5)
                yy = P0y1 - cm_to_pt(yWert / yEinheit) + mm_to_pt(5)

                wfuellfarbe = w4fuellfarbe4
                If Fkt > wk3 Then wfuellfarbe = w5fuellfarbe5
                If Fkt >= wk4 Then wfuellfarbe = w6fuellfarbe6

                '2.Balken
                ED.AddShape(MsoAutoShapeType.msoShapeRectangle, xx - cm_to_pt(0.5 / xEinheit) + ow, yy + oh, cm_to_pt(1 / xEinheit), cm_to_pt(yWert / yEinheit))
                With ED.Range(ED.Count).Line
                    .ForeColor.RGB = wRandfarbe2
                    .Weight = wLinienbreite2
                    .DashStyle = ConvertDrawStyle(wLinienart2)
                End With
                With ED.Range(ED.Count).Fill
                    .ForeColor.RGB = wfuellfarbe
                    .Transparency = Convert.ToSingle(spnwTransparenz2.Value / 100)
                End With
            Next
        End If


        'Balken C(n,p2) zeichnen
        If ChkCnk2.Checked = True Then
            ' C bars for the second distribution, with the same range and colour rules as the bars
            ' above.
            sigma2 = Sqrt(AnzN2 * TreffP2 * (1 - TreffP2))
            Mittelwert2 = AnzN2 * TreffP2
            Fkt2 = Round(Mittelwert2 + 3.5 * sigma2)
            Fkt1 = Round(Mittelwert2 - 3.5 * sigma2)
            If Fkt2 > AnzN2 Then Fkt2 = AnzN2
            If Fkt1 < 0 Then Fkt1 = 0
            If Fkt1 < xmin Then Fkt1 = Int(xmin)
            If Fkt2 > xmax Then Fkt2 = Int(xmax)
            For Fkt = Fkt1 To Fkt2
                yWert = Interpreter.CBinomial(Fkt, AnzN2, TreffP2)       '1.reduziert
                xx = cm_to_pt(Fkt / xEinheit) - P0x0 + mm_to_pt(5)
                yy = P0y1 - cm_to_pt(yWert / yEinheit) + mm_to_pt(5)

                wfuellfarbe = w4fuellfarbe4
                If Fkt > wk3 Then wfuellfarbe = w5fuellfarbe5
                If Fkt >= wk4 Then wfuellfarbe = w6fuellfarbe6

                '2.Balken
                ED.AddShape(MsoAutoShapeType.msoShapeRectangle, xx - cm_to_pt(0.5 / xEinheit) + ow, yy + oh, cm_to_pt(1 / xEinheit), cm_to_pt(yWert / yEinheit))
                With ED.Range(ED.Count).Line
                    .ForeColor.RGB = wRandfarbe2
                    .Weight = wLinienbreite2
                    .DashStyle = ConvertDrawStyle(wLinienart2)
                End With
                With ED.Range(ED.Count).Fill
                    .ForeColor.RGB = wfuellfarbe
                    .Transparency = Convert.ToSingle(spnwTransparenz2.Value / 100)
                End With

            Next
        End If


        '----------------x-y-Achsenbeschriftung------------------------------------
        If Not (chkAchsen.Checked) Then
            ' The x axis name sits 9 mm right of the frame width and 4 mm above the axis row,
            ' which follows the lowered axis when ymin is above zero. The y axis name goes at the
            ' top (oh) beside the y axis column.
            yy = P0y1 + mm_to_pt(7)                             'y füRandpunkt die Position des Achsennamens1 (x-Achse)
            If ymin > 0 Then yy = cm_to_pt(Int(2 * pt_to_cm(P0y1 - P0y0)) / 2) + mm_to_pt(1)
            If chkxA.Checked = True Then
                Call TextAusgabe(txtxBeschriftung.Text, P0x1 - P0x0 + mm_to_pt(9) + ow, yy + oh - mm_to_pt(4), 9, TF)
            End If

            xx = -P0x0 + mm_to_pt(7)
            If xmin > 0 Then xx = cm_to_pt(Int(xmin / xEinheit)) - P0x0 + mm_to_pt(7)
            If chkyA.Checked = True Then
                Call TextAusgabe(txtyBeschriftung.Text, xx + ow, oh, 1, TF)
            End If

            ' Only when axes are shown is everything from ShapesStart0, the first shape of this
            ' call, grouped. Without axes, the formatting and selection below act on the newest
            ' shape alone.
            Call gruppiereObjekte(ShapesStart0)
            With ED.Range(ED.Count)
                .WrapFormat.Type = Word.WdWrapType.wdWrapNone
            End With
        End If

        ProgressBar1.Value = 100

        '----------------------------------------------------------------------------------------------------
        With ED.Range(ED.Count)
            ' The newest shape gets a locked aspect ratio and anchor and is selected; the
            ' chkskalierbar branch works from this selection.
            .LockAspectRatio = MsoTriState.msoTrue
            .LockAnchor = True
            .Select()
        End With
        If chkskalierbar.Checked Then
            ' Moves the selected plot through the clipboard into a new zero-margin text box at
            ' (ow, oh); every Copy here replaces the clipboard contents.
            WdApp.Selection.Copy()
            WdApp.Selection.Delete()
            ' The box is as wide and tall as the grid drawn at the start: frame size plus 10 mm
            ' each way.
            Dim shTextbox As Word.Shape = WdApp.ActiveDocument.Shapes.AddTextbox(MsoTextOrientation.msoTextOrientationHorizontal, ow, oh, P0x1 - P0x0 + mm_to_pt(10), P0y1 - P0y0 + mm_to_pt(10))
            With shTextbox
                .Line.Visible = True
                With .TextFrame
                    .MarginLeft = 0
                    .MarginRight = 0
                    .MarginTop = 0
                    .MarginBottom = 0
                End With
                .Select()
            End With
            WdApp.Selection.ShapeRange.TextFrame.TextRange.Select()
            WdApp.Selection.Paste()
            ' The closing steps select the whole document, copy it, delete the selected shape
            ' range and paste again, all through the clipboard.
            WdApp.ActiveDocument.Select()
            WdApp.Selection.Copy()
            WdApp.Selection.ShapeRange.Select()
            WdApp.Selection.ShapeRange.Delete()
            WdApp.Selection.Paste()
        End If
        ED = Nothing
        ProgressBar1.Value = 0
        Finally
            ' Runs also when drawing throws. With no Catch, the exception still reaches the
            ' caller, after screen updating is back on.
            WdApp.Application.ScreenUpdating = True
        End Try
    End Sub
#End Region

End Class
