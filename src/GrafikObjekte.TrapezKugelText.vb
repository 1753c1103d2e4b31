' Event handlers of this drawing control that turn form inputs into Word drawings. The trapezoid
' handler fills the control's parallel point and polygon lists, adding one entry to every list per
' item so that indices stay aligned, and then hands them to zeichnen. The two sphere handlers add
' AutoShapes directly to the active document at the selection's page position, record the first
' new shape index in ShapesStart and can group everything from that index on. The remaining
' handlers edit the shared style fields through dialogs, move focus on Enter, recalculate the
' triangle, insert text and call the point and line drawing routines.
Imports System.Environment
Imports System.Math
Imports Microsoft.Office.Interop.Word
Imports Microsoft.Office.Core
Imports Word = Microsoft.Office.Interop.Word

Partial Public Class GrafikObjekte
  Inherits System.Windows.Forms.UserControl

  ' Graphische Objekte einfügen (COM)

  Private Sub btnTrapezzeichnen_Click(sender As Object, e As EventArgs) Handles btnTrapezzeichnen.Click
    Dim xKor As String, yKor As String, zKor As String, d As String
    Dim s As Single
    Dim alpha, h, c1 As Single

    ' All eleven lists are cleared together because they are read by index: entry n of each point
    ' list belongs to point n, and entry n of each polygon list belongs to polygon n.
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

    ' s is the length of the bottom side AB, c1 is the horizontal offset that lengthens DC beyond
    ' the foot of D, h is the height and alpha is the base angle at A in degrees.
    s = KommaPunkt(txtaTrap.Text)
    c1 = KommaPunkt(txtctrap.Text)
    h = KommaPunkt(txthTrap.Text)
    alpha = KommaPunkt(txtalphatrap.Text)

    ' The angle bounds keep tan(alpha) away from zero, where h / tan would grow without limit.
    ' Inputs outside the bounds leave the lists empty and draw nothing. The operands are combined
    ' with And, so every comparison is evaluated.
    If (alpha > 5 And alpha < 170 And h > 0 And s > 0 And c1 >= 0) Then

      ' The x column stays at zero for every vertex, so the trapezoid lies in the y/z plane, with
      ' y as the horizontal and z as the vertical direction.
      xKor = "  0,0" : yKor = "  0,0" : zKor = "  0,0"

      PunktStr = "A(" + xKor + "|" + yKor + "|" + zKor + ")"
      Punktliste.Items.Add(PunktStr)
      ListPunktfarbe.Items.Add(PunktFarbe)
      ListPunktArt.Items.Add(PunktArt)
      ListPunktBreite.Items.Add(PunktBreite)
      ListPunktGroesse.Items.Add(PunktGroesse)

      ' The value passes through Str and KommaPunkt into the shared field x, is formatted with one
      ' decimal place and is left-padded with spaces to five characters, the same width as the
      ' zero literals.
      d = Str(s)
      x = KommaPunkt(d)
      d = Format(x, "0.0") : yKor = d.PadLeft(5, Chr(32))
      PunktStr = "B(" + xKor + "|" + yKor + "|" + zKor + ")"
      Punktliste.Items.Add(PunktStr)
      ListPunktfarbe.Items.Add(PunktFarbe)
      ListPunktArt.Items.Add(PunktArt)
      ListPunktBreite.Items.Add(PunktBreite)
      ListPunktGroesse.Items.Add(PunktGroesse)

      ' C sits h / tan(alpha) + c1 along y. For example, with alpha = 45, h = 2 and c1 = 3, tan is
      ' 1, so C is at y = 5.0 and D is at y = 2.0.
      d = Str(h / Tan(alpha * PI / 180) + c1) : x = KommaPunkt(d)
      d = Format(x, "0.0") : yKor = d.PadLeft(5, Chr(32))
      ' zKor is set here and kept for D, which shares the height of C.
      d = Str(h) : x = KommaPunkt(d)
      d = Format(x, "0.0") : zKor = d.PadLeft(5, Chr(32))
      PunktStr = "C(" + xKor + "|" + yKor + "|" + zKor + ")"
      Punktliste.Items.Add(PunktStr)
      ListPunktfarbe.Items.Add(PunktFarbe)
      ListPunktArt.Items.Add(PunktArt)
      ListPunktBreite.Items.Add(PunktBreite)
      ListPunktGroesse.Items.Add(PunktGroesse)

      ' D shares C's height and lies at h / tan(alpha). For alpha above 90 the tangent is
      ' negative. For example, alpha = 120 and h = 2 give y ≈ -1.2, which puts D to the left of A.
      d = Str(h / Tan(alpha * PI / 180)) : x = KommaPunkt(d)
      d = Format(x, "0.0") : yKor = d.PadLeft(5, Chr(32))
      PunktStr = "D(" + xKor + "|" + yKor + "|" + zKor + ")"
      Punktliste.Items.Add(PunktStr)
      ListPunktfarbe.Items.Add(PunktFarbe)
      ListPunktArt.Items.Add(PunktArt)
      ListPunktBreite.Items.Add(PunktBreite)
      ListPunktGroesse.Items.Add(PunktGroesse)


      ' The polygon is named by its vertex letters in drawing order, which refer back to the
      ' labels in Punktliste.
      Polygonliste.Items.Add("ABCD")
      ListFuellFarbe.Items.Add(Fuellfarbe)
      ListRandFarbe.Items.Add(Randfarbe)
      ListLinienBreite.Items.Add(Linienbreite)
      ListLinienArt.Items.Add(Linienart)
      ListTransparenz.Items.Add(Transparenz)

      ' The optional diagonals AC and BD use the second border colour, width and line style. They
      ' still add a fill colour and transparency entry so that the polygon lists stay aligned.
      If chkHilfslinien.Checked Then
        Polygonliste.Items.Add("AC")
        ListFuellFarbe.Items.Add(Fuellfarbe)
        ListRandFarbe.Items.Add(Randfarbe2)
        ListLinienBreite.Items.Add(Linienbreite2)
        ListLinienArt.Items.Add(Linienart2)
        ListTransparenz.Items.Add(Transparenz)

        Polygonliste.Items.Add("BD")
        ListFuellFarbe.Items.Add(Fuellfarbe)
        ListRandFarbe.Items.Add(Randfarbe2)
        ListLinienBreite.Items.Add(Linienbreite2)
        ListLinienArt.Items.Add(Linienart2)
        ListTransparenz.Items.Add(Transparenz)
      End If

      ' flag2d is true only for the duration of the zeichnen call and is reset right after it.
      flag2d = True
      zeichnen(0, 0, 0, h, 0, 0)
      flag2d = False

    End If


  End Sub

  Private Sub btnKugelzeichnen_Click(sender As Object, e As EventArgs) Handles btnKugelzeichnen.Click
    Dim r As Single
    Dim xpos, ypos As Double
    Dim ShapeT As Word.Shapes
    Dim shapes As Word.ShapeRange

    ' Both coordinates are the selection's page-relative position, in points, and serve as the
    ' top-left corner of the sphere's bounding box.
    xpos = WdApp.Selection.Information(WdInformation.wdHorizontalPositionRelativeToPage)
    ypos = WdApp.Selection.Information(WdInformation.wdVerticalPositionRelativeToPage)

    ' Radius der Ellipse
    r = 10 * KommaPunkt(txtrku.Text)
    ' Entries that give ten times the input at or below 0.1, including zero and negatives, end the
    ' handler before any shape is added.
    If r <= 0.1 Then Exit Sub

    Gruppierung = False
    If chkGruppierung.Checked Then Gruppierung = True

    ' ShapesStart is taken before the first AddShape, so every shape added below has an index from
    ' ShapesStart up to ShapeT.Count. ShapeT.Range(ShapeT.Count) is used throughout to style the
    ' most recently added shape.
    ShapeT = WdApp.ActiveDocument.Shapes
    ' Beginn der Index-Nummer
    ShapesStart = ShapeT.Count + 1
    ShapesStart0 = ShapesStart

    '===================================================================
    ' Kreis zeichnen
    ShapeT.AddShape(MsoAutoShapeType.msoShapeOval, xpos, ypos, mm_to_pt(2 * r), mm_to_pt(2 * r))

    ' Farben und Linienarten einstellen
    With ShapeT.Range(ShapeT.Count).Line
      .ForeColor.RGB = Randfarbe
      .Weight = Linienbreite
      .DashStyle = ConvertDrawStyle(Linienart)
    End With

    With ShapeT.Range(ShapeT.Count).Fill
      .ForeColor.RGB = Fuellfarbe
      ' Transparenz is divided by 100 because Fill.Transparency expects a fraction from 0 to 1.
      .Transparency = Transparenz / 100
    End With

    '===================================================================
    ' Unteres Halbkreisbogen
    ShapeT.AddShape(MsoAutoShapeType.msoShapeArc, xpos, ypos + mm_to_pt(0.75 * r), mm_to_pt(2 * r), mm_to_pt(r / 2))
    ' The arc's box starts 0.75 r below the top and is r / 2 tall, so it is centred on y = r, the
    ' circle's equator. The flip turns the 180 adjustment into the lower half of that ellipse.
    ' This arc uses the second line style.
    With ShapeT.Range(ShapeT.Count)
      .Adjustments.Item(1) = 180
      .Flip(MsoFlipCmd.msoFlipHorizontal)
      ' Farben und Linienarten einstellen
      With .Line
        .ForeColor.RGB = Randfarbe
        .Weight = Linienbreite
        .DashStyle = ConvertDrawStyle(Linienart2)
      End With
      ' Füllfarben einstellen
      With .Fill
        .ForeColor.RGB = Fuellfarbe
        ' A transparency of 1 makes the arc fill fully transparent, so only its outline shows.
        .Transparency = 1
        .Solid()
      End With
    End With

    '===================================================================
    ' Oberes Halbkreisbogen
    ShapeT.AddShape(MsoAutoShapeType.msoShapeArc, xpos, ypos + mm_to_pt(0.75 * r), mm_to_pt(2 * r), mm_to_pt(r / 2))
    ' This arc has the same box as the lower arc, but it is flipped vertically to give the upper
    ' half of the equator, drawn with the first line style.
    With ShapeT.Range(ShapeT.Count)
      .Adjustments.Item(1) = 180
      .Flip(MsoFlipCmd.msoFlipVertical)
      ' Farben und Linienarten einstellen
      With .Line
        .ForeColor.RGB = Randfarbe
        .Weight = Linienbreite
        .DashStyle = ConvertDrawStyle(Linienart)
      End With
      ' Füllfarben einstellen
      With .Fill
        .ForeColor.RGB = Fuellfarbe
        .Transparency = 1
        .Solid()
      End With
    End With

    '===================================================================
    ' Rechter Halbkreisbogen
    ShapeT.AddShape(MsoAutoShapeType.msoShapeArc, xpos + mm_to_pt(0.75 * r), ypos, mm_to_pt(r / 2), mm_to_pt(2 * r))

    ' The box is r / 2 wide and starts 0.75 r in, so it is centred on x = r. For example, r = 20
    ' gives a box from 15 to 25 mm. Adjustments 90 and 270 with a horizontal flip give the right
    ' half of this meridian.
    With ShapeT.Range(ShapeT.Count)
      .Flip(MsoFlipCmd.msoFlipHorizontal)
      .Adjustments.Item(1) = 90
      .Adjustments.Item(2) = 270

      ' Farben und Linienarten einstellen
      With .Line
        .ForeColor.RGB = Randfarbe
        .Weight = Linienbreite
        .DashStyle = ConvertDrawStyle(Linienart)
      End With
      ' Füllfarben einstellen
      With .Fill
        .ForeColor.RGB = Fuellfarbe
        .Transparency = 1
        .Solid()
      End With
    End With

    '===================================================================
    ' Linker Halbkreisbogen
    ShapeT.AddShape(MsoAutoShapeType.msoShapeArc, xpos + mm_to_pt(r * 3 / 4), ypos, mm_to_pt(r / 2), mm_to_pt(2 * r))
    ' This arc has the same box as the right arc but with the adjustments swapped, 270 and 90, so
    ' it traces the other half of the meridian, drawn with the second line style.
    With ShapeT.Range(ShapeT.Count)
      .Adjustments.Item(1) = 270
      .Adjustments.Item(2) = 90
      .Flip(MsoFlipCmd.msoFlipHorizontal)
      ' Farben und Linienarten einstellen
      With .Line
        .ForeColor.RGB = Randfarbe
        .Weight = Linienbreite
        .DashStyle = ConvertDrawStyle(Linienart2)
      End With
      ' Füllfarben einstellen
      With .Fill
        .ForeColor.RGB = Fuellfarbe
        .Transparency = 1
        .Solid()
      End With
    End With

    '===================================================================
    'Senkrechte Linie
    If chkHilfslinien.Checked Then
      ' The line runs horizontally from the centre (xpos + r, ypos + r) to the right edge of the
      ' circle.
      ShapeT.AddLine(xpos + mm_to_pt(r), ypos + mm_to_pt(r), xpos + mm_to_pt(2 * r), ypos + mm_to_pt(r))

      ' Farben und Linienarten einstellen
      With ShapeT.Range(ShapeT.Count).Line
        .ForeColor.RGB = Randfarbe2
        .Weight = Linienbreite2
        .DashStyle = ConvertDrawStyle(Linienart2)
      End With
    End If

    '===================================================================
    ' Gruppierung
    If Gruppierung = True Then
      ' Every shape from ShapesStart on is passed for grouping. The wrap type is then set on
      ' whatever shape is at the last index after that call.
      gruppiereObjekte(ShapesStart)
      ShapeT.Range(ShapeT.Count).WrapFormat.Type = WdWrapType.wdWrapNone
    End If
    ' Only the local reference is released. The shapes remain in the document.
    ShapeT = Nothing
  End Sub

  Private Sub btnKugel2Zeichnen_Click(sender As Object, e As EventArgs) Handles btnKugel2Zeichnen.Click
    Dim r As Single, i As Integer
    Dim xpos, ypos As Double
    Dim ShapeT As Word.Shapes

    xpos = WdApp.Selection.Information(WdInformation.wdHorizontalPositionRelativeToPage)
    ypos = WdApp.Selection.Information(WdInformation.wdVerticalPositionRelativeToPage)

    ' Radius der Ellipse
    r = 10 * KommaPunkt(txtrku.Text)
    ' This handler uses the same radius rule and early exit as the first sphere handler.
    If r <= 0.1 Then Exit Sub

    Gruppierung = False
    If chkGruppierung.Checked Then Gruppierung = True

    ShapeT = WdApp.ActiveDocument.Shapes
    ' Beginn der Index-Nummer
    ShapesStart = ShapeT.Count + 1
    ShapesStart0 = ShapesStart
    '===================================================================
    ' Kreis zeichnen
    ShapeT.AddShape(MsoAutoShapeType.msoShapeOval, xpos, ypos, mm_to_pt(2 * r), mm_to_pt(2 * r))

    ' Farben und Linienarten einstellen
    With ShapeT.Range(ShapeT.Count).Line
      .ForeColor.RGB = Randfarbe
      .Weight = Linienbreite
      .DashStyle = ConvertDrawStyle(Linienart)
    End With

    ' This sphere's circle, lower arc and upper arc all take the user transparency, while the
    ' inner ovals stay fully transparent.
    With ShapeT.Range(ShapeT.Count).Fill
      .ForeColor.RGB = Fuellfarbe
      .Transparency = Transparenz / 100
    End With

    '===================================================================
    ' Unteres Halbkreisbogen
    ShapeT.AddShape(MsoAutoShapeType.msoShapeArc, xpos, ypos + mm_to_pt(r - r / 4), mm_to_pt(2 * r), mm_to_pt(r / 2))
    With ShapeT.Range(ShapeT.Count)
      .Adjustments.Item(1) = 180
      .Flip(MsoFlipCmd.msoFlipHorizontal)
      ' Farben und Linienarten einstellen
      With .Line
        .ForeColor.RGB = Randfarbe
        .Weight = Linienbreite
        .DashStyle = ConvertDrawStyle(Linienart2)
      End With
      ' Füllfarben einstellen
      With .Fill
        .ForeColor.RGB = Fuellfarbe
        .Transparency = Transparenz / 100
        .Solid()
      End With
    End With

    '===================================================================
    'Senkrechte Linie
    If chkHilfslinien.Checked Then
      ShapeT.AddLine(xpos + mm_to_pt(r), ypos + mm_to_pt(r), xpos + mm_to_pt(2 * r), ypos + mm_to_pt(r))

      ' Farben und Linienarten einstellen
      With ShapeT.Range(ShapeT.Count).Line
        .ForeColor.RGB = Randfarbe2
        .Weight = Linienbreite2
        .DashStyle = ConvertDrawStyle(Linienart2)
      End With
    End If

    '===================================================================
    'Kreissegmente

    For i = 1 To 3
      ' Each oval stays centred on xpos + r: it starts i * r / 4 in and is r / 2 narrower per step.
      ' Example: r = 20 gives widths 30, 20 and 10 mm.
      ShapeT.AddShape(MsoAutoShapeType.msoShapeOval, xpos + mm_to_pt(i * r / 4), ypos, mm_to_pt(2 * r - i * r / 2), mm_to_pt(2 * r))
      ' Farben und Linienarten einstellen
      With ShapeT.Range(ShapeT.Count).Line
        .ForeColor.RGB = Randfarbe
        .Weight = Linienbreite
        .DashStyle = ConvertDrawStyle(Linienart)
      End With
      'Füllfarben einstellen
      With ShapeT.Range(ShapeT.Count).Fill
        .ForeColor.RGB = Fuellfarbe
        ' Each segment oval is fully transparent, so only its outline adds to the drawing.
        .Transparency = 1
      End With
    Next

    '===================================================================
    ' Oberes Halbkreisbogen
    ShapeT.AddShape(MsoAutoShapeType.msoShapeArc, xpos, ypos + mm_to_pt(3 * r / 4), mm_to_pt(2 * r), mm_to_pt(r / 2))
    With ShapeT.Range(ShapeT.Count)
      .Adjustments.Item(1) = 180
      .Flip(MsoFlipCmd.msoFlipVertical)
      ' Farben und Linienarten einstellen
      With .Line
        .ForeColor.RGB = Randfarbe
        .Weight = Linienbreite
        .DashStyle = ConvertDrawStyle(Linienart)
      End With
      ' Füllfarben einstellen
      With .Fill
        .ForeColor.RGB = Fuellfarbe
        .Transparency = Transparenz / 100
        .Solid()
      End With
    End With

    '===================================================================
    ' Gruppierung
    If Gruppierung = True Then
      ' As in the first sphere handler, grouping starts at the first shape this handler added.
      gruppiereObjekte(ShapesStart)
      ShapeT.Range(ShapeT.Count).WrapFormat.Type = WdWrapType.wdWrapNone
    End If
    ShapeT = Nothing
  End Sub


  ''' <summary>
  ''' Enter moves focus forward to the next tab stop, including nested controls and wrapping at the
  ''' end, so the triangle fields can be filled by keyboard alone.
  ''' </summary>
  Private Sub txtdrb_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtdrbeta.KeyPress, txtdrb.KeyPress, txtdrgamma.KeyPress, txtdrc.KeyPress, txtdralpha.KeyPress, txtdra.KeyPress
    If e.KeyChar = Chr(13) Then
      Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
    End If
  End Sub

  Private Sub txtdra_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtdrbeta.Leave, txtdrb.Leave, txtdrgamma.Leave, txtdrc.Leave, txtdralpha.Leave, txtdra.Leave
    ' Dreieckberechnen runs only when Eingabefehler.Verlassen returns true for the field being
    ' left.
    If Eingabefehler.Verlassen(sender) Then Dreieckberechnen()
  End Sub

  Private Sub btnDreieckberechnen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDreieckberechnen.Click
    Dreieckberechnen()
  End Sub
  ''' <summary>
  ''' The dialog is seeded with the current point type, width and colour. After ShowDialog returns,
  ''' the values are copied back whatever the dialog result was, and only then is the form disposed.
  ''' </summary>
  Private Sub Button11_Click(sender As System.Object, e As System.EventArgs)
    Dim Punktfrm As New PunktAttribute

    Punktfrm.Punktart = PunktArt
    Punktfrm.Punktbreite = PunktBreite
    Punktfrm.Punktfarbe = PunktFarbe

    Punktfrm.ShowDialog()

    PunktArt = Punktfrm.Punktart
    PunktBreite = Punktfrm.Punktbreite
    PunktFarbe = Punktfrm.Punktfarbe
    Punktfrm.Dispose()
  End Sub

  Private Sub cmdHintergrundFarbe_Click(sender As Object, e As EventArgs) Handles cmdHintergrundfarbe.Click
    Dim Farbfrm As New Farbauswahl


    ' SelectionColor is applied to the button and the text box after the dialog closes, with no
    ' check of the dialog result.
    Farbfrm.ShowDialog()
    cmdHintergrundfarbe.BackColor = Farbfrm.SelectionColor
    txtTextfeld.BackColor = Farbfrm.SelectionColor
    Farbfrm.Dispose()
  End Sub
  Private Sub Button8_Click(sender As System.Object, e As System.EventArgs) Handles Button8.Click
    Dim x1, y1 As Double

    x1 = WdApp.Selection.Information(WdInformation.wdHorizontalPositionRelativeToPage)
    y1 = WdApp.Selection.Information(WdInformation.wdVerticalPositionRelativeToPage)

    ' The text is placed at the selection's page position, and the settings are written to the
    ' registry afterwards.
    TextAusgabe(txtTextfeld.Text, x1, y1, 1, chktransparent.Checked)
    Registry_Schreiben()


  End Sub

  Private Sub cmdFont_Click(sender As Object, e As EventArgs) Handles cmdFont.Click
    ' The font dialog opens with the button's current font, and the font is applied only when it
    ' returns OK.
    FontDialog1.Font = cmdFont.Font

    If (FontDialog1.ShowDialog() = DialogResult.OK) Then
      cmdFont.Font = FontDialog1.Font
      cmdFont.Text = FontDialog1.Font.Name
      txtTextfeld.Font = FontDialog1.Font
    End If
  End Sub
  Private Sub Button7_Click(sender As System.Object, e As System.EventArgs) Handles cmdTextFarbe.Click
    Dim Farbfrm As New Farbauswahl

    ' As with the background colour, the chosen colour is applied without checking the dialog
    ' result.
    Farbfrm.ShowDialog()
    cmdTextFarbe.BackColor = Farbfrm.SelectionColor
    txtTextfeld.ForeColor = Farbfrm.SelectionColor
    Farbfrm.Dispose()
  End Sub

  Private Sub Button5_Click_1(sender As Object, e As EventArgs) Handles Button5.Click
    Strecke_zeichnen()
  End Sub

  Private Sub PunktStil1_Click(sender As Object, e As EventArgs) Handles PunktStil1.Click
    Punkt_zeichnen(1)
  End Sub

  Private Sub Punktstil4_Click(sender As Object, e As EventArgs) Handles Punktstil4.Click
    Punkt_zeichnen(4)
  End Sub

  Private Sub PunktStil2_Click(sender As Object, e As EventArgs) Handles PunktStil2.Click
    Punkt_zeichnen(2)
  End Sub

  Private Sub PunktStil3_Click(sender As Object, e As EventArgs) Handles PunktStil3.Click
    Punkt_zeichnen(3)
  End Sub

  Private Sub PunktStil5_Click(sender As Object, e As EventArgs) Handles PunktStil5.Click
    Punkt_zeichnen(5)
  End Sub

  Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
    ' The factor is written with a comma as its decimal separator, the same form as the other
    ' numeric text fields.
    txtStreckfaktor.Text = "0,7071"

  End Sub

  Private Sub Button7_Click_1(sender As System.Object, e As System.EventArgs) Handles Button7.Click
    txtStreckfaktor.Text = "1,0"
  End Sub

  Private Sub Button11_Click_1(sender As System.Object, e As System.EventArgs) Handles Button11.Click
    ' This dialog edits the point size instead of the point type. Its values are copied back after
    ' ShowDialog, whatever the result.
    Dim Punktfrm As New PunktAttribute2

    Punktfrm.Punktbreite = PunktBreite
    Punktfrm.Punktfarbe = PunktFarbe
    Punktfrm.Punktgroesse = PunktGroesse

    Punktfrm.ShowDialog()

    PunktBreite = Punktfrm.Punktbreite
    PunktFarbe = Punktfrm.Punktfarbe
    PunktGroesse = Punktfrm.Punktgroesse
    Punktfrm.Dispose()
  End Sub
End Class
