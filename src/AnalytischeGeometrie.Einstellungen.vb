' Holds the control's settings logic: reading saved options into the form and its lists, showing
' them in the controls, and writing them back, plus helpers that map stored numbers to Office line
' dash styles and blend colors. Settings live in the Visual Basic settings store under application
' Reg1, in four sections: Reg3 for points, Reg4 for polygons, Reg2 for axes, grid, font and
' ranges, and Reg5 for the file path. On Load, Initialize fills the fields, checkboxes and
' parallel lists, then calls aktualisieren so the radio buttons and axis labels match them.
' Registry_Schreiben writes the same keys back, so any key renamed in one place must be renamed in
' the other.
Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop
Partial Public Class AnalytischeGeometrie
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Maps a stored style number to an Office dash style: 0 solid, 1 dash, 2 round dot, 3
    ''' dash-dot, 4 dash-dot-dot. Any other value falls back to solid, so a corrupt setting still
    ''' draws.
    ''' </summary>
    Public Function ConvertDrawStyle(ByVal Nr As Byte) As Microsoft.Office.Core.MsoLineDashStyle
        Select Case Nr
            Case 0
                Return Microsoft.Office.Core.MsoLineDashStyle.msoLineSolid
            Case 1
                Return Microsoft.Office.Core.MsoLineDashStyle.msoLineDash
            Case 2
                Return Microsoft.Office.Core.MsoLineDashStyle.msoLineRoundDot
            Case 3
                Return Microsoft.Office.Core.MsoLineDashStyle.msoLineDashDot
            Case 4
                Return Microsoft.Office.Core.MsoLineDashStyle.msoLineDashDotDot
            Case Else
                Return Microsoft.Office.Core.MsoLineDashStyle.msoLineSolid
        End Select
    End Function

    ''' <summary>
    ''' Uses a different numbering from ConvertDrawStyle: 2 solid, 3 dash, 4 round dot. Every other
    ''' value, including 0 and 1, gives solid.
    ''' </summary>
    Public Function ConvertDrawStyle1(ByVal Nr As Byte) As Microsoft.Office.Core.MsoLineDashStyle
        Select Case Nr
            Case 2
                Return Microsoft.Office.Core.MsoLineDashStyle.msoLineSolid
            Case 3
                Return Microsoft.Office.Core.MsoLineDashStyle.msoLineDash
            Case 4
                Return Microsoft.Office.Core.MsoLineDashStyle.msoLineRoundDot
            Case Else
                Return Microsoft.Office.Core.MsoLineDashStyle.msoLineSolid
        End Select
    End Function

    ''' <summary>
    ''' Turns a decimal point into a decimal comma, e.g. "1.5" becomes "1,5", matching the comma
    ''' form of the stored range and unit texts such as "-4,0". Every dot is replaced, not just the
    ''' first.
    ''' </summary>
    Public Function KommaPunkt(ByVal d As String) As String
        Return (Replace(d, ".", ","))
    End Function

    ''' <summary>
    ''' Returns a color stepped from c2 toward c1, with nr counting steps out of maxNr. Each channel
    ''' moves by the integer quotient of its difference over maxNr. For example, red 200 in c1, red
    ''' 100 in c2 and maxNr 4 give a step of 25, so nr 0 gives 100 and nr 4 gives 200. Truncation
    ''' can stop short of c1: a difference of 10 over 3 steps gives a step of 3, reaching only c2 +
    ''' 9.
    ''' </summary>
    Private Function selectionColor(ByVal c1 As Long, ByVal c2 As Long, ByVal nr As Integer, ByVal maxNr As Integer) As Long
        ' With zero steps there is nothing to interpolate, and returning early also avoids
        ' dividing by zero below.
        If maxNr = 0 Then Return (c1)
        Dim rot1, gruen1, blau1, rot2, gruen2, blau2 As Integer

        ' Unpacks the colors as RGB packs them, red in the low byte, green in the second and blue
        ' in the third, which is also how Registry_Schreiben stores the axis and grid colors.
        rot1 = CInt(c1 And 255)
        gruen1 = CInt((c1 And 256 * 255) \ 256)
        blau1 = CInt((c1 And 65536 * 255) \ 65536)
        rot2 = CInt(c2 And 255)
        gruen2 = CInt((c2 And 256 * 255) \ 256)
        blau2 = CInt((c2 And 65536 * 255) \ 65536)
        ' Integer division truncates toward zero, so the step can be negative when c2 is the
        ' brighter color.
        Dim sw1 As Integer = (rot1 - rot2) \ maxNr
        Dim sw2 As Integer = (gruen1 - gruen2) \ maxNr
        Dim sw3 As Integer = (blau1 - blau2) \ maxNr

        Return (RGB(rot2 + sw1 * nr, gruen2 + sw2 * nr, blau2 + sw3 * nr))
    End Function

    ''' <summary>
    ''' Reads every stored setting into the form's fields and controls, using the given default when
    ''' a key is missing. Values go through CInt, CByte, CSng, CBool or CDec, so a stored text that
    ''' does not convert makes the call throw. It ends by calling aktualisieren so the radio buttons
    ''' and labels reflect the loaded values.
    ''' </summary>
    Private Sub Initialize()
        Dim anz, i As Integer
        ' ****************** Punkt **********************************
        PunktFarbe = CInt(GetSetting(Reg1, Reg3, "PUFarbe", CStr(0)))
        ' These point defaults are what a new point starts with, separate from the per-point
        ' values in the lists below.
        PunktBreite = CInt(GetSetting(Reg1, Reg3, "PUBreite", CStr(1)))
        Punktgroesse = CInt(GetSetting(Reg1, Reg3, "PUGröße", CStr(1)))
        PunktArt = CByte(GetSetting(Reg1, Reg3, "PUArt", CStr(1)))

        ' Clearing first keeps a repeated call from appending a second copy of every stored entry.
        Punktliste.Items.Clear()
        Punktliste.Items.Clear()
        ListPunktfarbe.Items.Clear()
        ListPunktBreite.Items.Clear()
        ListPunktGroesse.Items.Clear()
        ListPunktArt.Items.Clear()
        ' Anzahl tells how many numbered entries to read. Keys past that count are never read,
        ' even if left over from a longer list saved earlier.
        anz = CInt(GetSetting(Reg1, Reg3, "Anzahl", "0"))
        If anz > 0 Then
            For i = 1 To anz
                ' Each point's attributes go into parallel lists at the same index, so item k of
                ' Punktliste belongs with item k of each colour, style, width and size list. Trim
                ' removes the leading space Str puts before non-negative numbers, giving keys like
                ' "P1" rather than "P 1".
                Punktliste.Items.Add(GetSetting(Reg1, Reg3, "P" & Trim(Str(i)), "A(1,1,1)"))
                ListPunktfarbe.Items.Add(GetSetting(Reg1, Reg3, "Farbe" & Trim(Str(i)), "0"))
                ListPunktArt.Items.Add(GetSetting(Reg1, Reg3, "Art" & Trim(Str(i)), "1"))
                ListPunktBreite.Items.Add(GetSetting(Reg1, Reg3, "Breite" & Trim(Str(i)), "1"))
                ListPunktGroesse.Items.Add(GetSetting(Reg1, Reg3, "Groesse" & Trim(Str(i)), "1"))
            Next i
        End If
        ' ************* Polygone *****************************
        Randfarbe = CInt(GetSetting(Reg1, Reg4, "PORandfarbe", CStr(0)))
        ' Polygon defaults follow. Transparenz defaults to 70 both here and for each stored
        ' polygon below.
        Fuellfarbe = CInt(GetSetting(Reg1, Reg4, "POFüllfarbe", CStr(0)))
        Linienart = CByte(GetSetting(Reg1, Reg4, "POLinienart", CStr(0)))
        Linienbreite = CSng(GetSetting(Reg1, Reg4, "POLinienbreite", "1"))
        Transparenz = CByte(GetSetting(Reg1, Reg4, "POTransparenz", CStr(70)))
        Vektorpfeilart = CByte(GetSetting(Reg1, Reg4, "POVektorpfeil", CStr(1)))

        ListFuellFarbe.Items.Clear()
        ListRandFarbe.Items.Clear()
        ListLinienBreite.Items.Clear()
        ListLinienArt.Items.Clear()
        ListTransparenz.Items.Clear()
        ListVektorPfeile.Items.Clear()
        Polygonliste.Items.Clear()
        ' The polygon entries use the same count-then-numbered-keys scheme as the points, filling
        ' seven parallel lists.
        anz = CInt(GetSetting(Reg1, Reg4, "Anzahl", "0"))
        If anz > 0 Then
            For i = 1 To anz
                Polygonliste.Items.Add(GetSetting(Reg1, Reg4, "Polygon" & Trim(Str(i)), "A"))
                ListRandFarbe.Items.Add(GetSetting(Reg1, Reg4, "Randfarbe" & Trim(Str(i)), "0"))
                ListFuellFarbe.Items.Add(GetSetting(Reg1, Reg4, "Füllfarbe" & Trim(Str(i)), "0"))
                ListLinienArt.Items.Add(GetSetting(Reg1, Reg4, "Linienart" & Trim(Str(i)), "0"))
                ListLinienBreite.Items.Add(GetSetting(Reg1, Reg4, "Linienbreite" & Trim(Str(i)), "0"))
                ListTransparenz.Items.Add(GetSetting(Reg1, Reg4, "Transparenz" & Trim(Str(i)), "70"))
                ListVektorPfeile.Items.Add(GetSetting(Reg1, Reg4, "Vektorpfeil" & Trim(Str(i)), "1"))
            Next i
        End If

        ' ************ Sonstiges ************************
        Pfeilart = CByte(GetSetting(Reg1, Reg2, "Pfeilart", CStr(3)))

        ' Boolean options are stored as the text CStr gives for True or False and read back with
        ' CBool.
        Heftdarstellung.Checked = CBool(GetSetting(Reg1, Reg2, "Darstellungsart", CStr(True)))
        xyzAchsenflag = CBool(GetSetting(Reg1, Reg2, "xyz-Achsen", CStr(False)))

        chktransparent.Checked = CBool(GetSetting(Reg1, Reg2, "Beschriftung", CStr(False)))
        chkAchsen.Checked = CBool(GetSetting(Reg1, Reg2, "keineAchsen", "False"))

        Chkx1.Checked = CBool(GetSetting(Reg1, Reg2, "x1", "true"))
        Chkxall.Checked = CBool(GetSetting(Reg1, Reg2, "xAlle", "false"))
        Chksx1.Checked = CBool(GetSetting(Reg1, Reg2, "sx1", "true"))
        Chksxall.Checked = CBool(GetSetting(Reg1, Reg2, "sxAlle", "true"))

        chkGruppierung.Checked = CBool(GetSetting(Reg1, Reg2, "Gruppierung", "True"))
        chkskalierbar.Checked = CBool(GetSetting(Reg1, Reg2, "skalierbareGrafik", "True"))
        ' The numeric boxes are set through CDec. A stored value outside a box's allowed range
        ' would make this assignment fail.
        Achsenlinienbreite.Value = CDec(GetSetting(Reg1, Reg2, "AchsenLinienbreite", CStr(1.5)))

        ' Colors are stored as packed integers and turned into a display color by
        ' FarbConverter.Farbe. The button's BackColor then holds the current choice until it is
        ' saved.
        Dim farbe As Integer = CInt(GetSetting(Reg1, Reg2, "Achsenfarbe", CStr(0)))
        cmdAchsenfarbe.BackColor = FarbConverter.Farbe(farbe)

        Gitterlinienbreite.Value = CDec(GetSetting(Reg1, Reg2, "KaestchenLinienbreite", CStr(1)))
        MarkierungstrichLaenge.Value = CDec(GetSetting(Reg1, Reg2, "MarkierungslinienLaenge", CStr(2)))

        ' The grid color has a nonzero packed default, unlike the black default of the axis color.
        farbe = CInt(GetSetting(Reg1, Reg2, "Kaestchenfarbe", CStr(13160660)))
        cmdKaestchenfarbe.BackColor = FarbConverter.Farbe(farbe)

        KaestchenStil = CByte(GetSetting(Reg1, Reg2, "KaestchenStil", CStr(2)))
        Schriftart = GetSetting(Reg1, Reg2, "Schriftname", "Arial")
        Schriftgroesse = CSng(GetSetting(Reg1, Reg2, "Schriftgröße", "10"))
        ' The font button carries the current font. Registry_Schreiben reads name and size back
        ' from it rather than from the fields.
        cmdFont.Font = New Font(Schriftart, Schriftgroesse)
        cmdFont.Text = cmdFont.Font.Name

        ' Units and ranges stay as text with decimal commas and are saved back unchanged, without
        ' parsing.
        txtx1Einheit.Text = GetSetting(Reg1, Reg2, "x1Einheit", "1,0")
        txtx2Einheit.Text = GetSetting(Reg1, Reg2, "x2Einheit", "1,0")
        txtx3Einheit.Text = GetSetting(Reg1, Reg2, "x3Einheit", "1,0")

        txtxMin.Text = GetSetting(Reg1, Reg2, "xmin", "-4,0")
        txtxMax.Text = GetSetting(Reg1, Reg2, "xmax", "6,0")
        txtyMin.Text = GetSetting(Reg1, Reg2, "ymin", "-4,0")
        txtyMax.Text = GetSetting(Reg1, Reg2, "ymax", "6,0")

        ' ******************** Background *********************************************
        Pfad = GetSetting(Reg1, Reg5, "Pfad", "c:\")
        ' The last file name uses Reg5 as both section and key name.
        LetzterDateiname = GetSetting(Reg1, Reg5, Reg5, "bsp.txt")

        ' Must run last, because it reads KaestchenStil, Pfeilart and xyzAchsenflag as set above.
        aktualisieren()
    End Sub

    ''' <summary>
    ''' Pushes the current field values into the form: it checks the radio buttons for the grid and
    ''' arrow styles and relabels the axes.
    ''' </summary>
    Private Sub aktualisieren()
        ' Only values 1 to 4 select a button. Any other value leaves the radio buttons as they
        ' were.
        Select Case KaestchenStil
            Case 1
                KStil1.Checked = True
            Case 2
                KStil2.Checked = True
            Case 3
                KStil3.Checked = True
            Case 4
                KStil4.Checked = True
        End Select

        Select Case Pfeilart
            Case 1
                optPfeil1.Checked = True
            Case 2
                optPfeil2.Checked = True
            Case 3
                optPfeil3.Checked = True
            Case 4
                optPfeil4.Checked = True
        End Select

        ' Switches the axis captions, range labels and picture between x/y/z naming and x1/x2/x3
        ' naming.
        If xyzAchsenflag Then
            BtAchsen.Text = " x - Achse"
            Label18.Text = " y - Achse"
            Label19.Text = " z - Achse"
            x1lbl.Text = "≤ x ≤"
            x2lbl.Text = "≤ y ≤"
            x3lbl.Text = "≤ z ≤"
            PictureBox2.Image = My.Resources.Koordsystem3
        Else
            BtAchsen.Text = "x1 - Achse"
            Label18.Text = " x2 - Achse"
            Label19.Text = "x3 - Achse"
            x1lbl.Text = "≤ x1 ≤"
            x2lbl.Text = "≤ x2 ≤"
            x3lbl.Text = "≤ x3 ≤"
            PictureBox2.Image = My.Resources.Koordsystem2
        End If

    End Sub


    ''' <summary>
    ''' Saves all settings under the same sections and keys that Initialize reads. For each list it
    ''' stores the count first, then numbered entries.
    ''' </summary>
    Private Sub Registry_Schreiben()
        ' Refreshes the displayed controls from the fields before saving. The saved values
        ' themselves come from the fields and controls read below.
        aktualisieren()

        Dim i As Integer
        SaveSetting(Reg1, Reg3, "PUBreite", CStr(PunktBreite))
        SaveSetting(Reg1, Reg3, "PUGröße", CStr(Punktgroesse))
        SaveSetting(Reg1, Reg3, "PUFarbe", CStr(PunktFarbe))
        SaveSetting(Reg1, Reg3, "PUArt", CStr(PunktArt))

        ' Str puts a leading space before the count. Initialize reads it back through CInt.
        SaveSetting(Reg1, Reg3, "Anzahl", Str(Punktliste.Items.Count))
        If Punktliste.Items.Count > 0 Then
            ' Keys are numbered from 1 while list items are indexed from 0, hence i - 1. Each
            ' parallel list must hold at least as many items as Punktliste, or the item access
            ' fails.
            For i = 1 To Punktliste.Items.Count
                SaveSetting(Reg1, Reg3, "P" & Trim(Str(i)), CStr(Punktliste.Items.Item(i - 1)))
                SaveSetting(Reg1, Reg3, "Farbe" & Trim(Str(i)), CStr(ListPunktfarbe.Items.Item(i - 1)))
                SaveSetting(Reg1, Reg3, "Art" & Trim(Str(i)), CStr(ListPunktArt.Items.Item(i - 1)))
                SaveSetting(Reg1, Reg3, "Breite" & Trim(Str(i)), CStr(ListPunktBreite.Items.Item(i - 1)))
                SaveSetting(Reg1, Reg3, "Groesse" & Trim(Str(i)), CStr(ListPunktGroesse.Items.Item(i - 1)))
            Next i
        End If

        'Polygone
        SaveSetting(Reg1, Reg4, "POLinienbreite", CStr(Linienbreite))
        ' Polygon defaults and entries mirror the point block. All six parallel lists must match
        ' Polygonliste in length.
        SaveSetting(Reg1, Reg4, "POLinienart", CStr(Linienart))
        SaveSetting(Reg1, Reg4, "PORandfarbe", CStr(Randfarbe))
        SaveSetting(Reg1, Reg4, "POFüllfarbe", CStr(Fuellfarbe))
        SaveSetting(Reg1, Reg4, "POTransparenz", CStr(Transparenz))
        SaveSetting(Reg1, Reg4, "POVektorpfeil", CStr(Vektorpfeilart))

        ' Writing a smaller count makes Initialize ignore higher-numbered keys left from an
        ' earlier, longer list.
        SaveSetting(Reg1, Reg4, "Anzahl", Str(Polygonliste.Items.Count))
        If Polygonliste.Items.Count > 0 Then
            For i = 1 To Polygonliste.Items.Count
                SaveSetting(Reg1, Reg4, "Polygon" & Trim(Str(i)), CStr(Polygonliste.Items.Item(i - 1)))
                SaveSetting(Reg1, Reg4, "Randfarbe" & Trim(Str(i)), CStr(ListRandFarbe.Items.Item(i - 1)))
                SaveSetting(Reg1, Reg4, "Füllfarbe" & Trim(Str(i)), CStr(ListFuellFarbe.Items.Item(i - 1)))
                SaveSetting(Reg1, Reg4, "Linienart" & Trim(Str(i)), CStr(ListLinienArt.Items.Item(i - 1)))
                SaveSetting(Reg1, Reg4, "Linienbreite" & Trim(Str(i)), CStr(ListLinienBreite.Items.Item(i - 1)))
                SaveSetting(Reg1, Reg4, "Transparenz" & Trim(Str(i)), CStr(ListTransparenz.Items.Item(i - 1)))
                SaveSetting(Reg1, Reg4, "Vektorpfeil" & Trim(Str(i)), CStr(ListVektorPfeile.Items.Item(i - 1)))
            Next i
        End If
        ' Checkbox states are stored as CStr of a Boolean so CBool can parse them on load.
        SaveSetting(Reg1, Reg2, "keineAchsen", CStr(chkAchsen.Checked))

        SaveSetting(Reg1, Reg2, "Darstellungsart", CStr(Heftdarstellung.Checked))
        SaveSetting(Reg1, Reg2, "xyz-Achsen", CStr(xyzAchsenflag))

        SaveSetting(Reg1, Reg2, "x1", CStr(Chkx1.Checked))
        SaveSetting(Reg1, Reg2, "xAlle", CStr(Chkxall.Checked))
        SaveSetting(Reg1, Reg2, "sx1", CStr(Chksx1.Checked))
        SaveSetting(Reg1, Reg2, "sxAlle", CStr(Chksxall.Checked))

        SaveSetting(Reg1, Reg2, "Gruppierung", CStr(chkGruppierung.Checked))
        SaveSetting(Reg1, Reg2, "skalierbareGrafik", CStr(chkskalierbar.Checked))
        SaveSetting(Reg1, Reg2, "AchsenLinienbreite", CStr(Achsenlinienbreite.Value))
        ' The button color is packed with RGB, red in the low byte, giving the integer form
        ' Initialize passes to FarbConverter.Farbe.
        SaveSetting(Reg1, Reg2, "Achsenfarbe", CStr(RGB(cmdAchsenfarbe.BackColor.R, cmdAchsenfarbe.BackColor.G, cmdAchsenfarbe.BackColor.B)))

        SaveSetting(Reg1, Reg2, "KaestchenLinienbreite", CStr(Gitterlinienbreite.Value))
        SaveSetting(Reg1, Reg2, "MarkierungslinienLaenge", CStr(MarkierungstrichLaenge.Value))

        SaveSetting(Reg1, Reg2, "Kaestchenfarbe", CStr(RGB(cmdKaestchenfarbe.BackColor.R, cmdKaestchenfarbe.BackColor.G, cmdKaestchenfarbe.BackColor.B)))
        SaveSetting(Reg1, Reg2, "KaestchenStil", CStr(KaestchenStil))

        SaveSetting(Reg1, Reg2, "x1Einheit", txtx1Einheit.Text)
        SaveSetting(Reg1, Reg2, "x2Einheit", txtx2Einheit.Text)
        SaveSetting(Reg1, Reg2, "x3Einheit", txtx3Einheit.Text)

        ' Takes the font from the button, where the font dialog's choice is kept, and updates the
        ' fields before saving.
        Schriftart = cmdFont.Font.Name
        Schriftgroesse = cmdFont.Font.Size
        SaveSetting(Reg1, Reg2, "Schriftname", Schriftart)
        SaveSetting(Reg1, Reg2, "Schriftgröße", CStr(Schriftgroesse))
        SaveSetting(Reg1, Reg2, "Pfeilart", CStr(Pfeilart))

        SaveSetting(Reg1, Reg2, "xmin", txtxMin.Text)
        SaveSetting(Reg1, Reg2, "xmax", txtxMax.Text)
        SaveSetting(Reg1, Reg2, "ymin", txtyMin.Text)
        SaveSetting(Reg1, Reg2, "ymax", txtyMax.Text)

        SaveSetting(Reg1, Reg2, "Beschriftung", CStr(chktransparent.Checked))

        ' ******************* Background ***************************************************
        SaveSetting(Reg1, Reg5, "Pfad", Pfad)
        ' Same Reg5 section-and-key pair that Initialize reads the last file name from.
        SaveSetting(Reg1, Reg5, Reg5, LetzterDateiname)

    End Sub

    ''' <summary>
    ''' Handles the control's Load event.
    ''' </summary>
    Private Sub UserControlMathGraph_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The preview is drawn only after Initialize has loaded the settings it depends on.
        Initialize()
        zeichnenVorschau()
    End Sub

    ''' <summary>
    ''' Shared Click handler for the four arrow-style buttons. Pfeilart takes the number of the
    ''' checked button; if none is checked it keeps its value.
    ''' </summary>
    Private Sub optPfeil1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optPfeil1.Click, optPfeil2.Click, optPfeil3.Click, optPfeil4.Click
        If optPfeil1.Checked = True Then Pfeilart = 1
        If optPfeil2.Checked = True Then Pfeilart = 2
        If optPfeil3.Checked = True Then Pfeilart = 3
        If optPfeil4.Checked = True Then Pfeilart = 4
        aktualisieren()
    End Sub

    ''' <summary>
    ''' Shared Click handler for the four grid-style buttons, setting KaestchenStil the same way as
    ''' the arrow handler sets Pfeilart.
    ''' </summary>
    Private Sub KStil1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles KStil1.Click, KStil2.Click, KStil3.Click, KStil4.Click
        If KStil1.Checked = True Then KaestchenStil = 1
        If KStil2.Checked = True Then KaestchenStil = 2
        If KStil3.Checked = True Then KaestchenStil = 3
        If KStil4.Checked = True Then KaestchenStil = 4
        aktualisieren()
    End Sub

    ''' <summary>
    ''' Shared by both color buttons: the clicked button's BackColor seeds the color dialog, and the
    ''' dialog's SelectionColor is written back to that button, where Registry_Schreiben reads it.
    ''' </summary>
    Private Sub cmdAchsenfarbe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdKaestchenfarbe.Click, cmdAchsenfarbe.Click
        Using frm As New Farbauswahl
            ' Uses late binding on sender, which works because only buttons are wired to this
            ' handler.
            frm.SelectionColor = sender.backcolor
            frm.ShowDialog()
            ' Writes back whatever SelectionColor holds when the dialog closes, without checking
            ' the dialog result.
            sender.BackColor = frm.SelectionColor
        End Using
    End Sub


    ''' <summary>
    ''' Wired to Button8's Click event. It moves focus to the progress bar, then calls zeichnen.
    ''' </summary>
    Private Sub cmdZeichnen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button8.Click
        ProgressBar1.Focus()
        zeichnen()

    End Sub


End Class
