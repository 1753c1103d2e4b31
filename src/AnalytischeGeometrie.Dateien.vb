' Saves and loads the control's drawing settings as a line-based text file, and resets or toggles
' display options. Save and load mirror each other. The file starts with the header line
' "MathGraph - AGeo", then holds point defaults, a point count with five lines per point, polygon
' defaults, and a polygon count with seven lines per polygon. Axis, grid, font and range settings
' follow. Values are read back purely by position, so any change to the write order in
' BtnSave_Click must be matched line for line in BtnLoad_Click.
Imports System.IO

Partial Public Class AnalytischeGeometrie
    Inherits System.Windows.Forms.UserControl

#Region "Definition globaler Variablen"
#End Region

    ''' <summary>
    ''' Reads the file line by line in the order BtnSave_Click wrote it. If the first line is not
    ''' the expected header, no setting is changed, but the file is still closed and the preview
    ''' redrawn.
    ''' </summary>
    Private Sub BtnLoad_Click(sender As System.Object, e As System.EventArgs) Handles BtnLoad.Click
        Dim j1, b1 As Integer
        Dim datei As System.IO.StreamReader
        Dim inhalt As String
        ' The dialog starts in the folder and file name from the last save; this handler reads
        ' those fields but does not update them.
        OpenFileDialog1.InitialDirectory = Pfad
        OpenFileDialog1.FileName = LetzterDateiname
        OpenFileDialog1.Filter = "Textdateien (*.txt)|*.txt|Alle Dateien (*.*)|*.*"
        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' Daten vom Datentr/ger lesen
            datei = System.IO.File.OpenText(OpenFileDialog1.FileName) 'Anweisung zum ffnen
            ' The first line is the format header; it decides whether anything else is read.
            inhalt = datei.ReadLine 'Einlesen der ersten Zeile
            ' bertragen zum Beispiel in eine String Variable
            If inhalt = "MathGraph - AGeo" Then
                ' Each ReadLine returns text that is converted implicitly to the type of the field
                ' it is assigned to.
                PunktFarbe = datei.ReadLine
                PunktBreite = datei.ReadLine
                Punktgroesse = datei.ReadLine
                PunktArt = datei.ReadLine
                ' All five parallel point lists are cleared before refilling, so that index n in
                ' each list describes the same point.
                Punktliste.Items.Clear() : Punktliste.Items.Clear()
                ListPunktfarbe.Items.Clear()
                ListPunktBreite.Items.Clear() : ListPunktGroesse.Items.Clear()
                ListPunktArt.Items.Clear()
                ' The point count comes next; zero or less skips the loop. For example, a count of
                ' 3 consumes 15 lines: name, color, style, width and size for each point.
                i = datei.ReadLine
                If i > 0 Then
                    b1 = i
                    For j1 = 1 To b1
                        Punktliste.Items.Add(datei.ReadLine())
                        ListPunktfarbe.Items.Add(datei.ReadLine())
                        ListPunktArt.Items.Add(datei.ReadLine())
                        ListPunktBreite.Items.Add(datei.ReadLine())
                        ListPunktGroesse.Items.Add(datei.ReadLine())
                    Next j1
                End If
                Randfarbe = datei.ReadLine
                Fuellfarbe = datei.ReadLine
                Linienart = datei.ReadLine
                Linienbreite = datei.ReadLine
                Transparenz = datei.ReadLine
                Vektorpfeilart = datei.ReadLine
                ListFuellFarbe.Items.Clear()
                ListRandFarbe.Items.Clear() : ListLinienBreite.Items.Clear()
                ListLinienArt.Items.Clear() : ListTransparenz.Items.Clear()
                ListVektorPfeile.Items.Clear()
                Polygonliste.Items.Clear()
                ' The polygon count works like the point count, but with seven lines per polygon,
                ' so 2 polygons consume 14 lines.
                i = datei.ReadLine
                If i > 0 Then
                    b1 = i
                    For j1 = 1 To b1
                        Polygonliste.Items.Add(datei.ReadLine())
                        ListRandFarbe.Items.Add(datei.ReadLine())
                        ListFuellFarbe.Items.Add(datei.ReadLine())
                        ListLinienArt.Items.Add(datei.ReadLine())
                        ListLinienBreite.Items.Add(datei.ReadLine())
                        ListTransparenz.Items.Add(datei.ReadLine())
                        ListVektorPfeile.Items.Add(datei.ReadLine())
                    Next j1
                End If
                Pfeilart = datei.ReadLine
                ' Checkbox states were written as Boolean text by WriteLine and are converted back
                ' to Boolean on assignment.
                Heftdarstellung.Checked = datei.ReadLine
                xyzAchsenflag = datei.ReadLine
                chktransparent.Checked = datei.ReadLine
                chkAchsen.Checked = datei.ReadLine
                Chkx1.Checked = datei.ReadLine
                Chkxall.Checked = datei.ReadLine
                Chksx1.Checked = datei.ReadLine
                Chksxall.Checked = datei.ReadLine
                chkGruppierung.Checked = datei.ReadLine
                chkskalierbar.Checked = datei.ReadLine
                Achsenlinienbreite.Value = datei.ReadLine
                MarkierungstrichLaenge.Value = datei.ReadLine
                ' Colors are stored as one packed integer; b1 is reused as scratch to hold it
                ' before FarbConverter.Farbe turns it into a Color.
                b1 = datei.ReadLine()
                cmdAchsenfarbe.BackColor = FarbConverter.Farbe(b1)
                Gitterlinienbreite.Value = datei.ReadLine
                b1 = datei.ReadLine()
                cmdKaestchenfarbe.BackColor = FarbConverter.Farbe(b1)
                KaestchenStil = datei.ReadLine
                Schriftart = datei.ReadLine
                Schriftgroesse = datei.ReadLine
                ' The font is rebuilt from the stored name and size, and the button shows the
                ' font's name.
                cmdFont.Font = New Font(Schriftart, Schriftgroesse)
                cmdFont.Text = cmdFont.Font.Name
                txtx1Einheit.Text = datei.ReadLine
                txtx2Einheit.Text = datei.ReadLine
                txtx3Einheit.Text = datei.ReadLine
                txtxMin.Text = datei.ReadLine
                txtxMax.Text = datei.ReadLine
                txtyMin.Text = datei.ReadLine
                txtyMax.Text = datei.ReadLine
                ' aktualisieren and Registry_Schreiben run only after every value has been read,
                ' so both see the complete loaded state.
                aktualisieren()
                Registry_Schreiben()
            End If
            datei.Close()
            zeichnenVorschau()
        End If
    End Sub


    ''' <summary>
    ''' Writes every setting in exactly the order BtnLoad_Click reads it; nothing is written if the
    ''' dialog is cancelled.
    ''' </summary>
    Private Sub BtnSave_Click(sender As System.Object, e As System.EventArgs) Handles BtnSave.Click
        Dim j1, b1 As Integer
        Dim datei As System.IO.StreamWriter
        SaveFileDialog1.InitialDirectory = Pfad
        SaveFileDialog1.FileName = LetzterDateiname
        SaveFileDialog1.Filter = "Textdateien (*.txt)|*.txt|Alle Dateien (*.*)|*.*"
        If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' Beliebige Daten in Datentr/ger schreiben
            Dim sFileName As String = SaveFileDialog1.FileName
            ' Folder and file name are kept in fields and stored with SaveSetting, so the next
            ' open or save dialog starts there.
            Pfad = Path.GetDirectoryName(sFileName)
            SaveSetting(Reg1, Reg5, "Pfad", Pfad)
            LetzterDateiname = Path.GetFileName(sFileName)
            SaveSetting(Reg1, Reg5, Reg5, LetzterDateiname)
            ' CreateText replaces any existing file at this path.
            datei = System.IO.File.CreateText(sFileName) 'Anweisung zum ffnen
            datei.WriteLine("MathGraph - AGeo")
            datei.WriteLine(PunktFarbe)
            datei.WriteLine(PunktBreite)
            datei.WriteLine(Punktgroesse)
            datei.WriteLine(PunktArt)
            ' The count is written before the entries, so the loader knows how many five-line
            ' groups follow.
            datei.WriteLine(Punktliste.Items.Count)
            If Punktliste.Items.Count > 0 Then
                b1 = Punktliste.Items.Count
                For j1 = 1 To b1
                    ' j1 runs from 1 but Items is zero-based, hence j1 - 1. The four style lists
                    ' are indexed in step with Punktliste.
                    datei.WriteLine(Punktliste.Items.Item(j1 - 1))
                    datei.WriteLine(ListPunktfarbe.Items.Item(j1 - 1))
                    datei.WriteLine(ListPunktArt.Items.Item(j1 - 1))
                    datei.WriteLine(ListPunktBreite.Items.Item(j1 - 1))
                    datei.WriteLine(ListPunktGroesse.Items.Item(j1 - 1))
                Next j1
            End If
            datei.WriteLine(Randfarbe)
            datei.WriteLine(Fuellfarbe)
            datei.WriteLine(Linienart)
            datei.WriteLine(Linienbreite)
            datei.WriteLine(Transparenz)
            datei.WriteLine(Vektorpfeilart)
            ' The polygon count is likewise written before its seven-line groups.
            datei.WriteLine(Polygonliste.Items.Count)
            If Polygonliste.Items.Count > 0 Then
                b1 = Polygonliste.Items.Count
                For j1 = 1 To b1
                    ' The six polygon style lists are read at the same index as Polygonliste.
                    datei.WriteLine(Polygonliste.Items.Item(j1 - 1))
                    datei.WriteLine(ListRandFarbe.Items.Item(j1 - 1))
                    datei.WriteLine(ListFuellFarbe.Items.Item(j1 - 1))
                    datei.WriteLine(ListLinienArt.Items.Item(j1 - 1))
                    datei.WriteLine(ListLinienBreite.Items.Item(j1 - 1))
                    datei.WriteLine(ListTransparenz.Items.Item(j1 - 1))
                    datei.WriteLine(ListVektorPfeile.Items.Item(j1 - 1))
                Next j1
            End If
            datei.WriteLine(Pfeilart)
            ' Checked writes as the text True or False.
            datei.WriteLine(Heftdarstellung.Checked)
            datei.WriteLine(xyzAchsenflag)
            datei.WriteLine(chktransparent.Checked)
            datei.WriteLine(chkAchsen.Checked)
            datei.WriteLine(Chkx1.Checked)
            datei.WriteLine(Chkxall.Checked)
            datei.WriteLine(Chksx1.Checked)
            datei.WriteLine(Chksxall.Checked)
            datei.WriteLine(chkGruppierung.Checked)
            datei.WriteLine(chkskalierbar.Checked)
            datei.WriteLine(Achsenlinienbreite.Value)
            datei.WriteLine(MarkierungstrichLaenge.Value)
            ' RGB packs the color as R + G*256 + B*65536; for example R=255, G=0, B=0 gives 255.
            ' The loader passes this integer back to FarbConverter.Farbe.
            datei.WriteLine(RGB(cmdAchsenfarbe.BackColor.R, cmdAchsenfarbe.BackColor.G, cmdAchsenfarbe.BackColor.B))
            datei.WriteLine(Gitterlinienbreite.Value)
            datei.WriteLine(RGB(cmdKaestchenfarbe.BackColor.R, cmdKaestchenfarbe.BackColor.G, cmdKaestchenfarbe.BackColor.B))
            datei.WriteLine(KaestchenStil)
            ' Font name and size are taken from the button's current font before writing, so the
            ' file holds the font the user picked.
            Schriftart = cmdFont.Font.Name
            Schriftgroesse = cmdFont.Font.Size
            datei.WriteLine(Schriftart)
            datei.WriteLine(Schriftgroesse)
            datei.WriteLine(txtx1Einheit.Text)
            datei.WriteLine(txtx2Einheit.Text)
            datei.WriteLine(txtx3Einheit.Text)
            datei.WriteLine(txtxMin.Text)
            datei.WriteLine(txtxMax.Text)
            datei.WriteLine(txtyMin.Text)
            datei.WriteLine(txtyMax.Text)
            datei.Close()
        End If
    End Sub


    ''' <summary>
    ''' Resets the display options to fixed values; the point and polygon lists are left untouched.
    ''' Afterwards it calls aktualisieren.
    ''' </summary>
    Private Sub cmdDefault_Click_1(sender As System.Object, e As System.EventArgs)
        Heftdarstellung.Checked = True
        Chknx2Achse.Checked = False
        chknx1Achse.Checked = False
        Chknx3Achse.Checked = False
        Vektorpfeilart = 1
        Pfeilart = 3
        xyzAchsenflag = False
        chktransparent.Checked = True
        chkAchsen.Checked = False
        Chkx1.Checked = True
        Chksx1.Checked = True
        Chkxall.Checked = False
        Chksxall.Checked = True
        Achsenlinienbreite.Value = 1.25
        ' Axis and grid colors are given as packed integers, the same form the file stores.
        cmdAchsenfarbe.BackColor = FarbConverter.Farbe(0)
        Gitterlinienbreite.Value = 1
        MarkierungstrichLaenge.Value = 2
        cmdKaestchenfarbe.BackColor = FarbConverter.Farbe(13160660)
        KaestchenStil = 2
        Schriftart = "Arial"
        Schriftgroesse = 10.0#
        Punktgroesse = 1
        PunktBreite = 1
        cmdFont.Font = New Font(Schriftart, Schriftgroesse)
        cmdFont.Text = cmdFont.Font.Name
        chkskalierbar.Checked = True
        ' Range and unit texts use a comma as the decimal separator.
        txtxMin.Text = "-4,0"
        txtxMax.Text = "6,0"
        txtyMin.Text = "-4,0"
        txtyMax.Text = "6,0"
        txtx1Einheit.Text = "1,0"
        txtx2Einheit.Text = "1,0"
        txtx3Einheit.Text = "1,0"
        aktualisieren()
    End Sub

    ''' <summary>
    ''' Toggles xyzAchsenflag, which is also written to and read from the settings file, then
    ''' refreshes and redraws the preview.
    ''' </summary>
    Private Sub BtAchsen_Click(sender As System.Object, e As System.EventArgs) Handles BtAchsen.Click
        If xyzAchsenflag Then
            xyzAchsenflag = False
        Else
            xyzAchsenflag = True
        End If
        aktualisieren()
        zeichnenVorschau()
    End Sub

End Class
