' Turns stored line-style numbers into Office dash styles, normalizes formula text, and places
' labels either as borderless Word text boxes or on the preview graphics. It also reloads every
' saved setting at start. Both text routines measure the string by writing it into lblBreite and
' reading back its width and its font height, then move the box according to the corner code Ausr.
' Initialize reads the values with GetSetting, using application name Reg1 and the sections Reg2
' to Reg6, "Sonstige" and "Linie", and fills the controls and fields. It calls aktualisieren only
' at the very end, once all of them hold their loaded values.
Partial Class TurboPlot
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Maps 0 to 4 onto solid, dash, round dot, dash-dot and dash-dot-dot. Any other number,
    ''' including 5 to 255, falls back to solid, so a bad stored style still draws a line.
    ''' </summary>
    Function ConvertDrawStyle(ByVal Nr As Byte) As Microsoft.Office.Core.MsoLineDashStyle
        '    Geändert von 2 zur Ausgabe auf 3 zum Zeichnen 
        Select Case Nr
            Case 0
                ConvertDrawStyle = Microsoft.Office.Core.MsoLineDashStyle.msoLineSolid
            Case 1
                ConvertDrawStyle = Microsoft.Office.Core.MsoLineDashStyle.msoLineDash
            Case 2
                ConvertDrawStyle = Microsoft.Office.Core.MsoLineDashStyle.msoLineRoundDot
            Case 3
                ConvertDrawStyle = Microsoft.Office.Core.MsoLineDashStyle.msoLineDashDot
            Case 4
                ConvertDrawStyle = Microsoft.Office.Core.MsoLineDashStyle.msoLineDashDotDot
            Case Else
                ConvertDrawStyle = Microsoft.Office.Core.MsoLineDashStyle.msoLineSolid
        End Select
    End Function

    ''' <summary>
    ''' Uses a table shifted by two: 2 gives solid, 3 dash and 4 round dot. Every other value, 0 and
    ''' 1 included, gives solid, so the two functions agree only for inputs that fall back to solid.
    ''' </summary>
    Function ConvertDrawStyle1(ByVal Nr As Byte) As Microsoft.Office.Core.MsoLineDashStyle

        '    Geändert von 2 zur Ausgabe auf 3 zum Zeichnen 

        Select Case Nr
            Case 2
                ConvertDrawStyle1 = Microsoft.Office.Core.MsoLineDashStyle.msoLineSolid
            Case 3
                ConvertDrawStyle1 = Microsoft.Office.Core.MsoLineDashStyle.msoLineDash
            Case 4
                ConvertDrawStyle1 = Microsoft.Office.Core.MsoLineDashStyle.msoLineRoundDot
            Case Else
                ConvertDrawStyle1 = Microsoft.Office.Core.MsoLineDashStyle.msoLineSolid
        End Select
    End Function

    ''' <summary>
    ''' Lowercases the text, then rewrites sign pairs in one fixed pass each, and turns every point
    ''' into a comma. For example "X+-1.5" becomes "x-1,5" and "2--x" becomes "2+x". Because "--" is
    ''' handled last, "+--" first becomes "--" through the "+-" rule and then "+".
    ''' </summary>
    Private Function normstr(ByVal d As String) As String
        d = LCase(d)
        ' The InStr checks only skip a Replace that would find nothing, so the result is the same
        ' without them.
        If InStr(d, "++") <> 0 Then
            d = Replace(d, "++", "+")
        End If
        If InStr(d, "+-") <> 0 Then
            d = Replace(d, "+-", "-")
        End If
        If InStr(d, "-+") <> 0 Then
            d = Replace(d, "-+", "-")
        End If
        If InStr(d, "--") <> 0 Then
            d = Replace(d, "--", "+")
        End If
        normstr = Replace(d, ".", ",")
    End Function

    Private Sub TextAusgabe(ByVal Text As String, ByVal X As Single, ByVal Y As Single, ByVal Ausr As Single, ByVal transparent As Boolean)

        Dim LfX, LfY, L, H As Single
        Dim Schriftname As String
        Dim Schriftgrad As Double
        Dim Fett, Kursiv As Boolean

        ' The box takes the font name, bold and italic from lblBreite, so Word text matches the
        ' look of the on-screen label.
        Schriftname = lblBreite.Font.Name
        ' The font height is scaled by 0.75 to get the size given to Word. The preview routine
        ' scales it by 0.65 instead.
        Schriftgrad = lblBreite.Font.Height * 0.75
        Fett = lblBreite.Font.Bold
        Kursiv = lblBreite.Font.Italic
        ' Writing the text into lblBreite makes the label's width the measure of the string, and
        ' 90 percent of that width becomes the box width L.
        lblBreite.Text = Text
        L = lblBreite.Size.Width * 0.9
        H = lblBreite.Font.Height

        ' Ausr chooses which point of the box lands on (X, Y): 1 top-left, 2 top-centre, 6 middle
        ' of the right edge, 9 bottom-right. For example, with L=40, H=12, X=100, Y=50 and Ausr=6,
        ' the box starts at (60, 44). Any other value leaves LfX and LfY at 0, so the box sits at
        ' the page origin.
        Select Case Ausr
            Case 1
                LfX = X
                LfY = Y
            Case 2
                LfX = X - L / 2
                LfY = Y
            Case 6
                LfY = Y - H / 2
                LfX = X - L
            Case 9
                LfY = Y - H
                LfX = X - L
        End Select

        ' The box is added to whichever document is active in WdApp at the time of the call, so
        ' Word must already have a document open.
        Dim TextfeldPlot As Microsoft.Office.Interop.Word.Shape = WdApp.ActiveDocument.Shapes.AddTextbox(
            Microsoft.Office.Core.MsoTextOrientation.msoTextOrientationHorizontal,
            LfX, LfY, L, H)

        ' The border is hidden so only the text, and perhaps the white fill, shows.
        TextfeldPlot.Line.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
        TextfeldPlot.Fill.ForeColor.RGB = RGB(255, 255, 255)
        ' The white fill shows only when transparent is True, so True means a white background
        ' that covers the lines beneath.
        TextfeldPlot.Fill.Visible = transparent
        ' Zero margins keep the text at the box edge, so the offsets from Ausr place the text
        ' itself and not padding around it.
        TextfeldPlot.TextFrame.MarginLeft = 0
        TextfeldPlot.TextFrame.MarginRight = 0
        TextfeldPlot.TextFrame.MarginTop = 0
        TextfeldPlot.TextFrame.MarginBottom = 0
        TextfeldPlot.TextFrame.TextRange.Text = Text
        TextfeldPlot.TextFrame.TextRange.Font.Name = Schriftname
        TextfeldPlot.TextFrame.TextRange.Font.Size = Schriftgrad
        TextfeldPlot.TextFrame.TextRange.Font.Bold = Fett
        TextfeldPlot.TextFrame.TextRange.Font.Italic = Kursiv
        ' The text is still pushed 3 points in from the left edge, even though the margins are
        ' zero.
        TextfeldPlot.TextFrame.TextRange.ParagraphFormat.LeftIndent = 3


    End Sub

    ''' <summary>
    ''' The preview's twin of TextAusgabe: draws Text on the preview bitmap with the same font and
    ''' the same corner choice Ausr; as the box of TextAusgabe, a white background where transparent
    ''' is True.
    ''' </summary>
    Private Sub TextAusgabeVorschau(ByVal Text As String, ByVal X As Single, ByVal Y As Single, ByVal Ausr As Single, ByVal transparent As Boolean)

        ' Size and corner arithmetic match TextAusgabe, so preview and Word output line up for the
        ' same Ausr.
        Dim LfX, LfY, L, H As Single

        lblBreite.Text = Text
        L = lblBreite.Size.Width * 0.9
        H = lblBreite.Font.Height

        Select Case Ausr
            Case 1
                LfX = X
                LfY = Y
            Case 2
                LfX = X - L / 2
                LfY = Y
            Case 6
                LfY = Y - H / 2
                LfX = X - L
            Case 9
                LfY = Y - H
                LfX = X - L
        End Select

        ' The white rectangle is drawn before the string so it covers grid or curve lines under
        ' the label.
        If transparent Then g.FillRectangle(Brushes.White, LfX, LfY, L, H)
        ' The font is rebuilt from lblBreite at 0.65 times its height and drawn in black at the
        ' computed top-left point.
        g.DrawString(Text, New Font(lblBreite.Font.Name, lblBreite.Font.Height * 0.65!, lblBreite.Font.Style), Brushes.Black, LfX, LfY)

    End Sub

    ''' <summary>
    ''' Aufgerufen bei Start nach dem die Komponents geladen worden sind 
    ''' hier wird die Standard Voreinstellung für Linienart und Farbe 
    ''' ausgefüllt
    ''' </summary>
    Private Sub Initialize()

        Dim i As Integer

        ' wflag is cleared before any setting is loaded.
        wflag = False

        '   Funktion Rubrik

        txtFkt1.Text = GetSetting(Reg1, Reg4, "f1", "x^2")
        ' Each GetSetting returns the stored text, or the given default when the key is missing.
        ' Only the first function defaults to "x^2"; the other formula fields start empty.
        txtFkt2.Text = GetSetting(Reg1, Reg4, "f2", "")
        txtFkt3.Text = GetSetting(Reg1, Reg4, "f3", "")
        txtFkt4.Text = GetSetting(Reg1, Reg4, "f4", "")
        txtFkt5.Text = GetSetting(Reg1, Reg4, "f5", "")
        txtpfkt1.Text = GetSetting(Reg1, Reg4, "pf1", "")
        txtpfkt2.Text = GetSetting(Reg1, Reg4, "pf2", "")
        txtan.Text = GetSetting(Reg1, Reg4, "an", "")
        txtSenkr1.Text = GetSetting(Reg1, Reg4, "a1", "")
        txtSenkr2.Text = GetSetting(Reg1, Reg4, "a2", "")
        ' The constants default to "1,0" with a comma decimal, the same notation normstr produces.
        txtKonstA.Text = GetSetting(Reg1, Reg4, "a", "1,0")
        txtKonstB.Text = GetSetting(Reg1, Reg4, "b", "1,0")
        txtKonstC.Text = GetSetting(Reg1, Reg4, "c", "1,0")
        txtKonstD.Text = GetSetting(Reg1, Reg4, "d", "1,0")

        txtt1.Text = GetSetting(Reg1, Reg4, "t1", "1")
        txtt2.Text = GetSetting(Reg1, Reg4, "t2", "1")
        txtdt.Text = GetSetting(Reg1, Reg4, "dt", "1")
        txtParameterListe.Text = GetSetting(Reg1, Reg4, "tListe", "1")
        txtn1.Text = GetSetting(Reg1, Reg4, "n1", "1")
        txtn2.Text = GetSetting(Reg1, Reg4, "n2", "1")
        txtdn.Text = GetSetting(Reg1, Reg4, "dn", "1")
        txtp1.Text = GetSetting(Reg1, Reg4, "p1", "-pi")
        txtp2.Text = GetSetting(Reg1, Reg4, "p2", "pi")
        txtdp.Text = GetSetting(Reg1, Reg4, "dp", "0.1")

        txtnvon.Text = GetSetting(Reg1, Reg4, "nvon", "1")
        txtnbis.Text = GetSetting(Reg1, Reg4, "nbis", "10")
        ' CInt, CDec, CSng and CByte throw if the stored text cannot be converted, so a damaged
        ' registry value stops Initialize here.
        nPunktFarbe = CInt(GetSetting(Reg1, Reg4, "nFarbe", "255"))
        nPunktBreite = CDec(GetSetting(Reg1, Reg4, "nBreite", "1"))
        nPunktGroesse = CInt(GetSetting(Reg1, Reg4, "nGröße", "1"))
        nPunktArt = CByte(GetSetting(Reg1, Reg4, "nArt", "4"))

        ' Border colours use section Reg6, the same section as the fill colours and probability
        ' inputs.
        wRandfarbe = CInt(GetSetting(Reg1, Reg6, "Randfarbe", CStr(0)))
        wRandfarbe2 = CInt(GetSetting(Reg1, Reg6, "Randfarbe2", CStr(0)))

        wfuellfarbe1 = CInt(GetSetting(Reg1, Reg6, "Füllfarbe1", CStr(12583104)))
        wfuellfarbe2 = CInt(GetSetting(Reg1, Reg6, "Füllfarbe2", CStr(49152)))
        wfuellfarbe3 = CInt(GetSetting(Reg1, Reg6, "Füllfarbe3", CStr(8421504)))
        wfuellfarbe4 = CInt(GetSetting(Reg1, Reg6, "Füllfarbe4", CStr(33023)))
        wfuellfarbe5 = CInt(GetSetting(Reg1, Reg6, "Füllfarbe5", CStr(255)))
        wfuellfarbe6 = CInt(GetSetting(Reg1, Reg6, "Füllfarbe6", CStr(16711680)))

        ' Each colour button's BackColor shows the integer colour just loaded, converted through
        ' FarbConverter.Farbe.
        cmdfuellfarbe1.BackColor = FarbConverter.Farbe(wfuellfarbe1)      ' Farbfeld davor
        cmdfuellfarbe2.BackColor = FarbConverter.Farbe(wfuellfarbe2)      ' Farbfeld davor
        cmdfuellfarbe3.BackColor = FarbConverter.Farbe(wfuellfarbe3)      ' Farbfeld davor
        cmdfuellfarbe4.BackColor = FarbConverter.Farbe(wfuellfarbe4)      ' Farbfeld davor
        cmdfuellfarbe5.BackColor = FarbConverter.Farbe(wfuellfarbe5)      ' Farbfeld davor
        cmdfuellfarbe6.BackColor = FarbConverter.Farbe(wfuellfarbe6)      ' Farbfeld davor


        wLinienart = CInt(GetSetting(Reg1, Reg6, "Linienart", "0"))
        wLinienart2 = CInt(GetSetting(Reg1, Reg6, "Linienart2", "0"))
        wLinienbreite = CSng(GetSetting(Reg1, Reg6, "LinienBreite", "1"))
        wLinienbreite2 = CSng(GetSetting(Reg1, Reg6, "LinienBreite2", "1"))
        wTransparenz = CSng(GetSetting(Reg1, Reg6, "Transparenz", "80"))
        wTransparenz2 = CSng(GetSetting(Reg1, Reg6, "Transparenz2", "80"))

        ' The spinner values are set from the stored transparency. A stored number outside a
        ' spinner's Minimum and Maximum makes the assignment throw.
        spnwTransparenz.Value = CDec(wTransparenz)
        spnwTransparenz2.Value = CDec(wTransparenz2)

        ' These probability, sample and alpha inputs are kept as raw text, so fractions such as
        ' "1/6" pass through unparsed.
        txtptreffer.Text = GetSetting(Reg1, Reg6, "P", "0,5")
        txtptreffer2.Text = GetSetting(Reg1, Reg6, "P2", "1/6")
        txtnStichprobe.Text = GetSetting(Reg1, Reg6, "n", "20")
        txtnStichprobe2.Text = GetSetting(Reg1, Reg6, "n2", "300")
        txtwalpha.Text = GetSetting(Reg1, Reg6, "alpha", "0,05")
        txtwalpha2.Text = GetSetting(Reg1, Reg6, "alpha2", "0,05")

        'xWert und yWert rubrik und Funktionsrubrik
        PunktFarbe = CInt(GetSetting(Reg1, Reg3, "PUFarbe", "255"))
        ' These are the point defaults for section Reg3, separate from the n-point values read
        ' from Reg4 above.
        PunktBreite = CInt(GetSetting(Reg1, Reg3, "PUBreite", "1"))
        PunktGroesse = CInt(GetSetting(Reg1, Reg3, "PUGröße", "1"))
        PunktArt = CByte(GetSetting(Reg1, Reg3, "PUArt", "1"))


        ' The six lists are cleared first so a repeated call does not append duplicates.
        ' Afterwards index i in every list describes the same point.
        xWertetabelle.Items.Clear()
        yWertetabelle.Items.Clear()
        ListPunktfarbe.Items.Clear()
        ListPunktBreite.Items.Clear()
        ListPunktGroesse.Items.Clear()
        ListPunktArt.Items.Clear()

        Dim m As Integer

        ' "Anzahl" holds the number of stored points. When it is zero or missing, the lists stay
        ' empty.
        m = CInt(GetSetting(Reg1, Reg3, "Anzahl", "0"))

        If m > 0 Then
            For i = 0 To m - 1
                ' Str(i) puts a leading space before a non-negative number, so Trim is needed: for
                ' i=3 the keys are "x3", "y3", "Farbe3" and so on.
                xWertetabelle.Items.Add(GetSetting(Reg1, Reg3, "x" & Trim(Str(i)), "1.0"))
                yWertetabelle.Items.Add(GetSetting(Reg1, Reg3, "y" & Trim(Str(i)), "1.0"))
                ListPunktfarbe.Items.Add(GetSetting(Reg1, Reg3, "Farbe" & Trim(Str(i)), "0"))
                ListPunktArt.Items.Add(GetSetting(Reg1, Reg3, "Art" & Trim(Str(i)), "1"))
                ListPunktBreite.Items.Add(GetSetting(Reg1, Reg3, "Breite" & Trim(Str(i)), "1"))
                ListPunktGroesse.Items.Add(GetSetting(Reg1, Reg3, "Größe" & Trim(Str(i)), "1"))
            Next i
        End If


        'Achsen und Beschriftung rubrik
        Pfeilart = CByte(GetSetting(Reg1, Reg2, "Pfeilart", CStr(3)))

        ' The same key is read again further down with a different default, and that later read
        ' sets the final state.
        chktransparent.Checked = CBool(GetSetting(Reg1, Reg2, "Beschriftung", CStr(False)))
        chkAchsen.Checked = CBool(GetSetting(Reg1, Reg2, "keineAchsen", "False"))
        Chkx1.Checked = CBool(GetSetting(Reg1, Reg2, "x1", "true"))
        Chkx2.Checked = CBool(GetSetting(Reg1, Reg2, "x2", "false"))
        Chkx5.Checked = CBool(GetSetting(Reg1, Reg2, "x5", "false"))
        Chkxall.Checked = CBool(GetSetting(Reg1, Reg2, "xAlle", "true"))

        Chky1.Checked = CBool(GetSetting(Reg1, Reg2, "y1", "true"))
        Chky2.Checked = CBool(GetSetting(Reg1, Reg2, "y2", "false"))
        Chky5.Checked = CBool(GetSetting(Reg1, Reg2, "y5", "false"))
        Chkyall.Checked = CBool(GetSetting(Reg1, Reg2, "yAlle", "true"))

        Chksx1.Checked = CBool(GetSetting(Reg1, Reg2, "sx1", "true"))
        Chksx2.Checked = CBool(GetSetting(Reg1, Reg2, "sx2", "false"))
        Chksx5.Checked = CBool(GetSetting(Reg1, Reg2, "sx5", "false"))
        Chksxall.Checked = CBool(GetSetting(Reg1, Reg2, "sxAlle", "True"))

        chksy1.Checked = CBool(GetSetting(Reg1, Reg2, "sy1", "true"))
        Chksy2.Checked = CBool(GetSetting(Reg1, Reg2, "sy2", "false"))
        Chksy5.Checked = CBool(GetSetting(Reg1, Reg2, "sy5", "false"))
        Chksyall.Checked = CBool(GetSetting(Reg1, Reg2, "syAlle", "True"))

        chkxA.Checked = CBool(GetSetting(Reg1, Reg2, "xA", "True"))
        chkyA.Checked = CBool(GetSetting(Reg1, Reg2, "yA", "True"))

        Achsenlinienbreite.Value = CDec(GetSetting(Reg1, Reg2, "AchsenLinienbreite", CStr(1.5)))

        ' i is reused here as scratch space for a colour number, since the point loop no longer
        ' needs it.
        i = CInt(GetSetting(Reg1, Reg2, "Achsenfarbe", CStr(0)))
        ' Grafik Verändert !
        cmdAchsenfarbe.BackColor = FarbConverter.Farbe(i)

        Gitterlinienbreite.Value = CDec(GetSetting(Reg1, Reg2, "KaestchenLinienbreite", CStr(1)))    'Gestört
        MarkierungstrichLaenge.Value = CDec(GetSetting(Reg1, Reg2, "MarkierungslinienLaenge", CStr(2)))

        ' i now holds the grid colour, read with its own default.
        i = CInt(GetSetting(Reg1, Reg2, "Kaestchenfarbe", CStr(13160660)))

        cmdKaestchenfarbe.BackColor = FarbConverter.Farbe(i)

        ' KaestchenStil goes through CByte, so stored values must lie between 0 and 255.
        KaestchenStil = CByte(GetSetting(Reg1, Reg2, "KaestchenStil", CStr(2))) 'Gestört

        txtxBeschriftung.Text = GetSetting(Reg1, Reg2, "xBeschr", "x")
        txtyBeschriftung.Text = GetSetting(Reg1, Reg2, "yBeschr", "y")
        Schriftart = GetSetting(Reg1, Reg2, "Schriftname", "Arial")
        Schriftgroesse = CSng(GetSetting(Reg1, Reg2, "Schriftgröße", "10"))
        Schriftstil = CInt(GetSetting(Reg1, Reg2, "Schriftstil", CStr(0)))

        ' Schriftstil is stored as an integer and given as the FontStyle of the font button.
        cmdFont.Font = New Drawing.Font(Schriftart, Schriftgroesse, Schriftstil)

        ' The button shows the font's name, drawn in that font.
        cmdFont.Text = cmdFont.Font.Name

        txtxEinheit.Text = GetSetting(Reg1, Reg2, "xEinheit", "1")
        txtyEinheit.Text = GetSetting(Reg1, Reg2, "yEinheit", "1")

        chkautoscale.Checked = CBool(GetSetting(Reg1, Reg2, "autoscale", "true"))
        chkskalierbar.Checked = CBool(GetSetting(Reg1, Reg2, "skalierbareGrafik", "true"))
        ' This reads the same "Beschriftung" key as earlier, so this value is what the box ends
        ' with; with no stored key it ends checked.
        chktransparent.Checked = CBool(GetSetting(Reg1, Reg2, "Beschriftung", "true"))

        ' The axis range is kept as text with comma decimals and defaults to -6 to 6 on both axes.
        txtxMin.Text = GetSetting(Reg1, Reg2, "xmin", "-6,00")
        txtxMax.Text = GetSetting(Reg1, Reg2, "xmax", "6,00")
        txtyMin.Text = GetSetting(Reg1, Reg2, "ymin", "-6,00")
        txtyMax.Text = GetSetting(Reg1, Reg2, "ymax", "6,00")

        'sonstiges

        dx = CSng(GetSetting(Reg1, "Sonstige", "dx", "0,10"))

        ' The step spinner mirrors dx; a value outside its range makes the assignment throw.
        UpDowndx.Value = CDec(dx)

        Pfad = GetSetting(Reg1, Reg5, "Pfad", "c:\")
        ' The key name is Reg5 itself, the same string as the section name.
        LetzterDateiname = GetSetting(Reg1, Reg5, Reg5, "Beispiel.txt")

        ' Linien einstellungen
        For i = 0 To 14
            ' Fifteen line colours, indices 0 to 14, each defaulting to 0.
            Farbeinstellungen(i) = CInt(GetSetting(Reg1, "Linie", "Farbe" & Trim(Str(i)), CStr(0)))
        Next i

        For i = 0 To 7
            ' Styles 0 to 7 default to 4.
            Linieneinstellungen(i) = CByte(GetSetting(Reg1, "Linie", "Stil" & Trim(Str(i)), CStr(4)))
        Next i

        For i = 7 To 14
            ' This loop starts at 7 again, so index 7 is read twice. The second read wins and
            ' defaults to 0 when the key is missing.
            Linieneinstellungen(i) = CByte(GetSetting(Reg1, "Linie", "Stil" & Trim(Str(i)), CStr(0)))
        Next i

        ' Runs only after every field and control above is filled, so it works on the loaded
        ' settings.
        aktualisieren()


    End Sub

End Class
