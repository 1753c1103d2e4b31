' Draws flat and pseudo-3D figures as autoshapes in the active Word document: an ellipse, a cone
' or frustum, a circular sector and a corner angle for rotatable bars. Dimensions come from text
' boxes, are parsed by KommaPunkt, multiplied by 10 (cm to mm) and passed through mm_to_pt. Each
' drawing routine first stores ShapesStart as the current shape count plus one. It then appends
' shapes one by one, styling each through .Range(.Count) right after adding it. If grouping is
' ticked, it passes ShapesStart to gruppiereObjekte. The shared fields ksflag and wflag must be
' set by the button handlers before the sector and angle routines run.
Imports Word = Microsoft.Office.Interop.Word
Imports Microsoft.Office.Core
Imports System.Math

Partial Public Class GrafikObjekte
    Inherits System.Windows.Forms.UserControl

    '   gemeinsame Variable für Shape-Einstellungen

    ' Variable für gruppierten Shapes
    ' Variable für gruppierten Shapes


    Private Sub Ellipse_zeichnen()
        ' Semi-axes in mm; the oval's bounding box is 2*ael by 2*bel, so txtael = 1.5 (15 mm)
        ' gives an oval 30 mm wide.
        Dim ael, bel As Single
        Dim xpos, ypos As Double
        ' The top-left corner of the figure is placed at the selection's position on the page.
        xpos = WdApp.Selection.Information(Word.WdInformation.wdHorizontalPositionRelativeToPage)
        ypos = WdApp.Selection.Information(Word.WdInformation.wdVerticalPositionRelativeToPage)
        '  Eingaben prüfen

        ael = 10 * KommaPunkt(txtael.Text)
        bel = 10 * KommaPunkt(txtbel.Text)
        ' Any axis of 0.1 mm or less ends the routine without drawing or any message, which also
        ' covers zero and negative values.
        If ael > 0.1 And bel > 0.1 Then
            Gruppierung = False
            If (chkGruppierung.Checked) Then
                Gruppierung = True
            End If

            ' ShapesStart marks the index the first new shape will get, so gruppiereObjekte can
            ' later collect exactly the shapes added by this call; ShapesStart0 keeps a second
            ' copy of the same index.
            With WdApp.ActiveDocument.Shapes
                '  Startwert Shapes
                ShapesStart = .Count + 1
                ShapesStart0 = ShapesStart
                '  Objekt zeichnen
                .AddShape(MsoAutoShapeType.msoShapeOval, xpos, ypos, mm_to_pt(2 * ael), mm_to_pt(2 * bel))
                '  Linienfarbe bestimmen
                With .Range(.Count).Line
                    ' Range(.Count) is the shape just appended, so styling must follow each
                    ' AddShape/AddLine before the next shape is added.
                    .ForeColor.RGB = Randfarbe
                    .Weight = Linienbreite
                    .DashStyle = ConvertDrawStyle(Linienart)
                End With
                '  Füllfarbe
                With .Range(.Count).Fill
                    .ForeColor.RGB = Fuellfarbe
                    .Transparency = Transparenz / 100
                End With
                If (chkHilfslinien.Checked) Then
                    ' Horizontal helper line through the vertical centre (ypos + bel), spanning
                    ' the full width 2*ael.
                    .AddLine(xpos, ypos + mm_to_pt(bel), xpos + mm_to_pt(2 * ael), ypos + mm_to_pt(bel))
                    With .Range(.Count).Line
                        .ForeColor.RGB = Randfarbe2
                        .Weight = Linienbreite2
                        .DashStyle = ConvertDrawStyle(Linienart2)
                    End With
                    ' Vertical helper line through the horizontal centre (xpos + ael), spanning
                    ' the full height 2*bel.
                    .AddLine(xpos + mm_to_pt(ael), ypos, xpos + mm_to_pt(ael), ypos + mm_to_pt(2 * bel))
                    With .Range(.Count).Line
                        .ForeColor.RGB = Randfarbe2
                        .Weight = Linienbreite2
                        .DashStyle = ConvertDrawStyle(Linienart2)
                    End With
                End If
                '  Gruppierung, wenn Kontrollkästchen angekreuzt
                If Gruppierung Then
                    ' After grouping, the last shape in the collection gets no text wrapping; the
                    ' code relies on the group being that last shape.
                    gruppiereObjekte(ShapesStart)
                    .Range(.Count).WrapFormat.Type = Microsoft.Office.Interop.Word.WdWrapType.wdWrapNone
                End If

            End With
        End If
    End Sub

    ' *************************************************************
    '   Zeichnung eines Kegelstumpfes
    ' *************************************************************
    Private Sub Kegelstumpf_zeichnen(ByVal kflag As Boolean)
        ' rkst is the base radius, hkst the drawn height and hhkst the full cone height; tfaktor
        ' is the ratio of top radius to base radius. kflag True draws a cone from txtrk/txthk,
        ' False a frustum from txtrkst/txthkst/txthhkst.
        Dim rkst, hkst, hhkst, tfaktor As Single
        Dim xpos, ypos As Double
        Dim hilfs As Integer
        xpos = WdApp.Selection.Information(Word.WdInformation.wdHorizontalPositionRelativeToPage)
        ypos = WdApp.Selection.Information(Word.WdInformation.wdVerticalPositionRelativeToPage)

        '  Eingaben prüfen: Kegel?
        If kflag Then
            rkst = 10 * KommaPunkt(txtrk.Text)  '  cm->mm
            hkst = 10 * KommaPunkt(txthk.Text)
            ' For a cone the full height equals the drawn height, so tfaktor becomes 0 and the top
            ' ellipse and the mantle lines collapse to a single apex point.
            hhkst = hkst
        Else     ' Kegelstumpf
            rkst = 10 * KommaPunkt(txtrkst.Text)
            hkst = 10 * KommaPunkt(txthkst.Text)
            hhkst = 10 * KommaPunkt(txthhkst.Text)
        End If
        ' Assigning the Single to an Integer rounds it to a whole millimetre; every x is written
        ' as xpos + hilfs ± offset, so the figure's axis lies at xpos + hilfs.
        hilfs = rkst
        ' hhkst >= hkst keeps tfaktor between 0 and 1; a frustum taller than its full cone would
        ' give a negative top radius and is not drawn.
        If rkst > 0.1 And hkst > 0.1 And hhkst > 0.1 And hhkst >= hkst Then
            ' Example: rkst = 20, hkst = 30, hhkst = 40 mm gives tfaktor = (40 - 30) / 40 = 0.25,
            ' so the top ellipse is 10 mm wide and 2.5 mm high.
            tfaktor = (hhkst - hkst) / hhkst  ' Tiefenfaktor
            ' With rkst = 20, hilfs = 20 and tfaktor = 0.25 the shift is 20 + 5 - 1.25 = 23.75 mm
            ' upward.
            ypos = ypos - mm_to_pt(hilfs + rkst / 4 - rkst / 4 * tfaktor)  ' top of the small base (a cone's tip) at the cursor
            Gruppierung = False
            If (chkGruppierung.Checked) Then
                Gruppierung = True
            End If
            With WdApp.ActiveDocument.Shapes
                '  Startwert Shapes
                ShapesStart = .Count + 1
                ShapesStart0 = ShapesStart
                ' vordere obere Grundfläche zeichnen
                .AddShape(MsoAutoShapeType.msoShapeArc, xpos + mm_to_pt(hilfs - rkst), ypos + mm_to_pt(hkst + hilfs), mm_to_pt(rkst * 2), mm_to_pt(rkst / 2))
                ' Both base arcs use the same bounding box, 2*rkst wide and rkst/2 high, with its
                ' centre at hilfs + hkst + rkst/4, which is where the mantle lines end. They
                ' differ only in flip direction and dash style, so together they outline the base
                ' ellipse with its two halves in different line styles.
                With .Range(.Count)
                    .Adjustments(1) = 180
                    .Flip(MsoFlipCmd.msoFlipHorizontal)
                    .Line.ForeColor.RGB = Randfarbe
                    .Line.Weight = Linienbreite
                    ' The first arc takes the dash style Linienart2 while the second below takes
                    ' Linienart.
                    .Line.DashStyle = ConvertDrawStyle(Linienart2)
                    .Fill.ForeColor.RGB = Fuellfarbe
                    .Fill.Transparency = Transparenz / 100
                    .Fill.Solid() 'danach Legen der Ebene nach hinten ueberfluessig
                End With
                ' hintere obere Grundfläche zeichnen
                .AddShape(MsoAutoShapeType.msoShapeArc, xpos + mm_to_pt(hilfs - rkst), ypos + mm_to_pt(hkst + hilfs), mm_to_pt(rkst * 2), mm_to_pt(rkst / 2))
                With .Range(.Count)
                    .Adjustments(1) = 180
                    .Flip(MsoFlipCmd.msoFlipVertical)
                    .Line.ForeColor.RGB = Randfarbe
                    .Line.Weight = Linienbreite
                    .Line.DashStyle = ConvertDrawStyle(Linienart)
                    .Fill.ForeColor.RGB = Fuellfarbe
                    .Fill.Transparency = Transparenz / 100
                    .Fill.Solid() 'danach Legen der Ebene nach hinten ueberfluessig
                End With
                ' untere Grundfläche zeichnen
                .AddShape(MsoAutoShapeType.msoShapeOval, xpos + mm_to_pt(hilfs - rkst * tfaktor), ypos + mm_to_pt(hilfs + rkst / 4 - rkst / 4 * tfaktor), mm_to_pt(2 * rkst * tfaktor), mm_to_pt(rkst / 2 * tfaktor))
                ' Small top ellipse, 2*rkst*tfaktor wide and rkst/2*tfaktor high; its top is
                ' shifted so that its centre always lies at hilfs + rkst/4, the upper end of the
                ' mantle lines. For a cone both sizes are 0.
                With .Range(.Count).Line
                    .ForeColor.RGB = Randfarbe
                    .Weight = Linienbreite
                    .DashStyle = ConvertDrawStyle(Linienart)
                End With
                With .Range(.Count).Fill
                    .ForeColor.RGB = Fuellfarbe
                    .Transparency = Transparenz / 100
                End With
                ' rechte vordere Mantellinie zeichnen
                .AddLine(xpos + mm_to_pt(hilfs + rkst), ypos + mm_to_pt(hilfs + hkst + rkst / 4), xpos + mm_to_pt(hilfs + rkst * tfaktor), ypos + mm_to_pt(hilfs + rkst / 4))

                ' Each mantle line runs from the base ellipse's outer edge (hilfs ± rkst, hilfs +
                ' hkst + rkst/4) to the top ellipse's edge (hilfs ± rkst*tfaktor, hilfs + rkst/4).
                With .Range(.Count).Line
                    .ForeColor.RGB = Randfarbe
                    .Weight = Linienbreite
                    .DashStyle = ConvertDrawStyle(Linienart)
                End With
                ' linke vordere Mantellinie zeichnen
                .AddLine(xpos + mm_to_pt(hilfs - rkst), ypos + mm_to_pt(hilfs + hkst + rkst / 4), xpos + mm_to_pt(hilfs - rkst * tfaktor), ypos + mm_to_pt(hilfs + rkst / 4))
                With .Range(.Count).Line
                    .ForeColor.RGB = Randfarbe
                    .Weight = Linienbreite
                    .DashStyle = ConvertDrawStyle(Linienart)
                End With
                ' Helper lines are the base diameter, the top diameter and the vertical axis; they
                ' keep the main colour and width and only switch to the dash style Linienart2.
                If chkHilfslinien.Checked Then
                    ' vordere Hilfslinie zeichnen
                    .AddLine(xpos + mm_to_pt(hilfs - rkst), ypos + mm_to_pt(hilfs + hkst + rkst / 4), xpos + mm_to_pt(hilfs + rkst), ypos + mm_to_pt(hilfs + hkst + rkst / 4))
                    With .Range(.Count).Line
                        .ForeColor.RGB = Randfarbe
                        .Weight = Linienbreite
                        .DashStyle = ConvertDrawStyle(Linienart2)
                    End With

                    ' untere Hilfslinie zeichnen
                    .AddLine(xpos + mm_to_pt(hilfs - rkst * tfaktor), ypos + mm_to_pt(hilfs + rkst / 4), xpos + mm_to_pt(hilfs + rkst * tfaktor), ypos + mm_to_pt(hilfs + rkst / 4))
                    With .Range(.Count).Line
                        .ForeColor.RGB = Randfarbe
                        .Weight = Linienbreite
                        .DashStyle = ConvertDrawStyle(Linienart2)
                    End With
                    ' vertikale Hilfslinie zeichnen
                    .AddLine(xpos + mm_to_pt(hilfs), ypos + mm_to_pt(hilfs + rkst / 4 + hkst), xpos + mm_to_pt(hilfs), ypos + mm_to_pt(hilfs + rkst / 4))
                    With .Range(.Count).Line
                        .ForeColor.RGB = Randfarbe
                        .Weight = Linienbreite
                        .DashStyle = ConvertDrawStyle(Linienart2)
                    End With
                End If
                '  Gruppierung, wenn Kontrollkästchen angekreuzt
                If Gruppierung Then
                    ' The group covers every shape from ShapesStart onward, including the optional
                    ' helper lines.
                    gruppiereObjekte(ShapesStart)
                    .Range(.Count).WrapFormat.Type = Microsoft.Office.Interop.Word.WdWrapType.wdWrapNone
                End If
            End With

        End If

    End Sub

    ' *************************************************************
    '   Zeichnung eines Kreissektors
    ' *************************************************************
    Private Sub Kreissektor_zeichnen()
        ' Unlike the ellipse and cone, the sector is not placed at the cursor: its bounding box
        ' sits at fixed coordinates derived from the rounded radius hilfs.
        Dim rs, as1 As Single
        Dim hilfs As Integer
        ' Werte validieren
        rs = 10 * KommaPunkt(txtrs.Text)  '  cm->mm
        ' The angle is read in degrees without the cm-to-mm factor.
        as1 = KommaPunkt(txtalphas.Text)
        hilfs = rs
        If rs > 0.1 And as1 > 0.1 Then
            Gruppierung = False
            If (chkGruppierung.Checked) Then
                Gruppierung = True
            End If

            With WdApp.ActiveDocument.Shapes
                '  Startwert Shapes
                ShapesStart = .Count + 1
                ShapesStart0 = ShapesStart
                ' Grundflaeche
                .AddShape(MsoAutoShapeType.msoShapeArc, mm_to_pt(hilfs), mm_to_pt(hilfs), mm_to_pt(2 * rs), mm_to_pt(2 * rs))
                ' The arc's box is a 2*rs square, so its centre is at (hilfs + rs, hilfs + rs),
                ' the point all helper lines start from. ksflag, set by the calling button,
                ' selects horizontal or vertical flip and thus the side on which the sector opens.
                With .Range(.Count)
                    If ksflag Then
                        .Flip(MsoFlipCmd.msoFlipHorizontal)
                    Else
                        .Flip(MsoFlipCmd.msoFlipVertical)
                    End If
                    ' The arc adjustment is set to 360 minus the entered angle, so the angle
                    ' entered directly controls the sector's opening.
                    .Adjustments(1) = 360 - as1
                    .Line.ForeColor.RGB = Randfarbe
                    .Line.Weight = Linienbreite
                    .Line.DashStyle = ConvertDrawStyle(Linienart)
                    .Fill.ForeColor.RGB = Fuellfarbe
                    .Fill.Transparency = Transparenz / 100
                    .Fill.Solid() 'danach Legen der Ebene nach hinten ueberfluessig
                End With

                ' Hilfslinien
                If chkHilfslinien.Checked And ksflag Then
                    ' Horizontal radius from the left edge of the box to the centre.
                    .AddLine(mm_to_pt(hilfs), mm_to_pt(hilfs + rs), mm_to_pt(hilfs + rs), mm_to_pt(hilfs + rs))
                    With .Range(.Count).Line
                        .ForeColor.RGB = Randfarbe2
                        .Weight = Linienbreite2
                        .DashStyle = ConvertDrawStyle(Linienart2)
                    End With
                    ' Second radius at the entered angle toward the upper left; Word's y axis
                    ' points down, hence the minus on the sine term. Example: rs = 30 mm and 60°
                    ' end 15 mm left and about 26 mm above the centre.
                    .AddLine(mm_to_pt(hilfs + rs), mm_to_pt(hilfs + rs), mm_to_pt(hilfs + rs) - mm_to_pt(rs) * Cos(as1 * PI / 180), -mm_to_pt(rs) * Sin(as1 * PI / 180) + mm_to_pt(hilfs + rs))
                    With .Range(.Count).Line
                        .ForeColor.RGB = Randfarbe2
                        .Weight = Linienbreite2
                        .DashStyle = ConvertDrawStyle(Linienart2)
                    End With
                End If
                If chkHilfslinien.Checked And Not ksflag Then
                    ' Mirror case: horizontal radius from the centre to the right edge of the box.
                    .AddLine(mm_to_pt(hilfs + rs), mm_to_pt(rs + hilfs), mm_to_pt(hilfs + 2 * rs), mm_to_pt(rs + hilfs))
                    With .Range(.Count).Line
                        .ForeColor.RGB = Randfarbe2
                        .Weight = Linienbreite2
                        .DashStyle = ConvertDrawStyle(Linienart2)
                    End With
                    ' Second radius toward the lower right, with x + rs*cos and y + rs*sin; for
                    ' 60° and rs = 30 mm it ends 15 mm right and about 26 mm below the centre.
                    .AddLine(mm_to_pt(hilfs + rs), mm_to_pt(hilfs + rs), mm_to_pt(hilfs + rs) + mm_to_pt(rs) * Cos(as1 * PI / 180), mm_to_pt(rs) * Sin(as1 * PI / 180) + mm_to_pt(hilfs + rs))
                    With .Range(.Count).Line
                        .ForeColor.RGB = Randfarbe2
                        .Weight = Linienbreite2
                        .DashStyle = ConvertDrawStyle(Linienart2)
                    End With
                End If
                '  Gruppierung, wenn Kontrollkästchen angekreuzt
                If Gruppierung Then
                    gruppiereObjekte(ShapesStart)
                    .Range(.Count).WrapFormat.Type = Microsoft.Office.Interop.Word.WdWrapType.wdWrapNone
                End If

            End With
        End If

    End Sub


    '****************************************************
    '    3D - Eckendarstellung bei drehbaren Stäben
    '****************************************************
    Private Sub Winkel_zeichnen()
        ' rw is the arc radius, aw the length of the two legs and as1 the angle in degrees; hilfsw
        ' = rw + 30 (rounded to mm) offsets the whole figure from the fixed origin.
        Dim rw, aw As Single
        Dim as1 As Single
        Dim hilfsw As Integer
        ' Werte validieren
        rw = 10 * KommaPunkt(txtrw.Text)  '  cm->mm
        aw = 10 * KommaPunkt(txtaw.Text)  '  cm->mm
        ' Example: rw = 10 mm gives hilfsw = 40, placing the arc's box at (50, 40) mm and its
        ' centre, where both legs meet, at (60, 50) mm.
        hilfsw = rw + 30
        as1 = KommaPunkt(txtwalpha.Text)
        ' Unlike the cone, these legs are part of the figure itself and are drawn in the main line
        ' style whatever the helper-line box says.
        If rw > 0.1 And as1 > 0.1 And aw > 0.1 Then
            Gruppierung = False
            If (chkGruppierung.Checked) Then
                Gruppierung = True
            End If

            With WdApp.ActiveDocument.Shapes
                '  Startwert Shapes
                ShapesStart = .Count + 1
                ShapesStart0 = ShapesStart
                ' Grundflaeche
                .AddShape(MsoAutoShapeType.msoShapeArc, mm_to_pt(rw + hilfsw), mm_to_pt(hilfsw), mm_to_pt(2 * rw), mm_to_pt(2 * rw))
                ' wflag, set by the calling button, chooses the flip and, below, which pair of
                ' legs is drawn, so the arc always sits between the two legs.
                With .Range(.Count)
                    If wflag Then
                        .Flip(MsoFlipCmd.msoFlipHorizontal)
                    Else
                        .Flip(MsoFlipCmd.msoFlipVertical)
                    End If
                    ' Same angle-to-adjustment rule as the sector: 360 minus the entered angle.
                    .Adjustments(1) = 360 - as1
                    .Line.ForeColor.RGB = Randfarbe
                    .Line.Weight = Linienbreite
                    .Line.DashStyle = ConvertDrawStyle(Linienart)
                    .Fill.ForeColor.RGB = Fuellfarbe
                    .Fill.Transparency = Transparenz / 100
                    .Fill.Solid() 'danach Legen der Ebene nach hinten ueberfluessig
                End With

                ' t-Achse
                If wflag Then
                    ' Horizontal leg of length aw running left and ending at the centre (hilfsw +
                    ' 2*rw, hilfsw + rw).
                    .AddLine(mm_to_pt(hilfsw - aw + 2 * rw), mm_to_pt(hilfsw + rw), mm_to_pt(hilfsw + 2 * rw), mm_to_pt(hilfsw + rw))
                    With .Range(.Count).Line
                        .ForeColor.RGB = Randfarbe
                        .Weight = Linienbreite
                        .DashStyle = ConvertDrawStyle(Linienart)
                    End With
                    ' Angled leg of length aw from the centre toward the upper left; the negative
                    ' sine moves it up because page y grows downward.
                    .AddLine(mm_to_pt(hilfsw + 2 * rw), mm_to_pt(hilfsw + rw), mm_to_pt(hilfsw + 2 * rw) - mm_to_pt(aw) * Cos(as1 * PI / 180), -mm_to_pt(aw) * Sin(as1 * PI / 180) + mm_to_pt(hilfsw + rw))
                    With .Range(.Count).Line
                        .ForeColor.RGB = Randfarbe
                        .Weight = Linienbreite
                        .DashStyle = ConvertDrawStyle(Linienart)
                    End With
                End If

                ' s-Achse
                If Not wflag Then
                    ' Horizontal leg of length aw running right from the centre.
                    .AddLine(mm_to_pt(hilfsw + 2 * rw), mm_to_pt(hilfsw + rw), mm_to_pt(hilfsw + 2 * rw + aw), mm_to_pt(hilfsw + rw))
                    With .Range(.Count).Line
                        .ForeColor.RGB = Randfarbe
                        .Weight = Linienbreite
                        .DashStyle = ConvertDrawStyle(Linienart)
                    End With
                    ' Angled leg toward the lower right; here the cos/sin offsets are added in mm
                    ' before one mm_to_pt call, instead of being converted separately as in the
                    ' branch above.
                    .AddLine(mm_to_pt(hilfsw + 2 * rw), mm_to_pt(hilfsw + rw), mm_to_pt(hilfsw + 2 * rw + aw * Cos(as1 * PI / 180)), mm_to_pt(aw * Sin(as1 * PI / 180) + hilfsw + rw))
                    With .Range(.Count).Line
                        .ForeColor.RGB = Randfarbe
                        .Weight = Linienbreite
                        .DashStyle = ConvertDrawStyle(Linienart)
                    End With
                End If
                '  Gruppierung, wenn Kontrollkästchen angekreuzt
                If Gruppierung Then
                    gruppiereObjekte(ShapesStart)
                    .Range(.Count).WrapFormat.Type = Microsoft.Office.Interop.Word.WdWrapType.wdWrapNone
                End If

            End With
        End If

    End Sub

    ''' <summary>
    ''' Restores the default styles held in the shared fields read by every drawing routine, resets
    ''' the text-box controls and font button, and writes the result out last via Registry_Schreiben
    ''' so it sees the new values.
    ''' </summary>
    Private Sub cmdDefault_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdDefault.Click
        PunktFarbe = 0
        PunktBreite = 1
        PunktGroesse = 1
        PunktArt = 0
        Randfarbe = 0
        Fuellfarbe = 14737632
        Linienart = 0
        Linienbreite = 1
        ' Transparency is kept as a percentage; the drawing routines divide it by 100, so 70
        ' becomes 0.7.
        Transparenz = 70
        Randfarbe2 = 0
        Linienart2 = 1
        Linienbreite2 = 1

        chkGruppierung.Checked = True
        txtTextfeld.Text = ""
        cmdTextFarbe.BackColor = Color.Black
        txtTextfeld.ForeColor = Color.Black
        cmdHintergrundfarbe.BackColor = Color.White
        txtTextfeld.BackColor = Color.White
        Schriftart = "Arial"
        Schriftgroesse = 9
        Schriftstil = FontStyle.Regular
        ' The font button previews the chosen font and shows its name as its caption.
        cmdFont.Font = New Font(Schriftart, Schriftgroesse, Schriftstil)
        cmdFont.Text = cmdFont.Font.Name

        Registry_Schreiben()
    End Sub


    ''' <summary>
    ''' Edits the secondary line style (Linienart2, Linienbreite2, Randfarbe2) used for helper
    ''' lines, via the Linienattribute dialog preloaded with the current values; the width crosses
    ''' to the dialog as Decimal and comes back as Single.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim Linienattributform As New Linienattribute()
        Linienattributform.Linienart = Linienart2
        Linienattributform.Linienbreite = System.Convert.ToDecimal(Linienbreite2)
        Linienattributform.Linienfarbe = Randfarbe2
        ' The values are read back after the modal dialog closes, and the form is disposed
        ' afterwards.
        Linienattributform.ShowDialog()
        Linienart2 = Linienattributform.Linienart
        Linienbreite2 = System.Convert.ToSingle(Linienattributform.Linienbreite)
        Randfarbe2 = Linienattributform.Linienfarbe
        Linienattributform.Dispose()
    End Sub

    ''' <summary>
    ''' Shared Leave handler for all dimension and angle text boxes; sender is used late-bound, so
    ''' .Text and .Focus are resolved at run time.
    ''' </summary>
    Private Sub txta_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txthhkst.Leave, _
        txthkst.Leave, txtrkst.Leave, txthk.Leave, txtrk.Leave, txthz.Leave, txtrz.Leave, _
        txthhpst.Leave, txthpst.Leave, txtbpst.Leave, txtapst.Leave, _
        txthp.Leave, txtbp.Leave, txtap.Leave, txtc.Leave, txtb.Leave, txta.Leave, _
        txthTrap.Leave, txtctrap.Leave, txtalphatrap.Leave, txtaTrap.Leave, _
        txte2Dra.Leave, txtfDra.Leave, txte1dra.Leave, txtPb.Leave, txtPAlpha.Leave, txtPa.Leave, _
        txtneckr.Leave, txtaw.Leave, txtwalpha.Leave, txtrw.Leave, txtbel.Leave, txtael.Leave, _
        txtalphas.Leave, txtrs.Leave, txtr.Leave, txtrku.Leave
        ' Any failure in parsing or formatting jumps to L0.
        On Error GoTo L0
        Dim wert As Double
        wert = KommaPunkt(sender.Text)
        ' Negative entries are made positive instead of rejected, so -12.34 becomes 12.34.
        If wert < 0 Then
            wert = wert * -1
        End If
        ' The value is rewritten with one decimal, so 12.34 is shown as 12.3, using the current
        ' culture's number format.
        sender.text = Format(wert, "0.0")
        Exit Sub
' On an error the box is emptied, focused and its content selected so the user can type a new
' value at once.
L0:
        MsgBox("Eingabefehler!")
        sender.text = ""
        sender.Focus()
        sender.SelectAll()
    End Sub

    Private Sub BtnKreis_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnKreis.Click
        Kreis_zeichnen()
    End Sub
    ''' <summary>
    ''' ksflag is a shared field, not a parameter, so it must be set before Kreissektor_zeichnen
    ''' reads it; True gives the upper-left opening variant with its matching helper lines.
    ''' </summary>
    Private Sub btKreissektor2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btKreissektor2.Click
        ksflag = True
        Kreissektor_zeichnen()
    End Sub

    ''' <summary>
    ''' False selects the mirrored sector and the helper lines toward the lower right.
    ''' </summary>
    Private Sub btnKreissektor1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnKreissektor1.Click
        ksflag = False
        Kreissektor_zeichnen()
    End Sub
    Private Sub btnEllipse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEllipse.Click
        Ellipse_zeichnen()
    End Sub

    Private Sub btnQuader_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnQuader.Click
        Quader_zeichnen()
    End Sub


    Private Sub btnPyramide_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPyramide.Click
        Pyramidenstumpf_zeichnen(False)
    End Sub
    Private Sub btnPyramidenstumpf_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPyramidenstumpf.Click
        Pyramidenstumpf_zeichnen(True)
    End Sub

    Private Sub btnZylinder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnZylinder.Click
        Zylinder_zeichnen()
    End Sub
    ''' <summary>
    ''' True reads the cone boxes and forces the full height to equal the drawn height; the frustum
    ''' button passes False.
    ''' </summary>
    Private Sub btnKegel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnKegel.Click
        Kegelstumpf_zeichnen(True)
    End Sub
    Private Sub btnKegelstumpf_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnKegelstumpf.Click
        Kegelstumpf_zeichnen(False)
    End Sub

    ''' <summary>
    ''' wflag must be set before Winkel_zeichnen runs, since it chooses both the arc flip and which
    ''' pair of legs is drawn; btnWinkel2 sets it to False.
    ''' </summary>
    Private Sub btnWinkel1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnWinkel1.Click
        wflag = True
        Winkel_zeichnen()
    End Sub
    Private Sub btnWinkel2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnWinkel2.Click
        wflag = False
        Winkel_zeichnen()
    End Sub

    Private Sub btnRechteck_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRechteck.Click
        Rechteck_zeichnen(False)
    End Sub

    Private Sub btnQuadrat_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnQuadrat.Click
        Rechteck_zeichnen(True)
    End Sub



End Class
