' Solves triangles from whichever of six text boxes are filled, and builds or draws flat figures
' for the GrafikObjekte control. Triangle solving loads the inputs into the Dreieck object, flags
' in Dreieck.h which were given, calls Dreieck.berechne until it stops returning ok, and writes
' the rounded values back. Triangle, parallelogram and kite are built as text points of the form
' "X(x|y|z)", always with x = 0. Each point and polygon goes into the shared list boxes, with its
' style at the same index in the parallel style lists, before zeichnen is called while flag2d is
' True. The regular n-gon and the rectangle or square instead add shapes straight to the active
' Word document at the cursor. Each shape is styled right after it is added, and the new shapes
' can be grouped from ShapesStart on.
Imports Microsoft.Office.Interop

Partial Public Class GrafikObjekte
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Marks each of the six triangle boxes as given (1) or empty (0) in Dreieck.h, loads all six
    ''' values into Dreieck, then runs passes of Dreieck.berechne, writing back each value whose
    ''' flag is 1 at that moment.
    ''' </summary>
    Private Sub Dreieckberechnen()
        Dim cont As Integer
        ' The index order of h is a, b, c, alpha, beta, gamma; the write-back block inside the
        ' loop uses the same order, so both must be changed together.
        If txtdra.Text = "" Then
            Dreieck.h(0) = 0
        Else
            Dreieck.h(0) = 1
        End If
        If txtdrb.Text = "" Then
            Dreieck.h(1) = 0
        Else
            Dreieck.h(1) = 1
        End If
        If txtdrc.Text = "" Then
            Dreieck.h(2) = 0
        Else
            Dreieck.h(2) = 1
        End If
        If txtdralpha.Text = "" Then
            Dreieck.h(3) = 0
        Else
            Dreieck.h(3) = 1
        End If
        If txtdrbeta.Text = "" Then
            Dreieck.h(4) = 0
        Else
            Dreieck.h(4) = 1
        End If
        If txtdrgamma.Text = "" Then
            Dreieck.h(5) = 0
        Else
            Dreieck.h(5) = 1
        End If
        ' Empty boxes are converted too, so Dreieck always receives all six fields; only h tells
        ' which of them were actually given.
        Dreieck.a = KommaPunkt(txtdra.Text)
        Dreieck.b = KommaPunkt(txtdrb.Text)
        Dreieck.c = KommaPunkt(txtdrc.Text)
        Dreieck.alpha = KommaPunkt(txtdralpha.Text)
        Dreieck.beta = KommaPunkt(txtdrbeta.Text)
        Dreieck.gamma = KommaPunkt(txtdrgamma.Text)
        ' Each pass rewrites the boxes before it checks the result, so a pass that ends in fehler
        ' still leaves its values visible next to the message.
        Do
            ' cont keeps the result of this pass.
            cont = Dreieck.berechne
            If Dreieck.h(0) = 1 Then
                ' Format$ with "0.0" rounds to one decimal, e.g. 3.14159 becomes 3.1, so the box
                ' then holds the rounded text rather than the full value.
                txtdra.Text = Format$(Dreieck.a, "0.0")
            End If
            If Dreieck.h(1) = 1 Then
                txtdrb.Text = Format$(Dreieck.b, "0.0")
            End If
            If Dreieck.h(2) = 1 Then
                txtdrc.Text = Format$(Dreieck.c, "0.0")
            End If
            If Dreieck.h(3) = 1 Then
                txtdralpha.Text = Format$(Dreieck.alpha, "0.0")
            End If
            If Dreieck.h(4) = 1 Then
                txtdrbeta.Text = Format$(Dreieck.beta, "0.0")
            End If
            If Dreieck.h(5) = 1 Then
                txtdrgamma.Text = Format$(Dreieck.gamma, "0.0")
            End If
            ' fehler shows the text in Dreieck.f, nichts ends the method.
            If cont = Dreiecksberechnung.fehler Then
                MsgBox(Dreieck.f)
            End If
            If cont = Dreiecksberechnung.nichts Then Exit Sub
            ' Another pass follows only when this pass returned ok.
            If cont <> Dreiecksberechnung.ok Then Exit Do
        Loop
    End Sub

    ''' <summary>
    ''' Empties all six triangle boxes, so the next Dreieckberechnen starts with every flag in
    ''' Dreieck.h at 0.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        txtdra.Text = ""
        txtdrb.Text = ""
        txtdrc.Text = ""
        txtdralpha.Text = ""
        txtdrbeta.Text = ""
        txtdrgamma.Text = ""
    End Sub

    ''' <summary>
    ''' Builds triangle ABC from sides c and b and the angle alpha between them, fills the point and
    ''' polygon lists, and hands them to zeichnen.
    ''' </summary>
    Private Sub btnDreieckzeichnen_Click(sender As Object, e As EventArgs) Handles btnDreieckzeichnen.Click
        Dim xKor As String
        Dim yKor As String
        Dim zKor As String
        Dim s As String
        Dim h As String
        Dim c As Single
        Dim b As Single
        Dim alpha As Single

        ' The eleven lists are parallel: entry k of each point style list belongs to entry k of
        ' Punktliste, and entry k of each polygon list belongs to entry k of Polygonliste, so they
        ' are cleared together and filled in step below.
        Punktliste.Items.Clear()
        ListPunktfarbe.Items.Clear()
        ListPunktBreite.Items.Clear()
        ListPunktArt.Items.Clear()
        ListPunktGroesse.Items.Clear()
        Polygonliste.Items.Clear()
        ListFuellFarbe.Items.Clear()
        ListRandFarbe.Items.Clear()
        ListLinienBreite.Items.Clear()
        ListLinienArt.Items.Clear()
        ListTransparenz.Items.Clear()
        c = KommaPunkt(txtdrc.Text)
        b = KommaPunkt(txtdrb.Text)
        alpha = KommaPunkt(txtdralpha.Text)
        ' If any of the three inputs is zero or negative, nothing is drawn, but the lists stay
        ' cleared.
        If c > 0 And b > 0 And alpha > 0 Then
            ' x is 0 for every point, so the triangle lies in the plane of the second and third
            ' coordinates, with A at the origin.
            xKor = "  0,0"
            yKor = "  0,0"
            zKor = "  0,0"
            PunktStr = "A(" + xKor + "|" + yKor + "|" + zKor + ")"
            Punktliste.Items.Add(PunktStr)
            ListPunktfarbe.Items.Add(PunktFarbe)
            ListPunktArt.Items.Add(PunktArt)
            ListPunktBreite.Items.Add(PunktBreite)
            ListPunktGroesse.Items.Add(PunktGroesse)

            ' B lies on the second axis at distance c; the value passes through Str and
            ' KommaPunkt, is rounded to one decimal and padded to five characters, e.g. 5 gets two
            ' leading blanks.
            s = Str(c)
            x = KommaPunkt(s)
            h = Format$(x, "0.0")
            yKor = h.PadLeft(5, " "c)
            PunktStr = "B(" + xKor + "|" + yKor + "|" + zKor + ")"
            Punktliste.Items.Add(PunktStr)
            ListPunktfarbe.Items.Add(PunktFarbe)
            ListPunktArt.Items.Add(PunktArt)
            ListPunktBreite.Items.Add(PunktBreite)
            ListPunktGroesse.Items.Add(PunktGroesse)

            ' C is (b·cos alpha, b·sin alpha) in those two coordinates, with degrees turned into
            ' radians; b = 4 and alpha = 60 give 2.0 and 3.46, shown as 3.5.
            s = Str(b * Math.Cos(alpha * Math.PI / 180))
            x = KommaPunkt(s)
            h = Format$(x, "0.0")
            yKor = h.PadLeft(5, " "c)
            s = Str(b * Math.Sin(alpha * Math.PI / 180))
            x = KommaPunkt(s)
            h = Format$(x, "0.0")
            zKor = h.PadLeft(5, " "c)
            PunktStr = "C(" + xKor + "|" + yKor + "|" + zKor + ")"
            Punktliste.Items.Add(PunktStr)
            ListPunktfarbe.Items.Add(PunktFarbe)
            ListPunktArt.Items.Add(PunktArt)
            ListPunktBreite.Items.Add(PunktBreite)
            ListPunktGroesse.Items.Add(PunktGroesse)

            Polygonliste.Items.Add("ABC")
            ListFuellFarbe.Items.Add(Fuellfarbe)
            ListRandFarbe.Items.Add(Randfarbe)
            ListLinienBreite.Items.Add(Linienbreite)
            ListLinienArt.Items.Add(Linienart)
            ListTransparenz.Items.Add(Transparenz)
            ' flag2d is True only while zeichnen runs and is reset right after it.
            flag2d = True
            ' Beyond 90 degrees the cosine is negative, so C's second coordinate lies below A's,
            ' and the first argument starts 3 below C instead of 3 below 0; e.g. b = 4 and alpha =
            ' 120 give −2 − 3 = −5.
            If alpha > 90 Then
                zeichnen(b * Math.Cos(alpha * Math.PI / 180) - 3, c, 0, b * Math.Sin(alpha * Math.PI / 180) + 3, 0, 0)
            Else
                zeichnen(-3, c, 0, b * Math.Sin(alpha * Math.PI / 180) + 3, 0, 0)
            End If
            flag2d = False
        End If
    End Sub

    ''' <summary>
    ''' Draws a regular n-gon as n separate Word lines around a circle of radius a, with an optional
    ''' line from the centre to each vertex and an optional circle through the vertices.
    ''' </summary>
    Private Sub btnneckzeichnen_Click(sender As Object, e As EventArgs) Handles btnneckzeichnen.Click
        Dim px As Double
        Dim py As Double
        Dim n As Integer
        Dim i As Integer
        Dim a As Single
        Dim b As Single
        Dim alpha As Single
        Dim beta As Single
        Dim x1 As Single
        Dim x2 As Single
        Dim y1 As Single
        Dim y2 As Single
        ' The cursor position on the page is the top-left corner of the square that encloses the
        ' circle; every point below is offset from it.
        px = WdApp.Selection.Information(Word.WdInformation.wdHorizontalPositionRelativeToPage)
        py = WdApp.Selection.Information(Word.WdInformation.wdVerticalPositionRelativeToPage)
        n = UpDownneck.Value
        a = KommaPunkt(txtneckr.Text) * 10
        ' The radius is scaled by 10 before mm_to_pt; a value of 0.1 or less after scaling draws
        ' nothing.
        If a > 0.1 Then
            ' Gruppierung
            Gruppierung = False
            If chkGruppierung.Checked = True Then Gruppierung = True
            With WdApp.ActiveDocument.Shapes
                ' ShapesStart is the index the first new shape will get; gruppiereObjekte later
                ' groups from there to the end.
                ShapesStart = .Count + 1
                ShapesStart0 = ShapesStart
                ' Pass i draws the edge from vertex i − 1 (angle beta) to vertex i (angle alpha),
                ' with the centre at (a, a); n = 4 and a = 10 give, for i = 1, a line from (20,
                ' 10) to (10, 20) relative to the cursor. Page y grows downward, so the vertices
                ' run clockwise on the page.
                For i = 1 To n
                    alpha = 360 / n * i
                    beta = 360 / n * (i - 1)
                    x1 = 90 - alpha
                    x2 = 90 - beta

                    y1 = a * Math.Sin((alpha) * Math.PI / 180)
                    y2 = a * Math.Sin(beta * Math.PI / 180)
                    ' b = a·sin(90 − alpha) is a·cos(alpha), the first coordinate of vertex i.
                    b = a * Math.Sin(x1 * Math.PI / 180)
                    ' alpha is reused for a length: once its angle has gone into y1 and x1, it is
                    ' overwritten with a·cos(beta), the first coordinate of vertex i − 1, and it
                    ' is recomputed at the top of the next pass.
                    alpha = a * Math.Sin(x2 * Math.PI / 180)

                    ' The helper line runs from the centre (a, a) to vertex i, in the helper style
                    ' Randfarbe2, Linienbreite2 and Linienart2.
                    If chkHilfslinien.Checked = True Then
                        ' Zeichne Hilfslinie
                        .AddLine(px + mm_to_pt(a), py + mm_to_pt(a), px + mm_to_pt(b + a), py + mm_to_pt(y1 + a))
                        ' .Range(.Count) addresses the shape just added, so each style block must
                        ' come directly after its Add call.
                        With .Range(.Count).Line
                            .ForeColor.RGB = Randfarbe2         ' Randfarbe
                            .Weight = Linienbreite2         ' Randstaerke
                            .DashStyle = ConvertDrawStyle(Linienart2)         ' Randdesign
                        End With
                    End If
                    ' Vertex n lies at 360 degrees, the same place as vertex 0, so the n edges
                    ' close the outline.
                    .AddLine(px + mm_to_pt(alpha + a), py + mm_to_pt(a + y2), px + mm_to_pt(b + a), py + mm_to_pt(a + y1))
                    With .Range(.Count).Line
                        .ForeColor.RGB = Randfarbe         ' Randfarbe
                        .Weight = Linienbreite         ' Randstaerke
                        .DashStyle = ConvertDrawStyle(Linienart)         ' Randdesign
                    End With
                Next
                ' The helper circle is an oval of width and height 2a placed at the cursor, so its
                ' centre matches the polygon's centre (a, a).
                If chkHilfslinien.Checked = True Then
                    ' Zeichne Hilfskreis
                    .AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, px, py, mm_to_pt(2 * a), mm_to_pt(2 * a))
                    With .Range(.Count).Line
                        .ForeColor.RGB = Randfarbe2         ' Randfarbe
                        .Weight = Linienbreite2         ' Randstaerke
                        .DashStyle = ConvertDrawStyle(Linienart2)         ' Randdesign
                    End With

                    ' Only this circle gets a fill, because the polygon is made of separate lines.
                    ' Transparenz is divided by 100, e.g. 40 becomes 0.4.
                    With .Range(.Count).Fill
                        .ForeColor.RGB = Fuellfarbe
                        .Transparency = Transparenz / 100
                    End With
                End If
                ' Grouping covers the shapes from ShapesStart to the end; the wrap type is then
                ' set on the shape at the current last index.
                If Gruppierung Then
                    gruppiereObjekte(ShapesStart)

                    .Range(.Count).WrapFormat.Type = Word.WdWrapType.wdWrapNone 'wdWrapSquare - Box umfliesst den Text in einem bestimmten abstand
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' Adds a filled rectangle, or a square when qFlag is True, with its top-left corner at the
    ''' cursor, plus optional diagonals and grouping.
    ''' </summary>
    Private Sub Rechteck_zeichnen(ByVal qFlag As Boolean)
        Dim px As Double
        Dim py As Double
        Dim a As Single
        Dim b As Single
        px = WdApp.Selection.Information(Word.WdInformation.wdHorizontalPositionRelativeToPage)
        py = WdApp.Selection.Information(Word.WdInformation.wdVerticalPositionRelativeToPage)
        ' A square takes both sides from txtaq; otherwise txtar gives the width and txtbr the
        ' height, each scaled by 10.
        If qFlag Then
            a = KommaPunkt(txtaq.Text) * 10
            b = a
        Else
            a = KommaPunkt(txtar.Text) * 10
            b = KommaPunkt(txtbr.Text) * 10
        End If
        ' Both sides must be greater than 0.1 after scaling, or no shape is added.
        If ((a > 0.1) And (b > 0.1)) Then
            ' Gruppierung
            Gruppierung = False
            If chkGruppierung.Checked = True Then Gruppierung = True
            With WdApp.ActiveDocument.Shapes
                ShapesStart = .Count + 1
                ShapesStart0 = ShapesStart
                ' The rectangle has its top-left corner at the cursor.
                .AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeRectangle, px, py, mm_to_pt(a), mm_to_pt(b))
                ' The rectangle is the last shape right after AddShape, so .Range(.Count) styles
                ' it: border, fill colour, transparency as a fraction, then a solid fill.
                With .Range(.Count)
                    .Line.ForeColor.RGB = Randfarbe
                    .Line.Weight = Linienbreite
                    .Line.DashStyle = ConvertDrawStyle(Linienart)
                    .Fill.ForeColor.RGB = Fuellfarbe
                    .Fill.Transparency = Transparenz / 100
                    .Fill.Solid()
                End With
                ' The diagonals run corner to corner; they take the main border colour and width
                ' but the dash style from Linienart2.
                If chkHilfslinien.Checked = True Then
                    ' Zeichne Diagonalen
                    .AddLine(px, py, px + mm_to_pt(a), py + mm_to_pt(b))
                    With .Range(.Count).Line
                        .ForeColor.RGB = Randfarbe
                        .Weight = Linienbreite
                        .DashStyle = ConvertDrawStyle(Linienart2)
                    End With
                    .AddLine(px, py + mm_to_pt(b), px + mm_to_pt(a), py)
                    With .Range(.Count).Line
                        .ForeColor.RGB = Randfarbe
                        .Weight = Linienbreite
                        .DashStyle = ConvertDrawStyle(Linienart2)
                    End With
                End If
                If Gruppierung Then
                    gruppiereObjekte(ShapesStart)

                    .Range(.Count).WrapFormat.Type = Word.WdWrapType.wdWrapNone 'wdWrapSquare - Box umfliesst den Text in einem bestimmten abstand
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' Builds parallelogram ABCD from sides a and b and the angle alpha, optionally adds its
    ''' diagonals, and hands the lists to zeichnen.
    ''' </summary>
    Private Sub btnParallelogrammZeichnen_Click(sender As Object, e As EventArgs) Handles btnParallelogrammzeichnen.Click

        Dim xKor As String
        Dim yKor As String
        Dim zKor As String
        Dim s As String
        Dim h As String
        Dim a As Single
        Dim b As Single
        Dim alpha As Single

        Punktliste.Items.Clear()
        ListPunktfarbe.Items.Clear()
        ListPunktBreite.Items.Clear()
        ListPunktArt.Items.Clear()
        ListPunktGroesse.Items.Clear()
        Polygonliste.Items.Clear()
        ListFuellFarbe.Items.Clear()
        ListRandFarbe.Items.Clear()
        ListLinienBreite.Items.Clear()
        ListLinienArt.Items.Clear()
        ListTransparenz.Items.Clear()

        ' The values are not range-checked here; the points are built from whatever KommaPunkt
        ' returns.
        a = KommaPunkt(txtPa.Text)
        b = KommaPunkt(txtPb.Text)

        alpha = KommaPunkt(txtPAlpha.Text)

        xKor = "  0,0"
        yKor = "  0,0"
        zKor = "  0,0"
        PunktStr = "A(" + xKor + "|" + yKor + "|" + zKor + ")"
        Punktliste.Items.Add(PunktStr)
        ListPunktfarbe.Items.Add(PunktFarbe)
        ListPunktArt.Items.Add(PunktArt)
        ListPunktBreite.Items.Add(PunktBreite)
        ListPunktGroesse.Items.Add(PunktGroesse)

        s = Str(a)
        x = KommaPunkt(s)
        h = Format$(x, "0.0")
        yKor = h.PadLeft(5, " "c)
        PunktStr = "B(" + xKor + "|" + yKor + "|" + zKor + ")"
        Punktliste.Items.Add(PunktStr)
        ListPunktfarbe.Items.Add(PunktFarbe)
        ListPunktArt.Items.Add(PunktArt)
        ListPunktBreite.Items.Add(PunktBreite)
        ListPunktGroesse.Items.Add(PunktGroesse)

        ' C is B plus the vector (b·cos alpha, b·sin alpha), and D is A plus the same vector; a =
        ' 6, b = 4 and alpha = 60 put C at 8.0 | 3.5 and D at 2.0 | 3.5.
        s = Str(a + b * Math.Cos(alpha * Math.PI / 180))
        x = KommaPunkt(s)
        h = Format$(x, "0.0")
        yKor = h.PadLeft(5, " "c)
        s = Str(b * Math.Sin(alpha * Math.PI / 180))
        x = KommaPunkt(s)
        h = Format$(x, "0.0")
        zKor = h.PadLeft(5, " "c)
        PunktStr = "C(" + xKor + "|" + yKor + "|" + zKor + ")"
        Punktliste.Items.Add(PunktStr)
        ListPunktfarbe.Items.Add(PunktFarbe)
        ListPunktArt.Items.Add(PunktArt)
        ListPunktBreite.Items.Add(PunktBreite)
        ListPunktGroesse.Items.Add(PunktGroesse)

        s = Str(b * Math.Cos(alpha * Math.PI / 180))
        x = KommaPunkt(s)
        h = Format$(x, "0.0")
        yKor = h.PadLeft(5, " "c)
        s = Str(b * Math.Sin(alpha * Math.PI / 180))
        x = KommaPunkt(s)
        h = Format$(x, "0.0")
        zKor = h.PadLeft(5, " "c)
        PunktStr = "D(" + xKor + "|" + yKor + "|" + zKor + ")"
        Punktliste.Items.Add(PunktStr)
        ListPunktfarbe.Items.Add(PunktFarbe)
        ListPunktArt.Items.Add(PunktArt)
        ListPunktBreite.Items.Add(PunktBreite)
        ListPunktGroesse.Items.Add(PunktGroesse)

        Polygonliste.Items.Add("ABCD")
        ListFuellFarbe.Items.Add(Fuellfarbe)
        ListRandFarbe.Items.Add(Randfarbe)
        ListLinienBreite.Items.Add(Linienbreite)
        ListLinienArt.Items.Add(Linienart)
        ListTransparenz.Items.Add(Transparenz)
        ' The diagonals AC and BD are added as two-point polygons in the helper style, after the
        ' outline, so they take the next indices in the polygon lists.
        If chkHilfslinien.Checked Then
            Polygonliste.Items.Add("AC")
            ListFuellFarbe.Items.Add(Fuellfarbe)
            ListRandFarbe.Items.Add(Randfarbe2)
            ListLinienBreite.Items.Add(Linienbreite2)
            ListLinienArt.Items.Add(Linienart2)

            Polygonliste.Items.Add("BD")
            ListFuellFarbe.Items.Add(Fuellfarbe)
            ListRandFarbe.Items.Add(Randfarbe2)
            ListLinienBreite.Items.Add(Linienbreite2)
            ListLinienArt.Items.Add(Linienart2)
        End If
        ' b, the slanted side, is the fourth argument, in the same position where the triangle
        ' passes its height plus margin.
        flag2d = True
        zeichnen(0, 0, 0, b, 0, 0)
        flag2d = False
    End Sub

    ''' <summary>
    ''' Builds kite ABCD from e1 and e2, the two parts of the long diagonal, and f, the cross
    ''' diagonal, and hands the lists to zeichnen.
    ''' </summary>
    Private Sub btnDrachenZeichnen_Click(sender As Object, e As EventArgs) Handles btnDrachenZeichnen.Click
        Dim xKor As String
        Dim yKor As String
        Dim zKor As String
        Dim s As String
        Dim h As String
        Dim e1 As Single
        Dim e2 As Single
        Dim f As Single

        Punktliste.Items.Clear()
        ListPunktfarbe.Items.Clear()
        ListPunktBreite.Items.Clear()
        ListPunktArt.Items.Clear()
        ListPunktGroesse.Items.Clear()
        Polygonliste.Items.Clear()
        ListFuellFarbe.Items.Clear()
        ListRandFarbe.Items.Clear()
        ListLinienBreite.Items.Clear()
        ListLinienArt.Items.Clear()
        ListTransparenz.Items.Clear()

        e1 = KommaPunkt(txte1dra.Text)
        e2 = KommaPunkt(txte2Dra.Text)
        f = KommaPunkt(txtfDra.Text)

        ' A sits at 0 on the second axis and halfway up f; B and D are the ends of f at distance
        ' e1, and C lies e1 + e2 away from A.
        xKor = "  0,0"
        yKor = "  0,0"
        s = Str(f / 2)
        x = KommaPunkt(s)
        h = Format$(x, "0.0")
        zKor = h.PadLeft(5, " "c)
        PunktStr = "A(" + xKor + "|" + yKor + "|" + zKor + ")"
        Punktliste.Items.Add(PunktStr)
        ListPunktfarbe.Items.Add(PunktFarbe)
        ListPunktArt.Items.Add(PunktArt)
        ListPunktBreite.Items.Add(PunktBreite)
        ListPunktGroesse.Items.Add(PunktGroesse)

        s = Str(e1)
        x = KommaPunkt(s)
        h = Format$(x, "0.0")
        yKor = h.PadLeft(5, " "c)
        s = Str(f)
        x = KommaPunkt(s)
        h = Format$(x, "0.0")
        zKor = h.PadLeft(5, " "c)
        PunktStr = "B(" + xKor + "|" + yKor + "|" + zKor + ")"
        Punktliste.Items.Add(PunktStr)
        ListPunktfarbe.Items.Add(PunktFarbe)
        ListPunktArt.Items.Add(PunktArt)
        ListPunktBreite.Items.Add(PunktBreite)
        ListPunktGroesse.Items.Add(PunktGroesse)

        ' With e1 = 2, e2 = 5 and f = 4, the points are A 0 | 2, B 2 | 4, C 7 | 2 and D 2 | 0.
        s = Str(e1 + e2)
        x = KommaPunkt(s)
        h = Format$(x, "0.0")
        yKor = h.PadLeft(5, " "c)
        s = Str(f / 2)
        x = KommaPunkt(s)
        h = Format$(x, "0.0")
        zKor = h.PadLeft(5, " "c)
        PunktStr = "C(" + xKor + "|" + yKor + "|" + zKor + ")"
        Punktliste.Items.Add(PunktStr)
        ListPunktfarbe.Items.Add(PunktFarbe)
        ListPunktArt.Items.Add(PunktArt)
        ListPunktBreite.Items.Add(PunktBreite)
        ListPunktGroesse.Items.Add(PunktGroesse)

        ' zKor goes back to 0 for D, while xKor keeps its 0 from the start.
        zKor = "  0,0"
        s = Str(e1)
        x = KommaPunkt(s)
        h = Format$(x, "0.0")
        yKor = h.PadLeft(5, " "c)
        PunktStr = "D(" + xKor + "|" + yKor + "|" + zKor + ")"
        Punktliste.Items.Add(PunktStr)
        ListPunktfarbe.Items.Add(PunktFarbe)
        ListPunktArt.Items.Add(PunktArt)
        ListPunktBreite.Items.Add(PunktBreite)
        ListPunktGroesse.Items.Add(PunktGroesse)
        ' The style entries for ABCD are appended right after it, so they share its index in the
        ' polygon lists.
        Polygonliste.Items.Add("ABCD")

        ListFuellFarbe.Items.Add(Fuellfarbe)
        ListRandFarbe.Items.Add(Randfarbe)
        ListLinienBreite.Items.Add(Linienbreite)
        ListLinienArt.Items.Add(Linienart)
        ListTransparenz.Items.Add(Transparenz)
        If chkHilfslinien.Checked Then
            Polygonliste.Items.Add("AC")
            ListFuellFarbe.Items.Add(Fuellfarbe)
            ListRandFarbe.Items.Add(Randfarbe2)
            ListLinienBreite.Items.Add(Linienbreite2)
            ListLinienArt.Items.Add(Linienart2)

            Polygonliste.Items.Add("BD")
            ListFuellFarbe.Items.Add(Fuellfarbe)
            ListRandFarbe.Items.Add(Randfarbe2)
            ListLinienBreite.Items.Add(Linienbreite2)
            ListLinienArt.Items.Add(Linienart2)
        End If
        flag2d = True
        ' f, the full cross diagonal, is the fourth argument, where the triangle passes its height
        ' plus margin.
        zeichnen(0, 0, 0, f, 0, 0)
        flag2d = False
    End Sub

End Class
