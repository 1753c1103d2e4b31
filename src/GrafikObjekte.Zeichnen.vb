' Draws the control's points and polygons into the active Word document as shapes, and places
' styled text boxes there. zeichnen takes the page position of the current selection as its
' origin. It maps each point's stored values from centimetres into points relative to the given
' ranges and adds one marker per point. It then adds one line or one closed freeform per polygon
' entry, where each character of the entry names a point by that point's first character. Each new
' shape is formatted as the last item of the Shapes collection, so every format step must directly
' follow its Add call. ShapesStart records where this run's shapes begin, so they can be grouped
' afterwards.
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop.Word
Imports Microsoft.Win32


Partial Public Class GrafikObjekte
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Parameters are in centimetres. Positions are measured from xminWert and ymaxwert: a point
    ''' sits (x − xmin) to the right of and (ymax − y) below the selection, so larger y values go up
    ''' the page.
    ''' </summary>
    Public Sub zeichnen(xminWert As Single, xmaxWert As Single, yminwert As Single, ymaxwert As Single, zminwert As Single, zmaxwert As Single)

        ' The selection's page position is the origin; Xp and Yp are added to every coordinate
        ' passed to an Add call.
        Dim Xp As Double = WdApp.Selection.Information(Word.WdInformation.wdHorizontalPositionRelativeToPage)
        Dim Yp As Double = WdApp.Selection.Information(Word.WdInformation.wdVerticalPositionRelativeToPage)
        Dim x1 As Single, x11 As Single, y1 As Single, x2 As Single, y2 As Single, i As Integer, j As Integer
        Dim y3 As Single

        Registry_Schreiben()

        x1 = cm_to_pt(xminWert)
        x11 = cm_to_pt(xmaxWert)
        y1 = cm_to_pt(yminwert)
        y2 = cm_to_pt(ymaxwert)

        Registry_Schreiben()

        Gruppierung = False
        If chkGruppierung.Checked Then Gruppierung = True

        ' Screen updating is suspended while shapes are added one by one; the Finally block turns
        ' it back on even if an Interop call throws.
        WdApp.Application.ScreenUpdating = False
        Try

        With WdApp.ActiveDocument.Shapes
            ' ShapesStart is the 1-based index of the first shape this call will add, because the
            ' collection already holds .Count shapes.
            ShapesStart = .Count + 1
            ShapesStart0 = ShapesStart

            'Punkte

            For i = 0 To Me.Punktliste.Items.Count - 1

                ' x2, y3 and z are the point's three values in centimetres. z moves the marker
                ' half its value to the left and half downward. Example: with xmin −2 and ymax 3,
                ' a point with x2 1, y3 1 and z 0 lands 3 cm right of and 2 cm below the
                ' selection.
                x2 = x2Wert(Punktliste.Items(i))
                y3 = x3Wert(Punktliste.Items(i))
                z = x1Wert(Punktliste.Items(i))
                xx = cm_to_pt(x2) - x1 - cm_to_pt(z / 2)
                yy = y2 - cm_to_pt(y3) + cm_to_pt(z / 2)

                ' ListPunktArt, ListPunktfarbe and ListPunktBreite are read by the same index as
                ' Punktliste. A kind outside 1 to 5 draws nothing for that point.
                Select Case CByte(ListPunktArt.Items(i))
                    Case 1
                        '  Kreuz
                        .AddLine(Xp + xx + mm_to_pt(PunktGroesse * 0.5), Yp + yy + mm_to_pt(PunktGroesse * 0.5), Xp + xx - mm_to_pt(PunktGroesse * 0.5), Yp + yy - mm_to_pt(PunktGroesse * 0.5))
                        ' .Range(.Count) is taken as the shape just added. The first diagonal
                        ' spans a square PunktGroesse millimetres wide. The line weight is the
                        ' list value divided by 4, so a width of 4 gives 1 pt.
                        With .Range(.Count).Line
                            .ForeColor.RGB = CInt(ListPunktfarbe.Items(i))
                            .Weight = (ListPunktBreite.Items(i) / 4)
                            .DashStyle = MsoLineDashStyle.msoLineSolid
                        End With
                        ' The second diagonal swaps the y ends, so the two lines cross at the
                        ' point.
                        .AddLine(Xp + xx + mm_to_pt(PunktGroesse * 0.5), Yp + yy - mm_to_pt(PunktGroesse * 0.5), Xp + xx - mm_to_pt(PunktGroesse * 0.5), Yp + yy + mm_to_pt(PunktGroesse * 0.5))
                        With .Range(.Count).Line
                            .ForeColor.RGB = CInt(ListPunktfarbe.Items(i))
                            .Weight = (ListPunktBreite.Items(i) / 4)
                            .DashStyle = MsoLineDashStyle.msoLineSolid
                        End With


                    Case 2
                        '  Kreis (igual 5)
                        .AddShape(MsoAutoShapeType.msoShapeOval, Xp + xx - mm_to_pt(0.5 * PunktGroesse), Yp + yy - mm_to_pt(0.5 * PunktGroesse), mm_to_pt(PunktGroesse), mm_to_pt(PunktGroesse))

                        With .Range(.Count).Line
                            .ForeColor.RGB = CInt(ListPunktfarbe.Items(i))
                            .Weight = (ListPunktBreite.Items(i) / 4)
                            .DashStyle = MsoLineDashStyle.msoLineSolid
                        End With
                        ' A white fill at transparency 1 is fully see-through, so only the outline
                        ' shows.
                        With .Range(.Count).Fill
                            .ForeColor.RGB = RGB(255, 255, 255)
                            .Transparency = 1
                        End With

                    Case 3
                        '  Quadrat
                        .AddShape(MsoAutoShapeType.msoShapeRectangle, Xp + xx - mm_to_pt(0.5 * PunktGroesse), Yp + yy - mm_to_pt(0.5 * PunktGroesse), mm_to_pt(PunktGroesse), mm_to_pt(PunktGroesse))

                        With .Range(.Count).Line
                            .ForeColor.RGB = CInt(ListPunktfarbe.Items(i))
                            .Weight = (ListPunktBreite.Items(i) / 4)
                            .DashStyle = MsoLineDashStyle.msoLineSolid
                        End With
                        With .Range(.Count).Fill
                            .ForeColor.RGB = RGB(255, 255, 255)
                            .Transparency = 1
                        End With

                    Case 4
                        '  Kreis voll ausgefuellt
                        .AddShape(MsoAutoShapeType.msoShapeOval, Xp + xx - mm_to_pt(0.5 * PunktGroesse), Yp + yy - mm_to_pt(0.5 * PunktGroesse), mm_to_pt(PunktGroesse), mm_to_pt(PunktGroesse))

                        With .Range(.Count).Line
                            .ForeColor.RGB = CInt(ListPunktfarbe.Items(i))
                            .Weight = (ListPunktBreite.Items(i) / 4)
                            .DashStyle = MsoLineDashStyle.msoLineSolid
                        End With
                        ' The fill takes the marker colour at zero transparency, so the circle is
                        ' solid.
                        With .Range(.Count).Fill
                            .ForeColor.RGB = CInt(ListPunktfarbe.Items(i))
                            .Transparency = 0
                        End With


                    ' The inner cross uses 0.355 × PunktGroesse per axis. Each end then lies 0.502
                    ' × PunktGroesse from the centre, which is about the radius of 0.5 ×
                    ' PunktGroesse, so the ends touch the outline.
                    Case 5
                        '  Kreis
                        .AddShape(MsoAutoShapeType.msoShapeOval, Xp + xx - mm_to_pt(0.5 * PunktGroesse), Yp + yy - mm_to_pt(0.5 * PunktGroesse), mm_to_pt(PunktGroesse), mm_to_pt(PunktGroesse))

                        With .Range(.Count).Line
                            .ForeColor.RGB = CInt(ListPunktfarbe.Items(i))
                            .Weight = (ListPunktBreite.Items(i) / 4)
                            .DashStyle = MsoLineDashStyle.msoLineSolid
                        End With
                        With .Range(.Count).Fill
                            .ForeColor.RGB = RGB(255, 255, 255)
                            .Transparency = 1
                        End With

                        '  Kreuz
                        .AddLine(Xp + xx + mm_to_pt(0.355 * PunktGroesse), Yp + yy + mm_to_pt(0.355 * PunktGroesse), Xp + xx - mm_to_pt(0.355 * PunktGroesse), Yp + yy - mm_to_pt(0.355 * PunktGroesse))
                        With .Range(.Count).Line
                            .ForeColor.RGB = CInt(ListPunktfarbe.Items(i))
                            .Weight = (ListPunktBreite.Items(i) / 4)
                            .DashStyle = MsoLineDashStyle.msoLineSolid
                        End With
                        .AddLine(Xp + xx + mm_to_pt(0.355 * PunktGroesse), Yp + yy - mm_to_pt(0.355 * PunktGroesse), Xp + xx - mm_to_pt(0.355 * PunktGroesse), Yp + yy + mm_to_pt(0.355 * PunktGroesse))
                        With .Range(.Count).Line
                            .ForeColor.RGB = CInt(ListPunktfarbe.Items(i))
                            .Weight = (ListPunktBreite.Items(i) / 4)
                            .DashStyle = MsoLineDashStyle.msoLineSolid
                        End With
                End Select


            Next i

            ' Polygone


            For j = 0 To Me.Polygonliste.Items.Count - 1
                ' A point matches a polygon character when its item's first character equals that
                ' character. This pass sets xx and yy to the entry's first point; if several
                ' points match, the last match wins.
                For i = 0 To Me.Punktliste.Items.Count - 1
                    If (Punktliste.Items(i).chars(0) = Polygonliste.Items(j).Chars(0)) Then
                        x2 = x2Wert(Punktliste.Items(i))
                        y3 = x3Wert(Punktliste.Items(i))
                        z = x1Wert(Punktliste.Items(i))
                        xx = cm_to_pt(x2) - x1 - cm_to_pt(z / 2)
                        yy = y2 - cm_to_pt(y3) + cm_to_pt(z / 2)
                    End If
                Next

                ' Short entries are drawn as a single line from the second named point to the
                ' first. Longer entries become a closed freeform.
                If Polygonliste.Items(j).length.ToString < 3 Then
                    For i = 0 To Me.Punktliste.Items.Count - 1
                        If (Punktliste.Items(i).chars(0) = Polygonliste.Items(j).Chars(1)) Then
                            x2 = x2Wert(Punktliste.Items(i))
                            y3 = x3Wert(Punktliste.Items(i))
                            z = x1Wert(Punktliste.Items(i))
                            x2 = cm_to_pt(x2) - x1 - cm_to_pt(z / 2)
                            y3 = y2 - cm_to_pt(y3) + cm_to_pt(z / 2)
                        End If
                    Next
                    ' At this step x2 and y3 hold the second point's page offsets, and xx and yy
                    ' hold the first point's.
                    .AddLine(Xp + x2, Yp + y3, Xp + xx, Yp + yy)
                    With .Range(.Count).Line
                        .ForeColor.RGB = CInt(ListRandFarbe.Items(j))
                        ' Polygon widths are used as points directly, unlike marker widths, which
                        ' are divided by 4.
                        .Weight = CSng(ListLinienBreite.Items(j))
                        .DashStyle = ConvertDrawStyle(ListLinienArt.Items(j))
                        .Visible = MsoTriState.msoTrue
                    End With
                Else

                    ' The freeform starts at the first point. Nodes follow in the order of the
                    ' entry's characters, and a character that matches several points adds a node
                    ' for each match.
                    Dim freeformBuilder As Word.FreeformBuilder = .BuildFreeform(MsoEditingType.msoEditingCorner, Xp + xx, Yp + yy)

                    For i = 1 To Polygonliste.Items(j).Length - 1
                        For k As Integer = 0 To Me.Punktliste.Items.Count - 1
                            If (Punktliste.Items(k).chars(0) = Polygonliste.Items(j).Chars(i)) Then
                                x2 = x2Wert(Punktliste.Items(k))
                                y3 = x3Wert(Punktliste.Items(k))
                                z = x1Wert(Punktliste.Items(k))
                                xx = cm_to_pt(x2) - x1 - cm_to_pt(z / 2)
                                yy = y2 - cm_to_pt(y3) + cm_to_pt(z / 2)
                                freeformBuilder.AddNodes(MsoSegmentType.msoSegmentLine, MsoEditingType.msoEditingAuto, Xp + xx, Yp + yy, Nothing, Nothing, Nothing, Nothing)
                            End If
                        Next k

                    Next i

                    ' Ersten Punktes des Polygones nochmal eintragen um es zu schliessen
                    For i = 0 To Me.Punktliste.Items.Count - 1
                        If (Punktliste.Items(i).chars(0) = Polygonliste.Items(j).Chars(0)) Then
                            x2 = x2Wert(Punktliste.Items(i))
                            y3 = x3Wert(Punktliste.Items(i))
                            z = x1Wert(Punktliste.Items(i))
                            xx = cm_to_pt(x2) - x1 - cm_to_pt(z / 2)
                            yy = y2 - cm_to_pt(y3) + cm_to_pt(z / 2)
                            freeformBuilder.AddNodes(MsoSegmentType.msoSegmentLine, MsoEditingType.msoEditingAuto, Xp + xx, Yp + yy, Nothing, Nothing, Nothing, Nothing)
                        End If
                    Next

                    ' ConvertToShape adds the polygon to the collection, so the formatting below
                    ' reaches it through .Range(.Count).
                    freeformBuilder.ConvertToShape()
                    freeformBuilder = Nothing

                    With .Range(.Count).Line
                        .ForeColor.RGB = CInt(ListRandFarbe.Items(j))
                        .Weight = CSng(ListLinienBreite.Items(j))
                        .DashStyle = ConvertDrawStyle(ListLinienArt.Items(j))
                        ' Outline visibility follows flag2d, so the border can be hidden while the
                        ' fill stays.
                        .Visible = flag2d
                    End With
                    With .Range(.Count).Fill
                        .ForeColor.RGB = CInt(ListFuellFarbe.Items(j))
                        ' ListTransparenz holds percentages: 40 becomes 0.4.
                        .Transparency = (ListTransparenz.Items(j) / 100)
                    End With

                End If
            Next j

            If Gruppierung Then
                ' The shapes from ShapesStart onward are grouped. The wrap type is then set on
                ' whatever shape is now last in the collection.
                gruppiereObjekte(ShapesStart)
                .Range(.Count).WrapFormat.Type = Microsoft.Office.Interop.Word.WdWrapType.wdWrapNone
            End If
        End With

        Finally
            ' Screen updating is switched on again however drawing ends.
            WdApp.Application.ScreenUpdating = True
        End Try

    End Sub

    ''' <summary>
    ''' Ausr chooses which point of the box X and Y mark: 1 is the top left, 2 the top centre, 6 the
    ''' right middle and 9 the bottom right. Any other value leaves the corner at 0,0, because xx
    ''' and yy keep their default.
    ''' </summary>
    Private Sub TextAusgabe(Text As String, X As Single, Y As Single, Ausr As Single, transparent As Boolean)

        ' lblBreite acts as a measuring tool: it is given the font and text, and its width is then
        ' read as the text width.
        lblBreite.Font = cmdFont.Font
        lblBreite.Text = Text

        Dim B As Single, H As Single, xx As Single, yy As Single

        ' The label is measured with the chosen font. Width and height are scaled by 0.9 and
        ' 0.825 to fit the box to the text.
        B = lblBreite.Size.Width * 0.9
        H = lblBreite.Font.Height * 0.825


        ' Feststellen der Koordinaten der linken oberen Ecke
        Select Case Ausr
            Case 1
                xx = X
                yy = Y
            Case 2
                ' Example: with B 100, the corner sits 50 left of X, so the text is centred on X.
                xx = X - (B / 2)
                yy = Y
            Case 6
                xx = X - B
                yy = Y - (H / 2)
            Case 9
                xx = X - B
                yy = Y - H
        End Select


        With WdApp.ActiveDocument.Shapes
            Dim tb As Word.Shape = .AddTextbox(MsoTextOrientation.msoTextOrientationHorizontal, xx, yy, B, H)
            ' The border follows the checkbox, and the fill takes the text field's background
            ' colour.
            tb.Line.Visible = chkRahmen.Checked
            tb.Fill.ForeColor.RGB = RGB(txtTextfeld.BackColor.R, txtTextfeld.BackColor.G, txtTextfeld.BackColor.B)
            tb.Fill.Visible = Not transparent
            ' Zero margins let the text start at the box edge, so B and H need no extra room.
            tb.TextFrame.MarginLeft = 0
            tb.TextFrame.MarginRight = 0
            tb.TextFrame.MarginTop = 0
            tb.TextFrame.MarginBottom = 0
            With tb.TextFrame.TextRange
                .Text = Text
                .Font.Name = lblBreite.Font.Name
                ' Font.Height is in pixels and is converted to points at 96 per inch: 16 px gives
                ' 12 pt.
                .Font.Size = lblBreite.Font.Height * 72 / 96
                .Font.Bold = lblBreite.Font.Bold
                .Font.Italic = lblBreite.Font.Italic
                ' RGB packs the text field's foreground colour into the integer Word expects.
                .Font.Color = RGB(txtTextfeld.ForeColor.R, txtTextfeld.ForeColor.G, txtTextfeld.ForeColor.B)
            End With
        End With
    End Sub


    ''' <summary>
    ''' Maps line style codes 0 to 4 to Office dash styles; any other code falls back to a solid
    ''' line, as 0 does.
    ''' </summary>
    Public Function ConvertDrawStyle(ByVal Nr As Byte) As MsoLineDashStyle

        Select Case Nr
            Case 0
                ConvertDrawStyle = MsoLineDashStyle.msoLineSolid
            Case 1
                ConvertDrawStyle = MsoLineDashStyle.msoLineDash
            Case 2
                ConvertDrawStyle = MsoLineDashStyle.msoLineRoundDot
            Case 3
                ConvertDrawStyle = MsoLineDashStyle.msoLineDashDot
            Case 4
                ConvertDrawStyle = MsoLineDashStyle.msoLineDashDotDot
            Case Else
                ConvertDrawStyle = MsoLineDashStyle.msoLineSolid
        End Select

    End Function

    ''' <summary>
    ''' Every dot is replaced, so "3.5" becomes "3,5"; a string without dots comes back unchanged.
    ''' </summary>
    Public Function KommaPunkt(ByVal d As String) As String
        'Austausch . durch ,

        KommaPunkt = Replace(d, ".", ",")
    End Function

    Private Sub UserControlMathGraph_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The control sets itself up through Initialize as soon as it loads.
        Me.Initialize()
    End Sub

    ''' <summary>
    ''' The dialog opens with the current polygon settings, and vector arrows are switched off for
    ''' it.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        ' Zeichnet - Attribut - Polygon

        Dim Formatdialog As PolygonAttribute = New PolygonAttribute
        Formatdialog.Linienart = Linienart
        Formatdialog.Linienbreite = Linienbreite
        Formatdialog.Fuellfarbe = Fuellfarbe
        Formatdialog.Randfarbe = Randfarbe
        Formatdialog.Transparenz = Transparenz
        Formatdialog.VektorpfeilFlag = False

        Formatdialog.ShowDialog()

        ' The values are copied back after the dialog closes, whatever its result, because the
        ' return value of ShowDialog is not checked.
        Linienart = Formatdialog.Linienart
        Linienbreite = Formatdialog.Linienbreite
        Fuellfarbe = Formatdialog.Fuellfarbe
        Randfarbe = Formatdialog.Randfarbe
        Transparenz = Formatdialog.Transparenz
        ' The dialog is disposed only after its properties have been read.
        Formatdialog.Dispose()

    End Sub

End Class
