' Builds a plane in parameter form, x = p + s·u + t·v, from the text boxes and adds its
' construction to the point and polygon lists. The button handler parses the support point, the
' two direction vectors, and two values each for s and t. It appends nine named points: the
' origin, the support point, the tips of u and v drawn from it, the fourth corner of their
' parallelogram, and the four corners of the plane patch bounded by the s and t values. Each point
' takes the first letter of Alphabet that is not yet the first character of a Punktliste entry,
' and its style values go onto four parallel lists at the same index. Polygons are then added that
' refer to these letters, with their own parallel style lists, and the preview is redrawn.
Partial Public Class AnalytischeGeometrie
    Inherits System.Windows.Forms.UserControl

    'Punktliste

    'Polygonliste

    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        ' Each name stays empty if the letter search finds no free letter, so the entries and
        ' polygons built from it would then have an empty name.
        Dim PunktNameA As String = ""
        Dim PunktNameD As String = ""
        Dim PunktNameO As String = ""
        Dim PunktNameQ As String = ""
        Dim PunktNameS As String = ""
        Dim PunktNameR As String = ""
        Dim PunktNameT As String = ""
        Dim PunktNameU As String = ""
        Dim PunktNameC As String = ""

        Dim x1Str As String
        Dim y1Str As String
        Dim z1Str As String
        Dim Vorhanden As String
        Dim i As Integer
        ' Holds the InStr result, a 1-based position within Vorhanden or 0 when the letter is
        ' absent; the loop ends as soon as it becomes 0. Vorhanden has one character per existing
        ' point, and the guard keeps that under 39, so the position fits in a Byte.
        Dim Fundstelle As Byte
        Dim xMin As Single  'X-Minimumwert
        Dim xMax As Single
        Dim yMin As Single
        Dim yMax As Single
        Dim px As Single
        Dim py As Single
        Dim pz As Single
        Dim ux As Single
        Dim uy As Single
        Dim uz As Single
        Dim vx As Single
        Dim vy As Single
        Dim vz As Single
        Dim C1 As Single
        Dim C2 As Single
        Dim C3 As Single
        Dim D1 As Single
        Dim D2 As Single
        Dim D3 As Single
        Dim s As Single 'Streckfaktor s
        Dim ss As Single 'Streckfaktor s (zweiter Wert)
        Dim t As Single 'Streckfaktor t
        Dim tt As Single 'Streckfaktor t (zweiter Wert)

        ' Fix drops the fractional part toward zero, so 3.7 becomes 3 and -3.7 becomes -3. These
        ' four bounds are not read again in this handler.
        xMin = Fix(CDbl(KommaPunkt(txtxMin.Text)))
        xMax = Fix(CDbl(KommaPunkt(txtxMax.Text)))
        yMin = Fix(CDbl(KommaPunkt(txtyMin.Text)))
        yMax = Fix(CDbl(KommaPunkt(txtyMax.Text)))

        ' Each text box passes through KommaPunkt and then CDbl. CDbl throws if the result is not
        ' numeric, and nothing here catches it. The Double is then narrowed to the Single
        ' variable.
        px = CDbl(KommaPunkt(txtp1.Text))
        py = CDbl(KommaPunkt(txtp2.Text))
        pz = CDbl(KommaPunkt(txtp3.Text))

        'Beim Vektoraddition, Auftragen beider Vektoren entstehen folgende Werte:

        ux = CDbl(KommaPunkt(txtu1.Text))
        uy = CDbl(KommaPunkt(txtu2.Text))
        uz = CDbl(KommaPunkt(txtu3.Text))

        vx = CDbl(KommaPunkt(txtv1.Text))
        vy = CDbl(KommaPunkt(txtv2.Text))
        vz = CDbl(KommaPunkt(txtv3.Text))

        ' s and ss bound the u-parameter and t and tt bound the v-parameter of the patch whose
        ' corners S, R, T, U are computed below; they are used as given, with no check that s < ss
        ' or t < tt.
        s = CDbl(KommaPunkt(txts1.Text))
        ss = CDbl(KommaPunkt(txts2.Text))
        t = CDbl(KommaPunkt(txtt1.Text))
        tt = CDbl(KommaPunkt(txtt2.Text))

        ' C is the tip of u when u is drawn from the support point p. For example, p=(1,2,3) and
        ' u=(1,0,0) give C=(2,2,3).
        C1 = px + ux
        C2 = py + uy
        C3 = pz + uz

        ' D is the tip of v drawn from p. With p=(1,2,3) and v=(0,1,0), D=(1,3,3).
        D1 = px + vx
        D2 = py + vy
        D3 = pz + vz

        'Punkte berechnen und eintragen

        If Punktliste.Items.Count < 30 AndAlso FreieBuchstaben() >= 9 Then

            'PunktNameO Für den Punkt O ------------------------------------------------------------------------------------- 
            x1Str = "   0,00"
            ' The origin O is written as a literal with a comma, padded to the same 7-character
            ' width that PadLeft(7) gives the computed coordinates. The computed values use
            ' Format, which follows the current culture's decimal separator.
            y1Str = "   0,00"
            z1Str = "   0,00"

            'Punkt  auf Datenauflisten eintragen
            Vorhanden = ""
            i = 0


            ' Collects the first character of every existing entry, which is the point's name
            ' letter, so the search below can test whether a letter is taken. The string is
            ' rebuilt before each point, so it includes the points added earlier in this click,
            ' and all nine names come out distinct.
            For i = 0 To Punktliste.Items.Count - 1
                Vorhanden = Vorhanden + Punktliste.Items(i).substring(0, 1)
            Next

            i = 0
            ' Starting Fundstelle at 1 lets the loop run its first pass; a value of 0 would skip
            ' the search entirely.
            Fundstelle = 1

            ' Walks Alphabet from the start and stops after the first letter InStr cannot find in
            ' Vorhanden. If every letter is taken, the loop runs to the end of Alphabet and leaves
            ' the name empty.
            Do While i < Len(Alphabet) And Fundstelle > 0
                'Abfragen ob Buchstabe unter Alphabet schon vergeben ist oder nicht
                Dim Buchstabe As String
                Buchstabe = Alphabet.Substring(i, 1)
                Fundstelle = InStr(Vorhanden, Buchstabe)
                'Erste Instent suchen und eintragen subtrahiert Index An
                If Fundstelle = 0 Then
                    ' InStr and Mid count from 1 and Substring from 0, hence i + 1.
                    PunktNameO = Mid(Alphabet, i + 1, 1)
                End If
                ' i is incremented even on the pass that finds the letter, but the loop then exits
                ' on Fundstelle = 0, so the later letters are not examined.
                i += 1
            Loop

            '----- eintragen


            PunktStr = PunktNameO & "(" & x1Str & "|" & y1Str & "|" & z1Str & ")"


            ' Each point adds exactly one item to Punktliste and to each of the four style lists,
            ' so index k in every list describes the same point. Any new point code must add to
            ' all five lists to keep them aligned.
            Punktliste.Items.Add(PunktStr)
            ListPunktfarbe.Items.Add(PunktFarbe)
            ListPunktArt.Items.Add(PunktArt)
            ListPunktBreite.Items.Add(PunktBreite)
            ListPunktGroesse.Items.Add(Punktgroesse)


            'PunktNameA  -------------------------------------------------------------------------------------              
            x1Str = Format(px, "0.00").PadLeft(7, " ")
            y1Str = Format(py, "0.00").PadLeft(7, " ")
            z1Str = Format(pz, "0.00").PadLeft(7, " ")


            'Punkt  auf Datenauflisten eintragen
            Vorhanden = ""
            i = 0


            For i = 0 To Punktliste.Items.Count - 1
                Vorhanden = Vorhanden + Punktliste.Items(i).substring(0, 1)
            Next

            i = 0
            Fundstelle = 1



            Do While i < Len(Alphabet) And Fundstelle > 0
                'Abfragen ob Buchstabe unter Alphabet schon vergeben ist oder nicht
                Dim Buchstabe As String
                Buchstabe = Alphabet.Substring(i, 1)
                Fundstelle = InStr(Vorhanden, Buchstabe)
                'Erste Instent suchen und eintragen subtrahiert Index An
                If Fundstelle = 0 Then
                    PunktNameA = Mid(Alphabet, i + 1, 1)
                End If
                i += 1
            Loop

            PunktStr = PunktNameA & "(" & x1Str & "|" & y1Str & "|" & z1Str & ")"

            Punktliste.Items.Add(PunktStr)
            ListPunktfarbe.Items.Add(PunktFarbe)
            ListPunktArt.Items.Add(PunktArt)
            ListPunktBreite.Items.Add(PunktBreite)
            ListPunktGroesse.Items.Add(Punktgroesse)

            'PunktNameC  -------------------------------------------------------------------------------------              
            x1Str = Format(C1, "0.00").PadLeft(7, " ")
            y1Str = Format(C2, "0.00").PadLeft(7, " ")
            z1Str = Format(C3, "0.00").PadLeft(7, " ")

            'Punkt  auf Datenauflisten eintragen
            Vorhanden = ""
            i = 0


            For i = 0 To Punktliste.Items.Count - 1
                Vorhanden = Vorhanden + Punktliste.Items(i).substring(0, 1)
            Next

            i = 0
            Fundstelle = 1


            Do While i < Len(Alphabet) And Fundstelle > 0
                'Abfragen ob Buchstabe unter Alphabet schon vergeben ist oder nicht
                Dim Buchstabe As String
                Buchstabe = Alphabet.Substring(i, 1)
                Fundstelle = InStr(Vorhanden, Buchstabe)
                'Erste Instent suchen und eintragen subtrahiert Index An
                If Fundstelle = 0 Then
                    PunktNameC = Mid(Alphabet, i + 1, 1)
                End If
                i += 1
            Loop


            PunktStr = PunktNameC & "(" & x1Str & "|" & y1Str & "|" & z1Str & ")"

            Punktliste.Items.Add(PunktStr)
            ListPunktfarbe.Items.Add(PunktFarbe)
            ListPunktArt.Items.Add(PunktArt)
            ListPunktBreite.Items.Add(PunktBreite)
            ListPunktGroesse.Items.Add(Punktgroesse)


            'PunktNameD  -------------------------------------------------------------------------------------              
            x1Str = Format(D1, "0.00").PadLeft(7, " ")
            y1Str = Format(D2, "0.00").PadLeft(7, " ")
            z1Str = Format(D3, "0.00").PadLeft(7, " ")


            'Punkt  auf Datenauflisten eintragen
            Vorhanden = ""
            Vorhanden = ""
            i = 0


            For i = 0 To Punktliste.Items.Count - 1
                Vorhanden = Vorhanden + Punktliste.Items(i).substring(0, 1)
            Next

            i = 0
            Fundstelle = 1



            Do While i < Len(Alphabet) And Fundstelle > 0
                'Abfragen ob Buchstabe unter Alphabet schon vergeben ist oder nicht
                Dim Buchstabe As String
                Buchstabe = Alphabet.Substring(i, 1)
                Fundstelle = InStr(Vorhanden, Buchstabe)
                'Erste Instent suchen und eintragen subtrahiert Index An
                If Fundstelle = 0 Then
                    PunktNameD = Mid(Alphabet, i + 1, 1)
                End If
                i += 1
            Loop


            PunktStr = PunktNameD & "(" & x1Str & "|" & y1Str & "|" & z1Str & ")"


            Punktliste.Items.Add(PunktStr)
            ListPunktfarbe.Items.Add(PunktFarbe)
            ListPunktArt.Items.Add(PunktArt)
            ListPunktBreite.Items.Add(PunktBreite)
            ListPunktGroesse.Items.Add(Punktgroesse)

            'PunktNameQ -------------------------------------------------------------------------------------              
            x1Str = Format(D1 + ux, "0.00").PadLeft(7, " ")
            ' Q = D + u = p + u + v is the fourth corner of the parallelogram spanned by u and v
            ' at A. With p=(1,2,3), u=(1,0,0) and v=(0,1,0), Q=(2,3,3).
            y1Str = Format(D2 + uy, "0.00").PadLeft(7, " ")
            z1Str = Format(D3 + uz, "0.00").PadLeft(7, " ")

            'Punkt  auf Datenauflisten eintragen
            Vorhanden = ""
            i = 0


            For i = 0 To Punktliste.Items.Count - 1
                Vorhanden = Vorhanden + Punktliste.Items(i).substring(0, 1)
            Next

            i = 0
            Fundstelle = 1


            Do While i < Len(Alphabet) And Fundstelle > 0
                'Abfragen ob Buchstabe unter Alphabet schon vergeben ist oder nicht
                Dim Buchstabe As String
                Buchstabe = Alphabet.Substring(i, 1)
                Fundstelle = InStr(Vorhanden, Buchstabe)
                'Erste Instent suchen und eintragen subtrahiert Index An
                If Fundstelle = 0 Then
                    PunktNameQ = Mid(Alphabet, i + 1, 1)
                End If
                i += 1
            Loop

            PunktStr = PunktNameQ & "(" & x1Str & "|" & y1Str & "|" & z1Str & ")"


            Punktliste.Items.Add(PunktStr)
            ListPunktfarbe.Items.Add(PunktFarbe)
            ListPunktArt.Items.Add(PunktArt)
            ListPunktBreite.Items.Add(PunktBreite)
            ListPunktGroesse.Items.Add(Punktgroesse)

            'PunktNameS ----------------------------------------------------
            x1Str = Format(px + s * ux + t * vx, "0.00").PadLeft(7, " ")
            ' S = p + s·u + t·v is the patch corner at the parameter pair (s, t). With p at the
            ' origin, u=(1,0,0), v=(0,1,0), s=-1 and t=-1, S=(-1,-1,0).
            y1Str = Format(py + s * uy + t * vy, "0.00").PadLeft(7, " ")
            z1Str = Format(pz + s * uz + t * vz, "0.00").PadLeft(7, " ")

            'Punkt  auf Datenauflisten eintragen
            Vorhanden = ""
            i = 0


            For i = 0 To Punktliste.Items.Count - 1
                Vorhanden = Vorhanden + Punktliste.Items(i).substring(0, 1)
            Next

            i = 0
            Fundstelle = 1

            Do While i < Len(Alphabet) And Fundstelle > 0
                'Abfragen ob Buchstabe unter Alphabet schon vergeben ist oder nicht
                Dim Buchstabe As String
                Buchstabe = Alphabet.Substring(i, 1)
                Fundstelle = InStr(Vorhanden, Buchstabe)
                'Erste Instent suchen und eintragen subtrahiert Index An
                If Fundstelle = 0 Then
                    PunktNameS = Mid(Alphabet, i + 1, 1)
                End If
                i += 1
            Loop


            PunktStr = PunktNameS & "(" & x1Str & "|" & y1Str & "|" & z1Str & ")"


            Punktliste.Items.Add(PunktStr)
            ListPunktfarbe.Items.Add(PunktFarbe)
            ListPunktArt.Items.Add(PunktArt)
            ListPunktBreite.Items.Add(PunktBreite)
            ListPunktGroesse.Items.Add(Punktgroesse)

            'PunktNameR ------------------------------------------------------------------------------------- 
            x1Str = Format(px + s * ux + tt * vx, "0.00").PadLeft(7, " ")
            ' R keeps s but uses tt, giving the corner (s, tt). In the same example with tt=2,
            ' R=(-1,2,0).
            y1Str = Format(py + s * uy + tt * vy, "0.00").PadLeft(7, " ")
            z1Str = Format(pz + s * uz + tt * vz, "0.00").PadLeft(7, " ")

            'Punkt  auf Datenauflisten eintragen
            Vorhanden = ""
            i = 0


            For i = 0 To Punktliste.Items.Count - 1
                Vorhanden = Vorhanden + Punktliste.Items(i).substring(0, 1)
            Next

            i = 0
            Fundstelle = 1

            Do While i < Len(Alphabet) And Fundstelle > 0
                'Abfragen ob Buchstabe unter Alphabet schon vergeben ist oder nicht
                Dim Buchstabe As String
                Buchstabe = Alphabet.Substring(i, 1)
                Fundstelle = InStr(Vorhanden, Buchstabe)
                'Erste Instent suchen und eintragen subtrahiert Index An
                If Fundstelle = 0 Then
                    PunktNameR = Mid(Alphabet, i + 1, 1)
                End If
                i += 1
            Loop


            PunktStr = PunktNameR & "(" & x1Str & "|" & y1Str & "|" & z1Str & ")"


            Punktliste.Items.Add(PunktStr)
            ListPunktfarbe.Items.Add(PunktFarbe)
            ListPunktArt.Items.Add(PunktArt)
            ListPunktBreite.Items.Add(PunktBreite)
            ListPunktGroesse.Items.Add(Punktgroesse)

            'PunktNameT ------------------------------------------------------------------------------------- 
            x1Str = Format(px + ss * ux + tt * vx, "0.00").PadLeft(7, " ")
            ' T uses both second values, giving the corner (ss, tt). With ss=2, T=(2,2,0).
            y1Str = Format(py + ss * uy + tt * vy, "0.00").PadLeft(7, " ")
            z1Str = Format(pz + ss * uz + tt * vz, "0.00").PadLeft(7, " ")

            'Punkt  auf Datenauflisten eintragen
            Vorhanden = ""
            Vorhanden = ""
            i = 0


            For i = 0 To Punktliste.Items.Count - 1
                Vorhanden = Vorhanden + Punktliste.Items(i).substring(0, 1)
            Next

            i = 0
            Fundstelle = 1

            Do While i < Len(Alphabet) And Fundstelle > 0
                'Abfragen ob Buchstabe unter Alphabet schon vergeben ist oder nicht
                Dim Buchstabe As String
                Buchstabe = Alphabet.Substring(i, 1)
                Fundstelle = InStr(Vorhanden, Buchstabe)
                'Erste Instent suchen und eintragen subtrahiert Index An
                If Fundstelle = 0 Then
                    PunktNameT = Mid(Alphabet, i + 1, 1)
                End If
                i += 1
            Loop

            PunktStr = PunktNameT & "(" & x1Str & "|" & y1Str & "|" & z1Str & ")"


            Punktliste.Items.Add(PunktStr)
            ListPunktfarbe.Items.Add(PunktFarbe)
            ListPunktArt.Items.Add(PunktArt)
            ListPunktBreite.Items.Add(PunktBreite)
            ListPunktGroesse.Items.Add(Punktgroesse)

            'PunktNameU ------------------------------------------------------------------------------------- 
            x1Str = Format(px + ss * ux + t * vx, "0.00").PadLeft(7, " ")
            ' U closes the patch at (ss, t), here U=(2,-1,0). The order S, R, T, U changes one
            ' parameter per step, so the four corners run around the rectangle and do not cross.
            y1Str = Format(py + ss * uy + t * vy, "0.00").PadLeft(7, " ")
            z1Str = Format(pz + ss * uz + t * vz, "0.00").PadLeft(7, " ")

            'Punkt  auf Datenauflisten eintragen
            Vorhanden = ""
            i = 0


            For i = 0 To Punktliste.Items.Count - 1
                Vorhanden = Vorhanden + Punktliste.Items(i).substring(0, 1)
            Next

            i = 0
            Fundstelle = 1

            Do While i < Len(Alphabet) And Fundstelle > 0
                'Abfragen ob Buchstabe unter Alphabet schon vergeben ist oder nicht
                Dim Buchstabe As String
                Buchstabe = Alphabet.Substring(i, 1)
                Fundstelle = InStr(Vorhanden, Buchstabe)
                'Erste Instent suchen und eintragen subtrahiert Index An
                If Fundstelle = 0 Then
                    PunktNameU = Mid(Alphabet, i + 1, 1)
                End If
                i += 1
            Loop


            PunktStr = PunktNameU & "(" & x1Str & "|" & y1Str & "|" & z1Str & ")"


            Punktliste.Items.Add(PunktStr)
            ListPunktfarbe.Items.Add(PunktFarbe)
            ListPunktArt.Items.Add(PunktArt)
            ListPunktBreite.Items.Add(PunktBreite)
            ListPunktGroesse.Items.Add(Punktgroesse)

            'PolygonListen

            If Polygonliste.Items.Count < 30 Then
                'ABCD  (Punkte Linien) -------------------------------------------------------------------------------------  
                Polygonliste.Items.Add(PunktNameS & PunktNameR & PunktNameT & PunktNameU)
                ' Polygons are stored as the concatenated single-letter point names. The polygon
                ' lists are kept parallel by index like the point lists, with one item in each
                ' list per polygon. The count check above runs once before all five polygons are
                ' added, and the points stay added even when it fails.
                ListFuellFarbe.Items.Add(Fuellfarbe)
                ListRandFarbe.Items.Add(Randfarbe)
                ListLinienBreite.Items.Add(Linienbreite)
                ListLinienArt.Items.Add(Linienart)
                ListTransparenz.Items.Add(Transparenz)
                ' The two four-corner polygons get 1 in ListVektorPfeile, while the three
                ' two-point segments below get 2.
                ListVektorPfeile.Items.Add(1)


                ' The parallelogram A, D, Q, C goes around the corners in order: from A along v to
                ' D, then along u to Q, then back along v to C.
                Polygonliste.Items.Add(PunktNameA & PunktNameD & PunktNameQ & PunktNameC)
                ListFuellFarbe.Items.Add(Fuellfarbe)
                ListRandFarbe.Items.Add(Randfarbe)
                ListLinienBreite.Items.Add(Linienbreite)
                ListLinienArt.Items.Add(Linienart)
                ListTransparenz.Items.Add(Transparenz)
                ListVektorPfeile.Items.Add(1)

                'und Linien ab Punkt A
                Polygonliste.Items.Add(PunktNameO & PunktNameA)
                ' The segment from the origin O to A shows the position vector of the support
                ' point.
                ListFuellFarbe.Items.Add(Fuellfarbe)
                ListRandFarbe.Items.Add(Randfarbe)
                ListLinienBreite.Items.Add(Linienbreite)
                ListLinienArt.Items.Add(Linienart)
                ListTransparenz.Items.Add(Transparenz)
                ' The segments use the same fill, border, width, style and transparency values as
                ' the polygons and differ only in this value.
                ListVektorPfeile.Items.Add(2)

                ' A to C draws the direction vector u from the support point.
                Polygonliste.Items.Add(PunktNameA & PunktNameC)
                ListFuellFarbe.Items.Add(Fuellfarbe)
                ListRandFarbe.Items.Add(Randfarbe)
                ListLinienBreite.Items.Add(Linienbreite)
                ListLinienArt.Items.Add(Linienart)
                ListTransparenz.Items.Add(Transparenz)
                ListVektorPfeile.Items.Add(2)

                ' A to D draws the direction vector v from the support point.
                Polygonliste.Items.Add(PunktNameA & PunktNameD)
                ListFuellFarbe.Items.Add(Fuellfarbe)
                ListRandFarbe.Items.Add(Randfarbe)
                ListLinienBreite.Items.Add(Linienbreite)
                ListLinienArt.Items.Add(Linienart)
                ListTransparenz.Items.Add(Transparenz)
                ListVektorPfeile.Items.Add(2)

            End If

        End If


        ' The preview is redrawn even when the guard skipped everything and no point or polygon
        ' was added.
        zeichnenVorschau()
    End Sub

End Class
