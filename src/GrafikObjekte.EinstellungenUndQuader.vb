' Loads and saves the drawing defaults (point style, polygon style, a second edge style, font and
' grouping) in the Visual Basic application-settings store under Reg1, using sections Reg3, Reg4
' and Reg2. It also fills the form's eleven parallel list boxes with a cuboid, a single point or a
' line segment. Each builder clears all eleven lists and adds points as "Name(x|y|z)" strings,
' with each coordinate padded to five characters. It adds polygons as strings of point letters,
' puts the matching style values at the same index, and then calls zeichnen. The builders copy the
' style fields into the lists, so Initialize has to run before them.
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Tools

Partial Public Class GrafikObjekte
    Inherits UserControl
#Region " Code, das vom Komponenten-Designer generiert wurde "

#End Region

#Region " Initialisierungen "
    ''' <summary>
    ''' Each GetSetting falls back to the given default when the key is missing, and the result is
    ''' converted with CInt, CByte, CSng or CBool. A stored value that does not convert therefore
    ''' raises an error here rather than falling back to the default.
    ''' </summary>
    Private Sub Initialize()
        PunktFarbe = CInt(GetSetting(Reg1, Reg3, "PUFarbe", CStr(0)))
        PunktBreite = CInt(GetSetting(Reg1, Reg3, "PUBreite", "1"))
        PunktGroesse = CInt(GetSetting(Reg1, Reg3, "PUGroesse", "1"))
        PunktArt = CByte(GetSetting(Reg1, Reg3, "PUArt", "0"))


        Randfarbe = CInt(GetSetting(Reg1, Reg4, "PORandfarbe", "0"))
        Fuellfarbe = CInt(GetSetting(Reg1, Reg4, "POFüllfarbe", "0"))
        Linienart = CByte(GetSetting(Reg1, Reg4, "POLinienart", "0"))
        Linienbreite = CSng(GetSetting(Reg1, Reg4, "POLinienbreite", "1"))
        ' A transparency of 70 applies until a value is saved. The second edge style (Randfarbe2,
        ' Linienart2, Linienbreite2) defaults to line type 1 where the main style defaults to 0.
        Transparenz = CByte(GetSetting(Reg1, Reg4, "POTransparenz", "70"))
        Randfarbe2 = CInt(GetSetting(Reg1, Reg4, "PORandfarbe2", "0"))
        Linienart2 = CByte(GetSetting(Reg1, Reg4, "POLinienart2", "1"))
        Linienbreite2 = CSng(GetSetting(Reg1, Reg4, "POLinienbreite2", "1"))

        ' Registry_Schreiben stores the grouping flag with CStr of a Boolean, which gives "True"
        ' or "False", and CBool reads that text back here.
        chkGruppierung.Checked = CBool(GetSetting(Reg1, Reg2, "Gruppierung", "True"))
        Schriftart = GetSetting(Reg1, Reg2, "Schriftname", "Arial")
        Schriftgroesse = CSng(GetSetting(Reg1, Reg2, "Schriftgröße", "10"))
        ' The style is stored as a number, so it goes through CInt before the cast to FontStyle.
        Schriftstil = CType(CInt(GetSetting(Reg1, Reg2, "Schriftstil", CStr(0))), FontStyle)
        ' The button shows the chosen font in that font, and Registry_Schreiben takes the name,
        ' size and style from this Font.
        cmdFont.Font = New Font(Schriftart, Schriftgroesse, Schriftstil)
        cmdFont.Text = cmdFont.Font.Name
        ' flag2d starts out False. Strecke_zeichnen raises it only for the length of its own
        ' zeichnen call.
        flag2d = False
    End Sub
#End Region

#Region " Registry_schreiben "
    ''' <summary>
    ''' Writes every field that Initialize reads, under the same section and key names, so the next
    ''' Initialize gets back these values. The Single widths and the font size go through CStr and
    ''' come back through CSng, so both directions use the same culture's number format.
    ''' </summary>
    Private Sub Registry_Schreiben()
        SaveSetting(Reg1, Reg3, "PUBreite", CStr(PunktBreite))
        SaveSetting(Reg1, Reg3, "PUGroesse", CStr(PunktGroesse))
        SaveSetting(Reg1, Reg3, "PUFarbe", CStr(PunktFarbe))
        SaveSetting(Reg1, Reg3, "PUArt", CStr(PunktArt))

        SaveSetting(Reg1, Reg4, "POLinienbreite", CStr(Linienbreite))
        SaveSetting(Reg1, Reg4, "POLinienart", CStr(Linienart))
        SaveSetting(Reg1, Reg4, "PORandfarbe", CStr(Randfarbe))
        SaveSetting(Reg1, Reg4, "POFüllfarbe", CStr(Fuellfarbe))
        SaveSetting(Reg1, Reg4, "POTransparenz", CStr(Transparenz))
        SaveSetting(Reg1, Reg4, "POLinienbreite2", CStr(Linienbreite2))
        SaveSetting(Reg1, Reg4, "POLinienart2", CStr(Linienart2))
        SaveSetting(Reg1, Reg4, "PORandfarbe2", CStr(Randfarbe2))

        SaveSetting(Reg1, Reg2, "Gruppierung", CStr(chkGruppierung.Checked))
        ' Name, size and style are refreshed from the button first.
        Schriftart = cmdFont.Font.Name
        Schriftgroesse = cmdFont.Font.Size
        Schriftstil = cmdFont.Font.Style
        SaveSetting(Reg1, Reg2, "Schriftname", Schriftart)
        SaveSetting(Reg1, Reg2, "Schriftgröße", CStr(Schriftgroesse))
        SaveSetting(Reg1, Reg2, "Schriftstil", CStr(Schriftstil))
    End Sub
#End Region

#Region "Figur_zeichnen"
    ''' <summary>
    ''' Builds a cuboid from txta (laenge, along the second coordinate), txtb (breite, along the
    ''' first) and txtc (hoehe, along the third). D is the origin. For breite 4, laenge 6 and hoehe
    ''' 3, the points are A(4|0|0), B(4|6|0), C(0|6|0), D(0|0|0), and E to H are the same four
    ''' points at height 3.
    ''' </summary>
    Private Sub Quader_zeichnen()
        Dim xKor, yKor, zKor, z As String
        Dim laenge, breite, hoehe As Single

        Punktliste.Items.Clear() : ListPunktfarbe.Items.Clear() : ListPunktBreite.Items.Clear()
        ListPunktArt.Items.Clear() : ListPunktGroesse.Items.Clear()
        Polygonliste.Items.Clear() : ListFuellFarbe.Items.Clear() : ListRandFarbe.Items.Clear()
        ListLinienBreite.Items.Clear() : ListLinienArt.Items.Clear() : ListTransparenz.Items.Clear()

        ' CDbl runs on the text after KommaPunkt, so text that still does not parse as a number
        ' raises an error before any point is added.
        laenge = CSng(CDbl(KommaPunkt(txta.Text))) : breite = CSng(CDbl(KommaPunkt(txtb.Text))) : hoehe = CSng(CDbl(KommaPunkt(txtc.Text)))

        ' x is not declared in this method, so every coordinate step overwrites a field that lives
        ' outside it. Str always writes a period as decimal separator, and its output goes through
        ' KommaPunkt again before conversion.
        z = Str(breite) : x = CSng(CDbl(KommaPunkt(z)))
        ' Format gives one decimal place, and PadLeft(5) right-aligns it. For example, 4 becomes
        ' three characters with two leading spaces. Values of 1000 or more come out longer than
        ' five characters, because PadLeft never truncates.
        z = Format(x, "0.0") : xKor = z.PadLeft(5, " "c) : yKor = "  0,0" : zKor = "  0,0"

        'A ------------------------------------------------------
        PunktStr = "A(" & xKor & "|" & yKor & "|" & zKor & ")"
        ' Each point adds one entry to each of the five point lists, so index i in every point
        ' list describes the i-th point in Punktliste.
        Punktliste.Items.Add(PunktStr) : ListPunktfarbe.Items.Add(PunktFarbe) : ListPunktArt.Items.Add(PunktArt)
        ListPunktBreite.Items.Add(PunktBreite) : ListPunktGroesse.Items.Add(PunktGroesse)

        'B ------------------------------------------------------
        z = Str(laenge) : x = CSng(CDbl(KommaPunkt(z)))
        ' B keeps xKor from A and gets laenge as its second coordinate.
        z = Format(x, "0.0") : yKor = z.PadLeft(5, " "c)
        PunktStr = "B(" & xKor & "|" & yKor & "|" & zKor & ")"
        Punktliste.Items.Add(PunktStr) : ListPunktfarbe.Items.Add(PunktFarbe) : ListPunktArt.Items.Add(PunktArt)
        ListPunktBreite.Items.Add(PunktBreite) : ListPunktGroesse.Items.Add(PunktGroesse)

        'C ------------------------------------------------------
        xKor = "  0,0"
        PunktStr = "C(" & xKor & "|" & yKor & "|" & zKor & ")"
        Punktliste.Items.Add(PunktStr) : ListPunktfarbe.Items.Add(PunktFarbe) : ListPunktArt.Items.Add(PunktArt)
        ListPunktBreite.Items.Add(PunktBreite) : ListPunktGroesse.Items.Add(PunktGroesse)

        'D ------------------------------------------------------
        yKor = "  0,0"
        PunktStr = "D(" & xKor & "|" & yKor & "|" & zKor & ")"
        Punktliste.Items.Add(PunktStr) : ListPunktfarbe.Items.Add(PunktFarbe) : ListPunktArt.Items.Add(PunktArt)
        ListPunktBreite.Items.Add(PunktBreite) : ListPunktGroesse.Items.Add(PunktGroesse)

        'E ------------------------------------------------------
        z = Str(breite) : x = CSng(CDbl(KommaPunkt(z)))
        ' E to H repeat A to D with the third slot set to hoehe. xKor must be rebuilt from breite
        ' here because C and D left it at 0.
        z = Format(x, "0.0") : xKor = z.PadLeft(5, " "c) : yKor = "  0,0"
        ' Only now does the third coordinate change from the zero used for A to D.
        z = Str(hoehe) : x = CSng(CDbl(KommaPunkt(z)))
        z = Format(x, "0.0") : zKor = z.PadLeft(5, " "c)
        PunktStr = "E(" & xKor & "|" & yKor & "|" & zKor & ")"
        Punktliste.Items.Add(PunktStr) : ListPunktfarbe.Items.Add(PunktFarbe) : ListPunktArt.Items.Add(PunktArt)
        ListPunktBreite.Items.Add(PunktBreite) : ListPunktGroesse.Items.Add(PunktGroesse)

        'F ------------------------------------------------------
        z = Str(laenge) : x = CSng(CDbl(KommaPunkt(z)))
        z = Format(x, "0.0") : yKor = z.PadLeft(5, " "c)
        PunktStr = "F(" & xKor & "|" & yKor & "|" & zKor & ")"
        Punktliste.Items.Add(PunktStr) : ListPunktfarbe.Items.Add(PunktFarbe) : ListPunktArt.Items.Add(PunktArt)
        ListPunktBreite.Items.Add(PunktBreite) : ListPunktGroesse.Items.Add(PunktGroesse)

        'G ------------------------------------------------------
        xKor = "  0,0"
        PunktStr = "G(" & xKor & "|" & yKor & "|" & zKor & ")"
        Punktliste.Items.Add(PunktStr) : ListPunktfarbe.Items.Add(PunktFarbe) : ListPunktArt.Items.Add(PunktArt)
        ListPunktBreite.Items.Add(PunktBreite) : ListPunktGroesse.Items.Add(PunktGroesse)

        'H ------------------------------------------------------
        yKor = "  0,0"
        PunktStr = "H(" & xKor & "|" & yKor & "|" & zKor & ")"
        Punktliste.Items.Add(PunktStr) : ListPunktfarbe.Items.Add(PunktFarbe) : ListPunktArt.Items.Add(PunktArt)
        ListPunktBreite.Items.Add(PunktBreite) : ListPunktGroesse.Items.Add(PunktGroesse)

        ' The first six entries are the faces, named by four corner letters in drawing order, and
        ' they use the main border style. Each entry adds one value to all six polygon lists, so
        ' their indexes stay aligned.
        Polygonliste.Items.Add("DCGH") : ListFuellFarbe.Items.Add(Fuellfarbe) : ListRandFarbe.Items.Add(Randfarbe)
        ListLinienBreite.Items.Add(Linienbreite) : ListLinienArt.Items.Add(Linienart) : ListTransparenz.Items.Add(Transparenz)
        Polygonliste.Items.Add("ADHE") : ListFuellFarbe.Items.Add(Fuellfarbe) : ListRandFarbe.Items.Add(Randfarbe)
        ListLinienBreite.Items.Add(Linienbreite) : ListLinienArt.Items.Add(Linienart) : ListTransparenz.Items.Add(Transparenz)
        Polygonliste.Items.Add("ABCD") : ListFuellFarbe.Items.Add(Fuellfarbe) : ListRandFarbe.Items.Add(Randfarbe)
        ListLinienBreite.Items.Add(Linienbreite) : ListLinienArt.Items.Add(Linienart) : ListTransparenz.Items.Add(Transparenz)
        Polygonliste.Items.Add("BCGF") : ListFuellFarbe.Items.Add(Fuellfarbe) : ListRandFarbe.Items.Add(Randfarbe)
        ListLinienBreite.Items.Add(Linienbreite) : ListLinienArt.Items.Add(Linienart) : ListTransparenz.Items.Add(Transparenz)
        Polygonliste.Items.Add("ABFE") : ListFuellFarbe.Items.Add(Fuellfarbe) : ListRandFarbe.Items.Add(Randfarbe)
        ListLinienBreite.Items.Add(Linienbreite) : ListLinienArt.Items.Add(Linienart) : ListTransparenz.Items.Add(Transparenz)
        Polygonliste.Items.Add("EFGH") : ListFuellFarbe.Items.Add(Fuellfarbe) : ListRandFarbe.Items.Add(Randfarbe)
        ListLinienBreite.Items.Add(Linienbreite) : ListLinienArt.Items.Add(Linienart) : ListTransparenz.Items.Add(Transparenz)
        ' From here on, entries name a single edge by its two end points, all in the main style
        ' until AD.
        Polygonliste.Items.Add("AB") : ListFuellFarbe.Items.Add(Fuellfarbe) : ListRandFarbe.Items.Add(Randfarbe)
        ListLinienBreite.Items.Add(Linienbreite) : ListLinienArt.Items.Add(Linienart) : ListTransparenz.Items.Add(Transparenz)
        Polygonliste.Items.Add("BF") : ListFuellFarbe.Items.Add(Fuellfarbe) : ListRandFarbe.Items.Add(Randfarbe)
        ListLinienBreite.Items.Add(Linienbreite) : ListLinienArt.Items.Add(Linienart) : ListTransparenz.Items.Add(Transparenz)
        Polygonliste.Items.Add("FE") : ListFuellFarbe.Items.Add(Fuellfarbe) : ListRandFarbe.Items.Add(Randfarbe)
        ListLinienBreite.Items.Add(Linienbreite) : ListLinienArt.Items.Add(Linienart) : ListTransparenz.Items.Add(Transparenz)
        Polygonliste.Items.Add("EA") : ListFuellFarbe.Items.Add(Fuellfarbe) : ListRandFarbe.Items.Add(Randfarbe)
        ListLinienBreite.Items.Add(Linienbreite) : ListLinienArt.Items.Add(Linienart) : ListTransparenz.Items.Add(Transparenz)
        Polygonliste.Items.Add("CG") : ListFuellFarbe.Items.Add(Fuellfarbe) : ListRandFarbe.Items.Add(Randfarbe)
        ListLinienBreite.Items.Add(Linienbreite) : ListLinienArt.Items.Add(Linienart) : ListTransparenz.Items.Add(Transparenz)
        Polygonliste.Items.Add("GH") : ListFuellFarbe.Items.Add(Fuellfarbe) : ListRandFarbe.Items.Add(Randfarbe)
        ListLinienBreite.Items.Add(Linienbreite) : ListLinienArt.Items.Add(Linienart) : ListTransparenz.Items.Add(Transparenz)
        Polygonliste.Items.Add("EH") : ListFuellFarbe.Items.Add(Fuellfarbe) : ListRandFarbe.Items.Add(Randfarbe)
        ListLinienBreite.Items.Add(Linienbreite) : ListLinienArt.Items.Add(Linienart) : ListTransparenz.Items.Add(Transparenz)
        Polygonliste.Items.Add("BF") : ListFuellFarbe.Items.Add(Fuellfarbe) : ListRandFarbe.Items.Add(Randfarbe)
        ListLinienBreite.Items.Add(Linienbreite) : ListLinienArt.Items.Add(Linienart) : ListTransparenz.Items.Add(Transparenz)
        Polygonliste.Items.Add("CG") : ListFuellFarbe.Items.Add(Fuellfarbe) : ListRandFarbe.Items.Add(Randfarbe)
        ListLinienBreite.Items.Add(Linienbreite) : ListLinienArt.Items.Add(Linienart) : ListTransparenz.Items.Add(Transparenz)
        Polygonliste.Items.Add("BC") : ListFuellFarbe.Items.Add(Fuellfarbe) : ListRandFarbe.Items.Add(Randfarbe)
        ListLinienBreite.Items.Add(Linienbreite) : ListLinienArt.Items.Add(Linienart) : ListTransparenz.Items.Add(Transparenz)
        Polygonliste.Items.Add("FG") : ListFuellFarbe.Items.Add(Fuellfarbe) : ListRandFarbe.Items.Add(Randfarbe)
        ListLinienBreite.Items.Add(Linienbreite) : ListLinienArt.Items.Add(Linienart) : ListTransparenz.Items.Add(Transparenz)
        ' AD, DC and DH, the three edges meeting at the origin D, take the second border color,
        ' width and line type. Fill color and transparency stay the same as on the other entries.
        Polygonliste.Items.Add("AD") : ListFuellFarbe.Items.Add(Fuellfarbe) : ListRandFarbe.Items.Add(Randfarbe2)
        ListLinienBreite.Items.Add(Linienbreite2) : ListLinienArt.Items.Add(Linienart2) : ListTransparenz.Items.Add(Transparenz)
        Polygonliste.Items.Add("DC") : ListFuellFarbe.Items.Add(Fuellfarbe) : ListRandFarbe.Items.Add(Randfarbe2)
        ListLinienBreite.Items.Add(Linienbreite2) : ListLinienArt.Items.Add(Linienart2) : ListTransparenz.Items.Add(Transparenz)
        Polygonliste.Items.Add("DH") : ListFuellFarbe.Items.Add(Fuellfarbe) : ListRandFarbe.Items.Add(Randfarbe2)
        ListLinienBreite.Items.Add(Linienbreite2) : ListLinienArt.Items.Add(Linienart2) : ListTransparenz.Items.Add(Transparenz)
        ' The first argument is minus half of breite and the fourth is hoehe. For breite 4 and
        ' hoehe 3, the call is zeichnen(-2, 0, 0, 3, 0, 0).
        zeichnen(-breite / 2, 0, 0, hoehe, 0, 0)
    End Sub

    ''' <summary>
    ''' Draws a single point A at the origin. The art argument replaces the saved PunktArt for this
    ''' point only, while color, width and size come from the saved fields. The polygon lists are
    ''' cleared and left empty.
    ''' </summary>
    Private Sub Punkt_zeichnen(ByVal art As Byte)
        Dim xKor As String, yKor As String, zKor As String

        Punktliste.Items.Clear() : ListPunktfarbe.Items.Clear() : ListPunktBreite.Items.Clear()
        ListPunktArt.Items.Clear() : ListPunktGroesse.Items.Clear()
        Polygonliste.Items.Clear() : ListFuellFarbe.Items.Clear() : ListRandFarbe.Items.Clear()
        ListLinienBreite.Items.Clear() : ListLinienArt.Items.Clear() : ListTransparenz.Items.Clear()

        xKor = "  0,0" : yKor = "  0,0" : zKor = "  0,0"
        PunktStr = "A(" & xKor & "|" & yKor & "|" & zKor & ")"
        Punktliste.Items.Add(PunktStr) : ListPunktfarbe.Items.Add(PunktFarbe) : ListPunktArt.Items.Add(art)
        ListPunktBreite.Items.Add(PunktBreite) : ListPunktGroesse.Items.Add(PunktGroesse)
        zeichnen(0, 0, 0, 0, 0, 0) 'Punkt zeichnen
    End Sub

    ''' <summary>
    ''' Builds a segment from A at the origin to B in the plane of the second and third coordinates.
    ''' The length is laenge times faktor, and winkel is measured in degrees. For laenge 5, faktor 2
    ''' and winkel 90, B's second coordinate is 10·cos 90°, a tiny nonzero number that formats as
    ''' 0.0, and its third coordinate is 10.0.
    ''' </summary>
    Private Sub Strecke_zeichnen()
        Dim xKor, yKor, zKor, z As String
        Dim laenge, winkel, faktor As Single

        Punktliste.Items.Clear() : ListPunktfarbe.Items.Clear() : ListPunktBreite.Items.Clear()
        ListPunktArt.Items.Clear() : ListPunktGroesse.Items.Clear()
        Polygonliste.Items.Clear() : ListFuellFarbe.Items.Clear() : ListRandFarbe.Items.Clear()
        ListLinienBreite.Items.Clear() : ListLinienArt.Items.Clear() : ListTransparenz.Items.Clear()

        laenge = CSng(CDbl(KommaPunkt(txtLaenge.Text))) : winkel = CSng(CDbl(KommaPunkt(txtWinkel.Text))) : faktor = CSng(CDbl(KommaPunkt(txtStreckfaktor.Text)))

        xKor = "  0,0" : yKor = "  0,0" : zKor = "  0,0"
        PunktStr = "A(" & xKor & "|" & yKor & "|" & zKor & ")"
        Punktliste.Items.Add(PunktStr) : ListPunktfarbe.Items.Add(PunktFarbe) : ListPunktArt.Items.Add(PunktArt)
        ListPunktBreite.Items.Add(PunktBreite) : ListPunktGroesse.Items.Add(PunktGroesse)

        ' xKor stays at zero for B, so B's first coordinate is always 0.
        z = Str(laenge * faktor * Math.Cos(winkel * Math.PI / 180)) : x = CSng(CDbl(KommaPunkt(z)))
        z = Format(x, "0.0") : yKor = z.PadLeft(5, " "c)
        z = Str(laenge * faktor * Math.Sin(winkel * Math.PI / 180)) : x = CSng(CDbl(KommaPunkt(z)))
        z = Format(x, "0.0") : zKor = z.PadLeft(5, " "c)
        PunktStr = "B(" & xKor & "|" & yKor & "|" & zKor & ")"
        Punktliste.Items.Add(PunktStr) : ListPunktfarbe.Items.Add(PunktFarbe) : ListPunktArt.Items.Add(PunktArt)
        ListPunktBreite.Items.Add(PunktBreite) : ListPunktGroesse.Items.Add(PunktGroesse)

        ' The single entry AB uses the main border style. Fill color and transparency are still
        ' added so that all six polygon lists keep the same length.
        Polygonliste.Items.Add("AB") : ListFuellFarbe.Items.Add(Fuellfarbe) : ListRandFarbe.Items.Add(Randfarbe)
        ListLinienBreite.Items.Add(Linienbreite) : ListLinienArt.Items.Add(Linienart) : ListTransparenz.Items.Add(Transparenz)

        ' flag2d is True only while this zeichnen call runs, then goes back to False. Any other
        ' builder that calls zeichnen afterwards therefore sees False.
        flag2d = True
        zeichnen(0, 0, 0, 0, 0, 0) 'punkt = 0,0,0
        flag2d = False
    End Sub
#End Region

End Class
