' Turns a plane given by the coefficients A, B, C and D of A·x + B·y + C·z = D into new points and
' one polygon in the scene lists, then redraws the preview. Button11_Click reads the coefficients
' and the view bounds from text boxes and picks a branch from which of A, B and C are zero. Its
' corners are the axis intercepts D/A, D/B and D/C, plus corners at bounds taken from the view
' when the plane runs parallel to an axis. Each new point is labelled with the first letter of
' Alphabet that no entry in Punktliste starts with, and FreieBuchstaben counts those letters
' beforehand. Every point or polygon entry gets one matching entry in each of its parallel style
' lists, so indices stay aligned. A polygon is stored as the concatenation of its point labels.
Partial Public Class AnalytischeGeometrie
    Inherits UserControl

    ''' <summary>
    ''' Handles Button11. At most one of the seven If blocks below runs, because no two of them
    ''' accept the same pattern of zero and nonzero KoeffA, KoeffB and KoeffC. The all-nonzero case
    ''' needs three free letters and builds a triangle; the other six need four and build a
    ''' quadrilateral. If A, B and C are all zero, or D is zero in a branch that tests it, nothing
    ''' is added, but the preview is still redrawn.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        Dim Antwort As String
        ' The labels start empty and change only when the letter search finds a free letter. The
        ' FreieBuchstaben guard in each condition ensures that every label used by a branch gets
        ' filled before the labels are joined into the polygon entry.
        Dim BenennungPunktA As String = ""
        Dim BenennungPunktB As String = ""
        Dim BenennungPunktC As String = ""
        Dim BenennungPunktD As String = ""
        Dim Buchstabe As String
        Dim SKoordinateX, SKoordinateY, SKoordinateZ As String
        Dim Vorhanden As String
        Dim i As Integer
        ' Fundstelle holds the 1-based InStr position of the tested letter in Vorhanden, with 0
        ' meaning unused. It is set to 1 before each search so that the While loop is entered at
        ' all.
        Dim Fundstelle As Byte

        ' CDbl throws InvalidCastException when a bounds box holds no number, so the handler stops
        ' here before any list changes. Fix then drops the fraction toward zero: -4.7 becomes -4
        ' and 4.7 becomes 4.
        Dim PunktXMin As Single = Fix(CDbl(KommaPunkt(txtxMin.Text)))
        Dim PunktXMax As Single = Fix(CDbl(KommaPunkt(txtxMax.Text)))
        Dim PunktYMin As Single = Fix(CDbl(KommaPunkt(txtyMin.Text)))
        Dim PunktYMax As Single = Fix(CDbl(KommaPunkt(txtyMax.Text)))
        Dim XYeinsetzen As Single
        ' XYeinsetzen is -2 times the larger of the two minima. With PunktXMin = -5 and PunktYMin
        ' = -4, the test -4 < -5 is false, so the value is -2 * -4 = 8. With PunktXMin = -3 and
        ' PunktYMin = -6, it is 6. It is used only in the branches where KoeffA is zero, where it
        ' serves as the x coordinate of the far corners.
        If PunktYMin < PunktXMin Then
            XYeinsetzen = -2 * PunktXMin
        Else
            XYeinsetzen = -2 * PunktYMin
        End If

        ' The coefficients are not declared in this method, so these assignments outlast the
        ' click. Below, only whether each one is zero or not chooses the branch; their values are
        ' used as divisors only where the condition has shown them nonzero.
        KoeffA = CSng(CDbl(KommaPunkt(txtKoeffA.Text)))
        KoeffB = CSng(CDbl(KommaPunkt(txtKoeffB.Text)))
        KoeffC = CSng(CDbl(KommaPunkt(txtKoeffC.Text)))
        KoeffD = CSng(CDbl(KommaPunkt(txtKoeffD.Text)))

        ' With all four coefficients nonzero, the plane meets each axis once, and its three
        ' intercepts span a triangle. And evaluates every operand, so FreieBuchstaben runs even
        ' when an earlier test has already failed. Both limits are checked once here, before the
        ' three points are appended. For example, A=2, B=4, C=5 and D=20 give (10|0|0), (0|5|0)
        ' and (0|0|4).
        If KoeffA <> 0 And KoeffB <> 0 And KoeffC <> 0 And KoeffD <> 0 And Punktliste.Items.Count < 30 And FreieBuchstaben() >= 3 Then
            ' Str writes the quotient with a point as decimal separator and a leading space for
            ' values that are not negative. That text goes through KommaPunkt and CDbl into x,
            ' which is not declared in this method. Format then rounds it to two decimals in the
            ' current culture, so 10/3 becomes 3.33 with that culture's separator.
            Antwort = Str(KoeffD / KoeffA)
            x = CSng(CDbl(KommaPunkt(Antwort)))
            Antwort = Format(x, "0.00")

            ' PadLeft widens the text to seven characters, so D/A = 10 gives "  10,00" in a comma
            ' culture. A longer value is kept whole and makes that field wider than the others.
            SKoordinateX = Antwort.PadLeft(7, " "c)
            ' The zero coordinates are literal seven-character strings with a comma. They line up
            ' with Format's output only where the current culture's decimal separator is a comma.
            SKoordinateY = "   0,00"
            SKoordinateZ = "   0,00"
            Vorhanden = ""
            i = 0
            ' Vorhanden collects the first character of every Punktliste entry, which is its
            ' label. It is rebuilt before each point because the previous point was just appended,
            ' and its letter must not be handed out again.
            For i = 0 To Punktliste.Items.Count - 1
                Vorhanden = Vorhanden + Punktliste.Items(i).substring(0, 1)
            Next
            i = 0
            Fundstelle = 1
            ' The search walks the first 26 letters of Alphabet and ends right after the first
            ' letter missing from Vorhanden, which becomes the label. With labels A, B and D in
            ' use, for instance, it stops at C. If all 26 letters were taken, the label would keep
            ' its earlier value.
            While i < 26 And Fundstelle > 0
                Buchstabe = Alphabet.Substring(i, 1)
                Fundstelle = InStr(Vorhanden, Buchstabe)
                ' Mid counts from 1, so Mid(Alphabet, i + 1, 1) is the same character as the
                ' Alphabet.Substring(i, 1) just tested.
                If Fundstelle = 0 Then BenennungPunktA = Mid(Alphabet, i + 1, 1)
                i = i + 1
            End While
            ' The entry has the shape label(x|y|z), for example "A(  10,00|   0,00|   0,00)". This
            ' method and FreieBuchstaben both read the label from its first character.
            PunktStr = BenennungPunktA + "(" + SKoordinateX + "|" + SKoordinateY + "|" + SKoordinateZ + ")"

            ' Each point appends one entry to Punktliste and one to each of the four point-style
            ' lists, taken from the current style fields. Index i in every list thus describes the
            ' same point, and appending to only some of them would shift the pairing for all later
            ' points.
            Punktliste.Items.Add(PunktStr)
            ListPunktfarbe.Items.Add(PunktFarbe)
            ListPunktArt.Items.Add(PunktArt)
            ListPunktBreite.Items.Add(PunktBreite)
            ListPunktGroesse.Items.Add(Punktgroesse)

            ' The second vertex lies on the y-axis at D/B; with D=20 and B=4 that is (0|5|0).
            Antwort = Str(KoeffD / KoeffB)
            x = CSng(CDbl(KommaPunkt(Antwort)))
            Antwort = Format(x, "0.00")

            SKoordinateX = "   0,00"
            SKoordinateY = Antwort.PadLeft(7, " "c)
            SKoordinateZ = "   0,00"
            Vorhanden = ""
            i = 0
            For i = 0 To Punktliste.Items.Count - 1
                Vorhanden = Vorhanden + Punktliste.Items(i).substring(0, 1)
            Next
            i = 0
            Fundstelle = 1
            While i < 26 And Fundstelle > 0
                Buchstabe = Alphabet.Substring(i, 1)
                Fundstelle = InStr(Vorhanden, Buchstabe)
                If Fundstelle = 0 Then BenennungPunktB = Mid(Alphabet, i + 1, 1)
                i = i + 1
            End While
            PunktStr = BenennungPunktB + "(" + SKoordinateX + "|" + SKoordinateY + "|" + SKoordinateZ + ")"

            Punktliste.Items.Add(PunktStr)
            ListPunktfarbe.Items.Add(PunktFarbe)
            ListPunktArt.Items.Add(PunktArt)
            ListPunktBreite.Items.Add(PunktBreite)
            ListPunktGroesse.Items.Add(Punktgroesse)

            ' The third vertex lies on the z-axis at D/C. Vorhanden is rebuilt from the updated
            ' list, so the two letters just assigned are skipped.
            Antwort = Str(KoeffD / KoeffC)
            x = CSng(CDbl(KommaPunkt(Antwort)))
            Antwort = Format(x, "0.00")

            SKoordinateX = "   0,00"
            SKoordinateY = "   0,00"
            SKoordinateZ = Antwort.PadLeft(7, " "c)
            Vorhanden = ""
            i = 0
            For i = 0 To Punktliste.Items.Count - 1
                Vorhanden = Vorhanden + Punktliste.Items(i).substring(0, 1)
            Next
            i = 0
            Fundstelle = 1
            While i < 26 And Fundstelle > 0
                Buchstabe = Alphabet.Substring(i, 1)
                Fundstelle = InStr(Vorhanden, Buchstabe)
                If Fundstelle = 0 Then BenennungPunktC = Mid(Alphabet, i + 1, 1)
                i = i + 1
            End While
            PunktStr = BenennungPunktC + "(" + SKoordinateX + "|" + SKoordinateY + "|" + SKoordinateZ + ")"

            Punktliste.Items.Add(PunktStr)
            ListPunktfarbe.Items.Add(PunktFarbe)
            ListPunktArt.Items.Add(PunktArt)
            ListPunktBreite.Items.Add(PunktBreite)
            ListPunktGroesse.Items.Add(Punktgroesse)

            ' The polygon depends only on Polygonliste having fewer than 30 entries, not on the
            ' point count. When that limit is reached, the points already appended stay in
            ' Punktliste with no polygon. The entry is the labels in creation order, for example
            ' "ABC", and each of the six polygon-style lists gets one entry, with 1 going into
            ' ListVektorPfeile.
            If Polygonliste.Items.Count < 30 Then
                Polygonliste.Items.Add(BenennungPunktA + BenennungPunktB + BenennungPunktC)
                ListFuellFarbe.Items.Add(Fuellfarbe)
                ListRandFarbe.Items.Add(Randfarbe)
                ListLinienBreite.Items.Add(Linienbreite)
                ListLinienArt.Items.Add(Linienart)
                ListTransparenz.Items.Add(Transparenz)
                ListVektorPfeile.Items.Add(1)
            End If
        End If

        ' With only KoeffA nonzero, the plane is x = D/A. The quadrilateral keeps x fixed and
        ' places its corners at y = 0 or PunktXMax and z = 0 or PunktYMax. KoeffD is not part of
        ' this condition, so D = 0 puts the rectangle at x = 0.
        If KoeffA <> 0 And KoeffB = 0 And KoeffC = 0 And Punktliste.Items.Count < 30 And FreieBuchstaben() >= 4 Then
            Antwort = Str(KoeffD / KoeffA)
            x = CSng(CDbl(KommaPunkt(Antwort)))
            Antwort = Format(x, "0.00")

            SKoordinateX = Antwort.PadLeft(7, " "c)
            SKoordinateY = "   0,00"
            SKoordinateZ = "   0,00"
            Vorhanden = ""
            i = 0
            For i = 0 To Punktliste.Items.Count - 1
                Vorhanden = Vorhanden + Punktliste.Items(i).substring(0, 1)
            Next
            i = 0
            Fundstelle = 1
            While i < 26 And Fundstelle > 0
                Buchstabe = Alphabet.Substring(i, 1)
                Fundstelle = InStr(Vorhanden, Buchstabe)
                If Fundstelle = 0 Then BenennungPunktA = Mid(Alphabet, i + 1, 1)
                i = i + 1
            End While
            PunktStr = BenennungPunktA + "(" + SKoordinateX + "|" + SKoordinateY + "|" + SKoordinateZ + ")"

            Punktliste.Items.Add(PunktStr)
            ListPunktfarbe.Items.Add(PunktFarbe)
            ListPunktArt.Items.Add(PunktArt)
            ListPunktBreite.Items.Add(PunktBreite)
            ListPunktGroesse.Items.Add(Punktgroesse)


            ' SKoordinateX still holds D/A from the first corner; only y moves to PunktXMax. With
            ' D/A = 5 and PunktXMax = 10, this corner is (5|10|0).
            x = PunktXMax
            Antwort = Format(x, "0.00")

            SKoordinateY = Antwort.PadLeft(7, " "c)
            SKoordinateZ = "   0,00"
            Vorhanden = ""
            i = 0
            For i = 0 To Punktliste.Items.Count - 1
                Vorhanden = Vorhanden + Punktliste.Items(i).substring(0, 1)
            Next
            i = 0
            Fundstelle = 1
            While i < 26 And Fundstelle > 0
                Buchstabe = Alphabet.Substring(i, 1)
                Fundstelle = InStr(Vorhanden, Buchstabe)
                If Fundstelle = 0 Then BenennungPunktB = Mid(Alphabet, i + 1, 1)
                i = i + 1
            End While
            PunktStr = BenennungPunktB + "(" + SKoordinateX + "|" + SKoordinateY + "|" + SKoordinateZ + ")"

            Punktliste.Items.Add(PunktStr)
            ListPunktfarbe.Items.Add(PunktFarbe)
            ListPunktArt.Items.Add(PunktArt)
            ListPunktBreite.Items.Add(PunktBreite)
            ListPunktGroesse.Items.Add(Punktgroesse)


            ' The third corner keeps x and y from the second corner and raises z to PunktYMax.
            x = PunktYMax
            Antwort = Format(x, "0.00")

            SKoordinateZ = Antwort.PadLeft(7, " "c)
            Vorhanden = ""
            i = 0
            For i = 0 To Punktliste.Items.Count - 1
                Vorhanden = Vorhanden + Punktliste.Items(i).substring(0, 1)
            Next
            i = 0
            Fundstelle = 1
            While i < 26 And Fundstelle > 0
                Buchstabe = Alphabet.Substring(i, 1)
                Fundstelle = InStr(Vorhanden, Buchstabe)
                If Fundstelle = 0 Then BenennungPunktC = Mid(Alphabet, i + 1, 1)
                i = i + 1
            End While
            PunktStr = BenennungPunktC + "(" + SKoordinateX + "|" + SKoordinateY + "|" + SKoordinateZ + ")"

            Punktliste.Items.Add(PunktStr)
            ListPunktfarbe.Items.Add(PunktFarbe)
            ListPunktArt.Items.Add(PunktArt)
            ListPunktBreite.Items.Add(PunktBreite)
            ListPunktGroesse.Items.Add(Punktgroesse)

            ' The fourth corner sets y back to zero, so the corners run (x|0|0), (x|Xmax|0),
            ' (x|Xmax|Ymax), (x|0|Ymax) around the rectangle. The label order in the polygon entry
            ' follows this path.
            SKoordinateY = "   0,00"
            Vorhanden = ""
            i = 0
            For i = 0 To Punktliste.Items.Count - 1
                Vorhanden = Vorhanden + Punktliste.Items(i).substring(0, 1)
            Next
            i = 0
            Fundstelle = 1
            While i < 26 And Fundstelle > 0
                Buchstabe = Alphabet.Substring(i, 1)
                Fundstelle = InStr(Vorhanden, Buchstabe)
                If Fundstelle = 0 Then BenennungPunktD = Mid(Alphabet, i + 1, 1)
                i = i + 1
            End While
            PunktStr = BenennungPunktD + "(" + SKoordinateX + "|" + SKoordinateY + "|" + SKoordinateZ + ")"

            Punktliste.Items.Add(PunktStr)
            ListPunktfarbe.Items.Add(PunktFarbe)
            ListPunktArt.Items.Add(PunktArt)
            ListPunktBreite.Items.Add(PunktBreite)
            ListPunktGroesse.Items.Add(Punktgroesse)

            ' The four labels, joined in creation order, form the quadrilateral entry, for example
            ' "ABCD".
            If Polygonliste.Items.Count < 30 Then
                Polygonliste.Items.Add(BenennungPunktA + BenennungPunktB + BenennungPunktC + BenennungPunktD)
                ListFuellFarbe.Items.Add(Fuellfarbe)
                ListRandFarbe.Items.Add(Randfarbe)
                ListLinienBreite.Items.Add(Linienbreite)
                ListLinienArt.Items.Add(Linienart)
                ListTransparenz.Items.Add(Transparenz)
                ListVektorPfeile.Items.Add(1)
            End If
        End If
        ' With only KoeffB nonzero, the plane is y = D/B. Its corners use x = 0 or XYeinsetzen and
        ' z = 0 or PunktYMax, while y stays at D/B throughout.
        If KoeffA = 0 And KoeffB <> 0 And KoeffC = 0 And KoeffD <> 0 And Punktliste.Items.Count < 30 And FreieBuchstaben() >= 4 Then
            Antwort = Str(KoeffD / KoeffB)
            x = CSng(CDbl(KommaPunkt(Antwort)))
            Antwort = Format(x, "0.00")

            SKoordinateX = "   0,00"
            SKoordinateY = Antwort.PadLeft(7, " "c)
            SKoordinateZ = "   0,00"
            Vorhanden = ""
            i = 0
            For i = 0 To Punktliste.Items.Count - 1
                Vorhanden = Vorhanden + Punktliste.Items(i).substring(0, 1)
            Next
            i = 0
            Fundstelle = 1
            While i < 26 And Fundstelle > 0
                Buchstabe = Alphabet.Substring(i, 1)
                Fundstelle = InStr(Vorhanden, Buchstabe)
                If Fundstelle = 0 Then BenennungPunktA = Mid(Alphabet, i + 1, 1)
                i = i + 1
            End While
            PunktStr = BenennungPunktA + "(" + SKoordinateX + "|" + SKoordinateY + "|" + SKoordinateZ + ")"

            Punktliste.Items.Add(PunktStr)
            ListPunktfarbe.Items.Add(PunktFarbe)
            ListPunktArt.Items.Add(PunktArt)
            ListPunktBreite.Items.Add(PunktBreite)
            ListPunktGroesse.Items.Add(Punktgroesse)


            ' SKoordinateY still holds D/B from the first corner, so this corner is
            ' (XYeinsetzen|D/B|0).
            x = XYeinsetzen
            Antwort = Format(x, "0.00")

            SKoordinateX = Antwort.PadLeft(7, " "c)
            SKoordinateZ = "   0,00"

            Vorhanden = ""
            i = 0
            For i = 0 To Punktliste.Items.Count - 1
                Vorhanden = Vorhanden + Punktliste.Items(i).substring(0, 1)
            Next
            i = 0
            Fundstelle = 1
            While i < 26 And Fundstelle > 0
                Buchstabe = Alphabet.Substring(i, 1)
                Fundstelle = InStr(Vorhanden, Buchstabe)
                If Fundstelle = 0 Then BenennungPunktB = Mid(Alphabet, i + 1, 1)
                i = i + 1
            End While
            PunktStr = BenennungPunktB + "(" + SKoordinateX + "|" + SKoordinateY + "|" + SKoordinateZ + ")"

            Punktliste.Items.Add(PunktStr)
            ListPunktfarbe.Items.Add(PunktFarbe)
            ListPunktArt.Items.Add(PunktArt)
            ListPunktBreite.Items.Add(PunktBreite)
            ListPunktGroesse.Items.Add(Punktgroesse)

            ' This corner raises z to PunktYMax and keeps x = XYeinsetzen and y = D/B from the
            ' previous corner.
            x = PunktYMax
            Antwort = Format(x, "0.00")

            SKoordinateZ = Antwort.PadLeft(7, " "c)

            Vorhanden = ""
            i = 0
            For i = 0 To Punktliste.Items.Count - 1
                Vorhanden = Vorhanden + Punktliste.Items(i).substring(0, 1)
            Next
            i = 0
            Fundstelle = 1
            While i < 26 And Fundstelle > 0
                Buchstabe = Alphabet.Substring(i, 1)
                Fundstelle = InStr(Vorhanden, Buchstabe)
                If Fundstelle = 0 Then BenennungPunktC = Mid(Alphabet, i + 1, 1)
                i = i + 1
            End While
            PunktStr = BenennungPunktC + "(" + SKoordinateX + "|" + SKoordinateY + "|" + SKoordinateZ + ")"

            Punktliste.Items.Add(PunktStr)
            ListPunktfarbe.Items.Add(PunktFarbe)
            ListPunktArt.Items.Add(PunktArt)
            ListPunktBreite.Items.Add(PunktBreite)
            ListPunktGroesse.Items.Add(Punktgroesse)

            ' Setting x back to zero gives the last corner (0|D/B|PunktYMax), which sits directly
            ' above the first.
            SKoordinateX = "   0,00"

            Vorhanden = ""
            i = 0
            For i = 0 To Punktliste.Items.Count - 1
                Vorhanden = Vorhanden + Punktliste.Items(i).substring(0, 1)
            Next
            i = 0
            Fundstelle = 1
            While i < 26 And Fundstelle > 0
                Buchstabe = Alphabet.Substring(i, 1)
                Fundstelle = InStr(Vorhanden, Buchstabe)
                If Fundstelle = 0 Then BenennungPunktD = Mid(Alphabet, i + 1, 1)
                i = i + 1
            End While
            PunktStr = BenennungPunktD + "(" + SKoordinateX + "|" + SKoordinateY + "|" + SKoordinateZ + ")"

            Punktliste.Items.Add(PunktStr)
            ListPunktfarbe.Items.Add(PunktFarbe)
            ListPunktArt.Items.Add(PunktArt)
            ListPunktBreite.Items.Add(PunktBreite)
            ListPunktGroesse.Items.Add(Punktgroesse)

            If Polygonliste.Items.Count < 30 Then
                Polygonliste.Items.Add(BenennungPunktA + BenennungPunktB + BenennungPunktC + BenennungPunktD)
                ListFuellFarbe.Items.Add(Fuellfarbe)
                ListRandFarbe.Items.Add(Randfarbe)
                ListLinienBreite.Items.Add(Linienbreite)
                ListLinienArt.Items.Add(Linienart)
                ListTransparenz.Items.Add(Transparenz)
                ListVektorPfeile.Items.Add(1)
            End If
        End If

        ' With only KoeffC nonzero, the plane is z = D/C. Its corners use x = 0 or XYeinsetzen and
        ' y = 0 or PunktXMax, while z stays at D/C.
        If KoeffA = 0 And KoeffB = 0 And KoeffC <> 0 And KoeffD <> 0 And Punktliste.Items.Count < 30 And FreieBuchstaben() >= 4 Then
            Antwort = Str(KoeffD / KoeffC)
            x = CSng(CDbl(KommaPunkt(Antwort)))
            Antwort = Format(x, "0.00")

            SKoordinateX = "   0,00"
            SKoordinateY = "   0,00"
            SKoordinateZ = Antwort.PadLeft(7, " "c)
            Vorhanden = ""
            i = 0
            For i = 0 To Punktliste.Items.Count - 1
                Vorhanden = Vorhanden + Punktliste.Items(i).substring(0, 1)
            Next
            i = 0
            Fundstelle = 1
            While i < 26 And Fundstelle > 0
                Buchstabe = Alphabet.Substring(i, 1)
                Fundstelle = InStr(Vorhanden, Buchstabe)
                If Fundstelle = 0 Then BenennungPunktA = Mid(Alphabet, i + 1, 1)
                i = i + 1
            End While
            PunktStr = BenennungPunktA + "(" + SKoordinateX + "|" + SKoordinateY + "|" + SKoordinateZ + ")"

            Punktliste.Items.Add(PunktStr)
            ListPunktfarbe.Items.Add(PunktFarbe)
            ListPunktArt.Items.Add(PunktArt)
            ListPunktBreite.Items.Add(PunktBreite)
            ListPunktGroesse.Items.Add(Punktgroesse)

            ' z keeps D/C from the first corner, so with XYeinsetzen = 8 and D/C = 3 this corner
            ' is (8|0|3).
            x = XYeinsetzen
            Antwort = Format(x, "0.00")

            SKoordinateX = Antwort.PadLeft(7, " "c)
            SKoordinateY = "   0,00"
            Vorhanden = ""
            i = 0
            For i = 0 To Punktliste.Items.Count - 1
                Vorhanden = Vorhanden + Punktliste.Items(i).substring(0, 1)
            Next
            i = 0
            Fundstelle = 1
            While i < 26 And Fundstelle > 0
                Buchstabe = Alphabet.Substring(i, 1)
                Fundstelle = InStr(Vorhanden, Buchstabe)
                If Fundstelle = 0 Then BenennungPunktB = Mid(Alphabet, i + 1, 1)
                i = i + 1
            End While
            PunktStr = BenennungPunktB + "(" + SKoordinateX + "|" + SKoordinateY + "|" + SKoordinateZ + ")"

            Punktliste.Items.Add(PunktStr)
            ListPunktfarbe.Items.Add(PunktFarbe)
            ListPunktArt.Items.Add(PunktArt)
            ListPunktBreite.Items.Add(PunktBreite)
            ListPunktGroesse.Items.Add(Punktgroesse)


            ' Raising y to PunktXMax gives (XYeinsetzen|PunktXMax|D/C).
            x = PunktXMax
            Antwort = Format(x, "0.00")

            SKoordinateY = Antwort.PadLeft(7, " "c)
            Vorhanden = ""
            i = 0
            For i = 0 To Punktliste.Items.Count - 1
                Vorhanden = Vorhanden + Punktliste.Items(i).substring(0, 1)
            Next
            i = 0
            Fundstelle = 1
            While i < 26 And Fundstelle > 0
                Buchstabe = Alphabet.Substring(i, 1)
                Fundstelle = InStr(Vorhanden, Buchstabe)
                If Fundstelle = 0 Then BenennungPunktC = Mid(Alphabet, i + 1, 1)
                i = i + 1
            End While
            PunktStr = BenennungPunktC + "(" + SKoordinateX + "|" + SKoordinateY + "|" + SKoordinateZ + ")"

            Punktliste.Items.Add(PunktStr)
            ListPunktfarbe.Items.Add(PunktFarbe)
            ListPunktArt.Items.Add(PunktArt)
            ListPunktBreite.Items.Add(PunktBreite)
            ListPunktGroesse.Items.Add(Punktgroesse)

            ' Moving back to x = 0 with y still at PunktXMax makes the fourth corner
            ' (0|PunktXMax|D/C).
            SKoordinateX = "   0,00"
            Vorhanden = ""
            i = 0
            For i = 0 To Punktliste.Items.Count - 1
                Vorhanden = Vorhanden + Punktliste.Items(i).substring(0, 1)
            Next
            i = 0
            Fundstelle = 1
            While i < 26 And Fundstelle > 0
                Buchstabe = Alphabet.Substring(i, 1)
                Fundstelle = InStr(Vorhanden, Buchstabe)
                If Fundstelle = 0 Then BenennungPunktD = Mid(Alphabet, i + 1, 1)
                i = i + 1
            End While
            PunktStr = BenennungPunktD + "(" + SKoordinateX + "|" + SKoordinateY + "|" + SKoordinateZ + ")"

            Punktliste.Items.Add(PunktStr)
            ListPunktfarbe.Items.Add(PunktFarbe)
            ListPunktArt.Items.Add(PunktArt)
            ListPunktBreite.Items.Add(PunktBreite)
            ListPunktGroesse.Items.Add(Punktgroesse)

            If Polygonliste.Items.Count < 30 Then
                Polygonliste.Items.Add(BenennungPunktA + BenennungPunktB + BenennungPunktC + BenennungPunktD)
                ListFuellFarbe.Items.Add(Fuellfarbe)
                ListRandFarbe.Items.Add(Randfarbe)
                ListLinienBreite.Items.Add(Linienbreite)
                ListLinienArt.Items.Add(Linienart)
                ListTransparenz.Items.Add(Transparenz)
                ListVektorPfeile.Items.Add(1)
            End If
        End If
        ' With KoeffC zero, the plane is parallel to the z-axis. The patch therefore runs from the
        ' x-intercept and the y-intercept straight up to z = PunktYMax.
        If KoeffA <> 0 And KoeffB <> 0 And KoeffC = 0 And KoeffD <> 0 And Punktliste.Items.Count < 30 And FreieBuchstaben() >= 4 Then
            Antwort = Str(KoeffD / KoeffA)
            x = CSng(CDbl(KommaPunkt(Antwort)))
            Antwort = Format(x, "0.00")

            SKoordinateX = Antwort.PadLeft(7, " "c)
            SKoordinateY = "   0,00"
            SKoordinateZ = "   0,00"
            Vorhanden = ""
            i = 0
            For i = 0 To Punktliste.Items.Count - 1
                Vorhanden = Vorhanden + Punktliste.Items(i).substring(0, 1)
            Next
            i = 0
            Fundstelle = 1
            While i < 26 And Fundstelle > 0
                Buchstabe = Alphabet.Substring(i, 1)
                Fundstelle = InStr(Vorhanden, Buchstabe)
                If Fundstelle = 0 Then BenennungPunktA = Mid(Alphabet, i + 1, 1)
                i = i + 1
            End While
            PunktStr = BenennungPunktA + "(" + SKoordinateX + "|" + SKoordinateY + "|" + SKoordinateZ + ")"

            Punktliste.Items.Add(PunktStr)
            ListPunktfarbe.Items.Add(PunktFarbe)
            ListPunktArt.Items.Add(PunktArt)
            ListPunktBreite.Items.Add(PunktBreite)
            ListPunktGroesse.Items.Add(Punktgroesse)

            ' The second corner is (0|D/B|0) on the y-axis.
            Antwort = Str(KoeffD / KoeffB)
            x = CSng(CDbl(KommaPunkt(Antwort)))
            Antwort = Format(x, "0.00")

            SKoordinateX = "   0,00"
            SKoordinateY = Antwort.PadLeft(7, " "c)
            SKoordinateZ = "   0,00"
            Vorhanden = ""
            i = 0
            For i = 0 To Punktliste.Items.Count - 1
                Vorhanden = Vorhanden + Punktliste.Items(i).substring(0, 1)
            Next
            i = 0
            Fundstelle = 1
            While i < 26 And Fundstelle > 0
                Buchstabe = Alphabet.Substring(i, 1)
                Fundstelle = InStr(Vorhanden, Buchstabe)
                If Fundstelle = 0 Then BenennungPunktB = Mid(Alphabet, i + 1, 1)
                i = i + 1
            End While
            PunktStr = BenennungPunktB + "(" + SKoordinateX + "|" + SKoordinateY + "|" + SKoordinateZ + ")"

            Punktliste.Items.Add(PunktStr)
            ListPunktfarbe.Items.Add(PunktFarbe)
            ListPunktArt.Items.Add(PunktArt)
            ListPunktBreite.Items.Add(PunktBreite)
            ListPunktGroesse.Items.Add(Punktgroesse)

            ' x stays 0 and y stays D/B from the previous corner; only z rises to PunktYMax.
            x = PunktYMax
            Antwort = Format(x, "0.00")

            SKoordinateZ = Antwort.PadLeft(7, " "c)
            Vorhanden = ""
            i = 0
            For i = 0 To Punktliste.Items.Count - 1
                Vorhanden = Vorhanden + Punktliste.Items(i).substring(0, 1)
            Next
            i = 0
            Fundstelle = 1
            While i < 26 And Fundstelle > 0
                Buchstabe = Alphabet.Substring(i, 1)
                Fundstelle = InStr(Vorhanden, Buchstabe)
                If Fundstelle = 0 Then BenennungPunktC = Mid(Alphabet, i + 1, 1)
                i = i + 1
            End While
            PunktStr = BenennungPunktC + "(" + SKoordinateX + "|" + SKoordinateY + "|" + SKoordinateZ + ")"

            Punktliste.Items.Add(PunktStr)
            ListPunktfarbe.Items.Add(PunktFarbe)
            ListPunktArt.Items.Add(PunktArt)
            ListPunktBreite.Items.Add(PunktBreite)
            ListPunktGroesse.Items.Add(Punktgroesse)

            ' D/A is computed again for the fourth corner, (D/A|0|PunktYMax), directly above the
            ' first. With A=2, B=4, D=20 and PunktYMax=8, the corners are (10|0|0), (0|5|0),
            ' (0|5|8) and (10|0|8).
            Antwort = Str(KoeffD / KoeffA)
            x = CSng(CDbl(KommaPunkt(Antwort)))
            Antwort = Format(x, "0.00")

            SKoordinateX = Antwort.PadLeft(7, " "c)
            SKoordinateY = "   0,00"
            Vorhanden = ""
            i = 0
            For i = 0 To Punktliste.Items.Count - 1
                Vorhanden = Vorhanden + Punktliste.Items(i).substring(0, 1)
            Next
            i = 0
            Fundstelle = 1
            While i < 26 And Fundstelle > 0
                Buchstabe = Alphabet.Substring(i, 1)
                Fundstelle = InStr(Vorhanden, Buchstabe)
                If Fundstelle = 0 Then BenennungPunktD = Mid(Alphabet, i + 1, 1)
                i = i + 1
            End While
            PunktStr = BenennungPunktD + "(" + SKoordinateX + "|" + SKoordinateY + "|" + SKoordinateZ + ")"

            Punktliste.Items.Add(PunktStr)
            ListPunktfarbe.Items.Add(PunktFarbe)
            ListPunktArt.Items.Add(PunktArt)
            ListPunktBreite.Items.Add(PunktBreite)
            ListPunktGroesse.Items.Add(Punktgroesse)

            If Polygonliste.Items.Count < 30 Then
                Polygonliste.Items.Add(BenennungPunktA + BenennungPunktB + BenennungPunktC + BenennungPunktD)
                ListFuellFarbe.Items.Add(Fuellfarbe)
                ListRandFarbe.Items.Add(Randfarbe)
                ListLinienBreite.Items.Add(Linienbreite)
                ListLinienArt.Items.Add(Linienart)
                ListTransparenz.Items.Add(Transparenz)
                ListVektorPfeile.Items.Add(1)
            End If
        End If
        ' With KoeffA zero, the plane is parallel to the x-axis. Its trace in the y-z plane, from
        ' (0|D/B|0) to (0|0|D/C), is repeated at x = XYeinsetzen.
        If KoeffA = 0 And KoeffB <> 0 And KoeffC <> 0 And KoeffD <> 0 And Punktliste.Items.Count < 30 And FreieBuchstaben() >= 4 Then
            Antwort = Str(KoeffD / KoeffB)
            x = CSng(CDbl(KommaPunkt(Antwort)))
            Antwort = Format(x, "0.00")

            SKoordinateX = "   0,00"
            SKoordinateY = Antwort.PadLeft(7, " "c)
            SKoordinateZ = "   0,00"
            Vorhanden = ""
            i = 0
            For i = 0 To Punktliste.Items.Count - 1
                Vorhanden = Vorhanden + Punktliste.Items(i).substring(0, 1)
            Next
            i = 0
            Fundstelle = 1
            While i < 26 And Fundstelle > 0
                Buchstabe = Alphabet.Substring(i, 1)
                Fundstelle = InStr(Vorhanden, Buchstabe)
                If Fundstelle = 0 Then BenennungPunktA = Mid(Alphabet, i + 1, 1)
                i = i + 1
            End While
            PunktStr = BenennungPunktA + "(" + SKoordinateX + "|" + SKoordinateY + "|" + SKoordinateZ + ")"

            Punktliste.Items.Add(PunktStr)
            ListPunktfarbe.Items.Add(PunktFarbe)
            ListPunktArt.Items.Add(PunktArt)
            ListPunktBreite.Items.Add(PunktBreite)
            ListPunktGroesse.Items.Add(Punktgroesse)

            ' The second corner lies on the z-axis at D/C.
            Antwort = Str(KoeffD / KoeffC)
            x = CSng(CDbl(KommaPunkt(Antwort)))
            Antwort = Format(x, "0.00")

            SKoordinateX = "   0,00"
            SKoordinateY = "   0,00"
            SKoordinateZ = Antwort.PadLeft(7, " "c)
            Vorhanden = ""
            i = 0
            For i = 0 To Punktliste.Items.Count - 1
                Vorhanden = Vorhanden + Punktliste.Items(i).substring(0, 1)
            Next
            i = 0
            Fundstelle = 1
            While i < 26 And Fundstelle > 0
                Buchstabe = Alphabet.Substring(i, 1)
                Fundstelle = InStr(Vorhanden, Buchstabe)
                If Fundstelle = 0 Then BenennungPunktB = Mid(Alphabet, i + 1, 1)
                i = i + 1
            End While
            PunktStr = BenennungPunktB + "(" + SKoordinateX + "|" + SKoordinateY + "|" + SKoordinateZ + ")"

            Punktliste.Items.Add(PunktStr)
            ListPunktfarbe.Items.Add(PunktFarbe)
            ListPunktArt.Items.Add(PunktArt)
            ListPunktBreite.Items.Add(PunktBreite)
            ListPunktGroesse.Items.Add(Punktgroesse)

            ' The third corner is (XYeinsetzen|0|D/C); only x differs from the previous corner.
            x = XYeinsetzen
            Antwort = Format(x, "0.00")

            SKoordinateX = Antwort.PadLeft(7, " "c)

            Vorhanden = ""
            i = 0
            For i = 0 To Punktliste.Items.Count - 1
                Vorhanden = Vorhanden + Punktliste.Items(i).substring(0, 1)
            Next
            i = 0
            Fundstelle = 1
            While i < 26 And Fundstelle > 0
                Buchstabe = Alphabet.Substring(i, 1)
                Fundstelle = InStr(Vorhanden, Buchstabe)
                If Fundstelle = 0 Then BenennungPunktC = Mid(Alphabet, i + 1, 1)
                i = i + 1
            End While
            PunktStr = BenennungPunktC + "(" + SKoordinateX + "|" + SKoordinateY + "|" + SKoordinateZ + ")"

            Punktliste.Items.Add(PunktStr)
            ListPunktfarbe.Items.Add(PunktFarbe)
            ListPunktArt.Items.Add(PunktArt)
            ListPunktBreite.Items.Add(PunktBreite)
            ListPunktGroesse.Items.Add(Punktgroesse)

            ' z is reset before y takes D/B again, and x keeps XYeinsetzen, so the fourth corner
            ' is (XYeinsetzen|D/B|0).
            Antwort = Str(KoeffD / KoeffB)
            x = CSng(CDbl(KommaPunkt(Antwort)))
            Antwort = Format(x, "0.00")

            SKoordinateZ = "   0,00"
            SKoordinateY = Antwort.PadLeft(7, " "c)
            Vorhanden = ""
            i = 0
            For i = 0 To Punktliste.Items.Count - 1
                Vorhanden = Vorhanden + Punktliste.Items(i).substring(0, 1)
            Next
            i = 0
            Fundstelle = 1
            While i < 26 And Fundstelle > 0
                Buchstabe = Alphabet.Substring(i, 1)
                Fundstelle = InStr(Vorhanden, Buchstabe)
                If Fundstelle = 0 Then BenennungPunktD = Mid(Alphabet, i + 1, 1)
                i = i + 1
            End While
            PunktStr = BenennungPunktD + "(" + SKoordinateX + "|" + SKoordinateY + "|" + SKoordinateZ + ")"

            Punktliste.Items.Add(PunktStr)
            ListPunktfarbe.Items.Add(PunktFarbe)
            ListPunktArt.Items.Add(PunktArt)
            ListPunktBreite.Items.Add(PunktBreite)
            ListPunktGroesse.Items.Add(Punktgroesse)

            If Polygonliste.Items.Count < 30 Then
                Polygonliste.Items.Add(BenennungPunktA + BenennungPunktB + BenennungPunktC + BenennungPunktD)
                ListFuellFarbe.Items.Add(Fuellfarbe)
                ListRandFarbe.Items.Add(Randfarbe)
                ListLinienBreite.Items.Add(Linienbreite)
                ListLinienArt.Items.Add(Linienart)
                ListTransparenz.Items.Add(Transparenz)
                ListVektorPfeile.Items.Add(1)
            End If
        End If


        ' With KoeffB zero, the plane is parallel to the y-axis. Its trace from (D/A|0|0) to
        ' (0|0|D/C) is repeated at y = PunktXMax.
        If KoeffA <> 0 And KoeffB = 0 And KoeffC <> 0 And KoeffD <> 0 And Punktliste.Items.Count < 30 And FreieBuchstaben() >= 4 Then
            Antwort = Str(KoeffD / KoeffA)
            x = CSng(CDbl(KommaPunkt(Antwort)))
            Antwort = Format(x, "0.00")

            SKoordinateX = Antwort.PadLeft(7, " "c)
            SKoordinateY = "   0,00"
            SKoordinateZ = "   0,00"
            Vorhanden = ""
            i = 0
            For i = 0 To Punktliste.Items.Count - 1
                Vorhanden = Vorhanden + Punktliste.Items(i).substring(0, 1)
            Next
            i = 0
            Fundstelle = 1
            While i < 26 And Fundstelle > 0
                Buchstabe = Alphabet.Substring(i, 1)
                Fundstelle = InStr(Vorhanden, Buchstabe)
                If Fundstelle = 0 Then BenennungPunktA = Mid(Alphabet, i + 1, 1)
                i = i + 1
            End While
            PunktStr = BenennungPunktA + "(" + SKoordinateX + "|" + SKoordinateY + "|" + SKoordinateZ + ")"

            Punktliste.Items.Add(PunktStr)
            ListPunktfarbe.Items.Add(PunktFarbe)
            ListPunktArt.Items.Add(PunktArt)
            ListPunktBreite.Items.Add(PunktBreite)
            ListPunktGroesse.Items.Add(Punktgroesse)


            ' The second corner is (D/A|PunktXMax|0), with x still at D/A.
            x = PunktXMax
            Antwort = Format(x, "0.00")

            SKoordinateY = Antwort.PadLeft(7, " "c)
            SKoordinateZ = "   0,00"
            Vorhanden = ""
            i = 0
            For i = 0 To Punktliste.Items.Count - 1
                Vorhanden = Vorhanden + Punktliste.Items(i).substring(0, 1)
            Next
            i = 0
            Fundstelle = 1
            While i < 26 And Fundstelle > 0
                Buchstabe = Alphabet.Substring(i, 1)
                Fundstelle = InStr(Vorhanden, Buchstabe)
                If Fundstelle = 0 Then BenennungPunktB = Mid(Alphabet, i + 1, 1)
                i = i + 1
            End While
            PunktStr = BenennungPunktB + "(" + SKoordinateX + "|" + SKoordinateY + "|" + SKoordinateZ + ")"

            Punktliste.Items.Add(PunktStr)
            ListPunktfarbe.Items.Add(PunktFarbe)
            ListPunktArt.Items.Add(PunktArt)
            ListPunktBreite.Items.Add(PunktBreite)
            ListPunktGroesse.Items.Add(Punktgroesse)

            ' The third corner is (0|PunktXMax|D/C): z is set and x reset, while y comes from the
            ' previous corner.
            Antwort = Str(KoeffD / KoeffC)
            x = CSng(CDbl(KommaPunkt(Antwort)))
            Antwort = Format(x, "0.00")

            SKoordinateZ = Antwort.PadLeft(7, " "c)
            SKoordinateX = "   0,00"
            Vorhanden = ""
            i = 0
            For i = 0 To Punktliste.Items.Count - 1
                Vorhanden = Vorhanden + Punktliste.Items(i).substring(0, 1)
            Next
            i = 0
            Fundstelle = 1
            While i < 26 And Fundstelle > 0
                Buchstabe = Alphabet.Substring(i, 1)
                Fundstelle = InStr(Vorhanden, Buchstabe)
                If Fundstelle = 0 Then BenennungPunktC = Mid(Alphabet, i + 1, 1)
                i = i + 1
            End While
            PunktStr = BenennungPunktC + "(" + SKoordinateX + "|" + SKoordinateY + "|" + SKoordinateZ + ")"

            Punktliste.Items.Add(PunktStr)
            ListPunktfarbe.Items.Add(PunktFarbe)
            ListPunktArt.Items.Add(PunktArt)
            ListPunktBreite.Items.Add(PunktBreite)
            ListPunktGroesse.Items.Add(Punktgroesse)

            ' The fourth corner is (0|0|D/C) on the z-axis, closing the path back beside the first
            ' corner.
            SKoordinateX = "   0,00"
            SKoordinateY = "   0,00"
            Vorhanden = ""
            i = 0
            For i = 0 To Punktliste.Items.Count - 1
                Vorhanden = Vorhanden + Punktliste.Items(i).substring(0, 1)
            Next
            i = 0
            Fundstelle = 1
            While i < 26 And Fundstelle > 0
                Buchstabe = Alphabet.Substring(i, 1)
                Fundstelle = InStr(Vorhanden, Buchstabe)
                If Fundstelle = 0 Then BenennungPunktD = Mid(Alphabet, i + 1, 1)
                i = i + 1
            End While
            PunktStr = BenennungPunktD + "(" + SKoordinateX + "|" + SKoordinateY + "|" + SKoordinateZ + ")"

            Punktliste.Items.Add(PunktStr)
            ListPunktfarbe.Items.Add(PunktFarbe)
            ListPunktArt.Items.Add(PunktArt)
            ListPunktBreite.Items.Add(PunktBreite)
            ListPunktGroesse.Items.Add(Punktgroesse)

            If Polygonliste.Items.Count < 30 Then
                Polygonliste.Items.Add(BenennungPunktA + BenennungPunktB + BenennungPunktC + BenennungPunktD)
                ListFuellFarbe.Items.Add(Fuellfarbe)
                ListRandFarbe.Items.Add(Randfarbe)
                ListLinienBreite.Items.Add(Linienbreite)
                ListLinienArt.Items.Add(Linienart)
                ListTransparenz.Items.Add(Transparenz)
                ListVektorPfeile.Items.Add(1)
            End If
        End If

        ' The preview is redrawn on every click, including when no branch matched or a limit
        ' blocked the additions.
        zeichnenVorschau()
    End Sub

    ' Counts the letters of Alphabet that no existing point uses as its label.
    Private Function FreieBuchstaben() As Integer
        ' Belegt gathers the first character of each Punktliste entry, the same characters the
        ' label search in Button11_Click compares against.
        Dim Belegt As String = ""
        Dim Anzahl As Integer = 0
        For i As Integer = 0 To Punktliste.Items.Count - 1
            Belegt = Belegt + CStr(Punktliste.Items(i)).Substring(0, 1)
        Next
        ' Only the first 26 characters of Alphabet are counted, matching the search bound in
        ' Button11_Click. A letter used by several entries counts once, so three distinct labels
        ' among those 26 leave 23.
        For i As Integer = 0 To 25
            If InStr(Belegt, Alphabet.Substring(i, 1)) = 0 Then Anzahl = Anzahl + 1
        Next
        Return Anzahl
    End Function

End Class
