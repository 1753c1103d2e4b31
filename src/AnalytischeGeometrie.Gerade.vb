' Click handlers on the geometry user control that turn typed-in vectors into points, segments and
' plane coefficients. Button20_Click reads a point q, a direction w and two factors r1 and r2, and
' works out q+w, q+r1·w and q+r2·w. It then adds the origin and these points to Punktliste as
' lettered entries, joins them with four arrowed segments in Polygonliste, and redraws the
' preview. Punktliste and Polygonliste each have parallel style lists that must grow by one item
' per entry so indexes stay aligned. Button23_Click and Button24_Click each write four
' coefficients into txtKoeffA to txtKoeffD, using a cross product, a dot product or a triple
' product.
Option Explicit On
Option Infer On

Imports System.Windows.Forms
Partial Public Class AnalytischeGeometrie
    Inherits System.Windows.Forms.UserControl

    '---------Bedienelemente-------------------------------
    ' Button23 -> Vektorprodukt 2 Vektoren berechnen 
    ' Textfelder mit ANsichtsdaten: txtxMin.Text, txtxMax.Text, txtyMin.Text, txtyMax.Text

    Private Sub Button20_Click(sender As Object, _
                               e As EventArgs) _
        Handles Button20.Click
        'Ursprung, Punkt q und Einheitsvektor w als Punkte und Pfeile eintragen
        Dim Ax As String     'formatierte x-Koordinate
        Dim Ay As String     'formatierte y-Koordinate
        Dim Az As String     'formatierte z-Koordinate
        Dim NameO As String = ""     'Alpabetischer Punktname Ursprung
        Dim NameA As String = ""     'Alpabetischer Punktname Punkt q
        Dim NameB As String = ""     'Alpabetischer Punktname q + w
        Dim NameW3 As String = ""    'Alpabetischer Punktname q + r2 * w
        Dim NameW2 As String = ""    'Alpabetischer Punktname q + r1 * w
        Dim xMin As Single
        Dim xMax As Single
        Dim yMin As Single
        Dim yMax As Single
        Dim Ax_, Ay_, Az_, Bx_, By_, Bz_, w1_, w2_, w3_ As Single
        Dim Vorhanden As String            'Punktname alphabetisch
        Dim Buchstabe As String       'Verschachtelung erkennen
        Dim i As Integer
        Dim j As Byte

        ' Fix cuts off the fractional part toward zero, so 2.7 becomes 2 and -2.7 becomes -2.
        xMin = Fix(KommaPunkt(txtxMin.Text))
        xMax = Fix(KommaPunkt(txtxMax.Text))
        yMin = Fix(KommaPunkt(txtyMin.Text))
        yMax = Fix(KommaPunkt(txtyMax.Text))

        Ax_ = KommaPunkt(txtq1.Text)
        Ay_ = KommaPunkt(txtq2.Text)
        Az_ = KommaPunkt(txtq3.Text)

        w1_ = KommaPunkt(txtw1.Text)    ' x-Koord. Einheitsvektor
        w2_ = KommaPunkt(txtw2.Text)    ' y-Koord. Einheitsvektor
        w3_ = KommaPunkt(txtw3.Text)    ' z-Koord. Einheitsvektor

        ' B is the tip of w attached at q. For example, q=(1,2,3) and w=(0,1,0) give B=(1,3,3).
        Bx_ = Ax_ + w1_
        By_ = Ay_ + w2_
        Bz_ = Az_ + w3_

        ' Vielfache des Einheitsvektors (Faktoren r1, r2)
        Dim r1, r2 As Single

        r1 = KommaPunkt(txtr1.Text)
        r2 = KommaPunkt(txtr2.Text)

        Dim W2x_, W2y_, W2z_ As Single
        Dim W3x_, W3y_, W3z_ As Single

        ' The two points q+r1·w and q+r2·w lie on the line through q in direction w. With
        ' q=(1,2,3), w=(0,1,0) and r1=2, W2 is (1,4,3).
        W2x_ = Ax_ + r1 * w1_
        W2y_ = Ay_ + r1 * w2_
        W2z_ = Az_ + r1 * w3_

        W3x_ = Ax_ + r2 * w1_
        W3y_ = Ay_ + r2 * w2_
        W3z_ = Az_ + r2 * w3_

        ' The limit is checked only once, before all five points are added, so a free letter is
        ' needed for each of them.
        If Punktliste.Items.Count < 30 AndAlso FreieBuchstaben() >= 5 Then

            ' The origin is written as a fixed seven-character string, the same width that Format
            ' plus PadLeft(7) produces for the other points.
            Ax = "   0,00"       ' Achsenbeschriftung, wird auf Null gesetzt, Punkt "0"
            Ay = "   0,00"       ' Achsenbeschriftung, 
            Az = "   0,00"       ' Achsenbeschriftung, 

            Vorhanden = ""
            i = 0
            ' Each Punktliste entry starts with its one-letter name, so Vorhanden collects the
            ' letters already in use.
            For i = 0 To Punktliste.Items.Count - 1
                Vorhanden = Vorhanden + Punktliste.Items(i).substring(0, 1)
            Next
            i = 0
            j = 1
            ' j starts at 1 only so the loop is entered. The loop stops at the first letter that
            ' is not in Vorhanden, and that letter becomes the name. If all 26 letters are taken,
            ' NameO stays "" and the entry starts with "(".
            Do While i < 26 And j > 0
                Buchstabe = Alphabet.Substring(i, 1)
                ' Vorhanden holds at most 33 characters here (fewer than 30 entries plus the four
                ' points added earlier in this handler), so the position InStr returns fits in the
                ' Byte j.
                j = InStr(Vorhanden, Buchstabe)
                ' Example: if Vorhanden is "AB", then 'A' gives j=1 and 'B' gives j=2. 'C' gives
                ' j=0, so NameO becomes "C" and the loop ends.
                If j = 0 Then
                    NameO = Mid$(Alphabet, i + 1, 1)
                End If
                i = i + 1
            Loop
            ' Entries take the form Name(x|y|z), with each coordinate padded to seven characters.
            PunktStr = NameO + "(" + Ax + "|" + Ay + "|" + Az + ")"
            Punktliste.Items.Add(PunktStr)
            ' The four style lists get one item per point, keeping them index-aligned with
            ' Punktliste.
            ListPunktfarbe.Items.Add(PunktFarbe)
            ListPunktArt.Items.Add(PunktArt)
            ListPunktBreite.Items.Add(PunktBreite)
            ListPunktGroesse.Items.Add(Punktgroesse)

            ' Format with "0.00" rounds to two decimals. PadLeft(7) then right-aligns the result,
            ' so 1.5 becomes "   1.50".
            Ax = Format(Ax_, "0.00").PadLeft(7, " ")
            Ay = Format(Ay_, "0.00").PadLeft(7, " ")
            Az = Format(Az_, "0.00").PadLeft(7, " ")

            ' Vorhanden is rebuilt after every addition so the letter just taken is not handed out
            ' again. This step must come after the Items.Add above.
            Vorhanden = ""
            i = 0
            For i = 0 To Punktliste.Items.Count - 1
                Vorhanden = Vorhanden + Punktliste.Items(i).substring(0, 1)
            Next
            i = 0
            j = 1
            Do While i < 26 And j > 0
                Buchstabe = Alphabet.Substring(i, 1)
                j = InStr(Vorhanden, Buchstabe)
                If j = 0 Then
                    NameA = Mid$(Alphabet, i + 1, 1)
                End If
                i = i + 1
            Loop
            PunktStr = NameA + "(" + Ax + "|" + Ay + "|" + Az + ")"
            Punktliste.Items.Add(PunktStr)
            ListPunktfarbe.Items.Add(PunktFarbe)
            ListPunktArt.Items.Add(PunktArt)
            ListPunktBreite.Items.Add(PunktBreite)
            ListPunktGroesse.Items.Add(Punktgroesse)

            ' This fills the third point, B = q + w.
            Ax = Format(Bx_, "0.00").PadLeft(7, " ")
            Ay = Format(By_, "0.00").PadLeft(7, " ")
            Az = Format(Bz_, "0.00").PadLeft(7, " ")

            Vorhanden = ""
            i = 0
            For i = 0 To Punktliste.Items.Count - 1
                Vorhanden = Vorhanden + Punktliste.Items(i).substring(0, 1)
            Next
            i = 0
            j = 1
            Do While i < 26 And j > 0
                Buchstabe = Alphabet.Substring(i, 1)
                j = InStr(Vorhanden, Buchstabe)
                If j = 0 Then
                    NameB = Mid$(Alphabet, i + 1, 1)
                End If
                i = i + 1
            Loop
            PunktStr = NameB + "(" + Ax + "|" + Ay + "|" + Az + ")"
            Punktliste.Items.Add(PunktStr)
            ListPunktfarbe.Items.Add(PunktFarbe)
            ListPunktArt.Items.Add(PunktArt)
            ListPunktBreite.Items.Add(PunktBreite)
            ListPunktGroesse.Items.Add(Punktgroesse)

            ' The point for factor r2 is added before the point for r1. The final segment below
            ' runs between them in that order.
            Ax = Format(W3x_, "0.00").PadLeft(7, " ")
            Ay = Format(W3y_, "0.00").PadLeft(7, " ")
            Az = Format(W3z_, "0.00").PadLeft(7, " ")

            Vorhanden = ""
            Vorhanden = ""
            i = 0
            For i = 0 To Punktliste.Items.Count - 1
                Vorhanden = Vorhanden + Punktliste.Items(i).substring(0, 1)
            Next
            i = 0
            j = 1
            Do While i < 26 And j > 0
                Buchstabe = Alphabet.Substring(i, 1)
                j = InStr(Vorhanden, Buchstabe)
                If j = 0 Then
                    NameW3 = Mid$(Alphabet, i + 1, 1)
                End If
                i = i + 1
            Loop
            PunktStr = NameW3 + "(" + Ax + "|" + Ay + "|" + Az + ")"
            Punktliste.Items.Add(PunktStr)
            ListPunktfarbe.Items.Add(PunktFarbe)
            ListPunktArt.Items.Add(PunktArt)
            ListPunktBreite.Items.Add(PunktBreite)
            ListPunktGroesse.Items.Add(Punktgroesse)

            Ax = Format(W2x_, "0.00").PadLeft(7, " ")
            Ay = Format(W2y_, "0.00").PadLeft(7, " ")
            Az = Format(W2z_, "0.00").PadLeft(7, " ")

            Vorhanden = ""
            i = 0
            For i = 0 To Punktliste.Items.Count - 1
                Vorhanden = Vorhanden + Punktliste.Items(i).substring(0, 1)
            Next
            i = 0
            j = 1
            Do While i < 26 And j > 0
                Buchstabe = Alphabet.Substring(i, 1)
                j = InStr(Vorhanden, Buchstabe)

                If j = 0 Then
                    NameW2 = Mid$(Alphabet, i + 1, 1)
                End If
                i = i + 1
            Loop
            PunktStr = NameW2 + "(" + Ax + "|" + Ay + "|" + Az + ")"
            Punktliste.Items.Add(PunktStr)
            ListPunktfarbe.Items.Add(PunktFarbe)
            ListPunktArt.Items.Add(PunktArt)
            ListPunktBreite.Items.Add(PunktBreite)
            ListPunktGroesse.Items.Add(Punktgroesse)
            ' Segments are stored as two-letter strings of point names. The limit of 30 is checked
            ' once, before all four segments are added.
            If Polygonliste.Items.Count < 30 Then
                ' The segment from the origin to q shows the position vector of q.
                Polygonliste.Items.Add(NameO + NameA)       ' Verbindungstrecke speichern 
                ListFuellFarbe.Items.Add(Fuellfarbe)
                ListRandFarbe.Items.Add(Randfarbe)
                ListLinienBreite.Items.Add(Linienbreite)
                ListLinienArt.Items.Add(Linienart)
                ListTransparenz.Items.Add(Transparenz)
                ListVektorPfeile.Items.Add(2)          ' Pfeil zeichnen an Position 2

                ' The segment from the origin to B shows the sum q + w.
                Polygonliste.Items.Add(NameO + NameB)
                ListFuellFarbe.Items.Add(Fuellfarbe)
                ListRandFarbe.Items.Add(Randfarbe)
                ListLinienBreite.Items.Add(Linienbreite)
                ListLinienArt.Items.Add(Linienart)
                ListTransparenz.Items.Add(Transparenz)
                ListVektorPfeile.Items.Add(2)          ' Pfeil zeichnen an Position 2

                ' The segment from q to B shows w attached at q, so together with the two segments
                ' above it forms the vector triangle.
                Polygonliste.Items.Add(NameA + NameB)
                ListFuellFarbe.Items.Add(Fuellfarbe)
                ListRandFarbe.Items.Add(Randfarbe)
                ListLinienBreite.Items.Add(Linienbreite)
                ListLinienArt.Items.Add(Linienart)
                ListTransparenz.Items.Add(Transparenz)
                ListVektorPfeile.Items.Add(2)          ' Pfeil zeichnen an Position 2

                ' The segment between the r2 and r1 points marks a stretch of the line. It is the
                ' only one of the four with arrow value 1 instead of 2.
                Polygonliste.Items.Add(NameW3 + NameW2)
                ListFuellFarbe.Items.Add(Fuellfarbe)
                ListRandFarbe.Items.Add(Randfarbe)
                ListLinienBreite.Items.Add(Linienbreite)
                ListLinienArt.Items.Add(Linienart)
                ListTransparenz.Items.Add(Transparenz)
                ListVektorPfeile.Items.Add(1)          ' Pfeil zeichnen an Position 1

            End If
        End If
        ' The preview is redrawn whether or not any points or segments were added.
        zeichnenVorschau()
    End Sub

    ''' <summary>
    ''' The cross product n = u × v is normal to both u and v. With p it gives the plane n·x = RS,
    ''' written as the coefficients A, B, C and D.
    ''' </summary>
    Private Sub Button23_Click(sender As Object, e As EventArgs) _
        Handles Button23.Click 'Vektorprodukt 2er Vektoren
        Dim Koeffizient As String
        Dim px, py, pz As Single
        Dim ux, uy, uz As Single
        Dim vx, vy, vz As Single
        Dim nx, ny, nz As Single

        px = KommaPunkt(txtp1.Text)
        py = KommaPunkt(txtp2.Text)
        pz = KommaPunkt(txtp3.Text)

        ux = KommaPunkt(txtu1.Text)
        uy = KommaPunkt(txtu2.Text)
        uz = KommaPunkt(txtu3.Text)
        vx = KommaPunkt(txtv1.Text)
        vy = KommaPunkt(txtv2.Text)
        vz = KommaPunkt(txtv3.Text)

        ' Example: u=(1,0,0) and v=(0,1,0) give n=(0,0,1). If u and v are parallel, all three
        ' components are 0.
        nx = uy * vz - uz * vy
        ny = uz * vx - ux * vz
        nz = ux * vy - uy * vx

        Dim RS As Single
        ' RS is n·p, so p satisfies the plane equation. With n=(0,0,1) and p=(2,3,4), RS is 4,
        ' giving 0x+0y+1z=4.
        RS = nx * px + ny * py + nz * pz

        ' Each coefficient is rounded to two decimals and padded to seven characters, the same
        ' layout used for point coordinates.
        Koeffizient = Format(nx, "0.00")
        txtKoeffA.Text = Koeffizient.PadLeft(7, " ")
        Koeffizient = Format(ny, "0.00")
        txtKoeffB.Text = Koeffizient.PadLeft(7, " ")
        Koeffizient = Format(nz, "0.00")
        txtKoeffC.Text = Koeffizient.PadLeft(7, " ")
        Koeffizient = Format(RS, "0.00")
        txtKoeffD.Text = Koeffizient.PadLeft(7, " ")

    End Sub

    ''' <summary>
    ''' This handler writes to the same four text boxes as Button23_Click and replaces whatever they
    ''' held.
    ''' </summary>
    Private Sub Button24_Click(sender As Object, e As EventArgs)

        Dim xA As Single
        xA = KommaPunkt(txtKoeffA.Text)
        Dim yB, zC, OG, u1, u2, v1, v2, w1, w2, u3, v3, w3 As Single
        Dim Koeffizient As String

        ' yB, zC and OG are first read from the text boxes and then overwritten by the assignments
        ' below.
        yB = KommaPunkt(txtKoeffB.Text)
        zC = KommaPunkt(txtKoeffC.Text)
        OG = KommaPunkt(txtKoeffD.Text)
        Dim xA_ As Single

        ' The first three values are the components of v × w, computed with the same pattern as in
        ' Button23_Click.
        xA_ = v2 * w3 - v3 * w2
        yB = v3 * w1 - v1 * w3
        zC = v1 * w2 - v2 * w1

        ' OG is (v × w)·u, the scalar triple product. Its absolute value is the volume of the
        ' parallelepiped spanned by u, v and w.
        OG = xA_ * u1 + yB * u2 + zC * u3

        ' The results go back into the text boxes in the same two-decimal, seven-character format
        ' that Button23_Click uses.
        Koeffizient = Format(xA_, "0.00")
        txtKoeffA.Text = Koeffizient.PadLeft(7, " ")
        Koeffizient = Format(yB, "0.00")
        txtKoeffB.Text = Koeffizient.PadLeft(7, " ")
        Koeffizient = Format(zC, "0.00")
        txtKoeffC.Text = Koeffizient.PadLeft(7, " ")
        Koeffizient = Format(OG, "0.00")
        txtKoeffD.Text = Koeffizient.PadLeft(7, " ")
    End Sub

End Class
