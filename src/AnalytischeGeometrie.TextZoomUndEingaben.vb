Imports Word = Microsoft.Office.Interop.Word
Partial Public Class AnalytischeGeometrie
    Inherits System.Windows.Forms.UserControl

    '*** Rubberband ****
    'Position des Startpunktes, von der die Bewegung beginnt
    'Aktuelle Größe des Zeichenbereichs
    'Flag für Bewegung des Rubberbandes
    'Stift vom Typ Rubberband
    'Rechteck für das Rubberband
    'Wird zum Löschen des Rubberbandes beim Draw-Ereignis benötigt

    'Wenn der Text nicht transparent gezeichnet wird, gibt die Variable in was für einen 
    '(imaginären) Rahmen die Textkoordinaten eingepasst werden
    ' Wenn der Text transparent ist also nicht übermalt werden soll,
    'wird 1 übergeben

    Private Sub TextAusgabeVorschau(ByVal g As Graphics, ByVal Text As String, _
    ByVal X As Single, ByVal Y As Single, ByVal Ausr As Single, ByVal transparent As Boolean)

        ' Draws Text in black at (X, Y). Ausr picks the anchor: 1 is top-left, 2 is top-centre, 6
        ' is right edge at mid-height and 9 is bottom-right. Any other value leaves xp and yp at
        ' 0, so the text lands at the top-left corner of g.
        Dim xz, yz, xp, yp, FaktorHoehe As Single
        Dim xd, yd As Int32
        Dim Schriftart As String = cmdFont.Font.Name
        Dim schriftsize As Single = lblBreite.Font.Height * 0.65
        Dim bold, italic As Boolean
        bold = lblBreite.Font.Bold
        italic = lblBreite.Font.Italic
        FaktorHoehe = 1
        Dim zeichensatz As Font
        zeichensatz = New Font(Schriftart, schriftsize)
        ' The box size is read from lblBreite after it receives the text, so this assignment has
        ' to come before reading Size.
        lblBreite.Text = Text
        Dim breiteHoehe As Drawing.Size = lblBreite.Size
        ' Only 90% of the label width is used. Example: a width of 100 gives xz 90, and with Ausr
        ' 2 the text starts 45 left of X. Boxbreite and BoxHoehe keep this last measured box.
        xz = breiteHoehe.Width * 0.9
        Boxbreite = xz
        yz = lblBreite.Font.Height
        BoxHoehe = yz
        Select Case Ausr
            Case 1
                xp = X
                yp = Y
            Case 2
                xp = X - xz / 2
                yp = Y
            Case 6
                yp = Y - yz / 2
                xp = X - xz
            Case 9
                yp = Y - yz
                xp = X - xz
        End Select
        g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias

        ' Bold text is drawn here and the method returns, so the regular DrawString below does not
        ' draw it a second time.
        If bold = True Then
            g.DrawString(Text, New Font(Schriftart, schriftsize, FontStyle.Bold), New SolidBrush(Color.Black), CInt(xp), CInt(yp))
            Exit Sub
        End If

        g.DrawString(Text, New Font(Schriftart, schriftsize), New SolidBrush(Color.Black), CInt(xp), CInt(yp))

    End Sub

    ''' <summary>
    ''' Writes Text into the document as a borderless text box, without fill only when
    ''' "Textfelder transparent" (chktransparent) is ticked, measured as
    ''' TextAusgabeVorschau measures (Boxbreite, BoxHoehe) and placed by the same corner choice
    ''' Ausr. Faktor scales the box and the font: 0.6 sets an index smaller.
    ''' </summary>
    Private Sub TextAusgabe(ByVal Text As String, ByVal X As Single, ByVal Y As Single, ByVal Ausr As Single, ByVal Faktor As Single)

        Dim xp, yp As Single

        lblBreite.Text = Text
        Boxbreite = lblBreite.Size.Width * 0.9 * Faktor
        BoxHoehe = lblBreite.Font.Height * Faktor
        Select Case Ausr
            Case 1
                xp = X
                yp = Y
            Case 2
                xp = X - Boxbreite / 2
                yp = Y
            Case 6
                yp = Y - BoxHoehe / 2
                xp = X - Boxbreite
            Case 9
                yp = Y - BoxHoehe
                xp = X - Boxbreite
        End Select

        Dim tb As Word.Shape = WdApp.ActiveDocument.Shapes.AddTextbox(Microsoft.Office.Core.MsoTextOrientation.msoTextOrientationHorizontal, xp, yp, Boxbreite, BoxHoehe)
        tb.Line.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
        tb.Fill.Visible = Not chktransparent.Checked
        tb.TextFrame.MarginLeft = 0
        tb.TextFrame.MarginRight = 0
        tb.TextFrame.MarginTop = 0
        tb.TextFrame.MarginBottom = 0
        With tb.TextFrame.TextRange
            .Text = Text
            .Font.Name = cmdFont.Font.Name
            .Font.Size = lblBreite.Font.Height * 0.75 * Faktor
            .Font.Bold = lblBreite.Font.Bold
            .Font.Italic = lblBreite.Font.Italic
        End With

    End Sub
    ''' <summary>
    ''' Refresh clears any rectangle left from an earlier drag before the new start point is taken.
    ''' </summary>
    Private Sub PictureBox5_MouseDown_1(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseDown
        RBPen.DashStyle = Drawing2D.DashStyle.Dash
        PictureBox5.Refresh()
        'Start des Rubberbandes
        Xstart = e.X
        Ystart = e.Y
        'Anfang des Rubberbandes
        bRB = True
    End Sub
    Private Sub PictureBox5_MouseMove_1(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseMove
        'Rubberband aufziehen
        'Wenn Benutzer die linke Maustaste gedrückt hält
        If bRB = True Then
            'Erst mal den vorhandenen Inhalt löschen
            PictureBox5.Refresh()
            'Neue Werte berechnen
            'Bewegung nur innerhalb des Zeichenbereichs
            Select Case e.X
                ' Each case keeps the rectangle inside 0..PBWidth and makes Width non-negative,
                ' whichever side of the start the mouse is on. Example: Xstart 50 and e.X 20 give
                ' X 20 and Width 30.
                Case Is < 0
                    RBRectangle.X = 0
                    RBRectangle.Width = Xstart
                Case 0 To Xstart
                    RBRectangle.X = e.X
                    RBRectangle.Width = Xstart - e.X
                Case Xstart To PBWidth
                    RBRectangle.X = Xstart
                    RBRectangle.Width = e.X - Xstart
                Case Is > PBWidth
                    RBRectangle.X = Xstart
                    RBRectangle.Width = PBWidth - Xstart
            End Select
            ' Same clamping for the vertical direction, limited to 0..PBHeight.
            Select Case e.Y
                Case Is < 0
                    RBRectangle.Y = 0
                    RBRectangle.Height = Ystart
                Case 0 To Ystart
                    RBRectangle.Y = e.Y
                    RBRectangle.Height = Ystart - e.Y
                Case Ystart To PBHeight
                    RBRectangle.Y = Ystart
                    RBRectangle.Height = e.Y - Ystart
                Case Is > PBHeight
                    RBRectangle.Y = Ystart
                    RBRectangle.Height = PBHeight - Ystart
            End Select
            'Dann neu zeichnen
            PictureBox5.CreateGraphics.DrawRectangle(RBPen, RBRectangle)
        End If
    End Sub
    ''' <summary>
    ''' The limits hold the last valid pixel index, one less than the size. They stay 0 until the
    ''' first Resize.
    ''' </summary>
    Private Sub PictureBox5_Resize_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.Resize
        PBWidth = PictureBox5.Width - 1
        PBHeight = PictureBox5.Height - 1
    End Sub
    ''' <summary>
    ''' Only a drag that started in this box is handled. The release point becomes the second corner
    ''' of the zoom.
    ''' </summary>
    Private Sub PictureBox5_MouseUp_1(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseUp
        If bRB = True Then  'Ende des Rubberbandes
            bRB = False
            Xziel = (e.X)
            Yziel = (e.Y)

            Zoomwerteberechnen()
            zeichnenVorschau()
        End If
    End Sub
    Private Sub SwapR(ByRef x As Double, ByRef y As Double)
        Dim dhilf As Double
        dhilf = x : x = y : y = dhilf
    End Sub
    ''' <summary>
    ''' Steps away from zero in half units until strictly past x. Examples with Einheit 1: 1.3 gives
    ''' 1.5, 1.0 gives 1.5, and -1.3 gives -1.5. Values within 0.001 of zero come back unchanged,
    ''' and so does every value when Einheit is not positive, where the loop would never end.
    ''' </summary>
    Private Function WerteRunden(ByVal x As Double, ByVal Einheit As Double) As Double
        ' suchen, welches Vielfache der Einheit ist immer größer und zugleich
        ' der nächste größere Wert in Bezug auf den Parameter x
        ' da die Einheit schon nur halb so groß ist, wie die Werte der Zahlenbeschriftung reicht
        Dim k As Double
        If Math.Abs(x) > 0.001 And Einheit > 0 Then
            k = 0
            If x > 0 Then
                Do While k <= x
                    k = k + Einheit / 2
                Loop
            Else
                Do While k >= x
                    k = k - Einheit / 2
                Loop
            End If
            WerteRunden = k
        Else
            WerteRunden = x
        End If
    End Function
    Private Sub Zoomwerteberechnen()
        Dim x1, x2, y1, y2, xMin, yMax As Double
        Dim PosX, PosY As Double
        Dim Ausr As Boolean
        Dim maxX, maxY As Double
        Dim einheitW, einheitH As Double
        ' Drags of 20 pixels or less in either direction are ignored, so a plain click does not
        ' zoom.
        If Math.Abs(Xstart - Xziel) > 20 And Math.Abs(Ystart - Yziel) > 20 Then
            xMin = Interpreter.fWert(normstr(txtxMin.Text), 0, 0, 0)
            yMax = Interpreter.fWert(normstr(txtyMax.Text), 0, 0, 0)
            einheitW = Interpreter.fWert(normstr(txtx2Einheit.Text), 0, 0, 0)
            einheitH = Interpreter.fWert(normstr(txtx3Einheit.Text), 0, 0, 0)
            maxX = cm_to_pt(xMin / einheitW - 0.5)
            maxY = cm_to_pt(yMax / einheitH + 0.5)
            ' The box stretches myBitMap to its own size, so the mouse pixels are scaled back to
            ' bitmap pixels first. Example for the pixel-to-value mapping: bitmap pixel 85.5,
            ' einheitW 1 and xMin -5 give (85.5 - 28.5) / 28.5 - 5 = -3. Y grows downward in
            ' pixels, so the vertical formula subtracts from yMax.
            Dim sx As Double = myBitMap.Width / PictureBox5.Width, sy As Double = myBitMap.Height / PictureBox5.Height
            PosX = (Xstart * sx - 28.5) / 28.5 * einheitW + xMin
            x1 = (Xziel * sx - 28.5) / 28.5 * einheitW + xMin
            x2 = (Yziel - 28.5) / 28.5 * einheitW + xMin
            PosY = (28.5 - Ystart * sy) / 28.5 * einheitH + yMax
            y1 = (28.5 - (Yziel * sy)) / 28.5 * einheitH + yMax

            PosX = WerteRunden(PosX, einheitW)
            x1 = WerteRunden(x1, einheitW)

            PosY = WerteRunden(PosY, einheitH)
            y1 = WerteRunden(y1, einheitH)

            ' After rounding, the corners are ordered so the minimum fields always get the smaller
            ' value, whatever direction the drag went.
            If x1 < PosX Then
                SwapR(PosX, x1)
            End If

            If y1 < PosY Then
                SwapR(PosY, y1)

            End If
            txtxMin.Text = Format(PosX, "0.00")
            txtxMax.Text = Format(x1, "0.00")
            txtyMin.Text = Format(PosY, "0.00")
            txtyMax.Text = Format(y1, "0.00")
        End If

    End Sub
    ''' <summary>
    ''' Restores the default view: unit 1 on all three axes and both ranges from -5 to 7. Then it
    ''' redraws.
    ''' </summary>
    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        txtx1Einheit.Text = "1,0"
        txtx2Einheit.Text = "1,0"
        txtx3Einheit.Text = "1,0"
        txtxMin.Text = "-5,0"
        txtxMax.Text = "7,0"
        txtyMin.Text = "-5,0"
        txtyMax.Text = "7,0"
        zeichnenVorschau()
    End Sub

    ''' <summary>
    ''' Widens each range by a quarter of its span on both sides, then rounds outward to half units.
    ''' Example: -5..7 with unit 1 gives dx 3, then -8..10, then -8.5..10.5.
    ''' </summary>
    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click

        chkautoscale.Checked = True
        Dim fx1 As Double = Interpreter.fWert(normstr(txtxMin.Text), 0, 0, 0)
        Dim fx2 As Double = Interpreter.fWert(normstr(txtxMax.Text), 0, 0, 0)
        Dim fy1 As Double = Interpreter.fWert(normstr(txtyMin.Text), 0, 0, 0)
        Dim fy2 As Double = Interpreter.fWert(normstr(txtyMax.Text), 0, 0, 0)
        Dim dx As Double = (fx2 - fx1) / 4
        Dim dy As Double = (fy2 - fy1) / 4
        fx1 = fx1 - dx
        fx2 = fx2 + dx
        fy1 = fy1 - dy
        fy2 = fy2 + dy
        Dim einheit1 As Double = Interpreter.fWert(normstr(txtx2Einheit.Text), 0, 0, 0)
        Dim einheit2 As Double = Interpreter.fWert(normstr(txtx3Einheit.Text), 0, 0, 0)
        fx1 = WerteRunden(fx1, einheit1)
        fx2 = WerteRunden(fx2, einheit1)
        fy1 = WerteRunden(fy1, einheit2)
        fy2 = WerteRunden(fy2, einheit2)
        txtxMin.Text = Format(fx1, "0.00")
        txtxMax.Text = Format(fx2, "0.00")
        txtyMin.Text = Format(fy1, "0.00")
        txtyMax.Text = Format(fy2, "0.00")

        zeichnenVorschau()
    End Sub

    Private Sub Button24_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        zeichnenVorschau()
    End Sub

    Private Sub chknx1Achse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chknx1Achse.Click,
    Chknx2Achse.Click, Chknx3Achse.Click
        zeichnenVorschau()
    End Sub

    ''' <summary>
    ''' Shared by all unit and range boxes. Empty text counts as 0. On an interpreter error the
    ''' message is shown and focus returns to the box so the text can be corrected, and nothing is
    ''' redrawn.
    ''' </summary>
    Private Sub txtxMin_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtx2Einheit.Leave, txtx1Einheit.Leave, txtx3Einheit.Leave, txtxMin.Leave, txtxMax.Leave, txtyMax.Leave, txtyMin.Leave
        Interpreter.FehlerFlag = False
        sender.Text = normstr(sender.Text)
        Dim xp As Double
        If sender.Text <> "" Then
            xp = Interpreter.fWert(sender.Text, xp, 1, 0)
        Else
            xp = 0
        End If
        If Interpreter.FehlerFlag Then
            Eingabefehler.Melden(sender, Interpreter.Fehler)
        Else
            sender.text = Format(xp, "0.00")
            aktualisieren()
            Call zeichnenVorschau()
        End If

    End Sub

    ''' <summary>
    ''' Shared by the coordinate, coefficient, vector and factor boxes, whose values are read later
    ''' with CDbl or packed into the point strings: a term such as "1/3" is evaluated here and its
    ''' value written back, or the interpreter's message is shown and focus returns to the box.
    ''' </summary>
    Private Sub txtKoeffA_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKoeffA.Leave, txtKoeffB.Leave, txtKoeffC.Leave, txtKoeffD.Leave,
    txtp1.Leave, txtp2.Leave, txtp3.Leave, txtq1.Leave, txtq2.Leave, txtq3.Leave, txtr1.Leave, txtr2.Leave, txts1.Leave, txts2.Leave,
    txtt1.Leave, txtt2.Leave, txtu1.Leave, txtu2.Leave, txtu3.Leave, txtv1.Leave, txtv2.Leave, txtv3.Leave,
    txtw1.Leave, txtw2.Leave, txtw3.Leave, x1str.Leave, x2str.Leave, x3str.Leave
        Interpreter.FehlerFlag = False
        sender.Text = normstr(sender.Text)
        Dim xp As Double
        If sender.Text <> "" Then
            xp = Interpreter.fWert(sender.Text, xp, 1, 0)
        Else
            xp = 0
        End If
        If Interpreter.FehlerFlag Then
            Eingabefehler.Melden(sender, Interpreter.Fehler)
        Else
            sender.text = Format(xp, "0.00")
        End If
    End Sub

    ''' <summary>
    ''' The option boxes change the drawing settings, so aktualisieren runs before the preview is
    ''' redrawn.
    ''' </summary>
    Private Sub chkAchsen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAchsen.Click,
 Chksx1.Click, Chkx1.Click, Chkxall.Click, Chksxall.Click, Heftdarstellung.Click
        aktualisieren()
        Call zeichnenVorschau()

    End Sub

End Class
