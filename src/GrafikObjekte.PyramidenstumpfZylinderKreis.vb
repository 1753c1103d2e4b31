' Builds three solids for a Word document from values typed into this control. The truncated
' pyramid is not drawn directly. Its method fills index-aligned list boxes with labelled 3D point
' strings and with face and edge names made of those labels, each paired with line and fill
' attributes. It then hands control to zeichnen. The cylinder and circle methods instead place
' Word AutoShapes at the page position of the current selection, record the index of the first new
' shape in ShapesStart and can group the new shapes. A button handler edits the shared point style
' fields that the pyramid method copies into its point lists.
Imports Microsoft.Office.Interop
Imports Office = Microsoft.Office.Core

Partial Public Class GrafikObjekte
    Inherits System.Windows.Forms.UserControl

    ' Pyramidenstumpf ***********************************************************************
    Private Sub Pyramidenstumpf_zeichnen(ByVal pflag As Boolean)

        Dim xKor, yKor, zKor, d As String
        ' ap0 and bp0 are the base side lengths and hp0 the height of the top face; hp is the
        ' height used to shrink the top face, so the ratio hp0 / hp sets how far the top corners
        ' move towards the centre.
        Dim ap0, bp0, hp0 As Single, hp As Single
        ' Every call starts from empty lists. The five point lists are appended together for each
        ' point, so entry i in each one describes the same point.
        Punktliste.Items.Clear()
        ListPunktfarbe.Items.Clear()
        ListPunktBreite.Items.Clear()
        ListPunktArt.Items.Clear()
        ListPunktGroesse.Items.Clear()

        ' The polygon lists are cleared too, so faces and edges from an earlier drawing are not
        ' kept.
        Polygonliste.Items.Clear()
        ListFuellFarbe.Items.Clear()
        ListRandFarbe.Items.Clear()
        ListLinienBreite.Items.Clear()
        ListLinienArt.Items.Clear()
        ListTransparenz.Items.Clear()

        ' With pflag set, the frustum fields are read and hp is an independent height. Otherwise
        ' the pyramid fields are read and hp = hp0, so hp0 / hp = 1 and E, F, G and H all land on
        ' (bp0/2|ap0/2|hp0), the same place as S.
        If pflag = True Then
            ap0 = KommaPunkt(txtapst.Text)
            bp0 = KommaPunkt(txtbpst.Text)
            hp0 = KommaPunkt(txthpst.Text)
            hp = KommaPunkt(txthhpst.Text)
        Else
            ap0 = KommaPunkt(txtap.Text)
            bp0 = KommaPunkt(txtbp.Text)
            hp0 = KommaPunkt(txthp.Text)
            hp = hp0
        End If
        ' Str turns the number into text and KommaPunkt converts it back into the shared field x.
        ' Format then rounds it to one decimal, and PadLeft makes it five characters wide, the
        ' same width as the literal "  0,0" used for zero coordinates.
        d = Str(bp0)
        x = KommaPunkt(d)
        d = Format(x, "0.0")
        xKor = d.PadLeft(5, " ")

        yKor = "  0,0"
        zKor = "  0,0"
        ' Here xKor, yKor and zKor hold the three coordinate strings of the current point, not side
        ' lengths. The first coordinate runs along bp0 and the second along ap0: A = (bp0|0|0), B
        ' = (bp0|ap0|0), C = (0|ap0|0), and D is at the origin.
        PunktStr = "A(" & xKor & "|" & yKor & "|" & zKor & ")"
        Punktliste.Items.Add(PunktStr)
        ListPunktfarbe.Items.Add(PunktFarbe)
        ListPunktArt.Items.Add(PunktArt)
        ListPunktBreite.Items.Add(PunktBreite)
        ListPunktGroesse.Items.Add(PunktGroesse)
        d = Str(ap0)
        x = KommaPunkt(d)
        d = Format(x, "0.0")
        yKor = d.PadLeft(5, " ")
        PunktStr = "B(" & xKor & "|" & yKor & "|" & zKor & ")"
        Punktliste.Items.Add(PunktStr)
        ListPunktfarbe.Items.Add(PunktFarbe)
        ListPunktArt.Items.Add(PunktArt)
        ListPunktBreite.Items.Add(PunktBreite)
        ListPunktGroesse.Items.Add(PunktGroesse)
        xKor = "  0,0"
        PunktStr = "C(" & xKor & "|" & yKor & "|" & zKor & ")"
        Punktliste.Items.Add(PunktStr)
        ListPunktfarbe.Items.Add(PunktFarbe)
        ListPunktArt.Items.Add(PunktArt)
        ListPunktBreite.Items.Add(PunktBreite)
        ListPunktGroesse.Items.Add(PunktGroesse)
        yKor = "  0,0"
        PunktStr = "D(" & xKor & "|" & yKor & "|" & zKor & ")"
        Punktliste.Items.Add(PunktStr)
        ListPunktfarbe.Items.Add(PunktFarbe)
        ListPunktArt.Items.Add(PunktArt)
        ListPunktBreite.Items.Add(PunktBreite)
        ListPunktGroesse.Items.Add(PunktGroesse)
        ' The top corners move in from the base corners by half the side times hp0 / hp. Example:
        ' bp0 = 4, ap0 = 6, hp0 = 3 and hp = 6 give a ratio of 0.5, so E = (4 - 2*0.5 | 6/2*0.5 |
        ' 3) = (3|1.5|3).
        d = Format(bp0 - (bp0 / 2 * hp0) / hp, "0.0")
        xKor = d.PadLeft(5, " ")
        d = Format(ap0 / 2 * hp0 / hp, "0.0")
        yKor = d.PadLeft(5, " ")
        d = Format(hp0, "0.0")
        zKor = d.PadLeft(5, " ")
        PunktStr = "E(" & xKor & "|" & yKor & "|" & zKor & ")"
        Punktliste.Items.Add(PunktStr)
        ListPunktfarbe.Items.Add(PunktFarbe)
        ListPunktArt.Items.Add(PunktArt)
        ListPunktBreite.Items.Add(PunktBreite)
        ListPunktGroesse.Items.Add(PunktGroesse)
        ' F lies above B. With the same numbers its second coordinate is 6 - 3*0.5 = 4.5, so F =
        ' (3|4.5|3).
        d = Format(bp0 - (bp0 / 2 * hp0) / hp, "0.0")
        xKor = d.PadLeft(5, " ")
        d = Format(ap0 - (ap0 / 2 * hp0) / hp, "0.0")
        yKor = d.PadLeft(5, " ")
        d = Format(hp0, "0.0")
        zKor = d.PadLeft(5, " ")
        PunktStr = "F(" & xKor & "|" & yKor & "|" & zKor & ")"
        Punktliste.Items.Add(PunktStr)
        ListPunktfarbe.Items.Add(PunktFarbe)
        ListPunktArt.Items.Add(PunktArt)
        ListPunktBreite.Items.Add(PunktBreite)
        ListPunktGroesse.Items.Add(PunktGroesse)
        ' G lies above C, moved in from the zero side of the first coordinate. With the example
        ' numbers, G = (1|4.5|3).
        d = Format(bp0 / 2 * hp0 / hp, "0.0")
        xKor = d.PadLeft(5, " ")
        d = Format((ap0 - (ap0 / 2 * hp0) / hp), "0.0")
        yKor = d.PadLeft(5, " ")
        d = Format(hp0, "0.0")
        zKor = d.PadLeft(5, " ")
        PunktStr = "G(" & xKor & "|" & yKor & "|" & zKor & ")"
        Punktliste.Items.Add(PunktStr)
        ListPunktfarbe.Items.Add(PunktFarbe)
        ListPunktArt.Items.Add(PunktArt)
        ListPunktBreite.Items.Add(PunktBreite)
        ListPunktGroesse.Items.Add(PunktGroesse)
        ' H lies above D, the origin corner, moved in along both coordinates. With the example
        ' numbers, H = (1|1.5|3).
        d = Format(bp0 / 2 * hp0 / hp, "0.0")
        xKor = d.PadLeft(5, " ")
        d = Format(ap0 / 2 * hp0 / hp, "0.0")
        yKor = d.PadLeft(5, " ")
        d = Format(hp0, "0.0")
        zKor = d.PadLeft(5, " ")
        PunktStr = "H(" & xKor & "|" & yKor & "|" & zKor & ")"
        Punktliste.Items.Add(PunktStr)
        ListPunktfarbe.Items.Add(PunktFarbe)
        ListPunktArt.Items.Add(PunktArt)
        ListPunktBreite.Items.Add(PunktBreite)
        ListPunktGroesse.Items.Add(PunktGroesse)
        ' S is the centre of the top face at height hp0 and sits straight above the base centre.
        ' Its x and y strings are built here and then reused unchanged for M.
        d = Str(hp0)
        x = KommaPunkt(d)
        d = Format(x, "0.0")
        zKor = d.PadLeft(5, " ")
        d = Str(ap0 / 2)
        x = KommaPunkt(d)
        d = Format(x, "0.0")
        yKor = d.PadLeft(5, " ")
        d = Str(bp0 / 2)
        x = KommaPunkt(d)
        d = Format(x, "0.0")
        xKor = d.PadLeft(5, " ")
        PunktStr = "S(" & xKor & "|" & yKor & "|" & zKor & ")"
        Punktliste.Items.Add(PunktStr)
        ListPunktfarbe.Items.Add(PunktFarbe)
        ListPunktArt.Items.Add(PunktArt)
        ListPunktBreite.Items.Add(PunktBreite)
        ListPunktGroesse.Items.Add(PunktGroesse)
        ' Only the height string is reset, so M is S dropped to the base: (bp0/2|ap0/2|0).
        zKor = "  0,0"
        PunktStr = "M(" & xKor & "|" & yKor & "|" & zKor & ")"
        Punktliste.Items.Add(PunktStr)
        ListPunktfarbe.Items.Add(PunktFarbe)
        ListPunktArt.Items.Add(PunktArt)
        ListPunktBreite.Items.Add(PunktBreite)
        ListPunktGroesse.Items.Add(PunktGroesse)

        ' A four-letter entry is a face and a two-letter entry is an edge, both named by the point
        ' labels added above. Each polygon entry is followed by its fill, border colour, line
        ' width, line type and transparency, in that order across the lists.
        Polygonliste.Items.Add("DCGH")
        ListFuellFarbe.Items.Add(Fuellfarbe)
        ListRandFarbe.Items.Add(Randfarbe)
        ListLinienBreite.Items.Add(Linienbreite)
        ListLinienArt.Items.Add(Linienart)
        ListTransparenz.Items.Add(Transparenz)

        Polygonliste.Items.Add("ADHE")
        ListFuellFarbe.Items.Add(Fuellfarbe)
        ListRandFarbe.Items.Add(Randfarbe)
        ListLinienBreite.Items.Add(Linienbreite)
        ListLinienArt.Items.Add(Linienart)
        ListTransparenz.Items.Add(Transparenz)

        Polygonliste.Items.Add("ABCD")
        ListFuellFarbe.Items.Add(Fuellfarbe)
        ListRandFarbe.Items.Add(Randfarbe)
        ListLinienBreite.Items.Add(Linienbreite)
        ListLinienArt.Items.Add(Linienart)
        ListTransparenz.Items.Add(Transparenz)

        Polygonliste.Items.Add("BCGF")
        ListFuellFarbe.Items.Add(Fuellfarbe)
        ListRandFarbe.Items.Add(Randfarbe)
        ListLinienBreite.Items.Add(Linienbreite)
        ListLinienArt.Items.Add(Linienart)
        ListTransparenz.Items.Add(Transparenz)

        Polygonliste.Items.Add("ABFE")
        ListFuellFarbe.Items.Add(Fuellfarbe)
        ListRandFarbe.Items.Add(Randfarbe)
        ListLinienBreite.Items.Add(Linienbreite)
        ListLinienArt.Items.Add(Linienart)
        ListTransparenz.Items.Add(Transparenz)

        ' The edges from here down to FG use the first border colour, width and line type.
        Polygonliste.Items.Add("AB")
        ListFuellFarbe.Items.Add(Fuellfarbe)
        ListRandFarbe.Items.Add(Randfarbe)
        ListLinienBreite.Items.Add(Linienbreite)
        ListLinienArt.Items.Add(Linienart)
        ListTransparenz.Items.Add(Transparenz)

        Polygonliste.Items.Add("BF")
        ListFuellFarbe.Items.Add(Fuellfarbe)
        ListRandFarbe.Items.Add(Randfarbe)
        ListLinienBreite.Items.Add(Linienbreite)
        ListLinienArt.Items.Add(Linienart)
        ListTransparenz.Items.Add(Transparenz)

        Polygonliste.Items.Add("FE")
        ListFuellFarbe.Items.Add(Fuellfarbe)
        ListRandFarbe.Items.Add(Randfarbe)
        ListLinienBreite.Items.Add(Linienbreite)
        ListLinienArt.Items.Add(Linienart)
        ListTransparenz.Items.Add(Transparenz)

        Polygonliste.Items.Add("EA")
        ListFuellFarbe.Items.Add(Fuellfarbe)
        ListRandFarbe.Items.Add(Randfarbe)
        ListLinienBreite.Items.Add(Linienbreite)
        ListLinienArt.Items.Add(Linienart)
        ListTransparenz.Items.Add(Transparenz)

        Polygonliste.Items.Add("CG")
        ListFuellFarbe.Items.Add(Fuellfarbe)
        ListRandFarbe.Items.Add(Randfarbe)
        ListLinienBreite.Items.Add(Linienbreite)
        ListLinienArt.Items.Add(Linienart)
        ListTransparenz.Items.Add(Transparenz)

        Polygonliste.Items.Add("GH")
        ListFuellFarbe.Items.Add(Fuellfarbe)
        ListRandFarbe.Items.Add(Randfarbe)
        ListLinienBreite.Items.Add(Linienbreite)
        ListLinienArt.Items.Add(Linienart)
        ListTransparenz.Items.Add(Transparenz)

        Polygonliste.Items.Add("EH")
        ListFuellFarbe.Items.Add(Fuellfarbe)
        ListRandFarbe.Items.Add(Randfarbe)
        ListLinienBreite.Items.Add(Linienbreite)
        ListLinienArt.Items.Add(Linienart)
        ListTransparenz.Items.Add(Transparenz)

        Polygonliste.Items.Add("BF")
        ListFuellFarbe.Items.Add(Fuellfarbe)
        ListRandFarbe.Items.Add(Randfarbe)
        ListLinienBreite.Items.Add(Linienbreite)
        ListLinienArt.Items.Add(Linienart)
        ListTransparenz.Items.Add(Transparenz)

        Polygonliste.Items.Add("CG")
        ListFuellFarbe.Items.Add(Fuellfarbe)
        ListRandFarbe.Items.Add(Randfarbe)
        ListLinienBreite.Items.Add(Linienbreite)
        ListLinienArt.Items.Add(Linienart)
        ListTransparenz.Items.Add(Transparenz)

        Polygonliste.Items.Add("BC")
        ListFuellFarbe.Items.Add(Fuellfarbe)
        ListRandFarbe.Items.Add(Randfarbe)
        ListLinienBreite.Items.Add(Linienbreite)
        ListLinienArt.Items.Add(Linienart)
        ListTransparenz.Items.Add(Transparenz)

        Polygonliste.Items.Add("FG")
        ListFuellFarbe.Items.Add(Fuellfarbe)
        ListRandFarbe.Items.Add(Randfarbe)
        ListLinienBreite.Items.Add(Linienbreite)
        ListLinienArt.Items.Add(Linienart)
        ListTransparenz.Items.Add(Transparenz)

        ' AD, DC and DH are the three edges that meet at the origin corner D. They get Randfarbe2,
        ' Linienbreite2 and Linienart2, so they can be styled apart from the other edges.
        Polygonliste.Items.Add("AD")
        ListFuellFarbe.Items.Add(Fuellfarbe)
        ListRandFarbe.Items.Add(Randfarbe2)
        ListLinienBreite.Items.Add(Linienbreite2)
        ListLinienArt.Items.Add(Linienart2)
        ListTransparenz.Items.Add(Transparenz)

        Polygonliste.Items.Add("DC")
        ListFuellFarbe.Items.Add(Fuellfarbe)
        ListRandFarbe.Items.Add(Randfarbe2)
        ListLinienBreite.Items.Add(Linienbreite2)
        ListLinienArt.Items.Add(Linienart2)
        ListTransparenz.Items.Add(Transparenz)

        Polygonliste.Items.Add("DH")
        ListFuellFarbe.Items.Add(Fuellfarbe)
        ListRandFarbe.Items.Add(Randfarbe2)
        ListLinienBreite.Items.Add(Linienbreite2)
        ListLinienArt.Items.Add(Linienart2)
        ListTransparenz.Items.Add(Transparenz)

        ' Helper lines are added only when the checkbox is ticked. DB and AC are the base
        ' diagonals, MS joins the base centre to the top centre, and EG and HF are the top
        ' diagonals.
        If chkHilfslinien.Checked = True Then
            Polygonliste.Items.Add("DB")
            ListFuellFarbe.Items.Add(Fuellfarbe)
            ListRandFarbe.Items.Add(Randfarbe2)
            ListLinienBreite.Items.Add(Linienbreite2)
            ListLinienArt.Items.Add(Linienart2)

            Polygonliste.Items.Add("AC")
            ListFuellFarbe.Items.Add(Fuellfarbe)
            ListRandFarbe.Items.Add(Randfarbe2)
            ListLinienBreite.Items.Add(Linienbreite2)
            ListLinienArt.Items.Add(Linienart2)

            Polygonliste.Items.Add("MS")
            ListFuellFarbe.Items.Add(Fuellfarbe)
            ListRandFarbe.Items.Add(Randfarbe2)
            ListLinienBreite.Items.Add(Linienbreite2)
            ListLinienArt.Items.Add(Linienart2)

            Polygonliste.Items.Add("EG")
            ListFuellFarbe.Items.Add(Fuellfarbe)
            ListRandFarbe.Items.Add(Randfarbe2)
            ListLinienBreite.Items.Add(Linienbreite2)
            ListLinienArt.Items.Add(Linienart2)

            Polygonliste.Items.Add("HF")
            ListFuellFarbe.Items.Add(Fuellfarbe)
            ListRandFarbe.Items.Add(Randfarbe2)
            ListLinienBreite.Items.Add(Linienbreite2)
            ListLinienArt.Items.Add(Linienart2)

        End If
        ' Runs only after both the point and the polygon lists are complete. It passes -bp0/2 as
        ' the first argument and hp0 as the fourth, with zeros elsewhere.
        Call zeichnen(-bp0 / 2, 0, 0, hp0, 0, 0)
    End Sub

    'Zylinder ******************************************************************************
    Private Sub Zylinder_zeichnen()

        Dim KM_r As Single, KM_h As Single, Stp_x As Double, Stp_y As Double

        ' Word reports the selection position relative to the page in points. That position
        ' becomes the top-left corner of the top ellipse and the reference for every other shape.
        Stp_x = WdApp.Selection.Information(Word.WdInformation.wdHorizontalPositionRelativeToPage)
        Stp_y = WdApp.Selection.Information(Word.WdInformation.wdVerticalPositionRelativeToPage)
        ' The entered radius and height are multiplied by 10 before mm_to_pt is applied. Example:
        ' a radius of 2 gives KM_r = 20, so the ellipses are 40 wide and 10 tall in mm_to_pt
        ' units.
        KM_r = 10 * KommaPunkt(txtrz.Text)
        KM_h = 10 * KommaPunkt(txthz.Text)
        ' Nothing is drawn unless both scaled values exceed 0.1, which means both entries must be
        ' above 0.01.
        If KM_r > 0.1 And KM_h > 0.1 Then
            Gruppierung = False
            ' The checkbox is copied into the shared Gruppierung flag; it is read at the end to
            ' decide whether to group.
            If chkGruppierung.Checked = True Then
                Gruppierung = True
            End If
            With WdApp.ActiveDocument.Shapes
                ' Records the index the first new shape will get. gruppiereObjekte later starts
                ' from it, so this must be set before any AddShape call.
                ShapesStart = .Count + 1
                ShapesStart0 = ShapesStart

                ' The bottom arc uses the same box as the top ellipse moved down by KM_h. Its box
                ' spans KM_h to KM_h + KM_r/2, so its vertical centre is at KM_h + KM_r/4.
                .AddShape(Office.MsoAutoShapeType.msoShapeArc, Stp_x, Stp_y + mm_to_pt(KM_h), mm_to_pt(KM_r * 2), mm_to_pt(KM_r / 2))
                With .Range(.Count)
                    ' Setting the first adjustment to 180 and flipping horizontally picks which
                    ' half of the ellipse the arc shows. It is drawn with Linienart2, unlike the
                    ' top arc.
                    .Adjustments.Item(1) = 180
                    .Flip(Office.MsoFlipCmd.msoFlipHorizontal)
                    .Line.ForeColor.RGB = Randfarbe
                    .Line.Weight = Linienbreite
                    .Line.DashStyle = ConvertDrawStyle(Linienart2)

                    .Fill.ForeColor.RGB = Fuellfarbe
                    .Fill.Transparency = Transparenz / 100
                    .Fill.Solid()
                End With

                ' The top arc sits at the selection point and is flipped vertically instead, using
                ' the main line type.
                .AddShape(Office.MsoAutoShapeType.msoShapeArc, Stp_x, Stp_y, mm_to_pt(KM_r * 2), mm_to_pt(KM_r / 2))
                With .Range(.Count)
                    .Adjustments.Item(1) = 180
                    .Flip(Office.MsoFlipCmd.msoFlipVertical)
                    .Line.ForeColor.RGB = Randfarbe
                    .Line.Weight = Linienbreite
                    .Line.DashStyle = ConvertDrawStyle(Linienart)
                    .Fill.ForeColor.RGB = Fuellfarbe
                    .Fill.Transparency = Transparenz / 100
                    .Fill.Solid()
                End With

                ' The full top ellipse covers the same box as the top arc, KM_r*2 wide and KM_r/2
                ' tall, so its centre is KM_r/4 below Stp_y.
                .AddShape(Office.MsoAutoShapeType.msoShapeOval, Stp_x, Stp_y, mm_to_pt(2 * KM_r), mm_to_pt(KM_r / 2))
                With .Range(.Count)
                    .Line.ForeColor.RGB = Randfarbe
                    .Line.Weight = Linienbreite
                    .Line.DashStyle = ConvertDrawStyle(Linienart)
                End With
                With .Range(.Count)
                    .Fill.ForeColor.RGB = Fuellfarbe
                    .Fill.Transparency = Transparenz / 100
                End With

                ' The side lines start at KM_r/4, the vertical centre of the top ellipse, and end
                ' KM_h lower at the centre of the bottom arc. Example: KM_r = 20 and KM_h = 50 run
                ' them from 5 to 55 below Stp_y.
                .AddLine(Stp_x, Stp_y + mm_to_pt(KM_r / 4), Stp_x, Stp_y + mm_to_pt(KM_h + KM_r / 4))
                With .Range(.Count)
                    .Line.ForeColor.RGB = Randfarbe
                    .Line.Weight = Linienbreite
                    .Line.DashStyle = ConvertDrawStyle(Linienart)
                End With

                ' The right side line repeats the left one shifted by the full width KM_r*2.
                .AddLine(Stp_x + mm_to_pt(KM_r * 2), Stp_y + mm_to_pt(KM_r / 4), Stp_x + mm_to_pt(KM_r * 2), Stp_y + mm_to_pt(KM_h + KM_r / 4))
                With .Range(.Count)
                    .Line.ForeColor.RGB = Randfarbe
                    .Line.Weight = Linienbreite
                    .Line.DashStyle = ConvertDrawStyle(Linienart)
                End With
                ' Helper lines: the bottom diameter, the top diameter, and the axis at x + KM_r
                ' joining the two centres.
                If chkHilfslinien.Checked = True Then
                    .AddLine(Stp_x, Stp_y + mm_to_pt(KM_h + KM_r / 4), Stp_x + mm_to_pt(KM_r * 2), Stp_y + mm_to_pt(KM_h + KM_r / 4))
                    With .Range(.Count)
                        .Line.ForeColor.RGB = Randfarbe
                        .Line.Weight = Linienbreite
                        .Line.DashStyle = ConvertDrawStyle(Linienart2)
                    End With
                    .AddLine(Stp_x, Stp_y + mm_to_pt(KM_r / 4), Stp_x + mm_to_pt(KM_r * 2), Stp_y + mm_to_pt(KM_r / 4))
                    With .Range(.Count)
                        .Line.ForeColor.RGB = Randfarbe
                        .Line.Weight = Linienbreite
                        .Line.DashStyle = ConvertDrawStyle(Linienart2)
                    End With
                    .AddLine(Stp_x + mm_to_pt(KM_r), Stp_y + mm_to_pt(KM_r / 4 + KM_h), Stp_x + mm_to_pt(KM_r), Stp_y + mm_to_pt(KM_r / 4))
                    With .Range(.Count)
                        .Line.ForeColor.RGB = Randfarbe
                        .Line.Weight = Linienbreite
                        .Line.DashStyle = ConvertDrawStyle(Linienart2)
                    End With
                End If

                ' After grouping, the shape at the end of the collection gets no text wrapping.
                ' gruppiereObjekte works from the ShapesStart index saved above.
                If Gruppierung = True Then
                    Call gruppiereObjekte(ShapesStart)
                    .Range(.Count).WrapFormat.Type = Word.WdWrapType.wdWrapNone
                End If
            End With
        End If
    End Sub


    ' Kreis *********************************************************************************
    Private Sub Kreis_zeichnen()
        Dim K_r As Single, Stp_x As Double, Stp_y As Double, KmPix As Integer
        ' As with the cylinder, the selection's page position in points is the top-left corner of
        ' the circle's bounding box.
        Stp_x = WdApp.Selection.Information(Word.WdInformation.wdHorizontalPositionRelativeToPage)
        Stp_y = WdApp.Selection.Information(Word.WdInformation.wdVerticalPositionRelativeToPage)
        ' The entered radius is scaled by 10 before mm_to_pt. Example: 1.5 gives K_r = 15, so the
        ' circle is 30 across.
        K_r = 10 * KommaPunkt(txtr.Text)
        Stp_x = Stp_x
        Stp_y = Stp_y
        KmPix = K_r
        ' A scaled radius of 0.1 or less, so an entry of 0.01 or less, draws nothing.
        If K_r > 0.1 Then
            Gruppierung = False
            If chkGruppierung.Checked = True Then
                Gruppierung = True
            End If
            With WdApp.ActiveDocument.Shapes
                ' Saved before the first AddShape so that gruppiereObjekte can find the new
                ' shapes.
                ShapesStart = .Count + 1
                ShapesStart0 = ShapesStart
                ' The bounding box is square with side 2*K_r, so the shape is a circle. Its border
                ' takes Randfarbe2 while its width and line type come from the main settings.
                .AddShape(Office.MsoAutoShapeType.msoShapeOval, Stp_x, Stp_y, mm_to_pt(2 * K_r), mm_to_pt(2 * K_r))
                With .Range(.Count)
                    .Line.ForeColor.RGB = Randfarbe2
                    .Line.Weight = Linienbreite
                    .Line.DashStyle = ConvertDrawStyle(Linienart)
                End With
                With .Range(.Count)
                    .Fill.ForeColor.RGB = Fuellfarbe
                    .Fill.Transparency = Transparenz / 100
                End With
                ' The helper line is the radius: it runs from the centre (x + K_r, y + K_r) to the
                ' right edge (x + 2*K_r) at the same height.
                If chkHilfslinien.Checked = True Then
                    .AddLine(mm_to_pt(K_r) + Stp_x, mm_to_pt(K_r) + Stp_y, mm_to_pt(2 * K_r) + Stp_x, mm_to_pt(K_r) + Stp_y)
                    With .Range(.Count)
                        .Line.ForeColor.RGB = Randfarbe2
                        .Line.Weight = Linienbreite2
                        .Line.DashStyle = ConvertDrawStyle(Linienart2)
                    End With
                End If

                ' Grouping works as in the cylinder: the shapes are grouped from ShapesStart, then
                ' wrapping is turned off for the last shape in the collection.
                If Gruppierung = True Then
                    Call gruppiereObjekte(ShapesStart)
                    .Range(.Count).WrapFormat.Type = Word.WdWrapType.wdWrapNone
                End If

            End With
        End If
    End Sub

    ''' <summary>
    ''' Opens the point format dialog preset with the current point style. It writes the results
    ''' back into the shared fields that Pyramidenstumpf_zeichnen copies into its point lists.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Dim Formatdialog As PunktAttribute = New PunktAttribute()
        Formatdialog.Punktart = PunktArt
        Formatdialog.Punktbreite = PunktBreite
        Formatdialog.Punktfarbe = PunktFarbe
        Formatdialog.Punktgroesse = PunktGroesse

        ' ShowDialog is modal, so the lines below run only after the dialog closes.
        Formatdialog.ShowDialog()


        ' The four values are read back whatever button closed the dialog. The form is disposed
        ' only after they have been copied.
        PunktArt = Formatdialog.Punktart
        PunktBreite = Formatdialog.Punktbreite
        PunktFarbe = Formatdialog.Punktfarbe
        PunktGroesse = Formatdialog.Punktgroesse
        Formatdialog.Dispose()

    End Sub

End Class
