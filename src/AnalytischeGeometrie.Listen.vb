' Manages two sets of parallel list boxes for the drawing preview. The point set has a list of
' point entries whose rows pair by index with colour, style, width and size lists. The polygon set
' has a list of polygon strings whose rows pair with fill colour, border colour, line width, line
' style, transparency and arrow lists. Handlers that add, remove, reorder or clear rows change
' every list of a set together, so one index names the same object in all of them. The attribute
' dialogs set shared fields for the current point and polygon settings, and new rows copy those
' fields. Most handlers end with zeichnenVorschau so the preview follows each change.
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices

Partial Public Class AnalytischeGeometrie
    Inherits System.Windows.Forms.UserControl
    ''' <summary>
    ''' Adds a point from the name and coordinate boxes. An empty name is filled with the first
    ''' letter of Alphabet that no point uses yet. A typed name is uppercased and rejected when it
    ''' lies outside "A" to "Z" or is already taken. A rejected or unfillable name leaves PunktName
    ''' empty, which blocks the add below.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim Vorhanden = ""
        Dim Buchstabe As String
        Dim i As Integer = 0
        Dim ret As Byte
        ' Vorhanden collects the first character of every entry, which is its point name; entries
        ' "A(...)" and "C(...)" give "AC".
        For i = 0 To Punktliste.Items.Count - 1
            Vorhanden += Punktliste.Items.Item(i).substring(0, 1)
        Next
        If PunktName.Text = "" Then
            i = 0
            ret = 1 'davon ausgehen, dass Punktname bereits vorhanden
            ' ret starts at 1 so the loop runs at least once, and it stops at the first letter
            ' whose InStr position is 0. With "AC" used, i = 0 finds A at position 1 and i = 1
            ' finds B absent, so the name becomes "B". When all 26 letters are used, the text
            ' stays empty.
            While i < 26 And ret > 0
                Buchstabe = Alphabet.Substring(i, 1)
                ret = InStr(Vorhanden, Buchstabe)
                ' Mid is 1-based, so Mid(Alphabet, i + 1, 1) picks the same letter as Substring(i,
                ' 1).
                If ret = 0 Then
                    'Buchstabe nicht vorhanden
                    PunktName.Text = Mid(Alphabet, i + 1, 1)
                End If
                i += 1
            End While
        Else
            PunktName.Text = UCase(PunktName.Text)                               'Einheitliches Format
            ' This is a string comparison, so after uppercasing a lowercase letter passes, while a
            ' digit or a symbol that sorts before "A" fails.
            If PunktName.Text < "A" Or PunktName.Text > "Z" Then
                MsgBox("Eingabefehler!")
                PunktName.Text = ""
                PunktName.Focus()
                PunktName.SelectAll()                           'Markiere Text
            ElseIf InStr(Vorhanden, PunktName.Text) > 0 Then
                ' A name already in Vorhanden is cleared and selected for retyping, and the empty
                ' name also stops the add below.
                MsgBox("Bereits vorhanden!")
                PunktName.Text = ""
                PunktName.Focus()
                PunktName.SelectAll()
            End If
        End If

        ' A point is added only while fewer than 27 entries exist and the name and all three
        ' coordinates are non-empty. And evaluates every one of these conditions.
        If Punktliste.Items.Count < 27 And x1str.Text <> "" And x2str.Text <> "" And
                x3str.Text <> "" And PunktName.Text <> "" Then

            ' Each coordinate is left-padded to seven characters, so the entry has fixed columns:
            ' name at 0, "(" at 1, x1 at 2–8, x2 at 10–16 and x3 at 18–24, as in "B(    1,5|
            ' -2|      0)". cmddel_Click reads these columns back, which works when no coordinate
            ' text exceeds seven characters, since PadLeft never shortens.
            Dim x1 = x1str.Text.PadLeft(7, " "c)
            Dim x2 = x2str.Text.PadLeft(7, " "c)
            Dim x3 = x3str.Text.PadLeft(7, " "c)

            PunktStr = PunktName.Text & "(" & x1 & "|" & x2 & "|" & x3 & ")"   '17.05.2023
            ' The four attribute lists receive the current point settings in the same step, so
            ' their new rows sit at the same index as the point.
            Punktliste.Items.Add(PunktStr)
            ListPunktfarbe.Items.Add(PunktFarbe)
            ListPunktArt.Items.Add(PunktArt)
            ListPunktBreite.Items.Add(PunktBreite)
            ListPunktGroesse.Items.Add(Punktgroesse)
            zeichnenVorschau()
        End If
    End Sub
    ''' <summary>
    ''' Takes the selected point back into the editor and removes it together with its attribute
    ''' rows. The coordinates are cut at the fixed columns written by Button4_Click and keep their
    ''' leading pad spaces. The current point attributes take the removed row's values, so adding
    ''' the point again restores its look. With no selection (index -1), nothing changes and nothing
    ''' is redrawn.
    ''' </summary>
    Private Sub cmddel_Click(sender As Object, e As EventArgs) Handles cmdDel.Click

        Dim Index = Punktliste.SelectedIndex
        If Index > -1 Then
            Dim PointStr = CStr(Punktliste.SelectedItem)
            PunktName.Text = PointStr.Substring(0, 1)
            x1str.Text = PointStr.Substring(2, 7)
            x2str.Text = PointStr.Substring(10, 7)
            x3str.Text = PointStr.Substring(18, 7)

            Punktliste.Items.RemoveAt(Index)

            ' Each attribute is read by index before its row is removed at the same index.
            PunktBreite = ListPunktBreite.Items.Item(Index)
            ListPunktBreite.Items.RemoveAt(Index)
            Punktgroesse = ListPunktGroesse.Items.Item(Index)
            ListPunktGroesse.Items.RemoveAt(Index)
            PunktFarbe = ListPunktfarbe.Items.Item(Index)
            ListPunktfarbe.Items.RemoveAt(Index)
            PunktArt = ListPunktArt.Items.Item(Index)

            ListPunktArt.Items.RemoveAt(Index)

            zeichnenVorschau()
        End If
    End Sub

    ''' <summary>
    ''' Empties both list sets, the coordinate boxes and the polygon string, resets the point name
    ''' to "A" and redraws; the current attribute settings are kept.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click

        Punktliste.Items.Clear()
        ListPunktfarbe.Items.Clear()
        ListPunktBreite.Items.Clear()
        ListPunktGroesse.Items.Clear()
        ListPunktArt.Items.Clear()

        Polygonliste.Items.Clear()
        ListFuellFarbe.Items.Clear()
        ListRandFarbe.Items.Clear()
        ListLinienBreite.Items.Clear()
        ListLinienArt.Items.Clear()
        ListTransparenz.Items.Clear()
        ListVektorPfeile.Items.Clear()

        x1str.Text = ""
        x2str.Text = ""
        x3str.Text = ""
        PunktName.Text = "A"

        txtPolygonStr.Text = ""

        zeichnenVorschau()
    End Sub

    ''' <summary>
    ''' The dialog starts from the button's font. Only on OK does the button take the new font and
    ''' show its name, so cancelling leaves both unchanged.
    ''' </summary>
    Private Sub cmdFont_Click(sender As Object, e As EventArgs) Handles cmdFont.Click
        FontDialog1.Font = cmdFont.Font
        If FontDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            cmdFont.Font = FontDialog1.Font
            cmdFont.Text = FontDialog1.Font.Name
        End If
    End Sub


    ''' <summary>
    ''' Resets the editor to fixed defaults. Both list sets are emptied, the input boxes cleared,
    ''' and the axis, grid, font, point and polygon settings set to constant values. The unit and
    ''' range boxes get text with decimal commas. aktualisieren is called only after every field is
    ''' set, and before zeichnenVorschau.
    ''' </summary>
    Private Sub cmdDefault_Click(sender As Object, e As EventArgs) Handles Button14.Click
        'Polygon-Liste leeren
        Polygonliste.Items.Clear()
        ListFuellFarbe.Items.Clear()
        ListRandFarbe.Items.Clear()
        ListLinienBreite.Items.Clear()
        ListLinienArt.Items.Clear()
        ListTransparenz.Items.Clear()
        ListVektorPfeile.Items.Clear()

        'Punkt-Liste Initialisieren des Polygon-Editors
        Punktliste.Items.Clear()
        ListPunktfarbe.Items.Clear()
        ListPunktBreite.Items.Clear()
        ListPunktGroesse.Items.Clear()
        ListPunktArt.Items.Clear()

        'Polygon - Liste initialisieren
        Polygonliste.Items.Clear()
        ListFuellFarbe.Items.Clear()
        ListRandFarbe.Items.Clear()
        ListLinienBreite.Items.Clear()
        ListLinienArt.Items.Clear()
        ListTransparenz.Items.Clear()
        ListVektorPfeile.Items.Clear()

        x1str.Text = ""
        x2str.Text = ""
        x3str.Text = ""
        PunktName.Text = "A"

        txtPolygonStr.Text = ""

        Pfeilart = 3
        chktransparent.Checked = False
        chkAchsen.Checked = False '20160403
        Chkx1.Checked = True
        Chkxall.Checked = False
        Chksx1.Checked = True
        Chksxall.Checked = True
        Heftdarstellung.Checked = True
        chkGruppierung.Checked = True
        chkskalierbar.Checked = True
        Achsenlinienbreite.Value = 1.25D
        cmdAchsenfarbe.BackColor = FarbConverter.Farbe(0)
        Gitterlinienbreite.Value = 1                 'Breite 1 Pixel, 1.25 in Screen-Version
        MarkierungstrichLaenge.Value = 2
        cmdKaestchenfarbe.BackColor = FarbConverter.Farbe(12632256)
        KaestchenStil = 2
        Schriftart = "Arial"
        Schriftgroesse = 10.0F
        ' cmdFont carries the chosen font and shows its name, the same state cmdFont_Click leaves
        ' after a dialog choice.
        cmdFont.Font = New Font(Schriftart, Schriftgroesse)
        cmdFont.Text = cmdFont.Font.Name
        Punktgroesse = 1                            'wird als Umrechnungsfaktor in steuerelement verwendet.
        PunktBreite = 1                             'linienbreite 1.25
        PunktArt = 0
        PunktFarbe = 0
        Linienart = 0
        Linienbreite = 1.0F
        Fuellfarbe = 0
        Randfarbe = 0
        Transparenz = 70                            '0...100, Transparenz, Skalierung steuerelement
        Vektorpfeilart = 1

        txtx1Einheit.Text = "1,0"
        txtx2Einheit.Text = "1,0"
        txtx3Einheit.Text = "1,0"

        txtxMin.Text = "-5,0"
        txtxMax.Text = "7,0"
        txtyMin.Text = "-5,0"
        txtyMax.Text = "7,0"
        aktualisieren()
        zeichnenVorschau()

    End Sub
    Private Sub chkautoscale_Click(sender As Object, e As EventArgs) Handles chkautoscale.Click


        ' Clicking the auto-scale box only calls aktualisieren; no preview redraw happens here.
        aktualisieren()

    End Sub
    Private Sub cmdZeichnen_Click_1(sender As Object, e As EventArgs)
        zeichnen()
    End Sub

    Private Sub PunktName_Leave(sender As Object, e As EventArgs)
        ' sender is typed Object, so Text is reached late-bound; an empty box falls back to "A".
        If sender.Text = "" Then
            sender.Text = "A"
        End If
    End Sub
    ''' <summary>
    ''' Appends the typed polygon string with the current polygon attributes to all seven lists.
    ''' This needs a string longer than one character and fewer than 30 polygons, so "AB" is
    ''' accepted and "A" is not. The preview is redrawn in every case.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        If txtPolygonStr.Text.Length > 1 AndAlso Polygonliste.Items.Count < 30 Then
            Polygonliste.Items.Add(txtPolygonStr.Text)
            ListFuellFarbe.Items.Add(Fuellfarbe)
            ListRandFarbe.Items.Add(Randfarbe)
            ListLinienBreite.Items.Add(Linienbreite)
            ListLinienArt.Items.Add(Linienart)
            ListTransparenz.Items.Add(Transparenz)
            ListVektorPfeile.Items.Add(Vektorpfeilart)

        End If
        zeichnenVorschau()

    End Sub
    ''' <summary>
    ''' Shared by four buttons. It fills the polygon attribute dialog with the current settings and
    ''' copies the dialog's values back into the fields new polygons use, whatever the dialog
    ''' returns. Linienbreite goes in as Decimal and comes back as Single. aktualisieren and the
    ''' preview then run.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click, Button9.Click, Button19.Click, Button22.Click
        Dim aPolygonAttribute As New PolygonAttribute
        'Initialierung
        aPolygonAttribute.VektorpfeilFlag = True
        aPolygonAttribute.Vektorpfeilart = Vektorpfeilart
        aPolygonAttribute.Linienart = Linienart
        aPolygonAttribute.Linienbreite = CType(Linienbreite, Decimal)
        aPolygonAttribute.Fuellfarbe = Fuellfarbe
        aPolygonAttribute.Randfarbe = Randfarbe
        aPolygonAttribute.Transparenz = Transparenz
        aPolygonAttribute.ShowDialog()

        'Rückgabe der Berechnungen
        Linienart = aPolygonAttribute.Linienart
        Linienbreite = Convert.ToSingle(aPolygonAttribute.Linienbreite)
        Fuellfarbe = aPolygonAttribute.Fuellfarbe
        Randfarbe = aPolygonAttribute.Randfarbe
        Transparenz = aPolygonAttribute.Transparenz
        Vektorpfeilart = aPolygonAttribute.Vektorpfeilart
        aPolygonAttribute.Dispose()
        aktualisieren()
        zeichnenVorschau()
    End Sub
    ''' <summary>
    ''' Edits the attributes of the selected polygon in place. Each attribute list is first selected
    ''' on the same row. The dialog is filled from that row, with arrow style and transparency
    ''' converted to Byte. Its values are written back at the same index, so the polygon string and
    ''' its position stay as they were. Without a selection no dialog is shown.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        Dim PolygonAttribute As New PolygonAttribute
        Dim Index = Polygonliste.SelectedIndex
        If Index >= 0 Then
            ListFuellFarbe.SelectedIndex = Index
            ListRandFarbe.SelectedIndex = Index
            ListLinienBreite.SelectedIndex = Index
            ListLinienArt.SelectedIndex = Index
            ListTransparenz.SelectedIndex = Index
            ListVektorPfeile.SelectedIndex = Index

            PolygonAttribute.VektorpfeilFlag = True
            PolygonAttribute.Vektorpfeilart = CType(ListVektorPfeile.Items.Item(Index), Byte)
            PolygonAttribute.Linienart = ListLinienArt.Items.Item(Index)
            PolygonAttribute.Linienbreite = ListLinienBreite.Items.Item(Index)
            PolygonAttribute.Fuellfarbe = ListFuellFarbe.Items.Item(Index)
            PolygonAttribute.Randfarbe = ListRandFarbe.Items.Item(Index)
            PolygonAttribute.Transparenz = CType(ListTransparenz.Items.Item(Index), Byte)

            PolygonAttribute.ShowDialog()

            'Rückgabe

            ListVektorPfeile.Items.Item(Index) = PolygonAttribute.Vektorpfeilart
            ListLinienArt.Items.Item(Index) = PolygonAttribute.Linienart
            ListLinienBreite.Items.Item(Index) = PolygonAttribute.Linienbreite
            ListFuellFarbe.Items.Item(Index) = PolygonAttribute.Fuellfarbe
            ListRandFarbe.Items.Item(Index) = PolygonAttribute.Randfarbe
            ListTransparenz.Items.Item(Index) = PolygonAttribute.Transparenz
            PolygonAttribute.Dispose()
            zeichnenVorschau()
        End If

    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Empties only the polygon set; the points remain.
        Polygonliste.Items.Clear()
        ListFuellFarbe.Items.Clear()
        ListRandFarbe.Items.Clear()
        ListLinienBreite.Items.Clear()
        ListLinienArt.Items.Clear()
        ListTransparenz.Items.Clear()
        ListVektorPfeile.Items.Clear()
        zeichnenVorschau()
    End Sub
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Moves the selected polygon back into the editor. Its string goes into txtPolygonStr, its
        ' attributes become the current polygon settings, and its row leaves all seven lists. Each
        ' value is read at Index before that list's row is removed. With no selection,
        ' SelectedItem is Nothing, which compares equal to "", so the block is skipped.
        If Polygonliste.SelectedItem <> "" Then
            txtPolygonStr.Text = CType(Polygonliste.SelectedItem, String)
            Dim Index = Polygonliste.SelectedIndex
            Polygonliste.Items.RemoveAt(Index)
            Fuellfarbe = ListFuellFarbe.Items.Item(Index)
            ListFuellFarbe.Items.RemoveAt(Index)
            Randfarbe = ListRandFarbe.Items.Item(Index)
            ListRandFarbe.Items.RemoveAt(Index)
            Linienbreite = ListLinienBreite.Items.Item(Index)
            ListLinienBreite.Items.RemoveAt(Index)
            Linienart = ListLinienArt.Items.Item(Index)
            ListLinienArt.Items.RemoveAt(Index)
            Transparenz = ListTransparenz.Items.Item(Index)
            ListTransparenz.Items.RemoveAt(Index)

            Vektorpfeilart = ListVektorPfeile.Items.Item(Index)
            ListVektorPfeile.Items.RemoveAt(Index)

        End If

        zeichnenVorschau()

    End Sub
    ''' <summary>
    ''' Checks the polygon string when its box is left. The text is uppercased, and every character
    ''' must be the name of an existing point. With points A, B and C, "abc" becomes "ABC" and is
    ''' stored in PolygonStr. "ABD" is reported through Eingabefehler.Melden and leaves PolygonStr
    ''' as it was. An empty string passes and stores "".
    ''' </summary>
    Private Sub TextAusgabe4_Leave(sender As Object, e As EventArgs) Handles txtPolygonStr.Leave
        Dim PunktFehlt As Boolean = False, Index As Integer, i As Integer
        Dim Vorhanden As String = ""
        Dim Buchstabe As String

        sender.text = UCase(sender.Text)

        For i = 0 To Punktliste.Items.Count - 1
            Vorhanden += Punktliste.Items.Item(i).substring(0, 1)
        Next
        ' Every character is checked, so any character that is not a point letter, separators
        ' included, marks the string as invalid. With no points defined, any non-empty string
        ' fails.
        For Index = 0 To sender.text.length - 1                                      'xx31 Strings
            Buchstabe = sender.Text.chars(Index)
            If InStr(Vorhanden, Buchstabe) = 0 Then PunktFehlt = True
        Next
        If PunktFehlt = True Then                                                         'Standard Liste (PunktName)
            Eingabefehler.Melden(sender, "Eingabefehler: Punkt nicht definiert!")
            Exit Sub
        End If
        PolygonStr = sender.text
    End Sub

    ''' <summary>
    ''' Moves the selected polygon up one row in all seven lists. This relies on every attribute
    ''' list having the same selected index, which Polygonliste_Click sets. At the top row or
    ''' without a selection, lb_MovePrev leaves each list unchanged.
    ''' </summary>
    Private Sub BtnAuf_Click(sender As Object, e As EventArgs) Handles BtnAuf.Click
        lb_MovePrev(Polygonliste)
        lb_MovePrev(ListFuellFarbe)
        lb_MovePrev(ListRandFarbe)
        lb_MovePrev(ListLinienBreite)
        lb_MovePrev(ListLinienArt)
        lb_MovePrev(ListTransparenz)
        lb_MovePrev(ListVektorPfeile)
        zeichnenVorschau()
    End Sub

    ''' <summary>
    ''' Moves the selected entry up one place and keeps it selected; index 0 and no selection (-1)
    ''' leave the list as it is. For A, B, C with C selected at index 2: removal gives A, B,
    ''' inserting at 1 gives A, C, B, and index 1 is selected again.
    ''' </summary>
    Private Sub lb_MovePrev(sender As System.Windows.Forms.ListBox)
        With sender
            Dim Index As Integer = .SelectedIndex
            If Index > 0 Then
                Dim Item As Object = .SelectedItem
                .Items.RemoveAt(Index)
                .Items.Insert(Index - 1, Item)
                .SelectedIndex = Index - 1
            End If
        End With
    End Sub
    ''' <summary>
    ''' Moves the selected entry down by one and keeps it selected. The last entry does not move, and
    ''' nothing moves while no entry is selected.
    ''' </summary>
    Private Sub lb_MoveNext(sender As System.Windows.Forms.ListBox)
        With sender
            Dim Index As Integer = .SelectedIndex
            If Index >= 0 And Index < .Items.Count - 1 Then
                Dim Item As Object = .SelectedItem
                ' Removal comes first, so inserting at Index + 1 of the shortened list places the
                ' item one step later. A, B, C with B selected becomes A, C and then A, C, B.
                .Items.RemoveAt(Index)
                .Items.Insert(Index + 1, Item)
                .SelectedIndex = Index + 1
            End If
        End With
    End Sub

    ''' <summary>
    ''' Moves the selected polygon down one row in all seven lists and needs the same matched
    ''' selections as BtnAuf_Click.
    ''' </summary>
    Private Sub btnAb_Click(sender As Object, e As EventArgs) Handles btnAb.Click
        lb_MoveNext(Polygonliste)
        lb_MoveNext(ListFuellFarbe)
        lb_MoveNext(ListRandFarbe)
        lb_MoveNext(ListLinienBreite)
        lb_MoveNext(ListLinienArt)
        lb_MoveNext(ListTransparenz)
        lb_MoveNext(ListVektorPfeile)
        zeichnenVorschau()
    End Sub
    ''' <summary>
    ''' Moves the selected point and its four attribute rows up one place together; Punktliste_Click
    ''' keeps their selections on the same row.
    ''' </summary>
    Private Sub btnPunktauf_Click(sender As Object, e As EventArgs) Handles btnPunktauf.Click
        lb_MovePrev(Punktliste)
        lb_MovePrev(ListPunktfarbe)
        lb_MovePrev(ListPunktBreite)
        lb_MovePrev(ListPunktGroesse)
        lb_MovePrev(ListPunktArt)
        zeichnenVorschau()
    End Sub

    ''' <summary>
    ''' Moves the selected point and its four attribute rows down one place together, under the same
    ''' matched-selection rule.
    ''' </summary>
    Private Sub btnPunktab_Click(sender As Object, e As EventArgs) Handles btnPunktab.Click
        lb_MoveNext(Punktliste)
        lb_MoveNext(ListPunktfarbe)
        lb_MoveNext(ListPunktBreite)
        lb_MoveNext(ListPunktGroesse)
        lb_MoveNext(ListPunktArt)
        zeichnenVorschau()
    End Sub

    ''' <summary>
    ''' Shared by four buttons. It opens the point attribute dialog on the current point settings
    ''' and copies its values back, whatever the dialog returns. These fields are what Button4_Click
    ''' stores for new points; existing points keep their own rows.
    ''' </summary>
    Private Sub Button10_Click(sender As System.Object, e As EventArgs) Handles Button10.Click, Button13.Click, Button18.Click, Button21.Click

        Dim aPunktattribute As New PunktAttribute
        aPunktattribute.Punktart = PunktArt
        aPunktattribute.Punktbreite = PunktBreite               'linienbreite 1.25
        aPunktattribute.Punktgroesse = Punktgroesse                     'wird als Umrechnungsfaktor in steuerelement verwendet.
        aPunktattribute.Punktfarbe = PunktFarbe

        aPunktattribute.ShowDialog()

        PunktArt = aPunktattribute.Punktart
        PunktBreite = aPunktattribute.Punktbreite               'linienbreite 1.25
        Punktgroesse = aPunktattribute.Punktgroesse             'wird als Umrechnungsfaktor in steuerelement verwendet.
        PunktFarbe = aPunktattribute.Punktfarbe
        aPunktattribute.Dispose()

        zeichnenVorschau()

    End Sub

    ''' <summary>
    ''' Edits the attributes of the selected point in place. The attribute lists are selected on the
    ''' same row, and the dialog is filled from that row, with size converted to Byte. Its values
    ''' are written back at the same index. The point's name and coordinates are not touched.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click

        'Edit in der Punktliste
        Dim PunktAttribute As New PunktAttribute
        Dim Index = Punktliste.SelectedIndex
        If Index >= 0 Then
            ListPunktfarbe.SelectedIndex = Index
            ListPunktBreite.SelectedIndex = Index
            ListPunktGroesse.SelectedIndex = Index
            ListPunktArt.SelectedIndex = Index
            PunktAttribute.Punktart = ListPunktArt.Items.Item(Index)
            PunktAttribute.Punktbreite = ListPunktBreite.Items.Item(Index)
            PunktAttribute.Punktgroesse = CType(ListPunktGroesse.Items.Item(Index), Byte)
            PunktAttribute.Punktfarbe = ListPunktfarbe.Items.Item(Index)

            PunktAttribute.ShowDialog()

            'Rückgabe
            ListPunktfarbe.Items.Item(Index) = PunktAttribute.Punktfarbe
            ListPunktBreite.Items.Item(Index) = PunktAttribute.Punktbreite
            ListPunktGroesse.Items.Item(Index) = PunktAttribute.Punktgroesse
            ListPunktArt.Items.Item(Index) = PunktAttribute.Punktart
            PunktAttribute.Dispose()
        End If

    End Sub
    ''' <summary>
    ''' Keeps every attribute list's selection on the clicked row, which the move handlers depend
    ''' on.
    ''' </summary>
    Private Sub Polygonliste_Click(sender As Object, e As EventArgs) Handles Polygonliste.Click
        ' With no row selected, Index is -1, which also clears the selection in every attribute
        ' list.
        Dim Index As Integer = Polygonliste.SelectedIndex
        ListFuellFarbe.SelectedIndex = Index
        ListRandFarbe.SelectedIndex = Index
        ListLinienBreite.SelectedIndex = Index
        ListLinienArt.SelectedIndex = Index
        ListTransparenz.SelectedIndex = Index
        ListVektorPfeile.SelectedIndex = Index
    End Sub
    ''' <summary>
    ''' Runs the naming rule of Button4_Click whenever the name box loses focus. An empty box gets
    ''' the first unused letter of Alphabet. A typed name outside "A" to "Z", or one already used,
    ''' is reported, cleared and focused again for retyping.
    ''' </summary>
    Private Sub PunktName_Leave_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PunktName.Leave
        Dim Vorhanden = ""
        Dim Buchstabe As String
        Dim i As Integer = 0
        Dim ret As Byte
        For i = 0 To Punktliste.Items.Count - 1
            Vorhanden += Punktliste.Items.Item(i).substring(0, 1)
        Next
        If sender.text = "" Then
            i = 0
            ret = 1 'davon ausgehen, dass Punktname bereits vorhanden
            While i < 26 And ret > 0
                Buchstabe = Alphabet.Substring(i, 1)
                ret = InStr(Vorhanden, Buchstabe)
                If ret = 0 Then
                    'Buchstabe nicht vorhanden
                    sender.text = Mid(Alphabet, i + 1, 1)
                End If
                i += 1
            End While
            Exit Sub
        Else
            sender.text = UCase(sender.Text)
            If sender.Text < "A" Or sender.text > "Z" Then
                MsgBox("Eingabefehler!")
                sender.text = ""
                sender.Focus()
                sender.SelectAll()

            ElseIf InStr(Vorhanden, sender.text) > 0 Then
                MsgBox("Bereits vorhanden!")
                sender.text = ""
                sender.Focus()
                sender.SelectAll()
            End If
            Exit Sub
        End If
    End Sub

    Private Sub PunktName_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PunktName.KeyPress

        ' Return moves focus to the next control in tab order. That raises PunktName's Leave event
        ' and so runs the name check in PunktName_Leave_1.
        If e.KeyChar = ChrW(Keys.Return) Then
            SelectNextControl(ActiveControl, True, True, True, True)
        End If
    End Sub
    ''' <summary>
    ''' Keeps the point attribute lists selected on the clicked row, which the move buttons depend
    ''' on.
    ''' </summary>
    Private Sub Punktliste_Click(sender As Object, e As EventArgs) Handles Punktliste.Click
        Dim Index = Punktliste.SelectedIndex
        ListPunktfarbe.SelectedIndex = Index
        ListPunktBreite.SelectedIndex = Index
        ListPunktGroesse.SelectedIndex = Index
        ListPunktArt.SelectedIndex = Index

    End Sub

End Class
