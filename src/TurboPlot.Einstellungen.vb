' Settings side of the TurboPlot user control: keeps the interpreter, the option buttons and the
' stored preferences in step with what is entered on the form. aktualisieren is the central
' refresh: it evaluates every function text and keeps each term's tflag, mirrors the shared style
' numbers onto the radio buttons, copies the terms into Interpreter.fktTerm, recomputes autoscaled
' units and redraws the small previews. Most click handlers change one shared field or array
' (Pfeilart, KaestchenStil, Linieneinstellungen, Farbeinstellungen) and then call aktualisieren
' and Vorschauzeichnen in that order, so the preview is drawn from refreshed state.
' Registry_Schreiben saves everything through SaveSetting after one last refresh.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports Microsoft.Office.Interop.Word
Imports System.Math
Imports VB = Microsoft.VisualBasic


Partial Public Class TurboPlot
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Must run before Linienattribute_setzen reads tflags and before Registry_Schreiben saves the
    ''' unit boxes, which is why the style handlers call it before redrawing.
    ''' </summary>
    Private Sub aktualisieren()
        'Interpretierer initialisierung
        Interpreter.tflag = False
        ' tflag is cleared before each text is evaluated, so tflags(k) holds only what fWert set
        ' for that one text. Slots 1 to 5 are the five functions and 6 and 7 the two vertical
        ' lines, the same numbers the cmdfkt buttons pass to Linienattribute_setzen. Each result
        ' is written back into x and becomes the x passed to the next evaluation.
        x = Interpreter.fWert(txtFkt1.Text, x, 1, 0)
        Interpreter.tflags(1) = Interpreter.tflag
        Interpreter.tflag = False
        x = Interpreter.fWert(txtFkt2.Text, x, 1, 0)
        Interpreter.tflags(2) = Interpreter.tflag
        Interpreter.tflag = False
        x = Interpreter.fWert(txtFkt3.Text, x, 1, 0)
        Interpreter.tflags(3) = Interpreter.tflag
        Interpreter.tflag = False
        x = Interpreter.fWert(txtFkt4.Text, x, 1, 0)
        Interpreter.tflags(4) = Interpreter.tflag
        Interpreter.tflag = False
        x = Interpreter.fWert(txtFkt5.Text, x, 1, 0)
        Interpreter.tflags(5) = Interpreter.tflag
        Interpreter.tflag = False
        x = Interpreter.fWert(txtSenkr1.Text, x, 1, 0)
        Interpreter.tflags(6) = Interpreter.tflag
        Interpreter.tflag = False
        x = Interpreter.fWert(txtSenkr2.Text, x, 1, 0)
        Interpreter.tflags(7) = Interpreter.tflag


        Dim xmin, xmax, ymin, ymax, xeinheit, yeinheit As Single
        'Kästchenenstil wählen
        Select Case KaestchenStil
            ' Mirrors KaestchenStil onto its radio button; a value outside 1 to 4 leaves all four
            ' buttons unchanged.
            Case 1
                KStil1.Checked = True
            Case 2
                KStil2.Checked = True
            Case 3
                KStil3.Checked = True
            Case 4
                KStil4.Checked = True
        End Select
        'Pfeilart wählen
        Select Case Pfeilart
            ' Same for Pfeilart and the arrow buttons; values outside 1 to 4 change nothing.
            Case 1
                optPfeil1.Checked = True
            Case 2
                optPfeil2.Checked = True
            Case 3
                optPfeil3.Checked = True
            Case 4
                optPfeil4.Checked = True
        End Select
        'Funktionstermini sichern
        Interpreter.fktTerm(1) = txtFkt1.Text
        Interpreter.fktTerm(2) = txtFkt2.Text
        Interpreter.fktTerm(3) = txtFkt3.Text
        Interpreter.fktTerm(4) = txtFkt4.Text
        Interpreter.fktTerm(5) = txtFkt5.Text
        ' Slots 6 and 7 take the two parameter-form terms and slot 8 takes txtan. The texts are
        ' copied as typed; normstr is applied to the boxes only later, in Registry_Schreiben.
        Interpreter.fktTerm(6) = txtpfkt1.Text
        Interpreter.fktTerm(7) = txtpfkt2.Text
        Interpreter.fktTerm(8) = txtan.Text

        ' With autoscale on, the unit boxes become read-only and are filled from the axis range.
        ' Each bound is normalised with normstr and evaluated with fWert(…, 0, 0, 0), and
        ' skalieren turns max and min into a unit. The unit is shown with three decimals: 0.5
        ' appears as 0.500, with the decimal separator of the current culture.
        If chkautoscale.Checked Then
            txtxEinheit.ReadOnly = True
            txtyEinheit.ReadOnly = True
            xmin = Interpreter.fWert(normstr(txtxMin.Text), 0, 0, 0)
            xmax = Interpreter.fWert(normstr(txtxMax.Text), 0, 0, 0)
            ymin = Interpreter.fWert(normstr(txtyMin.Text), 0, 0, 0)
            ymax = Interpreter.fWert(normstr(txtyMax.Text), 0, 0, 0)
            xeinheit = skalieren(xmax, xmin)
            yeinheit = skalieren(ymax, ymin)
            txtxEinheit.Text = Format(xeinheit, "0.000")
            txtyEinheit.Text = Format(yeinheit, "0.000")
        Else
            ' Without autoscale the user types the units, so the boxes become editable again.
            txtxEinheit.ReadOnly = False
            txtyEinheit.ReadOnly = False
        End If

        ' Previews are redrawn last so they use the terms and units set above.
        LinienVorschau()
        ParameterLinienVorschau()
        FolgenpunktVorschau()
        MesspunktVorschau()

    End Sub

    ''' <summary>
    ''' Stores all settings under the application name Reg1 with SaveSetting, which writes to the
    ''' current user's Visual Basic program-settings area of the registry. Sections Reg2 to Reg6,
    ''' "Sonstige" and "Linie" group the values, and every value is written as a string.
    ''' </summary>
    Private Sub Registry_Schreiben()

        ' Refresh first so the autoscaled unit boxes and tflags match the current input before
        ' they are saved.
        aktualisieren()     'Umnormieren

        ' normstr is written back into the boxes, so after saving the form shows the normalised
        ' text. fktTerm still holds the texts copied during the refresh above.
        txtFkt1.Text = normstr(txtFkt1.Text)
        txtFkt2.Text = normstr(txtFkt2.Text)
        txtFkt3.Text = normstr(txtFkt3.Text)
        txtFkt4.Text = normstr(txtFkt4.Text)
        txtFkt5.Text = normstr(txtFkt5.Text)
        txtpfkt1.Text = normstr(txtpfkt1.Text)
        txtpfkt2.Text = normstr(txtpfkt2.Text)
        txtSenkr1.Text = normstr(txtSenkr1.Text)
        txtSenkr2.Text = normstr(txtSenkr2.Text)
        ' Schreiben des Eingegebenen
        SaveSetting(Reg1, Reg4, "f1", txtFkt1.Text)
        SaveSetting(Reg1, Reg4, "f2", txtFkt2.Text)
        SaveSetting(Reg1, Reg4, "f3", txtFkt3.Text)
        SaveSetting(Reg1, Reg4, "f4", txtFkt4.Text)
        SaveSetting(Reg1, Reg4, "f5", txtFkt5.Text)

        SaveSetting(Reg1, Reg4, "pf1", txtpfkt1.Text)
        SaveSetting(Reg1, Reg4, "pf2", txtpfkt2.Text)
        SaveSetting(Reg1, Reg4, "an", txtan.Text)
        SaveSetting(Reg1, Reg4, "a1", txtSenkr1.Text)
        SaveSetting(Reg1, Reg4, "a2", txtSenkr2.Text)
        SaveSetting(Reg1, Reg4, "t1", txtt1.Text)
        SaveSetting(Reg1, Reg4, "t2", txtt2.Text)
        SaveSetting(Reg1, Reg4, "dt", txtdt.Text)
        SaveSetting(Reg1, Reg4, "tListe", txtParameterListe.Text)
        SaveSetting(Reg1, Reg4, "n1", txtn1.Text)
        SaveSetting(Reg1, Reg4, "n2", txtn2.Text)
        SaveSetting(Reg1, Reg4, "dn", txtdn.Text)
        SaveSetting(Reg1, Reg4, "a", txtKonstA.Text)
        SaveSetting(Reg1, Reg4, "b", txtKonstB.Text)
        SaveSetting(Reg1, Reg4, "c", txtKonstC.Text)
        SaveSetting(Reg1, Reg4, "d", txtKonstD.Text)
        SaveSetting(Reg1, Reg4, "p1", txtp1.Text)
        SaveSetting(Reg1, Reg4, "p2", txtp2.Text)
        SaveSetting(Reg1, Reg4, "dp", txtdp.Text)
        SaveSetting(Reg1, Reg4, "nvon", txtnvon.Text)
        SaveSetting(Reg1, Reg4, "nbis", txtnbis.Text)
        'Punktparameter
        SaveSetting(Reg1, Reg4, "nBreite", CStr(nPunktBreite))
        SaveSetting(Reg1, Reg4, "nGröße", CStr(nPunktGroesse))
        SaveSetting(Reg1, Reg4, "nFarbe", CStr(nPunktFarbe))
        SaveSetting(Reg1, Reg4, "nArt", CStr(nPunktArt))
        'Füllparameter
        SaveSetting(Reg1, Reg6, "Randfarbe", CStr(wRandfarbe))
        SaveSetting(Reg1, Reg6, "Randfarbe2", CStr(wRandfarbe2))

        ' Colours are stored as the integer RGB returns, red + 256·green + 65536·blue. For
        ' example, pure blue (0, 0, 255) becomes 16711680. Any alpha in the button colour is not
        ' kept.
        SaveSetting(Reg1, Reg6, "Füllfarbe1", CStr(RGB(cmdfuellfarbe1.BackColor.R, cmdfuellfarbe1.BackColor.G, cmdfuellfarbe1.BackColor.B)))
        SaveSetting(Reg1, Reg6, "Füllfarbe2", CStr(RGB(cmdfuellfarbe2.BackColor.R, cmdfuellfarbe2.BackColor.G, cmdfuellfarbe2.BackColor.B)))
        SaveSetting(Reg1, Reg6, "Füllfarbe3", CStr(RGB(cmdfuellfarbe3.BackColor.R, cmdfuellfarbe3.BackColor.G, cmdfuellfarbe3.BackColor.B)))
        SaveSetting(Reg1, Reg6, "Füllfarbe4", CStr(RGB(cmdfuellfarbe4.BackColor.R, cmdfuellfarbe4.BackColor.G, cmdfuellfarbe4.BackColor.B)))
        SaveSetting(Reg1, Reg6, "Füllfarbe5", CStr(RGB(cmdfuellfarbe5.BackColor.R, cmdfuellfarbe5.BackColor.G, cmdfuellfarbe5.BackColor.B)))
        SaveSetting(Reg1, Reg6, "Füllfarbe6", CStr(RGB(cmdfuellfarbe6.BackColor.R, cmdfuellfarbe6.BackColor.G, cmdfuellfarbe6.BackColor.B)))
        SaveSetting(Reg1, Reg6, "Linienart", CStr(wLinienart))
        SaveSetting(Reg1, Reg6, "Linienart2", CStr(wLinienart2))
        SaveSetting(Reg1, Reg6, "LinienBreite", CStr(wLinienbreite))
        SaveSetting(Reg1, Reg6, "LinienBreite2", CStr(wLinienbreite2))

        SaveSetting(Reg1, Reg6, "Transparenz", CStr(spnwTransparenz.Value))
        SaveSetting(Reg1, Reg6, "Transparenz2", CStr(spnwTransparenz2.Value))
        SaveSetting(Reg1, Reg6, "P", txtptreffer.Text)
        SaveSetting(Reg1, Reg6, "P2", txtptreffer2.Text)
        SaveSetting(Reg1, Reg6, "n", txtnStichprobe.Text)
        SaveSetting(Reg1, Reg6, "n2", txtnStichprobe2.Text)
        SaveSetting(Reg1, Reg6, "alpha", txtwalpha.Text)
        SaveSetting(Reg1, Reg6, "alpha2", txtwalpha2.Text)



        Dim n As Integer
        'Punktparameter generell
        SaveSetting(Reg1, Reg3, "PUBreite", CStr(PunktBreite))
        SaveSetting(Reg1, Reg3, "PUGröße", CStr(PunktGroesse))
        SaveSetting(Reg1, Reg3, "PUFarbe", CStr(PunktFarbe))
        SaveSetting(Reg1, Reg3, "PUArt", CStr(PunktArt))
        'Punkttabelle
        SaveSetting(Reg1, Reg3, "Anzahl", CStr(xWertetabelle.Items.Count))
        If (xWertetabelle.Items.Count > 0) Then
            ' All six lists are read with the same n, so each must have at least as many items as
            ' xWertetabelle, or Items(n) throws.
            For n = 0 To xWertetabelle.Items.Count - 1
                SaveSetting(Reg1, Reg3, "x" + Trim(Str(n)), CStr(xWertetabelle.Items(n)))
                SaveSetting(Reg1, Reg3, "y" + Trim(Str(n)), CStr(yWertetabelle.Items(n)))
                SaveSetting(Reg1, Reg3, "Farbe" + Trim(Str(n)), CStr(ListPunktfarbe.Items(n)))
                SaveSetting(Reg1, Reg3, "Art" + Trim(Str(n)), CStr(ListPunktArt.Items(n)))
                SaveSetting(Reg1, Reg3, "Breite" + Trim(Str(n)), CStr(ListPunktBreite.Items(n)))
                SaveSetting(Reg1, Reg3, "Größe" + Trim(Str(n)), CStr(ListPunktGroesse.Items(n)))
            Next
        End If
        'Koordinatensystem
        SaveSetting(Reg1, Reg2, "keineAchsen", CStr(chkAchsen.Checked))

        SaveSetting(Reg1, Reg2, "x1", CStr(Chkx1.Checked))
        SaveSetting(Reg1, Reg2, "x2", CStr(Chkx2.Checked))
        SaveSetting(Reg1, Reg2, "x5", CStr(Chkx5.Checked))
        SaveSetting(Reg1, Reg2, "xAlle", CStr(Chkxall.Checked))
        SaveSetting(Reg1, Reg2, "y1", CStr(Chky1.Checked))
        SaveSetting(Reg1, Reg2, "y2", CStr(Chky2.Checked))
        SaveSetting(Reg1, Reg2, "y5", CStr(Chky5.Checked))
        SaveSetting(Reg1, Reg2, "yAlle", CStr(Chkyall.Checked))
        SaveSetting(Reg1, Reg2, "sx1", CStr(Chksx1.Checked))
        SaveSetting(Reg1, Reg2, "sx2", CStr(Chksx2.Checked))
        SaveSetting(Reg1, Reg2, "sx5", CStr(Chksx5.Checked))
        SaveSetting(Reg1, Reg2, "sxAlle", CStr(Chksxall.Checked))
        SaveSetting(Reg1, Reg2, "sy1", CStr(chksy1.Checked))
        SaveSetting(Reg1, Reg2, "sy2", CStr(Chksy2.Checked))
        SaveSetting(Reg1, Reg2, "sy5", CStr(Chksy5.Checked))
        SaveSetting(Reg1, Reg2, "syAlle", CStr(Chksyall.Checked))

        SaveSetting(Reg1, Reg2, "xA", CStr(chkxA.Checked))
        SaveSetting(Reg1, Reg2, "yA", CStr(chkyA.Checked))
        SaveSetting(Reg1, Reg2, "xBeschr", txtxBeschriftung.Text)
        SaveSetting(Reg1, Reg2, "yBeschr", txtyBeschriftung.Text)

        ' The numeric controls are stored by their Value.
        SaveSetting(Reg1, Reg2, "AchsenLinienbreite", CStr(Achsenlinienbreite.Value))
        SaveSetting(Reg1, Reg2, "MarkierungslinienLaenge", CStr(MarkierungstrichLaenge.Value))
        SaveSetting(Reg1, Reg2, "Achsenfarbe", CStr(RGB(cmdAchsenfarbe.BackColor.R, cmdAchsenfarbe.BackColor.G, cmdAchsenfarbe.BackColor.B)))
        SaveSetting(Reg1, Reg2, "KaestchenLinienbreite", CStr(Gitterlinienbreite.Value))
        SaveSetting(Reg1, Reg2, "Kaestchenfarbe", CStr(RGB(cmdKaestchenfarbe.BackColor.R, cmdKaestchenfarbe.BackColor.G, cmdKaestchenfarbe.BackColor.B)))

        SaveSetting(Reg1, Reg2, "KaestchenStil", CStr(KaestchenStil))
        ' These are saved after the refresh, so with autoscale on they are the freshly computed
        ' units.
        SaveSetting(Reg1, Reg2, "xEinheit", txtxEinheit.Text)
        SaveSetting(Reg1, Reg2, "yEinheit", txtyEinheit.Text)
        SaveSetting(Reg1, Reg2, "autoscale", CStr(chkautoscale.Checked))
        SaveSetting(Reg1, Reg2, "skalierbareGrafik", CStr(chkskalierbar.Checked))
        ' Name, size and style are taken from the button's font so the stored values match what the
        ' user picked.
        Schriftart = cmdFont.Font.Name
        Schriftgroesse = cmdFont.Font.Size
        Schriftstil = cmdFont.Font.Style
        SaveSetting(Reg1, Reg2, "Schriftname", Schriftart)
        SaveSetting(Reg1, Reg2, "Schriftgröße", CStr(Schriftgroesse))
        SaveSetting(Reg1, Reg2, "Schriftstil", CStr(Schriftstil))

        SaveSetting(Reg1, Reg2, "Pfeilart", CStr(Pfeilart))
        SaveSetting(Reg1, Reg2, "xmin", txtxMin.Text)
        SaveSetting(Reg1, Reg2, "xmax", txtxMax.Text)
        SaveSetting(Reg1, Reg2, "ymin", txtyMin.Text)
        SaveSetting(Reg1, Reg2, "ymax", txtyMax.Text)

        SaveSetting(Reg1, Reg2, "Beschriftung", CStr(chktransparent.Checked))
        SaveSetting(Reg1, "Sonstige", "dx", CStr(UpDowndx.Value))

        ' The style and colour arrays are written for indices 0 to 14, so both must hold at least
        ' 15 entries; this includes slots 5 and 12 that the parameter-plot dialog edits.
        For n = 0 To 14
            SaveSetting(Reg1, "Linie", "Stil" + Trim(Str(n)), CStr(Linieneinstellungen(n)))
            SaveSetting(Reg1, "Linie", "Farbe" + Trim(Str(n)), CStr(Farbeinstellungen(n)))
        Next
        ' The last path and file name go to section Reg5, and the file name also uses Reg5 as its
        ' key.
        SaveSetting(Reg1, Reg5, "Pfad", Pfad)
        SaveSetting(Reg1, Reg5, Reg5, LetzterDateiname)

    End Sub

    ''' <summary>
    ''' Initialize runs before Vorschauzeichnen, so the first preview is drawn after the defaults
    ''' are read in.
    ''' </summary>
    Private Sub UserControlMathGraph_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Einlesen der Defaulteinstellungen
        Call Initialize()
        'Vorschau zeichnen
        Call Vorschauzeichnen()
    End Sub

    ''' <summary>
    ''' Buttons cmdfkt1 to cmdfkt5 open the line dialog for functions 1 to 5, using the same index
    ''' that aktualisieren uses for tflags.
    ''' </summary>
    Private Sub cmdfkt1_Click(sender As Object, e As EventArgs) Handles cmdfkt1.Click
        Linienattribute_setzen(1)
    End Sub

    Private Sub cmdfkt2_Click(sender As Object, e As EventArgs) Handles cmdfkt2.Click
        Linienattribute_setzen(2)
    End Sub

    Private Sub cmdfkt3_Click(sender As Object, e As EventArgs) Handles cmdfkt3.Click
        Linienattribute_setzen(3)
    End Sub

    Private Sub cmdfkt4_Click(sender As Object, e As EventArgs) Handles cmdfkt4.Click
        Linienattribute_setzen(4)
    End Sub

    Private Sub cmdfkt5_Click(sender As Object, e As EventArgs) Handles cmdfkt5.Click
        Linienattribute_setzen(5)
    End Sub
    ' Senkrechte Linien
    Private Sub cmdfkt6_Click(sender As Object, e As EventArgs) Handles cmdfkt6.Click
        ' Numbers 6 and 7 are the two vertical lines, whose flags aktualisieren stores in
        ' tflags(6) and tflags(7).
        Linienattribute_setzen(6)
    End Sub

    Private Sub cmdfkt7_Click(sender As Object, e As EventArgs) Handles cmdfkt7.Click
        Linienattribute_setzen(7)
    End Sub
    ' Parameterdarstellung
    Private Sub cmdpfkt_Click(sender As Object, e As EventArgs) Handles cmdpfkt.Click
        ' The parameter plot uses style slot 12 but width and colour slot 5. The width is kept in
        ' quarter units: a stored 6 opens the dialog as 1.5, and 1.5 comes back as 6.
        Dim Linie As New Linienattribute
        Linie.Linienart = Linieneinstellungen(12)
        Linie.Linienbreite = CDec(Linieneinstellungen(5) / 4)
        Linie.Linienfarbe = Farbeinstellungen(5)
        Linie.ShowDialog()
        Linieneinstellungen(12) = Linie.Linienart
        ' Converting to Byte rounds to the nearest whole quarter, with ties going to even. It
        ' throws OverflowException when the product rounds past 255, which means widths from
        ' 63.875 upward.
        Linieneinstellungen(5) = CType(Linie.Linienbreite * 4, Byte)
        Farbeinstellungen(5) = Linie.Linienfarbe
        Linie.Dispose()
        ' Refresh and then redraw so the preview shows the new line settings.
        aktualisieren()
        Call Vorschauzeichnen()
    End Sub
    ' Die Eigenschaften für den Funktionsplot bestimmen, Nr. 1 bis Nr. 7 
    Private Sub Linienattribute_setzen(ByVal n As Integer)
        ' The dialog receives the shared style and colour arrays plus slot number n and edits
        ' them. tFarbeFlag passes on whether tflag was set for that term during the last
        ' aktualisieren.
        Dim dialog As New Linienwahl
        dialog.Nr = n
        dialog.Farbeinstellungen = Farbeinstellungen
        dialog.Linieneinstellungen = Linieneinstellungen

        If Interpreter.tflags(n) = True Then
            dialog.tFarbeFlag = True
        Else
            dialog.tFarbeFlag = False
        End If
        dialog.ShowDialog()
        'Werte Übergeben 
        ' * Die Einstellungen wurden schon übernommen
        Linieneinstellungen = dialog.Linieneinstellungen
        Farbeinstellungen = dialog.Farbeinstellungen
        dialog.Dispose()
        ' Refresh before redrawing so the previews reflect the edited arrays.
        aktualisieren()
        Call Vorschauzeichnen()
    End Sub

    ''' <summary>
    ''' Shared by the four arrow buttons: Pfeilart takes the number of whichever button is checked,
    ''' and keeps its value if none is. aktualisieren then sets the same button again from Pfeilart.
    ''' </summary>
    Private Sub optPfeil1_Click(sender As Object, e As EventArgs) Handles optPfeil1.Click, optPfeil2.Click, optPfeil3.Click, optPfeil4.Click
        If optPfeil1.Checked Then Pfeilart = 1
        If optPfeil2.Checked Then Pfeilart = 2
        If optPfeil3.Checked Then Pfeilart = 3
        If optPfeil4.Checked Then Pfeilart = 4
        aktualisieren()
        Call Vorschauzeichnen()
    End Sub

    ''' <summary>
    ''' Shared by the four grid-style buttons: sets KaestchenStil to 1 to 4 and shows the matching
    ''' sample image in PictureBox1.
    ''' </summary>
    Private Sub KStil1_Click(sender As Object, e As EventArgs) Handles KStil1.Click, KStil2.Click, KStil3.Click, KStil4.Click
        If KStil1.Checked Then
            KaestchenStil = 1
            PictureBox1.Image = My.Resources.Koordsystem4
        End If
        If KStil2.Checked Then
            KaestchenStil = 2
            PictureBox1.Image = My.Resources.KoordSystem
        End If
        If KStil3.Checked Then
            KaestchenStil = 3
            PictureBox1.Image = My.Resources.Koordsystem6
        End If
        If KStil4.Checked Then
            KaestchenStil = 4
            PictureBox1.Image = My.Resources.Koordsystem5
        End If
        aktualisieren()
        Call Vorschauzeichnen()
    End Sub

    ''' <summary>
    ''' Shared by the axis, grid and six fill-colour buttons, with sender used late-bound. The
    ''' picked colour is kept only as that button's BackColor, which is where Registry_Schreiben
    ''' reads it when saving.
    ''' </summary>
    Private Sub cmdAchsenfarbe_Click(sender As Object, e As EventArgs) Handles cmdAchsenfarbe.Click, cmdfuellfarbe4.Click, cmdfuellfarbe5.Click, cmdfuellfarbe6.Click, cmdfuellfarbe3.Click, cmdfuellfarbe2.Click, cmdfuellfarbe1.Click, cmdKaestchenfarbe.Click
        Dim auswahl As New Farbauswahl
        auswahl.SelectionColor = sender.backcolor
        auswahl.ShowDialog()
        sender.BackColor = auswahl.SelectionColor
        auswahl.Dispose()
        Call Vorschauzeichnen()
    End Sub

    Private Sub cmdZeichnen_Click(sender As Object, e As EventArgs) Handles cmdZeichnen.Click
        ' Focus is moved to ProgressBar1 before zeichnen draws the full plot.
        ProgressBar1.Focus()
        Call zeichnen()
    End Sub

End Class
