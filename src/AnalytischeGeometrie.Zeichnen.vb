' Draws a three-axis coordinate system into the active Word document as line, AutoShape, freeform
' and text shapes, placed at the page position of the current selection. zeichnen reads ranges and
' units from the form's text boxes and turns them into page distances. It then adds layers in a
' fixed order: grid, tick marks, tick labels, axes with arrowheads, optional extensions for
' negative values, points, polygons and vectors, and axis names. Before each layer ShapesStart is
' moved past the shapes already present, so gruppiereObjekte and the styling after it touch only
' that layer, while ShapesStart0 keeps the first new shape for grouping the whole figure. The x2
' axis runs right, x3 runs up and x1 runs diagonally down-left at half scale; checking chkAchsen
' leaves out every axis layer.
Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Word
Imports Microsoft.Win32

Partial Public Class AnalytischeGeometrie
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' No exception is caught here: a failing COM call or conversion leaves the Try, the Finally
    ''' block switches screen updating back on, and the error reaches the caller with the shapes
    ''' added so far still in the document.
    ''' </summary>
    Sub zeichnen()

        Dim xMin As Single
        Dim xMax As Single
        Dim yMin As Single
        Dim yMax As Single
        Dim x1Min As Single
        Dim x1Max As Single
        ' xAnfang and xEnde, and yAnfang and yEnde, hold the axis limits in page units, each
        ' widened by half a centimetre; after the grid, xAnfang and yEnde are rounded and fix the
        ' origin at -xAnfang + 5 mm from the left and yEnde + 5 mm from the top.
        Dim xAnfang As Single
        Dim xEnde As Single
        Dim yAnfang As Single
        Dim yEnde As Single

        Dim zahlText As String

        ' These Single variables are reused from block to block as loop counters in axis steps, as
        ' page offsets and as line lengths, so read each by the assignment just above its use.
        Dim xStrich As Single
        Dim xStrich0 As Single
        Dim yStrich As Single
        Dim yStrich0 As Single
        Dim xOtemp As Single
        Dim x2Einheit As Single
        Dim x3Einheit As Single
        Dim x1Einheit As Single
        Dim index As Integer
        Dim indexItem As Integer
        Dim indexPolygon As Integer

        ' Every shape coordinate below adds xStart or yStart, so the whole figure is laid out
        ' relative to the page position read from the current selection.
        Dim xStart As Single = WdApp.Selection.Information(WdInformation.wdHorizontalPositionRelativeToPage)
        Dim yStart As Single = WdApp.Selection.Information(WdInformation.wdVerticalPositionRelativeToPage)

        'Grenzen und Achseneinheiten aus den Texteingabe-Elementen holen
        xMin = Fix(KommaPunkt(txtxMin.Text))
        ' Fix truncates toward zero, here and for xMin above, so an entry of 4.7 becomes 4 and
        ' -3.7 becomes -3; the limits are whole numbers while the units may be fractional.
        xMax = Fix(KommaPunkt(txtxMax.Text))
        yMin = Fix(KommaPunkt(txtyMin.Text))
        yMax = Fix(KommaPunkt(txtyMax.Text))


        ' The depth range is derived from the other two ranges: x1Min is -2 times the smaller
        ' maximum and x1Max is -2 times the larger minimum. For x -3..4 and y -2..5 this gives
        ' x1Min = -8 and x1Max = 4.
        If yMax > xMax Then
            x1Min = -2 * xMax
        Else
            x1Min = -2 * yMax
        End If
        If yMin < xMin Then
            x1Max = -2 * xMin
        Else
            x1Max = -2 * yMin

        End If

        ' The units are not truncated, so 0.5 or 2.5 stay as entered; each one is the value a
        ' centimetre of axis stands for, since the tick loops label step i with i times the unit.
        x2Einheit = KommaPunkt(txtx2Einheit.Text)
        x3Einheit = KommaPunkt(txtx3Einheit.Text)
        x1Einheit = KommaPunkt(txtx1Einheit.Text)
        ' A zero unit, as from an empty box, is replaced by 1, as in the preview.
        If x2Einheit = 0 Then x2Einheit = 1
        If x3Einheit = 0 Then x3Einheit = 1
        If x1Einheit = 0 Then x1Einheit = 1

        'Grenzen und Einheiten im internen Einheitensystem ausdrücken
        xAnfang = cm_to_pt(xMin / x2Einheit - 0.5)
        ' With xMin = -3, xMax = 4 and x2Einheit = 1, xAnfang is -3.5 cm and xEnde 4.5 cm,
        ' converted with cm_to_pt; dividing by the unit first means a unit of 2 halves the drawn
        ' length.
        xEnde = cm_to_pt(xMax / x2Einheit + 0.5)
        yAnfang = cm_to_pt(yMin / x3Einheit - 0.5)
        yEnde = cm_to_pt(yMax / x3Einheit + 0.5)


        ' Registry_Schreiben runs before screen updating is turned off and outside the Try, so if
        ' it fails no shape is added and screen updating is left as it was.
        Registry_Schreiben()

        Gruppierung = False
        ' Scalable output also forces grouping, because that path copies the current selection,
        ' which at the end holds only the last shape; the figure has to be one group for the copy
        ' to take all of it.
        If chkGruppierung.Checked = True Or chkskalierbar.Checked = True Then Gruppierung = True

        ' Screen updating is switched back on at the end of this method, also after an error.
        ' Keeping it off avoids redrawing after every one of the many inserted shapes.
        WdApp.Application.ScreenUpdating = False
        Try
        Dim ObjShapes = WdApp.ActiveDocument.Shapes
        ' Count + 1 is the index the next added shape receives; each layer below records this
        ' value first and later groups from it.
        ShapesStart = ObjShapes.Count + 1
        'ShapesStart0 speichert die Anfangsposition des Shape-Count als Referenz
        'Wenn Gruppierung angehakt ist, geht alles in ein Shape
        ShapesStart0 = ShapesStart


        ' With KaestchenStil equal to 1 no grid is drawn and the grid styling is skipped.
        If KaestchenStil <> 1 Then
            ' The notebook grid is a plain 5 mm square pattern over the whole figure: for x -3..4
            ' and y -2..5 with units of 1 both width and height are 9 cm, so lines are placed at
            ' 0, 5, … up to 90 mm each way.
            If Heftdarstellung.Checked Then
                xStrich = 0 ' Startpunkt Gitterlinien vertikal
                yStrich = yEnde - yAnfang + mm_to_pt(10)
                For xStrich0 = 0 To xEnde - xAnfang + mm_to_pt(10) Step mm_to_pt(5)
                    ObjShapes.AddLine(xStrich0 + xStart, xStrich + yStart, xStrich0 + xStart, yStrich + yStart)
                Next xStrich0


                xStrich = 0 'Start Gitterlinien horizontal
                yStrich = xEnde - xAnfang + mm_to_pt(10)
                For yStrich0 = 0 To yEnde - yAnfang + mm_to_pt(10) Step mm_to_pt(5)
                    ObjShapes.AddLine(xStrich + xStart, yStrich0 + yStart, yStrich + xStart, yStrich0 + yStart)
                Next yStrich0
            Else
                ' Otherwise three grid walls are drawn in the oblique view: the x2-x3 wall right
                ' of and above the origin, a floor sloping down-left from the x2 axis, and a side
                ' wall down-left of the x3 axis, all in 5 mm steps.
                xStrich = 0 ' Startpunkt Gitterlinien vertikal
                yStrich = yEnde + mm_to_pt(5)
                ' Vertical wall lines start at the origin column, -xAnfang + 5 mm, and run from
                ' the top of the figure down to the origin row at yEnde + 5 mm; for the example
                ' ranges they lie from 4 cm to 9 cm from the left.
                For xStrich0 = -xAnfang + mm_to_pt(5) To xEnde - xAnfang + mm_to_pt(10) Step mm_to_pt(5)
                    ObjShapes.AddLine(xStrich0 + xStart, xStrich + yStart, xStrich0 + xStart, yStrich + yStart)
                Next xStrich0

                xStrich = -xAnfang + mm_to_pt(5) 'Start Gitterlinien horizontal
                yStrich = xEnde - xAnfang + mm_to_pt(10) 'Start Gitterlinien am rechten Rand
                ' The extra 1 in the upper limit lets the last line land on the origin row even
                ' when adding Single steps of 5 mm ends slightly above the limit.
                For yStrich0 = 0 To yEnde + mm_to_pt(5) + 1 Step mm_to_pt(5)
                    ObjShapes.AddLine(xStrich + xStart, yStrich0 + yStart, yStrich + xStart, yStrich0 + yStart)
                Next yStrich0

                ' Floor diagonals start on the origin row at each 5 mm step right of the origin
                ' and run down-left by xOtemp, 5 mm times one more than the depth steps; with xMax
                ' = 4, unit 1 and x1Max = 4 that is 10 lines, each 2.5 cm across and 2.5 cm down.
                xStrich = yEnde + mm_to_pt(5)
                xOtemp = mm_to_pt(5) * (x1Max / x1Einheit + 1)
                yStrich = xStrich + xOtemp
                For xStrich0 = 1 To 2 * xMax / x2Einheit + 2
                    ObjShapes.AddLine(-xAnfang + mm_to_pt(5) + xStrich0 * mm_to_pt(5) + xStart, xStrich + yStart, -xAnfang + mm_to_pt(5) + xStrich0 * mm_to_pt(5) - xOtemp + xStart, yStrich + yStart)
                Next

                xStrich = -xAnfang + mm_to_pt(5)
                yStrich = xEnde - xAnfang + mm_to_pt(10) 'Start Gitterlinien am rechten Rand
                xOtemp = mm_to_pt(5)
                ' Each pass draws two floor lines parallel to the x2 axis, shifted down-left by an
                ' odd multiple of 2.5 mm and by a whole multiple of 5 mm, so the floor gets a line
                ' every 2.5 mm of diagonal offset; both span from the origin column to the right
                ' edge, moved by the same shift.
                For index = 1 To x1Max / x1Einheit + 1
                    ObjShapes.AddLine(xStrich + xStart - (2 * index - 1) * xOtemp / 2, _
                                     yStart + (2 * index - 1) * xOtemp / 2 + xOtemp + yEnde, _
                              yStrich + xStart - (2 * index - 1) / 2 * xOtemp, _
                              yStart + (2 * index - 1) * xOtemp / 2 + xOtemp + yEnde)
                    ObjShapes.AddLine(xStrich + xStart - index * xOtemp, _
                             yStart + index * xOtemp + xOtemp + yEnde, xStart + yStrich - index * xOtemp, yStart + index * xOtemp + xOtemp + yEnde)
                Next index

                xStrich = 0
                yStrich = yEnde + mm_to_pt(5)
                xOtemp = mm_to_pt(5)
                xStrich0 = -xAnfang + mm_to_pt(5)
                ' Side-wall lines parallel to the x3 axis use the same 2.5 mm and 5 mm shifts,
                ' each vertical line as tall as the distance from the top to the origin row.
                For index = 1 To x1Max / x1Einheit + 1
                    ObjShapes.AddLine(xStart + xStrich0 - index * xOtemp, yStart + xStrich + index * xOtemp, _
                                     xStart + xStrich0 - index * xOtemp, yStart + yStrich + xOtemp * index)
                    ObjShapes.AddLine(xStart + xStrich0 - (2 * index - 1) * xOtemp / 2, yStart + xStrich + (2 * index - 1) * xOtemp / 2, _
                             xStart + xStrich0 - (2 * index - 1) * xOtemp / 2, yStart + yStrich + xOtemp * (2 * index - 1) / 2)
                Next index

                ' Side-wall diagonals leave the origin column at every 5 mm row between the top
                ' and the origin row and run down-left by the same length as the floor diagonals,
                ' so side wall and floor meet along the depth direction.
                xStrich = -xAnfang + mm_to_pt(5)
                yStrich = xAnfang + mm_to_pt(10)
                xOtemp = mm_to_pt(5) * (x1Max / x1Einheit + 1)

                For yStrich0 = 0 To yEnde + mm_to_pt(5) + 1 Step mm_to_pt(5)
                    ObjShapes.AddLine(xStart + xStrich, yStart + yStrich0, xStart + xStrich - xOtemp, yStart + yStrich0 + xOtemp)
                Next yStrich0
            End If

            ' gruppiereObjekte receives the first grid shape's index; the With block formats only
            ' the shape at the last index, so colour, width and dash style reach all grid lines
            ' only when they end up in that last shape.
            gruppiereObjekte(ShapesStart)

            With ObjShapes.Range(ObjShapes.Count)
                .Line.Weight = Gitterlinienbreite.Value
                .Line.BeginArrowheadStyle = MsoArrowheadStyle.msoArrowheadNone
                .Line.EndArrowheadStyle = MsoArrowheadStyle.msoArrowheadNone
                .Line.ForeColor.RGB = RGB(cmdKaestchenfarbe.BackColor.R, cmdKaestchenfarbe.BackColor.G, cmdKaestchenfarbe.BackColor.B)
                .Line.BackColor.RGB = RGB(255, 255, 255)
                .Line.DashStyle = ConvertDrawStyle1(KaestchenStil)
                .WrapFormat.Type = WdWrapType.wdWrapNone
            End With
        End If


        ' From here ShapesStart marks the first tick mark, so later grouping and styling leave the
        ' grid layer alone until the final grouping.
        ShapesStart = WdApp.ActiveDocument.Shapes.Count + 1
        ProgressBar1.Value = 10

        'x- und y-Richtung im cm-System
        'xAnfang und yAnfang ~ Anfang Koordinaten
        'xEnde und yEnde ~ Ende Koordinaten
        'Ursprung
        xAnfang = cm_to_pt(Int(2 * pt_to_cm(xAnfang)) / 2)
        ' Both values are rounded down to a whole half centimetre with Int, which floors: with
        ' x2Einheit = 0.8 and xMin = -3, xAnfang is -4.25 cm, doubled -8.5, floored -9, and
        ' becomes -4.5 cm.
        yEnde = cm_to_pt(Int(2 * pt_to_cm(yEnde)) / 2)
        ' Marklaenge is half a tick's length, since each tick runs from minus to plus Marklaenge
        ' around its point.
        Marklaenge = MarkierungstrichLaenge.Value
        ' With chkAchsen checked, ticks, tick labels, axes, extensions and axis names are skipped;
        ' only grid, points, polygons and vectors are drawn.
        If chkAchsen.Checked = False Then
            ' Depth step i lies i/2 cm left of and i/2 cm below the origin, so one depth unit is
            ' half a centimetre along each direction; for x1Min = -8, x1Max = 4 and unit 1, i runs
            ' from -7 to 4.
            For yStrich0 = x1Min / x1Einheit + 1 To x1Max / x1Einheit
                ' Zero never gets a tick; with Chksx1 alone only step 1 is marked, with Chksxall
                ' every step.
                If yStrich0 <> 0 And ((Chksx1.Checked = True And yStrich0 = 1) Or Chksxall.Checked = True) Then
                    yy = yEnde + cm_to_pt(yStrich0 / 2) + mm_to_pt(5)
                    xStrich0 = -cm_to_pt(yStrich0 / 2) - xAnfang + mm_to_pt(5)
                    'Markierung zeichnen
                    If yStrich0 > 0 And chknx1Achse.Checked = False Or chknx1Achse.Checked Then
                        ObjShapes.AddLine(xStart + xStrich0 - Marklaenge, yStart + yy, xStart + xStrich0 + Marklaenge, yStart + yy)
                    End If
                End If
            Next

            ProgressBar1.Value = 20

            yStrich0 = yEnde + mm_to_pt(5)
            ' When yMin is above zero, the x2 ticks move from the origin row to the figure height
            ' rounded down to a half centimetre.
            If yMin > 0 Then yStrich0 = cm_to_pt(Int(2 * pt_to_cm(yEnde - yAnfang)) / 2)
            ' Int floors, so xMin = -3 with x2Einheit = 2 starts at step -2 (from -1.5); step i is
            ' drawn i cm right of the origin column.
            For xStrich0 = Int(xMin / x2Einheit) To Int(xMax / x2Einheit)
                If xStrich0 <> 0 And ((Chksx1.Checked = True And xStrich0 = 1) Or Chksxall.Checked = True) Then
                    xx = cm_to_pt(xStrich0) - xAnfang + mm_to_pt(5)
                    If (xStrich0 > 0 And Chknx2Achse.Checked = False) Or Chknx2Achse.Checked = True Then
                        'x-Strich
                        ObjShapes.AddLine(xStart + xx, yStart + yStrich0 + Marklaenge, xStart + xx, yStart + yStrich0 - Marklaenge)
                    End If
                End If
            Next xStrich0

            xStrich0 = -xAnfang + mm_to_pt(5)
            ' x3 ticks go upward because page y grows downward: step i sits i cm above the origin
            ' row.
            For yStrich0 = Int(yMin / x3Einheit) To Int(yMax / x3Einheit)
                If yStrich0 <> 0 And ((Chksx1.Checked = True And yStrich0 = 1) Or Chksxall.Checked = True) Then
                    yy = yEnde - cm_to_pt(yStrich0) + mm_to_pt(5)
                    If (yStrich0 > 0 And Chknx3Achse.Checked = False) Or Chknx3Achse.Checked = True Then
                        ObjShapes.AddLine(xStart + xStrich0 - Marklaenge, yStart + yy, xStart + xStrich0 + Marklaenge, yStart + yy)
                    End If
                End If
            Next yStrich0

            ProgressBar1.Value = 30
            'Achsenlinien abdunkeln
            If ObjShapes.Count + 1 > ShapesStart Then
                gruppiereObjekte(ShapesStart)
                With ObjShapes.Range(ObjShapes.Count)
                    .Line.Weight = Achsenlinienbreite.Value
                    .Line.BeginArrowheadStyle = MsoArrowheadStyle.msoArrowheadNone
                    .Line.EndArrowheadStyle = MsoArrowheadStyle.msoArrowheadNone
                    .Line.ForeColor.RGB = RGB(cmdAchsenfarbe.BackColor.R, cmdAchsenfarbe.BackColor.G, cmdAchsenfarbe.BackColor.B)
                    .Line.BackColor.RGB = RGB(255, 255, 255)
                    .Line.DashStyle = MsoLineDashStyle.msoLineSolid
                    .WrapFormat.Type = WdWrapType.wdWrapNone
                End With
            End If

            ShapesStart = WdApp.ActiveDocument.Shapes.Count + 1


            'Beschriftung der x-Achse
            xStrich0 = -xAnfang + mm_to_pt(5)
            ' Depth labels stop one step before the last tick, so for x1Max = 4 and unit 1 step 4
            ' has a tick but no label; each label sits 4 mm left of and 3 mm above its tick.
            For yStrich0 = x1Min / x1Einheit + 1 To x1Max / x1Einheit - 1
                If yStrich0 <> 0 And ((Chkx1.Checked = True And yStrich0 = 1) Or Chkxall.Checked = True) Then
                    yy = yEnde + cm_to_pt(yStrich0 / 2) + mm_to_pt(5)
                    xStrich0 = -cm_to_pt(yStrich0 / 2) - xAnfang + mm_to_pt(5)

                    ' Str puts a leading space before non-negative numbers, which Trim removes;
                    ' units below 1 pass the product to RundDbl with 1, units below 0.1 with 2,
                    ' and the second test overrides the first.
                    zahlText = Trim(Str(yStrich0 * x1Einheit))
                    If x1Einheit < 1 Then zahlText = Trim(RundDbl(yStrich0 * x1Einheit, 1))
                    If x1Einheit < 0.1 Then zahlText = Trim(RundDbl(yStrich0 * x1Einheit, 2))

                    If (yStrich0 > 0 And chknx1Achse.Checked = False) Or chknx1Achse.Checked = True Then TextAusgabe(zahlText, _
                                    xStart + xStrich0 - mm_to_pt(4), _
                                    yStart + yy - mm_to_pt(3), 2, 1)
                End If
            Next yStrich0

            'Beschriftung der x-Achse
            yStrich0 = yEnde + mm_to_pt(5.5) + 1
            ' The x2 labels sit half a millimetre plus one point below the tick row, chosen the
            ' same way as for the x2 ticks.
            If yMin > 0 Then yStrich0 = cm_to_pt(Int(2 * pt_to_cm(yEnde - yAnfang)) / 2) + mm_to_pt(0.5) + 1
            For xStrich0 = Int(xMin / x2Einheit) To Int(xMax / x2Einheit)
                If xStrich0 <> 0 And ((Chkx1.Checked = True And xStrich0 = 1) Or Chkxall.Checked = True) Then
                    xx = cm_to_pt(xStrich0) - xAnfang + mm_to_pt(5)

                    zahlText = Trim(Str(xStrich0 * x2Einheit))
                    If x2Einheit < 1 Then zahlText = Trim(RundDbl(xStrich0 * x2Einheit, 1))
                    If x2Einheit < 0.1 Then zahlText = Trim(RundDbl(xStrich0 * x2Einheit, 2))
                    If (xStrich0 > 0 And Chknx2Achse.Checked = False) Or Chknx2Achse.Checked = True Then TextAusgabe(zahlText, xStart + xx, yStart + yStrich0, 2, 1)

                End If
            Next xStrich0

            ProgressBar1.Value = 50
            'Beschriftung der y-Achse
            y1 = Int(yMin / x3Einheit)
            ' When the range starts above zero, the first step is skipped: for yMin = 2 and unit
            ' 1, labels start at 3.
            If yMin > 0 Then y1 = y1 + 1
            For yStrich0 = y1 To Int(yMax / x3Einheit)
                If yStrich0 <> 0 And ((Chkx1.Checked = True And yStrich0 = 1) Or Chkxall.Checked = True) Then
                    zahlText = Trim(Str(yStrich0 * x3Einheit))
                    ' y labels start 1 mm less far right than the x3 axis (4 mm instead of 5 mm
                    ' past -xAnfang), less one point more.
                    xStrich0 = -xAnfang + mm_to_pt(4) - 1
                    yy = yEnde - cm_to_pt(yStrich0) + mm_to_pt(5)
                    If x3Einheit < 1 Then zahlText = Trim(RundDbl(yStrich0 * x3Einheit, 1))
                    If x3Einheit < 0.1 Then zahlText = Trim(RundDbl(yStrich0 * x3Einheit, 2))

                    If (yStrich0 > 0 And Chknx3Achse.Checked = False) Or Chknx3Achse.Checked = True Then TextAusgabe(Trim(zahlText), _
                                    xStrich0 + xStart, _
                                    yy + yStart, 6, 1)
                End If
            Next yStrich0
            gruppiereObjekte(ShapesStart)


            ProgressBar1.Value = 60
            'Achsen
            ShapesStart = WdApp.ActiveDocument.Shapes.Count + 1

            ' Neue X-Achse
            xStrich = mm_to_pt(5) - xAnfang
            yStrich = yEnde + mm_to_pt(5)
            ' The x3 axis runs from the origin row straight up to the top of the figure; the next
            ' line is the x2 axis from the origin column to the right edge.
            ObjShapes.AddLine(xStart + xStrich, yStart + yStrich, xStart + xStrich, yStart)
            ' Neue Y-Achse
            xStrich = -xAnfang
            yStrich = xEnde - xAnfang + mm_to_pt(10)
            yStrich0 = yEnde + mm_to_pt(5)
            ObjShapes.AddLine(xStart + xStrich + mm_to_pt(5), yStart + yStrich0, xStart + yStrich, yStart + yStrich0)
            ' The depth axis runs from the origin down-left to half a cm beyond x1Max.
            xx = -xAnfang + mm_to_pt(5) - cm_to_pt(x1Max / x1Einheit / 2 + 0.5)
            yy = yEnde + mm_to_pt(5) + cm_to_pt(x1Max / x1Einheit / 2 + 0.5)
            'Eine Einheit diagonal (#)
            xStrich = cm_to_pt(0 / x2Einheit) - xAnfang + mm_to_pt(5)
            yStrich = yEnde - cm_to_pt(0 / x3Einheit) + mm_to_pt(5)
            ObjShapes.AddLine(xStart + xStrich, yStart + yStrich, xStart + xx, yStart + yy)

            gruppiereObjekte(ShapesStart)
            ' The settings go to the Line of the last shape; once the three axes are that shape,
            ' each gets a Pfeilart arrow at its end point, which is its far end because all three
            ' are drawn from the origin side outward.
            With ObjShapes.Range(ObjShapes.Count).Line
                .BeginArrowheadStyle = MsoArrowheadStyle.msoArrowheadNone
                .EndArrowheadLength = MsoArrowheadLength.msoArrowheadLengthMedium
                .EndArrowheadWidth = MsoArrowheadWidth.msoArrowheadWidthMedium
                .EndArrowheadStyle = Pfeilart
                .Weight = Achsenlinienbreite.Value
                .ForeColor.RGB = RGB(cmdAchsenfarbe.BackColor.R, cmdAchsenfarbe.BackColor.G, cmdAchsenfarbe.BackColor.B)
                .BackColor.RGB = RGB(255, 255, 255)
                .DashStyle = MsoLineDashStyle.msoLineSolid
            End With
            ObjShapes.Range(ObjShapes.Count).WrapFormat.Type = WdWrapType.wdWrapNone

            If Gruppierung = True Then
                gruppiereObjekte(ShapesStart)
                ObjShapes.Range(ObjShapes.Count).WrapFormat.Type = WdWrapType.wdWrapNone
            End If
            ' ShapesStart now marks the optional extensions, so they are grouped and thinned apart
            ' from the axes.
            ShapesStart = WdApp.ActiveDocument.Shapes.Count + 1

            If Chknx3Achse.Checked = True Then
                ' This x3 extension spans from 5 mm above the lower edge of the figure, yEnde -
                ' yAnfang + 5 mm, up to the top, covering the positive part as well.
                xStrich = mm_to_pt(5) - xAnfang
                yStrich = yEnde - yAnfang + mm_to_pt(5)
                ObjShapes.AddLine(xStart + xStrich, yStart + yStrich, xStart + xStrich, yStart)
            End If
            If Chknx2Achse.Checked = True Then
                ' Neue X-Achse verlängert
                xStrich = 0 + mm_to_pt(5)
                yStrich = xEnde - xAnfang + mm_to_pt(10)
                yStrich0 = yEnde + mm_to_pt(5)
                ObjShapes.AddLine(xStart + xStrich, yStart + yStrich0, xStart + yStrich, yStart + yStrich0)
            End If

            ' This extension runs through the origin from the x1Min end to the x1Max end of the
            ' depth axis.
            If chknx1Achse.Checked = True Then
                'Mitte doppelte Verlängerung der y-Achse einfach zum Schneiden der x-Achse
                xx = -xAnfang + mm_to_pt(5) - cm_to_pt(x1Max / x1Einheit / 2 + 0.5)
                yy = yEnde + mm_to_pt(5) + cm_to_pt(x1Max / x1Einheit / 2 + 0.5)
                xStrich = -xAnfang + mm_to_pt(5) - cm_to_pt(x1Min / x1Einheit / 2 + 0.5)
                yStrich = yEnde + mm_to_pt(5) + cm_to_pt(x1Min / x1Einheit / 2 + 0.5)
                ObjShapes.AddLine(xStart + xStrich, yStart + yStrich, xStart + xx, yStart + yy)
            End If

            gruppiereObjekte(ShapesStart)


            With ObjShapes.Range(ObjShapes.Count).Line
                ' Extensions for negative values are drawn at one third of the axis line width.
                ' With none drawn, the last shape is the axes, which keep the full width.
                .Weight = If(ObjShapes.Count >= ShapesStart, Achsenlinienbreite.Value / 3, Achsenlinienbreite.Value)
                .ForeColor.RGB = RGB(cmdAchsenfarbe.BackColor.R, cmdAchsenfarbe.BackColor.G, cmdAchsenfarbe.BackColor.B)
                .BackColor.RGB = RGB(255, 255, 255)
                .DashStyle = MsoLineDashStyle.msoLineSolid
            End With
            ObjShapes.Range(ObjShapes.Count).WrapFormat.Type = WdWrapType.wdWrapNone

            If Gruppierung = True Then
                gruppiereObjekte(ShapesStart)
                ObjShapes.Range(ObjShapes.Count).WrapFormat.Type = WdWrapType.wdWrapNone
            End If
        End If


        'Punkte
        ProgressBar1.Value = 70

        ' Each point is projected like the grid: x2 goes right, x3 up, and x1 moves it left and
        ' down by half its scaled value; x1 = 2, x2 = 3, x3 = 1 with units of 1 lands 2 cm right
        ' of the origin and level with it.
        For indexItem = 0 To Punktliste.Items.Count - 1
            xStrich0 = x2Wert(Punktliste.Items(indexItem))
            yStrich0 = x3Wert(Punktliste.Items(indexItem))
            z = x1Wert(Punktliste.Items(indexItem))
            xx = cm_to_pt(xStrich0 / x2Einheit) - xAnfang + mm_to_pt(5) - cm_to_pt(z / x1Einheit / 2)
            yy = yEnde - cm_to_pt(yStrich0 / x3Einheit) + mm_to_pt(5) + cm_to_pt(z / x1Einheit / 2)

            ' ListPunktArt holds the style at the same index as the point; values other than 1 to
            ' 5 draw nothing for that point.
            Select Case CByte(ListPunktArt.Items(indexItem))

                Case 1 ' Kreuz
                    ' The cross is two diagonals through the point, each reaching the size in
                    ' millimetres from the centre in both directions, so it is twice the size
                    ' across.
                    ObjShapes.AddLine(xStart + xx + mm_to_pt(ListPunktGroesse.Items(indexItem)), _
                    yStart + yy + mm_to_pt(ListPunktGroesse.Items(indexItem)), _
                    xStart + xx - mm_to_pt(ListPunktGroesse.Items(indexItem)), _
                    yStart + yy - mm_to_pt(ListPunktGroesse.Items(indexItem)))
                    With ObjShapes.Range(ObjShapes.Count).Line
                        .ForeColor.RGB = ListPunktfarbe.Items(indexItem)
                        .Weight = ListPunktBreite.Items(indexItem)
                        .DashStyle = MsoLineDashStyle.msoLineSolid
                    End With
                    ObjShapes.AddLine(xStart + xx + mm_to_pt(ListPunktGroesse.Items(indexItem)), _
                    yStart + yy - mm_to_pt(ListPunktGroesse.Items(indexItem)), _
                    xStart + xx - mm_to_pt(ListPunktGroesse.Items(indexItem)), _
                    yStart + yy + mm_to_pt(ListPunktGroesse.Items(indexItem)))
                    With ObjShapes.Range(ObjShapes.Count).Line
                        .ForeColor.RGB = ListPunktfarbe.Items(indexItem)
                        .Weight = ListPunktBreite.Items(indexItem)
                        .DashStyle = MsoLineDashStyle.msoLineSolid
                    End With

                Case 2
                    ' The shape's box is size by size millimetres with its top-left corner half
                    ' the size up and left of the point, which centres it there.
                    ObjShapes.AddShape(9, xStart + xx - mm_to_pt(0.5 * ListPunktGroesse.Items(indexItem)), yStart + yy - mm_to_pt(0.5 * ListPunktGroesse.Items(indexItem)), mm_to_pt(ListPunktGroesse.Items(indexItem)), mm_to_pt(ListPunktGroesse.Items(indexItem)))
                    With ObjShapes.Range(ObjShapes.Count).Line
                        .ForeColor.RGB = ListPunktfarbe.Items(indexItem)
                        .Weight = ListPunktBreite.Items(indexItem)
                        .DashStyle = MsoLineDashStyle.msoLineSolid
                    End With

                Case 3
                    ' Same centred box as case 2, with AutoShape type 1 instead of type 9.
                    ObjShapes.AddShape(1, xStart + xx - mm_to_pt(0.5 * ListPunktGroesse.Items(indexItem)), yStart + yy - mm_to_pt(0.5 * ListPunktGroesse.Items(indexItem)), mm_to_pt(ListPunktGroesse.Items(indexItem)), mm_to_pt(ListPunktGroesse.Items(indexItem)))
                    With ObjShapes.Range(ObjShapes.Count).Line
                        .ForeColor.RGB = ListPunktfarbe.Items(indexItem)
                        .Weight = ListPunktBreite.Items(indexItem)
                        .DashStyle = MsoLineDashStyle.msoLineSolid
                    End With

                Case 4 'Kreis voll gefüllt gleich der Farbe
                    ObjShapes.AddShape(9, xStart + xx - mm_to_pt(0.5 * ListPunktGroesse.Items(indexItem)), yStart + yy - mm_to_pt(0.5 * ListPunktGroesse.Items(indexItem)), mm_to_pt(ListPunktGroesse.Items(indexItem)), mm_to_pt(ListPunktGroesse.Items(indexItem)))
                    With ObjShapes.Range(ObjShapes.Count).Line
                        .ForeColor.RGB = ListPunktfarbe.Items(indexItem)
                        .Weight = ListPunktBreite.Items(indexItem)
                        .DashStyle = MsoLineDashStyle.msoLineSolid
                    End With
                    ' This fill in the point colour, fully opaque, is all that sets case 4 apart
                    ' from case 2.
                    With ObjShapes.Range(ObjShapes.Count).Fill
                        .ForeColor.RGB = ListPunktfarbe.Items(indexItem)
                        .Transparency = 0
                    End With

                Case 5
                    ObjShapes.AddShape(9, xStart + xx - mm_to_pt(0.5 * ListPunktGroesse.Items(indexItem)), yStart + yy - mm_to_pt(0.5 * ListPunktGroesse.Items(indexItem)), mm_to_pt(ListPunktGroesse.Items(indexItem)), mm_to_pt(ListPunktGroesse.Items(indexItem)))
                    With ObjShapes.Range(ObjShapes.Count).Line
                        .ForeColor.RGB = ListPunktfarbe.Items(indexItem)
                        .Weight = ListPunktBreite.Items(indexItem)
                        .DashStyle = MsoLineDashStyle.msoLineSolid
                    End With
                    ' 0.355 times the size is about half the size divided by the square root of 2,
                    ' the offset of a 45-degree point on a circle that size across, so the cross
                    ' ends lie near the outline.
                    ObjShapes.AddLine(xStart + xx + mm_to_pt(0.355 * ListPunktGroesse.Items(indexItem)), _
                    yStart + yy + mm_to_pt(0.355 * ListPunktGroesse.Items(indexItem)), _
                    xStart + xx - mm_to_pt(0.355 * ListPunktGroesse.Items(indexItem)), _
                    yStart + yy - mm_to_pt(0.355 * ListPunktGroesse.Items(indexItem)))
                    With ObjShapes.Range(ObjShapes.Count).Line
                        .ForeColor.RGB = ListPunktfarbe.Items(indexItem)
                        .Weight = ListPunktBreite.Items(indexItem)
                        .DashStyle = MsoLineDashStyle.msoLineSolid
                    End With
                    ObjShapes.AddLine(xStart + xx + mm_to_pt(0.355 * ListPunktGroesse.Items(indexItem)), _
                    yStart + yy - mm_to_pt(0.355 * ListPunktGroesse.Items(indexItem)), _
                    xStart + xx - mm_to_pt(0.355 * ListPunktGroesse.Items(indexItem)), _
                    yStart + yy + mm_to_pt(0.355 * ListPunktGroesse.Items(indexItem)))
                    With ObjShapes.Range(ObjShapes.Count).Line
                        .ForeColor.RGB = ListPunktfarbe.Items(indexItem)
                        .Weight = ListPunktBreite.Items(indexItem)
                        .DashStyle = MsoLineDashStyle.msoLineSolid
                    End With

            End Select
        Next indexItem

        'Polygone und Vektoren
        ProgressBar1.Value = 80
        ' Each Polygonliste entry is a string of point names; a point matches a name when the
        ' first character of its Punktliste entry equals that character.
        For indexPolygon = 0 To Polygonliste.Items.Count - 1
            For index = 0 To Punktliste.Items.Count - 1
                ' The scan does not stop at a match, so with two points sharing a first character
                ' the last one wins; with no match the coordinates of the previous lookup stay in
                ' place.
                If Punktliste.Items(index).chars(0) = Polygonliste.Items(indexPolygon).Chars(0) Then
                    xStrich0 = x2Wert(Punktliste.Items(index))
                    yStrich0 = x3Wert(Punktliste.Items(index))
                    z = x1Wert(Punktliste.Items(index))
                    xx = cm_to_pt(xStrich0 / x2Einheit) - xAnfang + mm_to_pt(5) - cm_to_pt(z / x1Einheit / 2)
                    yy = yEnde - cm_to_pt(yStrich0 / x3Einheit) + mm_to_pt(5) + cm_to_pt(z / x1Einheit / 2)
                End If
            Next

            ' Entries of three or more names become closed, filled freeforms; shorter entries are
            ' drawn as a vector from the first named point to the second.
            If Polygonliste.Items(indexPolygon).Length > 2 Then
                ' This repeats the projection of the first point found above, where the freeform
                ' starts.
                xx = cm_to_pt(xStrich0 / x2Einheit) - xAnfang + mm_to_pt(5) - cm_to_pt(z / x1Einheit / 2)
                yy = yEnde - cm_to_pt(yStrich0 / x3Einheit) + mm_to_pt(5) + cm_to_pt(z / x1Einheit / 2)
                With ObjShapes.BuildFreeform(MsoEditingType.msoEditingAuto, xx + xStart, yy + yStart)
                    ' Each further name adds a straight segment to its matching point, in the
                    ' order the names appear.
                    For indexItem = 1 To Polygonliste.Items(indexPolygon).Length - 1
                        For index = 0 To Punktliste.Items.Count - 1
                            If Punktliste.Items(index).chars(0) = Polygonliste.Items(indexPolygon).Chars(indexItem) Then
                                xStrich0 = x2Wert(Punktliste.Items(index))
                                yStrich0 = x3Wert(Punktliste.Items(index))
                                z = x1Wert(Punktliste.Items(index))
                                xx = cm_to_pt(xStrich0 / x2Einheit) - xAnfang + mm_to_pt(5) - cm_to_pt(z / x1Einheit / 2)
                                yy = yEnde - cm_to_pt(yStrich0 / x3Einheit) + mm_to_pt(5) + cm_to_pt(z / x1Einheit / 2)
                                .AddNodes(MsoSegmentType.msoSegmentLine, MsoEditingType.msoEditingAuto, xx + xStart, yy + yStart, 0, 0, 0, 0)
                            End If
                        Next index
                    Next indexItem
                    ' A final node back at the first point closes the outline before it becomes a
                    ' shape.
                    For index = 0 To Punktliste.Items.Count - 1
                        If Punktliste.Items(index).chars(0) = Polygonliste.Items(indexPolygon).Chars(0) Then
                            xStrich0 = x2Wert(Punktliste.Items(index))
                            yStrich0 = x3Wert(Punktliste.Items(index))
                            z = x1Wert(Punktliste.Items(index))
                            xx = cm_to_pt(xStrich0 / x2Einheit) - xAnfang + mm_to_pt(5) - cm_to_pt(z / x1Einheit / 2)
                            yy = yEnde - cm_to_pt(yStrich0 / x3Einheit) + mm_to_pt(5) + cm_to_pt(z / x1Einheit / 2)

                            .AddNodes(MsoSegmentType.msoSegmentLine, MsoEditingType.msoEditingAuto, xx + xStart, yy + yStart, 0, 0, 0, 0)
                        End If
                    Next index

                    .ConvertToShape()
                End With

            Else
                'Vektor
                For index = 0 To Punktliste.Items.Count - 1
                    ' The second name gives the vector's end; xx and yy still hold the start from
                    ' the first lookup, and xStrich0 and yStrich0 are overwritten with page
                    ' offsets.
                    If Punktliste.Items(index).chars(0) = Polygonliste.Items(indexPolygon).Chars(1) Then
                        xStrich0 = x2Wert(Punktliste.Items(index))
                        yStrich0 = x3Wert(Punktliste.Items(index))
                        z = x1Wert(Punktliste.Items(index))
                        xStrich0 = cm_to_pt(xStrich0 / x2Einheit) - xAnfang + mm_to_pt(5) - cm_to_pt(z / x1Einheit / 2)
                        yStrich0 = yEnde - cm_to_pt(yStrich0 / x3Einheit) + mm_to_pt(5) + cm_to_pt(z / x1Einheit / 2)
                    End If
                Next index
                ObjShapes.AddLine(xStart + xx, yStart + yy, xStrich0 + xStart, yStrich0 + yStart)
                ' The arrowhead comes from ListVektorPfeile at the vector's own index.
                ObjShapes.Range(ObjShapes.Count).Line.EndArrowheadStyle = ListVektorPfeile.Items(indexPolygon)
            End If

            ' Colour, width and dash style go to the shape just added, freeform or vector, from
            ' the lists at the polygon's index.
            With ObjShapes.Range(ObjShapes.Count).Line
                .ForeColor.RGB = ListRandFarbe.Items(indexPolygon)
                .Weight = ListLinienBreite.Items(indexPolygon)
                .DashStyle = ConvertDrawStyle(ListLinienArt.Items(indexPolygon))
            End With
            If Polygonliste.Items(indexPolygon).Length > 2 Then
                With ObjShapes.Range(ObjShapes.Count).Fill
                    .ForeColor.RGB = ListFuellFarbe.Items(indexPolygon)
                    ' Transparency is kept in percent: a list value of 40 gives 0.4.
                    .Transparency = ListTransparenz.Items(indexPolygon) / 100
                End With
            End If
        Next indexPolygon

        ProgressBar1.Value = 90

        'Gruppierung
        If Gruppierung = True Then
            ' With grouping on, everything added since ShapesStart0 is passed to gruppiereObjekte,
            ' including the earlier layer groups.
            gruppiereObjekte(ShapesStart0)
            ObjShapes.Range(ObjShapes.Count).WrapFormat.Type = WdWrapType.wdWrapNone
        End If

        If chkAchsen.Checked = False Then
            ' The x2 name's row is yEnde less BoxHoehe, plus 5; when yMin is above zero it uses
            ' the rounded figure height plus 1 mm instead, as the tick labels do.
            yStrich0 = yEnde - BoxHoehe + 5

            If yMin > 0 Then yStrich0 = cm_to_pt(Int(2 * pt_to_cm(yEnde - yAnfang)) / 2) + mm_to_pt(1)

            ' xyzAchsenflag selects the names y, z and x; otherwise each axis gets x plus a digit
            ' written Boxbreite further right, half BoxHoehe lower and with 0.6 instead of 1 as
            ' the last argument.
            If xyzAchsenflag = True Then
                TextAusgabe("y", xStart + xEnde - xAnfang + mm_to_pt(5),
                             yStart + yStrich0 + 2, 1, 1)
            Else
                TextAusgabe("x", xStart + xEnde - xAnfang + mm_to_pt(3),
                             yStart + yStrich0 + 2, 1, 1)
                TextAusgabe("2", xStart + xEnde - xAnfang + mm_to_pt(3) - 3 + Boxbreite,
                             yStart + yStrich0 + BoxHoehe / 2 + 2, 1, 0.6)
            End If


            If xyzAchsenflag = True Then
                TextAusgabe("z", xStart + mm_to_pt(8) - xAnfang,
                             yStart + 1, 1, 1)
            Else
                TextAusgabe("x", xStart + mm_to_pt(8) - xAnfang,
                             yStart + 1, 1, 1)
                TextAusgabe("3", xStart + mm_to_pt(8) - xAnfang - 3 + Boxbreite,
                             yStart + BoxHoehe / 2 + 1, 1, 0.6)
            End If

            'x-Achsenbezeichner
            yy = yEnde + cm_to_pt(x1Max / (x1Einheit * 2)) + mm_to_pt(5)
            ' The x1 name sits near the far end of the depth axis: x1Max/(2 unit) cm below and
            ' left of the origin column, then 0.4 cm further left before the 9 mm added at the
            ' call.
            xx = -cm_to_pt(x1Max / (x1Einheit * 2) + 0.4) - xAnfang

            If xyzAchsenflag = True Then
                TextAusgabe("x", xStart + xx + mm_to_pt(9),
                             yStart + yy + 1, 1, 1)
            Else
                TextAusgabe("x", xStart + xx + mm_to_pt(9),
                             yStart + yy + 1, 1, 1)
                TextAusgabe("1", xStart + xx + mm_to_pt(9) - 3 + Boxbreite,
                             yStart + yy + BoxHoehe / 2 + 2, 1, 0.6)
            End If

            ' Grouping starts at the last ShapesStart, so it also takes in any shapes added after
            ' that was set, such as points and polygons.
            gruppiereObjekte(ShapesStart)
            ObjShapes.Range(ObjShapes.Count).WrapFormat.Type = WdWrapType.wdWrapNone
        End If

        If Gruppierung = True Then
            ' Grouping again from ShapesStart0 folds the axis names into the figure group.
            gruppiereObjekte(ShapesStart0)
            ObjShapes.Range(ObjShapes.Count).WrapFormat.Type = WdWrapType.wdWrapNone
        End If

        ProgressBar1.Value = 100
        ' The last shape, the whole figure when grouping is on, gets a locked aspect ratio so
        ' resizing keeps the axes' proportions, and is selected for the copy below.
        With ObjShapes.Range(ObjShapes.Count)
            .LockAspectRatio = MsoTriState.msoTrue
            ' -1 is the value of MsoTriState.msoTrue.
            .LockAnchor = -1
            .Select()
        End With


        ' The scalable option moves the figure into a text box: the selected shape is copied and
        ' deleted, a box with zero inner margins and a visible outline is added at xStart, yStart,
        ' and the copy is pasted into its text.
        If chkskalierbar.Checked = True Then
            WdApp.Selection.Copy() 'Kopiert die markierte Gruppe
            WdApp.Selection.Delete()
            ' For the example ranges the box is 9 cm by 9 cm, the size of the grid area.
            With WdApp.ActiveDocument.Shapes.AddTextbox(1, xStart, yStart, xEnde - xAnfang + mm_to_pt(10), yEnde - yAnfang + mm_to_pt(10))
                .Line.Visible = MsoTriState.msoTrue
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
            ' Afterwards the whole document is selected and copied, the shapes in that selection
            ' are deleted, and the copy is pasted back in place of the selection.
            WdApp.ActiveDocument.Select()
            WdApp.Selection.Copy()
            WdApp.Selection.ShapeRange.Select()
            WdApp.Selection.ShapeRange.Delete()
            WdApp.Selection.Paste()
        End If

        ' Only this method's reference to the Shapes collection is dropped; the shapes stay in the
        ' document.
        ObjShapes = Nothing

        ProgressBar1.Value = 0
        Finally
            ' Runs after normal completion and after an error alike, so screen updating is back on
            ' in both cases.
            WdApp.Application.ScreenUpdating = True
        End Try

    End Sub

End Class
