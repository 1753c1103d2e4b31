''' <summary>
''' Solves a triangle with sides a, b, c and angles alpha, beta, gamma in degrees. Set the known
''' values and mark each one with 1 in h in that order, then call berechne. f receives the message
''' of the last failed check.
''' </summary>
Friend Class Dreiecksberechnung

    'Bedeutung der Initialisierungselemente des Arrays h():
    'statt
    'h(0)=  a
    'h(1)=  b
    'h(2)=  c
    'h(3)=  alpha
    'h(4)=  beta
    'h(5)=  gamma
    Public a, b, c, alpha, beta, gamma As Single
    Public f As String

    '    h(i) werden mit 1 initialisiert,
    '    wenn das i-te Element der ElementNr im Aufruf gleich 1 ist.
    '    Bezug zwischen Zahl und Buchstabe (Variablen-Nr. im DLL-Aufruf)
    Public h(5) As Integer


    '    es werden hier die Löser des Dreiecks gesucht:
    Public Const nichts As Integer = 0
    Public Const fehler As Integer = -1
    Public Const ok As Integer = 1
    Private Ergebnis As Integer

    Public Function berechne() As Integer

        'Sinussatz, wenn 1 Seite und 2.Winkel 180°(Winkelsumme)
        'x/y=sin(alpha)/sin(beta)
        Dim AnzahlWinkel, AnzahlSeiten As Integer

        Ergebnis = nichts
        AnzahlWinkel = h(3) + h(4) + h(5) '   Nr. 3,4,5 sind Bezeichner für die Winkel
        AnzahlSeiten = h(0) + h(1) + h(2)     '  insgesamt ist max. oder min. bekannt
        '           =>     3 muss erreicht werden

        If AnzahlWinkel = 3 Then
            'prüfen
            If Math.Abs(alpha + beta + gamma - 180) > 0.01 Then
                If AnzahlWinkel = 3 Then
                    'Es muss auch erst einmal geprüft werden, ob die Winkelsumme > 180° ist
                    f = "Die Winkelweitensumme > 180°!"
                    Ergebnis = fehler
                End If
            End If
            If (alpha <= 0) Or (beta <= 0) Or (gamma <= 0) Then
                f = "Die Winkelweite ist falsch. ( Die Summe zweier Winkelweiten ist bereits größer als 180°!)"
                Ergebnis = fehler
            End If
            If Ergebnis = fehler Then Return Ergebnis
        End If

        ' Two given angles complete the third from the 180° sum. Example: beta 50 and gamma 60
        ' give alpha 70. AnzahlWinkel is then treated as 3 so the sine rule below runs.
        If AnzahlWinkel = 2 Then ' Wennn die Winkelsumme 2 entspricht, ist 180° als Winkelsumme "wissen"
            'die Winkelsumme kann eigentlich nicht als erfüllt vorausgesetzt werden

            If (h(3) = 0) Then          'alpha gesucht
                alpha = 180 - beta - gamma
                h(3) = 1
            ElseIf (h(4) = 0) Then        'beta gesucht
                beta = 180 - alpha - gamma
                h(4) = 1
            ElseIf (h(5) = 0) Then        'gamma gesucht
                gamma = 180 - alpha - beta
                h(5) = 1
            End If
            ' hier wurde berechnet

            Ergebnis = ok
            AnzahlWinkel = 3
        End If


        ' Sine rule: each given side fills in only the sides still marked 0. Example: a 5, alpha
        ' 30 and beta 90 give b = 5 * 1 / 0.5 = 10.
        If ((AnzahlWinkel = 3) And (AnzahlSeiten > 0)) Then
            'SINUSSATZ
            'x/y=sin(alpha)/sin(beta)
            Ergebnis = nichts
            'Sinussatz
            'hier werden alle Winkelweiten bekannt sein

            If h(0) = 1 Then        'gegeben Länge der Seite a
                If h(1) = 0 Then
                    b = a * sin(beta) / sin(alpha)
                    Ergebnis = ok
                End If
                If h(2) = 0 Then
                    c = a * sin(gamma) / sin(alpha)
                    Ergebnis = ok
                End If

            End If
            If h(1) = 1 Then         'gegeben Länge der Seite b
                If h(0) = 0 Then
                    a = sin(alpha) / sin(beta) * b
                    Ergebnis = ok
                End If
                If h(2) = 0 Then
                    c = sin(gamma) / sin(beta) * b
                    Ergebnis = ok
                End If
            End If

            If h(2) = 1 Then         'gegeben Länge der Seite c
                If h(0) = 0 Then
                    a = sin(alpha) / sin(gamma) * c
                    Ergebnis = ok
                End If
                If h(1) = 0 Then
                    b = sin(beta) / sin(gamma) * c
                    Ergebnis = ok
                End If
            End If
            h(0) = 1     'jetzt sind alle Seiten bekannt
            h(1) = 1
            h(2) = 1
        End If


        'COSSATZ
        'a2=b2+c2-2*b*c*cos(alpha)
        ' Spezialfall   Winkel und zwei ungegenüberliegende Seiten
        If (AnzahlWinkel = 1) And (AnzahlSeiten = 2) Then
            If h(0) + h(1) + h(5) = 3 Then  'Seite b und a sind gegeben gammagesucht
                c = Math.Sqrt(a * a + b * b - 2 * a * b * cos(gamma))
                h(2) = 1
                Ergebnis = ok
            ElseIf h(1) + h(2) + h(3) = 3 Then  'b,c und alpha bekannt
                a = Math.Sqrt(b * b + c * c - 2 * b * c * cos(alpha))
                h(0) = 1
                Ergebnis = ok
            ElseIf h(0) + h(2) + h(4) = 3 Then  'a,c und beta bekannt
                b = Math.Sqrt(a * a + c * c - 2 * a * c * cos(beta))
                h(1) = 1
                Ergebnis = ok
            End If

            ' If the angle is opposite one of the given sides, the other angle comes from the sine
            ' rule. This happens only when the side opposite the known angle is not the shorter
            ' one, which makes the result unique.
            If h(0) + h(1) + h(3) = 3 And a >= b Then 'a,b und alpha bekannt
                beta = asin(b * sin(alpha) / a)
                h(4) = 1
                Ergebnis = ok
            ElseIf h(1) + h(2) + h(4) = 3 And b >= c Then 'b,c und beta bekannt
                gamma = asin(c * sin(beta) / b)
                h(5) = 1
                Ergebnis = ok
            ElseIf h(2) + h(0) + h(5) = 3 And c >= a Then 'c,a und gamma bekannt
                alpha = asin(a * sin(gamma) / c)
                h(3) = 1
                Ergebnis = ok
            ElseIf h(0) + h(1) + h(4) = 3 And a <= b Then 'a,b und beta bekannt
                alpha = asin(a * sin(beta) / b)
                h(3) = 1
                Ergebnis = ok
            ElseIf h(1) + h(2) + h(5) = 3 And b <= c Then 'b,c und gamma bekannt
                beta = asin(b * sin(gamma) / c)
                h(4) = 1
                Ergebnis = ok
            ElseIf h(2) + h(0) + h(3) = 3 And c <= a Then 'c,a und alpha bekannt
                gamma = asin(c * sin(alpha) / a)
                h(5) = 1
                Ergebnis = ok
            End If
        End If

        ' Three sides: the triangle inequality is checked, then each angle not yet marked comes
        ' from the law of cosines. Example: 3, 4 and 5 give gamma = acos(0) = 90.
        If (AnzahlSeiten = 3) Then    ' alle drei Seiten bekannt
            'Winkel also berechnen
            'Prüfen ob Dreiecksbedingung erfüllt
            If (a + b <= c) Then
                f = "Die Dreiecksungleichung a + b > c ist nicht erfüllt!"
                Ergebnis = fehler
            End If
            If (b + c <= a) Then
                f = "Die Dreiecksungleichung b + c > a ist nicht erfüllt!"
                Ergebnis = fehler
            End If
            If (c + a <= b) Then
                f = "Die Dreiecksungleichung c + a > b ist nicht erfüllt!"
                Ergebnis = fehler
            End If
            If Ergebnis = fehler Then Return Ergebnis
            ' (ab)*cos(gamma)=(a^2+b^2-c^2)/-2
            If (h(3) = 0) Then
                alpha = acos((a * a - b * b - c * c) / (-2 * b * c))
                Ergebnis = ok
            End If
            If (h(4) = 0) Then
                beta = acos((b * b - c * c - a * a) / (-2 * c * a))
                Ergebnis = ok
            End If
            If (h(5) = 0) Then
                gamma = acos((c * c - a * a - b * b) / (-2 * a * b))
                Ergebnis = ok
            End If
            'Winkelsumme also auf 3 setzen
            h(3) = 1
            h(4) = 1
            h(5) = 1
        End If
        berechne = Ergebnis

    End Function

    ''' <summary>
    ''' Result is in degrees. At X = ±1 the division gives infinity and the result is ±90. Outside
    ''' -1..1 the square root gives NaN.
    ''' </summary>
    Function asin(ByVal X As Single) As Single
        asin = atn(X / Math.Sqrt(-X * X + 1))
    End Function

    Function acos(ByVal X As Single) As Single
        ' 2 * atn(1) is 90, so this equals 90 - asin(X). Example: acos(0) = 90 and acos(1) = 0.
        acos = atn(-X / Math.Sqrt(-X * X + 1)) + 2 * atn(1)
    End Function

    Function atn(ByVal X As Single) As Single
        ' Returns degrees. sin and cos below take degrees.
        atn = Math.Atan(X) / Math.PI * 180
    End Function

    Function sin(ByVal X As Single) As Single
        sin = Math.Sin(X * Math.PI / 180)
    End Function

    Function cos(ByVal X As Single) As Single
        cos = Math.Cos(X * Math.PI / 180)
    End Function
End Class
