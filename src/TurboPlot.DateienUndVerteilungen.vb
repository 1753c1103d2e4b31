' This partial TurboPlot user control resets all plot settings to defaults, saves and loads them
' as a text file with one value per line, and turns typed parameter lists and ranges into
' ParameterListe. It also sets up the binomial distribution views: the x/y window, the critical
' values of one- and two-sided tests, and the normal approximation. Save and load go through the
' same fixed sequence of lines, so BtnSave_Click and BtnLoad_Click must stay in step, starting
' with the marker line that load checks. Most handlers finish with aktualisieren() and then
' Vorschauzeichnen() so the preview picks up the changed fields. The class fields TreffP, AnzN,
' Mittelwert and sigma (and their "2" twins) are overwritten by whichever distribution handler ran
' last.
Imports System.IO
Imports System.Math


Partial Public Class TurboPlot
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Puts every control and field back to its starting state: the table lists, axis, grid, font
    ''' and scale settings, the formula and parameter boxes, the distribution inputs and the column
    ''' styling. It then refreshes and redraws so the preview matches the reset values.
    ''' </summary>
    Private Sub cmdDefault_Click(sender As Object, e As EventArgs) Handles cmdDefault.Click

        Dim j As Integer
        ' Listbox der Wertetabelle leeren
        If xWertetabelle.Items.Count > 0 Then xWertetabelle.Items.Clear()
        If yWertetabelle.Items.Count > 0 Then yWertetabelle.Items.Clear()
        ListPunktfarbe.Items.Clear()
        ListPunktArt.Items.Clear()
        ListPunktBreite.Items.Clear()
        ListPunktGroesse.Items.Clear()

        Pfeilart = 4

        chktransparent.Checked = True
        chkAchsen.Checked = False

        Chkx1.Checked = True
        Chkx2.Checked = False
        Chkx5.Checked = False
        Chkxall.Checked = False

        Chky1.Checked = True
        Chky2.Checked = False
        Chky5.Checked = False
        Chkyall.Checked = False

        Chksx1.Checked = True
        Chksx2.Checked = False
        Chksx5.Checked = False
        Chksxall.Checked = True

        chksy1.Checked = True
        Chksy2.Checked = False
        Chksy5.Checked = False
        Chksyall.Checked = True

        chkxA.Checked = True
        chkyA.Checked = True

        ' Wertetabelle: Defaultwerte einsetzen
        nPunktBreite = 1
        PunktBreite = 1
        nPunktGroesse = 1
        PunktGroesse = 1
        nPunktArt = 4
        PunktArt = 1

        ' Achsen: Defaultwerte einsetzen
        Achsenlinienbreite.Value = 1.25
        cmdAchsenfarbe.BackColor = FarbConverter.Farbe(0.0!)
        Gitterlinienbreite.Value = 1
        MarkierungstrichLaenge.Value = 2
        cmdKaestchenfarbe.BackColor = FarbConverter.Farbe(12632256)
        KaestchenStil = 2
        Schriftart = "Arial"
        Schriftgroesse = 8.0!
        Schriftstil = FontStyle.Regular
        dx = 0.1

        ' dx is converted to Decimal for the spinner, so the spinner and the field start with the
        ' same step.
        UpDowndx.Value = New Decimal(dx)
        cmdFont.Font = New Font(Schriftart, Schriftgroesse, Schriftstil)
        cmdFont.Text = cmdFont.Font.Name
        chkautoscale.Checked = True
        chkskalierbar.Checked = True

        ' Resets all 15 colour slots to 0 and the first nine line slots to 4. Slots 8 to 11 then
        ' get their own colours, and slots 8 to 14 get line value 0, so slot 8 is first set to 4
        ' and ends at 0.
        For j = 0 To 14
            Farbeinstellungen(j) = 0
        Next j

        For j = 0 To 8
            Linieneinstellungen(j) = 4
        Next j

        Farbeinstellungen(8) = 255
        Farbeinstellungen(9) = 49152
        Farbeinstellungen(10) = 16711680
        Farbeinstellungen(11) = 12583104

        ' This loop overlaps the earlier one at index 8 and wins there because it runs later.
        For j = 8 To 14
            Linieneinstellungen(j) = 0
        Next j

        txtFkt1.Text = ""
        txtFkt2.Text = ""
        txtFkt3.Text = ""
        txtFkt4.Text = ""
        txtFkt5.Text = ""
        txtpfkt1.Text = ""
        txtpfkt2.Text = ""
        txtan.Text = ""
        txtSenkr1.Text = ""
        txtSenkr2.Text = ""
        ' The defaults use a comma as the decimal separator. These texts are only parsed later,
        ' through normstr and Interpreter.fWert.
        txtKonstA.Text = "1,0"
        txtKonstB.Text = "1,0"
        txtKonstC.Text = "1,0"
        txtKonstD.Text = "1,0"
        txtxEinheit.Text = "1,00"
        txtyEinheit.Text = "1,00"
        txtxBeschriftung.Text = "x"
        txtyBeschriftung.Text = "y"

        txtxMin.Text = "-6,00"
        txtxMax.Text = "6,00"
        txtyMin.Text = "-6,00"
        txtyMax.Text = "6,00"

        txtt1.Text = "1"
        txtt2.Text = "1"
        txtdt.Text = "1"
        txtParameterListe.Text = ""

        txtdn.Text = "1"
        txtn1.Text = "1"
        txtn2.Text = "1"

        txtdp.Text = "0,010"
        txtp1.Text = "-3,142"
        txtp2.Text = "3,142"
        txtnvon.Text = "1"
        txtnbis.Text = "10"
        txtptreffer.Text = "0,50"
        txtnStichprobe.Text = "20"
        ' Stored as an expression rather than a number. The distribution handlers evaluate it with
        ' Interpreter.fWert each time they run.
        txtptreffer2.Text = "1/6"
        txtnStichprobe2.Text = "300"
        txtwalpha.Text = "0,05"
        txtwalpha2.Text = "0,05"

        wLinienart = 0
        wLinienbreite = 1
        wRandfarbe = 0

        wLinienart2 = 0
        wLinienbreite2 = 1
        wRandfarbe2 = 0

        wTransparenz = 80
        wTransparenz2 = 80
        ' The spinners mirror the transparency fields. BtnSave_Click writes the spinner values,
        ' not the fields.
        spnwTransparenz.Value = CDec(wTransparenz)
        spnwTransparenz2.Value = CDec(wTransparenz2)

        wfuellfarbe1 = 49344
        wfuellfarbe2 = 16744576
        wfuellfarbe3 = 8454016
        wfuellfarbe4 = 8421504
        wfuellfarbe5 = 255
        wfuellfarbe6 = 16711680

        ChkHW.Checked = False

        cmdfuellfarbe1.BackColor = FarbConverter.Farbe(wfuellfarbe1)
        cmdfuellfarbe2.BackColor = FarbConverter.Farbe(wfuellfarbe2)
        cmdfuellfarbe3.BackColor = FarbConverter.Farbe(wfuellfarbe3)
        cmdfuellfarbe4.BackColor = FarbConverter.Farbe(wfuellfarbe4)
        cmdfuellfarbe5.BackColor = FarbConverter.Farbe(wfuellfarbe5)
        cmdfuellfarbe6.BackColor = FarbConverter.Farbe(wfuellfarbe6)

        ' Refresh comes before the preview so the preview draws from the updated state.
        aktualisieren()

        Vorschauzeichnen()
    End Sub

    Private Sub chkautoscale_Click(sender As Object, e As EventArgs)

        aktualisieren()

    End Sub

    ''' <summary>
    ''' Shared handler for many input boxes: pressing Enter moves focus forward to the next tab
    ''' stop, searching nested controls and wrapping around at the end, instead of leaving the caret
    ''' in the box.
    ''' </summary>
    Private Sub txtFkt1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtFkt4.KeyPress, txtFkt3.KeyPress, _
        txtFkt2.KeyPress, txtFkt1.KeyPress, txtSenkr2.KeyPress, txtSenkr1.KeyPress, txtdt.KeyPress, txtt2.KeyPress, _
        txtt1.KeyPress, txtKonstB.KeyPress, txtKonstA.KeyPress, txtdn.KeyPress, txtn2.KeyPress, txtn1.KeyPress, _
        txtKonstD.KeyPress, txtKonstC.KeyPress, txtdp.KeyPress, txtp2.KeyPress, txtp1.KeyPress, txtpfkt2.KeyPress, _
        txtpfkt1.KeyPress, ywertMess.KeyPress, xwertMess.KeyPress, txtyEinheit.KeyPress, txtxEinheit.KeyPress, _
        txtyMax.KeyPress, txtyMin.KeyPress, txtxMax.KeyPress, txtxMin.KeyPress, txtFkt5.KeyPress, txtptreffer.KeyPress, _
        txtnStichprobe.KeyPress, txtk2.KeyPress, txtk1.KeyPress, txtwalpha.KeyPress, txtwalpha2.KeyPress, _
        txtk3.KeyPress, txtk4.KeyPress, txtnStichprobe2.KeyPress, txtptreffer2.KeyPress

        If e.KeyChar = ControlChars.Cr Then
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        End If
    End Sub

    ''' <summary>
    ''' Reads a settings file line by line, in exactly the order BtnSave_Click writes it. A file
    ''' whose first line is not the marker is opened and closed without changing anything.
    ''' </summary>
    Private Sub BtnLoad_Click(sender As Object, e As EventArgs) Handles BtnLoad.Click

        Dim sReader As StreamReader
        Dim s As String
        Dim AnzWerteTab As Integer
        Dim ii As Integer

        ' The dialog starts in the folder and with the file name that BtnSave_Click last stored in
        ' Pfad and LetzterDateiname.
        OpenFileDialog1.InitialDirectory = Pfad
        OpenFileDialog1.FileName = LetzterDateiname
        OpenFileDialog1.Filter = "Textdateien (*.txt)|*.txt|Alle Dateien (*.*)|*.*"
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            sReader = File.OpenText(OpenFileDialog1.FileName)
            s = sReader.ReadLine()
            ' The marker check is the only format check. After it, every line is taken by
            ' position, so one missing or extra line shifts all later values onto the wrong
            ' settings.
            If s = "MathGraph - TurboPlot" Then
                txtFkt1.Text = sReader.ReadLine
                txtFkt2.Text = sReader.ReadLine
                txtFkt3.Text = sReader.ReadLine
                txtFkt4.Text = sReader.ReadLine
                txtFkt5.Text = sReader.ReadLine
                txtSenkr1.Text = sReader.ReadLine
                txtSenkr2.Text = sReader.ReadLine
                txtt1.Text = sReader.ReadLine
                txtt2.Text = sReader.ReadLine
                txtdt.Text = sReader.ReadLine
                txtParameterListe.Text = sReader.ReadLine
                txtn1.Text = sReader.ReadLine
                txtn2.Text = sReader.ReadLine
                txtdn.Text = sReader.ReadLine
                txtKonstA.Text = sReader.ReadLine()
                txtKonstB.Text = sReader.ReadLine()
                txtKonstC.Text = sReader.ReadLine()
                txtKonstD.Text = sReader.ReadLine()
                txtpfkt1.Text = sReader.ReadLine
                txtpfkt2.Text = sReader.ReadLine
                txtp1.Text = sReader.ReadLine
                txtp2.Text = sReader.ReadLine
                txtdp.Text = sReader.ReadLine
                txtan.Text = sReader.ReadLine
                txtnvon.Text = sReader.ReadLine
                txtnbis.Text = sReader.ReadLine
                ' The point defaults for new table rows are read as text and converted with the VB
                ' conversion functions, which parse using the current culture, the same culture
                ' the save used to format them.
                nPunktBreite = CDec(sReader.ReadLine)
                nPunktGroesse = CInt(sReader.ReadLine())
                nPunktFarbe = CInt(sReader.ReadLine())
                nPunktArt = CByte(sReader.ReadLine())

                wRandfarbe = CInt(sReader.ReadLine())
                wRandfarbe2 = CInt(sReader.ReadLine())
                wfuellfarbe1 = CInt(sReader.ReadLine())
                wfuellfarbe2 = CInt(sReader.ReadLine())
                wfuellfarbe3 = CInt(sReader.ReadLine())
                wfuellfarbe4 = CInt(sReader.ReadLine())
                wfuellfarbe5 = CInt(sReader.ReadLine())
                wfuellfarbe6 = CInt(sReader.ReadLine())
                wLinienart = CInt(sReader.ReadLine())
                wLinienart2 = CInt(sReader.ReadLine())
                wLinienbreite = CSng(sReader.ReadLine())
                wLinienbreite2 = CSng(sReader.ReadLine())
                wTransparenz = CSng(sReader.ReadLine())
                wTransparenz2 = CSng(sReader.ReadLine())
                ' The buttons are recoloured from the just-loaded numbers. BtnSave_Click reads the
                ' fill colours back from these buttons, not from the fields, so both must agree.
                cmdfuellfarbe1.BackColor = FarbConverter.Farbe(wfuellfarbe1)
                cmdfuellfarbe2.BackColor = FarbConverter.Farbe(wfuellfarbe2)
                cmdfuellfarbe3.BackColor = FarbConverter.Farbe(wfuellfarbe3)
                cmdfuellfarbe4.BackColor = FarbConverter.Farbe(wfuellfarbe4)
                cmdfuellfarbe5.BackColor = FarbConverter.Farbe(wfuellfarbe5)
                cmdfuellfarbe6.BackColor = FarbConverter.Farbe(wfuellfarbe6)
                spnwTransparenz.Value = CDec(wTransparenz)
                spnwTransparenz2.Value = CDec(wTransparenz2)
                txtptreffer.Text = sReader.ReadLine
                txtptreffer2.Text = sReader.ReadLine
                txtnStichprobe.Text = sReader.ReadLine
                txtnStichprobe2.Text = sReader.ReadLine
                txtwalpha.Text = sReader.ReadLine
                txtwalpha2.Text = sReader.ReadLine

                PunktBreite = CInt(sReader.ReadLine())
                PunktGroesse = CInt(sReader.ReadLine())
                PunktFarbe = CInt(sReader.ReadLine())
                PunktArt = CByte(sReader.ReadLine())

                ' All six table lists are emptied before refilling so that rows from the previous
                ' plot cannot remain. Their indices must stay aligned row by row.
                xWertetabelle.Items.Clear()
                yWertetabelle.Items.Clear()
                ListPunktfarbe.Items.Clear()
                ListPunktBreite.Items.Clear()
                ListPunktGroesse.Items.Clear()
                ListPunktArt.Items.Clear()

                ' A count line is followed by that many groups of six lines (x, y, colour, type,
                ' width, size). A count of 0 or less reads no rows.
                AnzWerteTab = CInt(sReader.ReadLine())
                If AnzWerteTab > 0 Then
                    For ii = 1 To AnzWerteTab
                        xWertetabelle.Items.Add(sReader.ReadLine())
                        yWertetabelle.Items.Add(sReader.ReadLine())
                        ListPunktfarbe.Items.Add(sReader.ReadLine())
                        ListPunktArt.Items.Add(sReader.ReadLine())
                        ListPunktBreite.Items.Add(sReader.ReadLine())
                        ListPunktGroesse.Items.Add(sReader.ReadLine())
                    Next
                End If

                ' String-to-Boolean and string-to-number assignments rely on implicit conversion.
                ' The "True"/"False" text written by WriteLine(Boolean) converts back directly.
                Pfeilart = sReader.ReadLine()
                chktransparent.Checked = sReader.ReadLine()
                chkAchsen.Checked = sReader.ReadLine()
                Chkx1.Checked = sReader.ReadLine()
                Chkx2.Checked = sReader.ReadLine()
                Chkx5.Checked = sReader.ReadLine()
                Chkxall.Checked = sReader.ReadLine()
                Chky1.Checked = sReader.ReadLine()
                Chky2.Checked = sReader.ReadLine()
                Chky5.Checked = sReader.ReadLine()
                Chkyall.Checked = sReader.ReadLine()
                Chksx1.Checked = sReader.ReadLine()
                Chksx2.Checked = sReader.ReadLine()
                Chksx5.Checked = sReader.ReadLine()
                Chksxall.Checked = sReader.ReadLine()
                chksy1.Checked = sReader.ReadLine()
                Chksy2.Checked = sReader.ReadLine()
                Chksy5.Checked = sReader.ReadLine()
                Chksyall.Checked = sReader.ReadLine()
                chkxA.Checked = sReader.ReadLine()
                chkyA.Checked = sReader.ReadLine()
                Achsenlinienbreite.Value = CDec(sReader.ReadLine())
                MarkierungstrichLaenge.Value = CDec(sReader.ReadLine())
                ' Colours are stored as packed integers. They are converted to Single here to
                ' match the FarbConverter.Farbe overload used for these two buttons.
                s = sReader.ReadLine()
                cmdAchsenfarbe.BackColor = FarbConverter.Farbe(CSng(s))
                Gitterlinienbreite.Value = CDec(sReader.ReadLine())
                s = sReader.ReadLine()
                cmdKaestchenfarbe.BackColor = FarbConverter.Farbe(CSng(s))
                KaestchenStil = CByte(sReader.ReadLine())
                txtxBeschriftung.Text = sReader.ReadLine()
                txtyBeschriftung.Text = sReader.ReadLine()
                Schriftart = sReader.ReadLine()
                Schriftgroesse = CSng(sReader.ReadLine())
                ' The style was saved as the integer value of the FontStyle flags. The font button
                ' is rebuilt from name, size and style so it shows the loaded font.
                Schriftstil = CInt(sReader.ReadLine())
                cmdFont.Font = New Font(Schriftart, Schriftgroesse, Schriftstil)
                cmdFont.Text = cmdFont.Font.Name
                txtxEinheit.Text = sReader.ReadLine()
                txtyEinheit.Text = sReader.ReadLine()
                chkautoscale.Checked = sReader.ReadLine()
                chkskalierbar.Checked = sReader.ReadLine()
                txtxMin.Text = sReader.ReadLine()
                txtxMax.Text = sReader.ReadLine()
                txtyMin.Text = sReader.ReadLine()
                txtyMax.Text = sReader.ReadLine()
                dx = CSng(sReader.ReadLine())
                UpDowndx.Value = New Decimal(dx)
                ' Fifteen interleaved pairs, line setting then colour for each index 0 to 14, in
                ' the same order as the save loop.
                For Nr = 0 To 14
                    Linieneinstellungen(Nr) = CByte(sReader.ReadLine())
                    Farbeinstellungen(Nr) = CInt(sReader.ReadLine)
                Next

                ' Only after all fields are loaded does the control refresh and call
                ' Registry_Schreiben.
                aktualisieren()
                Registry_Schreiben()
            End If
            ' The reader is closed on both paths, whether or not the marker matched.
            sReader.Close()
        End If
    End Sub

    ''' <summary>
    ''' Writes every setting as one line of text. This order is the whole file format, so any new
    ''' setting must be added at the same position here and in BtnLoad_Click.
    ''' </summary>
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click

        Dim ii As Integer
        Dim sWriter As StreamWriter
        Dim fname As String

        SaveFileDialog1.InitialDirectory = Pfad
        SaveFileDialog1.FileName = LetzterDateiname
        SaveFileDialog1.Filter = "Textdateien (*.txt)|*.txt|Alle Dateien (*.*)|*.*"
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            fname = SaveFileDialog1.FileName
            ' The chosen folder and file name are kept in fields for the next dialog and persisted
            ' with SaveSetting under Reg1/Reg5, with Reg5 used as both section and key for the
            ' name.
            Pfad = System.IO.Path.GetDirectoryName(fname)
            SaveSetting(Reg1, Reg5, "Pfad", Pfad)
            LetzterDateiname = System.IO.Path.GetFileName(fname)
            SaveSetting(Reg1, Reg5, Reg5, LetzterDateiname)
            ' CreateText replaces an existing file of that name.
            sWriter = File.CreateText(fname)
            sWriter.WriteLine("MathGraph - TurboPlot")
            sWriter.WriteLine(txtFkt1.Text)
            sWriter.WriteLine(txtFkt2.Text)
            sWriter.WriteLine(txtFkt3.Text)
            sWriter.WriteLine(txtFkt4.Text)
            sWriter.WriteLine(txtFkt5.Text)
            sWriter.WriteLine(txtSenkr1.Text)
            sWriter.WriteLine(txtSenkr2.Text)
            sWriter.WriteLine(txtt1.Text)
            sWriter.WriteLine(txtt2.Text)
            sWriter.WriteLine(txtdt.Text)
            sWriter.WriteLine(txtParameterListe.Text)
            sWriter.WriteLine(txtn1.Text)
            sWriter.WriteLine(txtn2.Text)
            sWriter.WriteLine(txtdn.Text)
            sWriter.WriteLine(txtKonstA.Text)
            sWriter.WriteLine(txtKonstB.Text)
            sWriter.WriteLine(txtKonstC.Text)
            sWriter.WriteLine(txtKonstD.Text)
            sWriter.WriteLine(txtpfkt1.Text)
            sWriter.WriteLine(txtpfkt2.Text)
            sWriter.WriteLine(txtp1.Text)
            sWriter.WriteLine(txtp2.Text)
            sWriter.WriteLine(txtdp.Text)
            sWriter.WriteLine(txtan.Text)
            sWriter.WriteLine(txtnvon.Text)
            sWriter.WriteLine(txtnbis.Text)
            sWriter.WriteLine(nPunktBreite)
            sWriter.WriteLine(nPunktGroesse)
            sWriter.WriteLine(nPunktFarbe)
            sWriter.WriteLine(nPunktArt)
            sWriter.WriteLine(wRandfarbe)
            sWriter.WriteLine(wRandfarbe2)
            ' Fill colours come from the buttons and are packed with RGB as R + 256·G + 65536·B.
            ' For example, R=255, G=0, B=0 gives 255, and R=0, G=0, B=255 gives 16711680.
            sWriter.WriteLine(RGB(cmdfuellfarbe1.BackColor.R, cmdfuellfarbe1.BackColor.G, cmdfuellfarbe1.BackColor.B))
            sWriter.WriteLine(RGB(cmdfuellfarbe2.BackColor.R, cmdfuellfarbe2.BackColor.G, cmdfuellfarbe2.BackColor.B))
            sWriter.WriteLine(RGB(cmdfuellfarbe3.BackColor.R, cmdfuellfarbe3.BackColor.G, cmdfuellfarbe3.BackColor.B))
            sWriter.WriteLine(RGB(cmdfuellfarbe4.BackColor.R, cmdfuellfarbe4.BackColor.G, cmdfuellfarbe4.BackColor.B))
            sWriter.WriteLine(RGB(cmdfuellfarbe5.BackColor.R, cmdfuellfarbe5.BackColor.G, cmdfuellfarbe5.BackColor.B))
            sWriter.WriteLine(RGB(cmdfuellfarbe6.BackColor.R, cmdfuellfarbe6.BackColor.G, cmdfuellfarbe6.BackColor.B))
            sWriter.WriteLine(wLinienart)
            sWriter.WriteLine(wLinienart2)
            sWriter.WriteLine(wLinienbreite)
            sWriter.WriteLine(wLinienbreite2)
            ' Transparency is taken from the spinners rather than from the wTransparenz fields.
            sWriter.WriteLine(spnwTransparenz.Value)
            sWriter.WriteLine(spnwTransparenz2.Value)
            sWriter.WriteLine(txtptreffer.Text)
            sWriter.WriteLine(txtptreffer2.Text)
            sWriter.WriteLine(txtnStichprobe.Text)
            sWriter.WriteLine(txtnStichprobe2.Text)
            sWriter.WriteLine(txtwalpha.Text)
            sWriter.WriteLine(txtwalpha2.Text)

            sWriter.WriteLine(PunktBreite)
            sWriter.WriteLine(PunktGroesse)
            sWriter.WriteLine(PunktFarbe)
            sWriter.WriteLine(PunktArt)

            ' The row count is written first so the loader knows how many six-line groups follow.
            ' The other five lists are indexed with the same positions, so they need at least as
            ' many items as xWertetabelle.
            sWriter.WriteLine(xWertetabelle.Items.Count)
            If xWertetabelle.Items.Count > 0 Then
                For ii = 1 To xWertetabelle.Items.Count
                    ' The loop counts from 1, while Items is zero-based, hence ii - 1.
                    sWriter.WriteLine(xWertetabelle.Items(ii - 1))
                    sWriter.WriteLine(yWertetabelle.Items(ii - 1))
                    sWriter.WriteLine(ListPunktfarbe.Items(ii - 1))
                    sWriter.WriteLine(ListPunktArt.Items(ii - 1))
                    sWriter.WriteLine(ListPunktBreite.Items(ii - 1))
                    sWriter.WriteLine(ListPunktGroesse.Items(ii - 1))
                Next
            End If

            sWriter.WriteLine(Pfeilart)
            ' Booleans are written as the text "True" or "False", which the loader assigns
            ' straight back to Checked.
            sWriter.WriteLine(chktransparent.Checked)
            sWriter.WriteLine(chkAchsen.Checked)
            sWriter.WriteLine(Chkx1.Checked)
            sWriter.WriteLine(Chkx2.Checked)
            sWriter.WriteLine(Chkx5.Checked)
            sWriter.WriteLine(Chkxall.Checked)
            sWriter.WriteLine(Chky1.Checked)
            sWriter.WriteLine(Chky2.Checked)
            sWriter.WriteLine(Chky5.Checked)
            sWriter.WriteLine(Chkyall.Checked)
            sWriter.WriteLine(Chksx1.Checked)
            sWriter.WriteLine(Chksx2.Checked)
            sWriter.WriteLine(Chksx5.Checked)
            sWriter.WriteLine(Chksxall.Checked)
            sWriter.WriteLine(chksy1.Checked)
            sWriter.WriteLine(Chksy2.Checked)
            sWriter.WriteLine(Chksy5.Checked)
            sWriter.WriteLine(Chksyall.Checked)
            sWriter.WriteLine(chkxA.Checked)
            sWriter.WriteLine(chkyA.Checked)
            sWriter.WriteLine(Achsenlinienbreite.Value)
            sWriter.WriteLine(MarkierungstrichLaenge.Value)
            sWriter.WriteLine(RGB(cmdAchsenfarbe.BackColor.R, cmdAchsenfarbe.BackColor.G, cmdAchsenfarbe.BackColor.B))
            sWriter.WriteLine(Gitterlinienbreite.Value)
            sWriter.WriteLine(RGB(cmdKaestchenfarbe.BackColor.R, cmdKaestchenfarbe.BackColor.G, cmdKaestchenfarbe.BackColor.B))
            sWriter.WriteLine(KaestchenStil)
            sWriter.WriteLine(txtxBeschriftung.Text)
            sWriter.WriteLine(txtyBeschriftung.Text)
            ' The font fields are refreshed from cmdFont first, so the file holds the font
            ' currently on the button even if the fields were stale.
            Schriftart = cmdFont.Font.Name
            Schriftgroesse = cmdFont.Font.Size
            Schriftstil = cmdFont.Font.Style
            sWriter.WriteLine(Schriftart)
            sWriter.WriteLine(Schriftgroesse)
            ' The FontStyle flags are written as an integer. For example, Bold (1) plus Italic (2)
            ' is saved as 3.
            sWriter.WriteLine(CInt(Schriftstil))
            sWriter.WriteLine(txtxEinheit.Text)
            sWriter.WriteLine(txtyEinheit.Text)
            sWriter.WriteLine(chkautoscale.Checked)
            sWriter.WriteLine(chkskalierbar.Checked)
            sWriter.WriteLine(txtxMin.Text)
            sWriter.WriteLine(txtxMax.Text)
            sWriter.WriteLine(txtyMin.Text)
            sWriter.WriteLine(txtyMax.Text)
            sWriter.WriteLine(UpDowndx.Value)
            ' Same interleaving as the load loop: line setting, then colour, for each of the 15
            ' indices.
            For Nr = 0 To 14
                sWriter.WriteLine(CInt(Linieneinstellungen(Nr)))
                sWriter.WriteLine(Farbeinstellungen(Nr))
            Next
            sWriter.Close()
        End If
    End Sub

    Private Sub chkautoscale_CheckedChanged(sender As Object, e As EventArgs) Handles chkautoscale.CheckedChanged
        aktualisieren()
    End Sub

    ''' <summary>
    ''' Fills ParameterListe with the explicit values from txtParameterListe first, then appends the
    ''' evenly spaced range from txtt1 to txtt2 in steps of txtdt. AnzahlParameterWerte ends as the
    ''' total of both.
    ''' </summary>
    Private Sub Parameterkontrolle()
        'Werte der Parameter werden analysiert
        Dim ParameterAnfang, ParameterEnde, ParameterT, ParameterRange, dt As Single
        Dim pp As Integer
        Dim ii As Integer
        Dim p1 As Integer
        Dim sListe As String
        ii = 0
        AnzahlParameterWerte = 0
        sListe = normstr(txtParameterListe.Text)
        txtParameterListe.Text = sListe
        ' The trailing ";" makes the last entry terminated like the others. An empty list becomes
        ' ";" and the loop is skipped.
        sListe = sListe + ";"
        '1.) Wertepaare auswerten und in Parameterliste eintragen
        Do While (Len(sListe) > 1)
            ' Each pass evaluates the text before the first ";" and drops it together with the
            ' separator. For example, "1;2;" yields "1", then "2", then an empty string that ends
            ' the loop.
            pp = InStr(1, sListe, ";", CompareMethod.Binary)
            If pp > 0 Then
                ParameterT = Interpreter.fWert(Mid(sListe, 1, pp - 1), ParameterT, 1.0, 0.0)
                ' Entries that set Interpreter.FehlerFlag are skipped without taking a slot, so
                ' later values move up.
                If Not Interpreter.FehlerFlag Then
                    ParameterListe(ii) = ParameterT
                    ii = ii + 1
                End If
                sListe = Mid(sListe, pp + 1, Len(sListe))
            End If
        Loop
        AnzahlParameterWerte = ii
        '2.) Bereichswerte auswerten
        ParameterAnfang = Interpreter.fWert(normstr(txtt1.Text), 0.0, 0.0, 0.0)
        ParameterEnde = Interpreter.fWert(normstr(txtt2.Text), 0.0, 0.0, 0.0)
        ' If the bounds are reversed, the two boxes are swapped on screen and evaluated again, so
        ' start ≤ end from here on.
        If ParameterAnfang > ParameterEnde Then
            sListe = txtt1.Text
            txtt1.Text = txtt2.Text
            txtt2.Text = sListe
            ParameterAnfang = Interpreter.fWert(normstr(txtt1.Text), 0.0, 0.0, 0.0)
            ParameterEnde = Interpreter.fWert(normstr(txtt2.Text), 0.0, 0.0, 0.0)
        End If
        dt = Interpreter.fWert(normstr(txtdt.Text), 0.0, 0.0, 0.0)
        ' A zero step is replaced by 1, as in the drawing.
        If dt = 0 Then dt = 1
        'Die Anzahl ParameterRange der Parameterwerte berechnen
        ParameterRange = 1 + Round((ParameterEnde - ParameterAnfang) / dt)
        For p1 = 1 To ParameterRange
            ' Range values are placed directly after the explicit ones, so list entries always
            ' come first in ParameterListe.
            ParameterListe(AnzahlParameterWerte + p1 - 1) = ParameterAnfang + (p1 - 1) * dt
        Next
        'Die Anzahl der Parameterwerte AnzahlParameterWerte berechnen
        AnzahlParameterWerte = AnzahlParameterWerte + ParameterRange

    End Sub

    ''' <summary>
    ''' When the list box loses focus, each entry is evaluated, unparseable ones are dropped, and
    ''' the box is rewritten from the evaluated numbers. This overwrites ParameterListe from index
    ''' 0.
    ''' </summary>
    Private Sub txtParameterListe_Leave(sender As Object, e As EventArgs) Handles txtParameterListe.Leave
        Dim p As Single
        Dim pp As Integer, pw As Integer
        pw = 0
        Dim sListe, str1 As String
        sListe = normstr(txtParameterListe.Text)
        txtParameterListe.Text = sListe
        sListe = txtParameterListe.Text + ";"
        Do While (Len(sListe) > 1)
            pp = InStr(1, sListe, ";", CompareMethod.Binary)
            If pp > 0 Then
                p = Interpreter.fWert(Mid(sListe, 1, pp - 1), p, 1.0, 0.0)
                If Not Interpreter.FehlerFlag Then
                    ParameterListe(pw) = p
                    pw = pw + 1
                End If
                sListe = Mid(sListe, pp + 1, Len(sListe))
            End If
        Loop
        str1 = ""
        For pp = 0 To pw - 1
            ' Str always uses a period and puts a leading space before non-negative numbers. For
            ' example, a value of 0.5 becomes " .5;". This text is fed back through normstr the
            ' next time it is parsed.
            str1 = str1 + Str(ParameterListe(pp)) + ";"
        Next
        txtParameterListe.Text = str1
    End Sub

    ''' <summary>
    ''' The help window is shown modally and disposed once it closes.
    ''' </summary>
    Private Sub HilfeBtn_Click(sender As Object, e As EventArgs) Handles HilfeBtn.Click
        Dim Hilfefenster As New Hilfe
        Hilfefenster.ShowDialog()
        Hilfefenster.Dispose()
    End Sub

    ''' <summary>
    ''' Sets the plot window for binomial distribution 1 (Button8) or 2 (Button19): x runs over
    ''' about mu ± 4 sigma, y from 0 up to a little above the peak of the approximating normal
    ''' density, and the axis units are derived from that window.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click, Button19.Click

        Dim xVon, xBis As Single
        Dim dxv, dyv As Single
        Dim xmin, xmax, ymin, ymax As Single
        Dim txtp As TextBox = txtptreffer, txtn As TextBox = txtnStichprobe, chkc As CheckBox = ChkCnk

        ' Button19 does the same for distribution 2.
        If sender Is Button19 Then txtp = txtptreffer2 : txtn = txtnStichprobe2 : chkc = ChkCnk2
        TreffP = Interpreter.fWert(normstr(txtp.Text), 0.0!, 0.0!, 0.0!)
        ' Fix truncates the evaluated sample size toward zero, so 20.7 becomes 20.
        AnzN = CInt(Fix(Interpreter.fWert(normstr(txtn.Text), 0.0!, 0.0!, 0.0!)))

        sigma = Sqrt(AnzN * TreffP * (1 - TreffP))
        Mittelwert = AnzN * TreffP

        ' Example: n=20, p=0.5 gives mu=10 and sigma≈2.236, so xVon=Int(1.06)=1 and
        ' xBis=Int(18.94)=18. For n=300, p=1/6, mu=50 and sigma≈6.455 give 24 to 75.
        xVon = Int(Mittelwert - 4 * sigma)
        xBis = Int(Mittelwert + 4 * sigma)

        ' The window is clipped to just outside the possible counts 0 to n, that is -1 to n+1.
        If xVon < -1 Then
            xVon = -1
        End If
        If xBis > AnzN Then
            xBis = AnzN + 1
        End If
        txtxMin.Text = Format(xVon, "0.00")
        txtxMax.Text = Format(xBis, "0.00")

        ' The normal density peaks at 1/(sigma·sqrt(2π)) ≈ 0.399/sigma, so 0.4/sigma just covers
        ' it. For sigma≈2.236 this gives 0.18.
        txtyMax.Text = Format(0.4 / sigma, "0.00")

        ' With ChkCnk (ChkCnk2) checked, the y range is fixed to 0 to 1.
        If chkc.Checked Then txtyMax.Text = "1,00"
        txtyMin.Text = Format(0.0, "0.00")

        ' The formatted texts are parsed back rather than reusing the Singles, so the units come
        ' from exactly the rounded window shown in the boxes.
        xmin = Interpreter.fWert(normstr(txtxMin.Text), 0.0!, 0.0!, 0.0!)
        xmax = Interpreter.fWert(normstr(txtxMax.Text), 0.0!, 0.0!, 0.0!)
        ymin = Interpreter.fWert(normstr(txtyMin.Text), 0.0!, 0.0!, 0.0!)
        ymax = Interpreter.fWert(normstr(txtyMax.Text), 0.0!, 0.0!, 0.0!)
        dxv = skalieren(xmax, xmin)
        dyv = skalieren(ymax, ymin)

        txtxEinheit.Text = Format(dxv, "0.000")
        txtyEinheit.Text = Format(dyv, "0.000")

    End Sub

    ''' <summary>
    ''' Left- (l), right- (r) and two-sided (z) test of distribution 1 at level alpha: k1 is the
    ''' largest k with P(X ≤ k) ≤ alpha, k2 the smallest k with P(X ≥ k) ≤ alpha (alpha / 2 each
    ''' for the two-sided test); a side not tested gets -1 or n + 1.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click, Button9.Click, Button5.Click
        walpha = Interpreter.fWert(normstr(txtwalpha.Text), 0.0!, 0.0!, 0.0!)
        TreffP = Interpreter.fWert(normstr(txtptreffer.Text), 0.0!, 0.0!, 0.0!)
        AnzN = CInt(Fix(Interpreter.fWert(normstr(txtnStichprobe.Text), 0.0!, 0.0!, 0.0!)))
        ' Button7 tests only the left side, Button9 only the right, and Button5 both sides with
        ' alpha halved. The results go to txtk1 and txtk2.
        kGrenzen(sender IsNot Button9, sender IsNot Button7, AnzN, TreffP, walpha, txtk1, txtk2)
    End Sub

    ' Die Tests l, r, z für Verteilung 2
    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click, Button12.Click, Button14.Click
        walpha2 = Interpreter.fWert(normstr(txtwalpha2.Text), 0.0!, 0.0!, 0.0!)
        TreffP2 = Interpreter.fWert(normstr(txtptreffer2.Text), 0.0!, 0.0!, 0.0!)
        AnzN2 = CInt(Fix(Interpreter.fWert(normstr(txtnStichprobe2.Text), 0.0!, 0.0!, 0.0!)))
        ' Button13 tests only the left side, Button12 only the right, and Button14 both. The
        ' results go to txtk3 and txtk4.
        kGrenzen(sender IsNot Button12, sender IsNot Button13, AnzN2, TreffP2, walpha2, txtk3, txtk4)
    End Sub

    ''' <summary>
    ''' Works out the critical values from the cumulative binomial CBinomial. ka starts at -1 (no
    ''' left rejection region) and kb at n+1 (no right rejection region), and each moves only while
    ''' the tail probability stays within alpha.
    ''' </summary>
    Private Sub kGrenzen(links As Boolean, rechts As Boolean, n As Integer, p As Single, alpha As Single, tk1 As TextBox, tk2 As TextBox)
        Dim ka As Integer = -1, kb As Integer = n + 1
        ' A two-sided test splits alpha evenly between the two tails.
        If links And rechts Then alpha = alpha / 2
        ' This grows ka while P(X ≤ ka+1) ≤ alpha, so ka ends at the largest such k. For n=20,
        ' p=0.5, alpha=0.05: P(X≤5)≈0.021 and P(X≤6)≈0.058, so ka=5.
        Do While links AndAlso ka < n AndAlso Interpreter.CBinomial(ka + 1, n, p) <= alpha
            ka = ka + 1
        Loop
        ' 1 - P(X ≤ kb-2) equals P(X ≥ kb-1), so kb ends at the smallest k with P(X ≥ k) ≤ alpha.
        ' For n=20, p=0.5, alpha=0.05: P(X≥15)≈0.021 and P(X≥14)≈0.058, so kb=15.
        Do While rechts AndAlso kb > 0 AndAlso 1 - Interpreter.CBinomial(kb - 2, n, p) <= alpha
            kb = kb - 1
        Loop
        tk1.Text = CStr(ka)
        tk2.Text = CStr(kb)
        ' The limits are shown in the boxes first, then the state is refreshed and the preview
        ' redrawn.
        aktualisieren()
        Vorschauzeichnen()
    End Sub

    ''' <summary>
    ''' Puts the normal approximation, mu = n p and sigma = sqrt(n p (1 - p)), of distribution 1
    ''' into y1 (density) or y2 (cumulative), of distribution 2 into y3 or y4, and shows it.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click, Button11.Click, Button21.Click, Button20.Click
        TreffP = Interpreter.fWert(normstr(txtptreffer.Text), 0.0!, 0.0!, 0.0!)
        AnzN = CInt(Fix(Interpreter.fWert(normstr(txtnStichprobe.Text), 0.0!, 0.0!, 0.0!)))
        ' The parameters of both distributions are recomputed on every click, whichever button was
        ' pressed.
        Mittelwert = AnzN * TreffP
        sigma = Sqrt(AnzN * TreffP * (1 - TreffP))
        TreffP2 = Interpreter.fWert(normstr(txtptreffer2.Text), 0.0!, 0.0!, 0.0!)
        AnzN2 = CInt(Fix(Interpreter.fWert(normstr(txtnStichprobe2.Text), 0.0!, 0.0!, 0.0!)))
        Mittelwert2 = AnzN2 * TreffP2
        sigma2 = Sqrt(AnzN2 * TreffP2 * (1 - TreffP2))
        ' The formula text separates arguments with ";", which leaves "," free as a decimal
        ' separator inside the CStr numbers. The matching ChkG box is checked so the new graph is
        ' switched on.
        If sender Is Button10 Then txtFkt1.Text = "normal(x;" & CStr(Mittelwert) & ";" & CStr(sigma) & ")" : ChkG1.Checked = True
        If sender Is Button11 Then txtFkt2.Text = "phi(x;" & CStr(Mittelwert) & ";" & CStr(sigma) & ")" : ChkG2.Checked = True
        If sender Is Button21 Then txtFkt3.Text = "normal(x;" & CStr(Mittelwert2) & ";" & CStr(sigma2) & ")" : ChkG3.Checked = True
        If sender Is Button20 Then txtFkt4.Text = "phi(x;" & CStr(Mittelwert2) & ";" & CStr(sigma2) & ")" : ChkG4.Checked = True
        aktualisieren()
        Vorschauzeichnen()
    End Sub

    ' Rand der Säulen von Verteilung 1: Linienart, Linienbreite und Randfarbe
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' The dialog is filled with the current column-border settings and its properties are
        ' copied back after it closes. Dispose only follows once they have been read.
        Dim Linie As New Linienattribute
        Linie.Linienart = wLinienart
        Linie.Linienbreite = wLinienbreite
        Linie.Linienfarbe = wRandfarbe
        Linie.ShowDialog()
        wLinienart = Linie.Linienart
        wLinienbreite = CSng(Linie.Linienbreite)
        wRandfarbe = Linie.Linienfarbe
        Linie.Dispose()
        Vorschauzeichnen()
    End Sub

    ' Rand der Säulen von Verteilung 2
    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        ' Same sequence as Button3_Click, but working on the second set of border fields.
        Dim Linie As New Linienattribute
        Linie.Linienart = wLinienart2
        Linie.Linienbreite = wLinienbreite2
        Linie.Linienfarbe = wRandfarbe2
        Linie.ShowDialog()
        wLinienart2 = Linie.Linienart
        wLinienbreite2 = CSng(Linie.Linienbreite)
        wRandfarbe2 = Linie.Linienfarbe
        Linie.Dispose()
        Vorschauzeichnen()
    End Sub

End Class
