' Checks and normalises the control's input boxes, draws small previews of line and point styles,
' and maintains a table of measured points. Each Leave handler normalises the text, evaluates it
' with Interpreter, and then either reports the failure through Eingabefehler or rewrites the box
' and calls aktualisieren. The previews draw through CreateGraphics, which does not persist, so
' each panel's Paint handler redraws its preview. The point table is six parallel list boxes (x,
' y, colour, kind, width, size), and every add, remove, edit, clear or selection change applies
' the same index to all of them. PunktAttribute dialogs get current values copied in before
' ShowDialog and copied back out afterwards.
Partial Public Class TurboPlot
    Inherits System.Windows.Forms.UserControl

    Private Sub txtFkt1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFkt4.Leave, txtFkt3.Leave, txtFkt2.Leave, txtFkt1.Leave, _
    txtSenkr2.Leave, txtSenkr1.Leave, txtKonstB.Leave, txtKonstA.Leave, txtKonstD.Leave, txtKonstC.Leave, _
    txtpfkt2.Leave, txtpfkt1.Leave, txtan.Leave, txtFkt5.Leave
        ' FehlerFlag is shared Interpreter state, so it is cleared first; otherwise an earlier
        ' failure would be reported against this box.
        Interpreter.FehlerFlag = False
        ' The box gets its canonical form back (normalised, with multiplication signs inserted),
        ' so the user sees what is stored.
        sender.Text = Interpreter.SetzeMultiplikatioszeichen(normstr(sender.Text))

        ' All eight term slots are refreshed from their boxes on every Leave, even when the sender
        ' is a constant or vertical-line box. Slots 6 to 8 are filled from txtpfkt1, txtpfkt2 and
        ' txtan.
        Interpreter.fktTerm(1) = txtFkt1.Text
        Interpreter.fktTerm(2) = txtFkt2.Text
        Interpreter.fktTerm(3) = txtFkt3.Text
        Interpreter.fktTerm(4) = txtFkt4.Text
        Interpreter.fktTerm(5) = txtFkt5.Text
        Interpreter.fktTerm(6) = txtpfkt1.Text
        Interpreter.fktTerm(7) = txtpfkt2.Text
        Interpreter.fktTerm(8) = txtan.Text
        If sender.Text <> "" Then
            ' This is a trial evaluation at x = 0 used only to set FehlerFlag; the returned value
            ' is discarded.
            Interpreter.fWert(sender.Text, 0, 1, 0)

        End If

        ' Undefined and division-by-zero results are accepted because a term can fail at 0 and
        ' still be valid input; for example 1/x fails at 0 but is a usable term. Any other error
        ' is reported, and Exit Sub skips aktualisieren so the plot is not refreshed with a faulty
        ' term.
        If Interpreter.FehlerFlag = True And Interpreter.Fehler <> "Nicht definiert!" And _
         Interpreter.Fehler <> "Division durch Null!" Then
            Eingabefehler.Melden(sender, Interpreter.Fehler)
            Exit Sub
        End If
        aktualisieren()
    End Sub
    Private Sub txtt1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtt2.Leave, txtt1.Leave, _
    ywertMess.Leave, xwertMess.Leave, txtyMax.Leave, txtyMin.Leave, txtxMax.Leave, _
    txtxMin.Leave
        ' Range, measured-value and time boxes are evaluated as expressions, so "2*3" becomes
        ' 6.00.
        Interpreter.FehlerFlag = False
        sender.Text = normstr(sender.Text)
        If sender.Text <> "" Then
            ' The shared field x is passed to fWert and then overwritten with the result; the
            ' value is reused below for display.
            x = Interpreter.fWert(sender.Text, x, 1, 0)
        Else
            ' An empty box counts as 0 and is shown as 0.00.
            x = 0
        End If
        If Interpreter.FehlerFlag Then
            Eingabefehler.Melden(sender, Interpreter.Fehler)
            Exit Sub
        End If
        ' For example "1/3" is shown as 0.33, with the current culture's decimal separator.
        sender.text = Format(x, "0.00")
        aktualisieren()
    End Sub
    Private Sub Text_Leave3(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtyEinheit.Leave, txtxEinheit.Leave
        Interpreter.FehlerFlag = False
        sender.Text = normstr(sender.Text)
        If sender.Text <> "" Then
            x = Interpreter.fWert(sender.Text, x, 1, 0)
        Else
            x = 0
        End If
        If Interpreter.FehlerFlag Then
            Eingabefehler.Melden(sender, Interpreter.Fehler)
            Exit Sub
        End If
        ' The unit boxes keep four decimal places, so 1/3 becomes 0.3333.
        sender.text = Format(x, "0.0000")
        aktualisieren()
    End Sub
    Private Sub Text_Leave4(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtptreffer.Leave, txtwalpha.Leave, _
    txtwalpha2.Leave, txtptreffer2.Leave
        Interpreter.FehlerFlag = False
        sender.Text = normstr(sender.Text)
        If sender.Text <> "" Then
            x = Interpreter.fWert(sender.Text, x, 1, 0)
        Else
            ' Unlike the other handlers, an empty box here defaults to 1 rather than 0.
            x = 1
        End If
        ' Only the upper bound is enforced: 1.5 is shown as 1.000.
        If x > 1 Then
            x = 1
        End If
        If Interpreter.FehlerFlag Then
            Eingabefehler.Melden(sender, Interpreter.Fehler)
            Exit Sub
        End If
        sender.text = Format(x, "0.000")
        aktualisieren()
    End Sub
    Private Sub Text_Leave5(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtdt.Leave, txtdp.Leave, _
    txtp2.Leave, txtp1.Leave
        Interpreter.FehlerFlag = False
        sender.Text = normstr(sender.Text)
        If sender.Text <> "" Then
            x = Interpreter.fWert(sender.Text, x, 1, 0)
        Else
            x = 0
        End If
        If Interpreter.FehlerFlag Then
            Eingabefehler.Melden(sender, Interpreter.Fehler)
            Exit Sub
        End If
        ' For example 1/8 is shown as 0.125.
        sender.text = Format(x, "0.000")
        aktualisieren()
    End Sub
    Private Sub txtn1_Leave(ByVal sender As System.Object, _
                            ByVal e As System.EventArgs) Handles txtdn.Leave, _
                             txtn2.Leave, _
                             txtn1.Leave, _
                             txtnbis.Leave, _
                             txtnvon.Leave, _
                             txtnStichprobe.Leave, _
                             txtk2.Leave, txtk1.Leave, txtk3.Leave, _
                             txtk4.Leave, txtnStichprobe2.Leave
        Interpreter.FehlerFlag = False
        sender.Text = normstr(sender.Text)
        If sender.Text <> "" Then
            x = Interpreter.fWert(sender.Text, x, 1, 0)
        Else
            x = 0
        End If
        If Interpreter.FehlerFlag Then
            Eingabefehler.Melden(sender, Interpreter.Fehler)
            Exit Sub
        End If
        ' The display is rounded to a whole number (7.6 shows as 8), while x itself keeps the
        ' unrounded value.
        sender.text = Format(x, "0")
        aktualisieren()
    End Sub

    ''' <summary>
    ''' Each Paint handler redraws the matching preview, because anything drawn through
    ''' CreateGraphics is erased when the panel repaints.
    ''' </summary>
    Private Sub Panel2_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel2.Paint
        LinienVorschau()
    End Sub

    Private Sub Panel5_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel5.Paint
        FolgenpunktVorschau()
    End Sub

    Private Sub Panel1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint
        ParameterLinienVorschau()
    End Sub

    Private Sub Panel4_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel4.Paint
        MesspunktVorschau()
    End Sub

    ''' <summary>
    ''' Draws one sample line for each of the seven function slots, 24 pixels apart, except 28
    ''' between the fifth and sixth. Slot i uses colour Farbeinstellungen(i), dash style
    ''' Linieneinstellungen(i+7) and width Linieneinstellungen(i)/2.
    ''' </summary>
    Private Sub LinienVorschau()
        Dim derStift As Pen
        derStift = New Pen(Color.White)

        ' The strip is wiped first so styles from earlier previews do not show through.
        Dim rec As New Rectangle(24, 6, 47, 170)
        Dim Zeichenflaeche As Graphics = Panel2.CreateGraphics()
        Dim br As New SolidBrush(Color.WhiteSmoke)
        Zeichenflaeche.FillRectangle(br, rec)

        derStift.Color = FarbConverter.Farbe(Farbeinstellungen(1))
        derStift.DashStyle = Linieneinstellungen(8)
        ' Stored widths are halved for the preview, so a setting of 4 draws a 2-pixel line.
        derStift.Width = Linieneinstellungen(1) / 2
        Zeichenflaeche.DrawLine(derStift, 25, 12, 70, 12)


        derStift.Color = FarbConverter.Farbe(Farbeinstellungen(2))
        derStift.DashStyle = Linieneinstellungen(9)
        derStift.Width = Linieneinstellungen(2) / 2
        Zeichenflaeche.DrawLine(derStift, 25, 36, 70, 36)

        derStift.DashStyle = Linieneinstellungen(10)
        derStift.Color = FarbConverter.Farbe(Farbeinstellungen(3))
        derStift.Width = Linieneinstellungen(3) / 2
        Zeichenflaeche.DrawLine(derStift, 25, 60, 70, 60)

        derStift.DashStyle = Linieneinstellungen(11)
        derStift.Color = FarbConverter.Farbe(Farbeinstellungen(4))
        derStift.Width = Linieneinstellungen(4) / 2
        Zeichenflaeche.DrawLine(derStift, 25, 84, 70, 84)

        derStift.DashStyle = Linieneinstellungen(12)
        derStift.Color = FarbConverter.Farbe(Farbeinstellungen(5))
        derStift.Width = Linieneinstellungen(5) / 2
        Zeichenflaeche.DrawLine(derStift, 25, 108, 70, 108)

        derStift.DashStyle = Linieneinstellungen(13)
        derStift.Color = FarbConverter.Farbe(Farbeinstellungen(6))
        derStift.Width = Linieneinstellungen(6) / 2
        Zeichenflaeche.DrawLine(derStift, 25, 136, 70, 136)

        derStift.DashStyle = Linieneinstellungen(14)
        derStift.Color = FarbConverter.Farbe(Farbeinstellungen(7))
        derStift.Width = Linieneinstellungen(7) / 2
        Zeichenflaeche.DrawLine(derStift, 25, 160, 70, 160)

        ' When tflags(i) is set, a second line is drawn 4 pixels below slot i. It uses the same
        ' dash style and width but colour Farbeinstellungen(i+7); for example slot 3 uses colour
        ' 10 at y 64.
        If Interpreter.tflags(1) = True Then
            derStift.DashStyle = Linieneinstellungen(8)
            derStift.Color = FarbConverter.Farbe(Farbeinstellungen(8))
            derStift.Width = Linieneinstellungen(1) / 2
            Zeichenflaeche.DrawLine(derStift, 25, 16, 70, 16)

        End If
        If Interpreter.tflags(2) = True Then
            derStift.DashStyle = Linieneinstellungen(9)
            derStift.Color = FarbConverter.Farbe(Farbeinstellungen(9))
            derStift.Width = Linieneinstellungen(2) / 2
            Zeichenflaeche.DrawLine(derStift, 25, 40, 70, 40)
        End If
        If Interpreter.tflags(3) = True Then
            derStift.DashStyle = Linieneinstellungen(10)
            derStift.Color = FarbConverter.Farbe(Farbeinstellungen(10))
            derStift.Width = Linieneinstellungen(3) / 2
            Zeichenflaeche.DrawLine(derStift, 25, 64, 70, 64)
        End If
        If Interpreter.tflags(4) = True Then
            derStift.DashStyle = Linieneinstellungen(11)
            derStift.Color = FarbConverter.Farbe(Farbeinstellungen(11))
            derStift.Width = Linieneinstellungen(4) / 2
            Zeichenflaeche.DrawLine(derStift, 25, 88, 70, 88)
        End If
        If Interpreter.tflags(5) = True Then
            derStift.DashStyle = Linieneinstellungen(12)
            derStift.Color = FarbConverter.Farbe(Farbeinstellungen(12))
            derStift.Width = Linieneinstellungen(5) / 2
            Zeichenflaeche.DrawLine(derStift, 25, 112, 70, 112)
        End If
        If Interpreter.tflags(6) = True Then
            derStift.DashStyle = Linieneinstellungen(13)
            derStift.Color = FarbConverter.Farbe(Farbeinstellungen(13))
            derStift.Width = Linieneinstellungen(6) / 2
            Zeichenflaeche.DrawLine(derStift, 25, 140, 70, 140)
        End If
        If Interpreter.tflags(7) = True Then
            derStift.DashStyle = Linieneinstellungen(14)
            derStift.Color = FarbConverter.Farbe(Farbeinstellungen(14))
            derStift.Width = Linieneinstellungen(7) / 2
            Zeichenflaeche.DrawLine(derStift, 25, 164, 70, 164)
        End If
        derStift.Dispose()
        br.Dispose()
        Zeichenflaeche.Dispose()
    End Sub

    Private Sub ParameterLinienVorschau()
        Dim derStift As Pen
        derStift = New Pen(Color.White)
        Dim rec As New Rectangle(4, 6, 55, 20)
        Dim Zeichenflaeche As Graphics = Panel1.CreateGraphics()
        Dim br As New SolidBrush(Color.WhiteSmoke)
        Zeichenflaeche.FillRectangle(br, rec)

        ' The preview reuses the fifth slot's colour, dash style and width.
        derStift.Color = FarbConverter.Farbe(Farbeinstellungen(5))
        derStift.DashStyle = Linieneinstellungen(12)
        derStift.Width = Linieneinstellungen(5) / 2
        Zeichenflaeche.DrawLine(derStift, 5, 12, 50, 12)
        derStift.Dispose()
        br.Dispose()
        Zeichenflaeche.Dispose()
    End Sub

    Private Sub FolgenpunktVorschau()

        Dim derStift As Pen
        Dim Zeichenflaeche As Graphics
        derStift = New Pen(Color.White)
        Dim br As New SolidBrush(Color.White)
        Dim rec As New Rectangle(4, 4, 20, 20)
        Zeichenflaeche = Panel5.CreateGraphics()
        Dim br1 As New SolidBrush(Color.WhiteSmoke)
        Zeichenflaeche.FillRectangle(br1, rec)

        ' nPunktFarbe packs red in the low byte, then green, then blue. For example 33023 gives R
        ' = 255, G = Int(33023/256) Mod 256 = 128 and B = 0.
        br.Color = Color.FromArgb(255, nPunktFarbe Mod 256, Int(nPunktFarbe / 256) Mod 256, Int(nPunktFarbe / 256 / 256) Mod 256)
        derStift.Color = Color.FromArgb(255, nPunktFarbe Mod 256, Int(nPunktFarbe / 256) Mod 256, Int(nPunktFarbe / 256 / 256) Mod 256)
        derStift.DashStyle = Drawing2D.DashStyle.Solid
        derStift.Width = nPunktBreite * 2
        ' Kind 0 leaves only the cleared background. Kind 1 is a cross, 2 a circle, 3 a square, 4
        ' a filled circle and 5 a circle with a small cross.
        Select Case nPunktArt
            Case 0
            Case 1
                Zeichenflaeche.DrawLine(derStift, 6, 6, 16, 16)
                Zeichenflaeche.DrawLine(derStift, 6, 16, 16, 6)
            Case 2
                Zeichenflaeche.DrawEllipse(derStift, 8, 8, 10, 10)
            Case 3
                Zeichenflaeche.DrawRectangle(derStift, 8, 8, 10, 10)
            Case 4
                Zeichenflaeche.FillEllipse(br, 8, 8, 10, 10)
            Case 5
                Zeichenflaeche.DrawEllipse(derStift, 8, 8, 10, 10)
                Zeichenflaeche.DrawLine(derStift, 11, 11, 15, 15)
                Zeichenflaeche.DrawLine(derStift, 11, 15, 15, 11)
        End Select
        derStift.Dispose()
        br.Dispose()
        br1.Dispose()
        Zeichenflaeche.Dispose()

    End Sub

    Private Sub MesspunktVorschau()

        Dim derStift As Pen
        Dim Zeichenflaeche As Graphics
        derStift = New Pen(Color.White)
        Dim rec As New Rectangle(4, 4, 20, 20)
        Zeichenflaeche = Panel4.CreateGraphics()
        Dim br1 As New SolidBrush(Color.WhiteSmoke)
        Zeichenflaeche.FillRectangle(br1, rec)

        derStift.Color = Color.FromArgb(255, PunktFarbe Mod 256, Int(PunktFarbe / 256) Mod 256, Int(PunktFarbe / 256 / 256) Mod 256)
        derStift.DashStyle = Drawing2D.DashStyle.Solid
        ' The pen width is twice the stored point width, as in the sequence-point preview.
        derStift.Width = PunktBreite * 2
        Select Case PunktArt
            Case 0
            Case 1
                Zeichenflaeche.DrawLine(derStift, 6, 6, 16, 16)
                Zeichenflaeche.DrawLine(derStift, 6, 16, 16, 6)
            Case 2
                Zeichenflaeche.DrawEllipse(derStift, 11, 11, 6, 6)
            Case 3
                Zeichenflaeche.DrawRectangle(derStift, 6, 6, 12, 12)
            Case 4
                ' Kind 4 draws three ellipses that share the top-left corner (11,11) and shrink
                ' from 6 to 2 pixels, rather than being centred on one point.
                Zeichenflaeche.DrawEllipse(derStift, 11, 11, 6, 6)
                Zeichenflaeche.DrawEllipse(derStift, 11, 11, 4, 4)
                Zeichenflaeche.DrawEllipse(derStift, 11, 11, 2, 2)
            Case 5
                Zeichenflaeche.DrawEllipse(derStift, 8, 8, 10, 10)
                Zeichenflaeche.DrawLine(derStift, 11, 11, 15, 15)
                Zeichenflaeche.DrawLine(derStift, 11, 15, 15, 11)
        End Select
        derStift.Dispose()
        br1.Dispose()
        Zeichenflaeche.Dispose()

    End Sub

    Private Sub cmdnPunkt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdnPunkt.Click
        Dim f As New PunktAttribute

        f.Punktart = nPunktArt
        f.Punktbreite = nPunktBreite
        f.Punktgroesse = nPunktGroesse
        f.Punktfarbe = nPunktFarbe
        ' The values are copied back whatever way the dialog was closed.
        f.ShowDialog()
        nPunktArt = f.Punktart
        nPunktBreite = f.Punktbreite
        nPunktGroesse = f.Punktgroesse
        nPunktFarbe = f.Punktfarbe
        f.Dispose()
        ' aktualisieren runs before Vorschauzeichnen, so the plot and the previews both pick up
        ' the new attributes.
        aktualisieren()
        Vorschauzeichnen()

    End Sub


    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' A point is added only when both fields are filled and the table holds fewer than 16
        ' rows. The current measured-point attributes are stored alongside it at the same index in
        ' all six lists.
        If xWertetabelle.Items.Count < 16 And xwertMess.Text <> "" And _
                ywertMess.Text <> "" Then
            xWertetabelle.Items.Add(xwertMess.Text)
            yWertetabelle.Items.Add(ywertMess.Text)
            ListPunktfarbe.Items.Add(PunktFarbe)
            ListPunktArt.Items.Add(PunktArt)
            ListPunktBreite.Items.Add(PunktBreite)
            ListPunktGroesse.Items.Add(PunktGroesse)

        End If

    End Sub

    Private Sub cmddel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDel.Click

        ' The selected row is moved back into the input boxes and current attributes, then
        ' removed, so it can be edited and added again.
        If xWertetabelle.Items.Count > -1 And xWertetabelle.SelectedIndex > -1 Then
            xwertMess.Text = xWertetabelle.Items(xWertetabelle.SelectedIndex).ToString
            ' Reads y at the x selection, since the lists are parallel and the y selection may not
            ' be in step.
            ywertMess.Text = yWertetabelle.Items(xWertetabelle.SelectedIndex).ToString
            ' The attributes are read at the x list's index, which relies on the six lists staying
            ' in step.
            PunktFarbe = ListPunktfarbe.Items(xWertetabelle.SelectedIndex)
            PunktArt = ListPunktArt.Items(xWertetabelle.SelectedIndex)
            PunktBreite = ListPunktBreite.Items(xWertetabelle.SelectedIndex)
            PunktGroesse = ListPunktGroesse.Items(xWertetabelle.SelectedIndex)

            Dim index As Integer
            index = xWertetabelle.SelectedIndex

            ' The same index is removed from all six lists so the rows stay aligned.
            xWertetabelle.Items.RemoveAt(index)
            yWertetabelle.Items.RemoveAt(index)
            ListPunktfarbe.Items.RemoveAt(index)
            ListPunktArt.Items.RemoveAt(index)
            ListPunktBreite.Items.RemoveAt(index)
            ListPunktGroesse.Items.RemoveAt(index)

            ' The preview shows the attributes just loaded from the removed row.
            MesspunktVorschau()
        End If

    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click

        ' All six lists are cleared together to keep them the same length.
        xWertetabelle.Items.Clear()
        yWertetabelle.Items.Clear()
        ListPunktfarbe.Items.Clear()
        ListPunktArt.Items.Clear()
        ListPunktBreite.Items.Clear()
        ListPunktGroesse.Items.Clear()

    End Sub

    ''' <summary>
    ''' These settings become the attributes for points added later with Button4; points already in
    ''' the table keep the values stored in their list rows.
    ''' </summary>
    Private Sub cmdMesspunktfarbe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMesspunktfarbe.Click
        Dim f As New PunktAttribute
        f.Punktart = PunktArt
        f.Punktbreite = PunktBreite
        f.Punktfarbe = PunktFarbe
        f.Punktgroesse = PunktGroesse
        f.ShowDialog()
        PunktArt = f.Punktart
        PunktBreite = f.Punktbreite
        PunktFarbe = f.Punktfarbe
        PunktGroesse = f.Punktgroesse
        f.Dispose()
        aktualisieren()
        Vorschauzeichnen()
    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        Dim neuPunkt As New PunktAttribute
        Dim index As Integer

        index = xWertetabelle.SelectedIndex

        If index >= 0 Then

            ' The attribute lists are selected at the same row, so the row being edited is
            ' highlighted in every list.
            ListPunktfarbe.SelectedIndex = index
            ListPunktBreite.SelectedIndex = index
            ListPunktGroesse.SelectedIndex = index
            ListPunktArt.SelectedIndex = index

            neuPunkt.Punktart = ListPunktArt.Items(index)
            neuPunkt.Punktbreite = ListPunktBreite.Items(index)
            neuPunkt.Punktgroesse = ListPunktGroesse.Items(index)
            neuPunkt.Punktfarbe = ListPunktfarbe.Items(index)

            neuPunkt.ShowDialog()

            ' The dialog's values overwrite the row in place, whatever way the dialog was closed.
            ListPunktfarbe.Items(index) = neuPunkt.Punktfarbe
            ListPunktBreite.Items(index) = neuPunkt.Punktbreite
            ListPunktGroesse.Items(index) = neuPunkt.Punktgroesse
            ListPunktArt.Items(index) = neuPunkt.Punktart

        End If
        neuPunkt.Dispose()


    End Sub

    Private Sub xWertetabelle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xWertetabelle.Click
        Dim index As Integer

        index = xWertetabelle.SelectedIndex

        ' The same index is applied to every list; when nothing is selected the index is -1, which
        ' clears the selection in all of them.
        ListPunktfarbe.SelectedIndex = index
        ListPunktArt.SelectedIndex = index
        ListPunktBreite.SelectedIndex = index
        ListPunktGroesse.SelectedIndex = index
        yWertetabelle.SelectedIndex = index

    End Sub

    Private Sub yWertetabelle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles yWertetabelle.Click
        Dim index As Integer

        index = yWertetabelle.SelectedIndex

        ' This mirrors the x list handler, so a click in either value list selects the whole row.
        ListPunktfarbe.SelectedIndex = index
        ListPunktArt.SelectedIndex = index
        ListPunktBreite.SelectedIndex = index
        ListPunktGroesse.SelectedIndex = index
        xWertetabelle.SelectedIndex = index

    End Sub

    Private Sub cmdFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFont.Click

        ' The dialog opens with the button's current font, and cancelling leaves the button
        ' unchanged. The chosen font is shown on the button itself, and its name becomes the
        ' button's caption.
        FontDialog1.Font = cmdFont.Font
        If FontDialog1.ShowDialog() = DialogResult.OK Then
            cmdFont.Font = FontDialog1.Font
            cmdFont.Text = FontDialog1.Font.Name
        End If
    End Sub

End Class
