' Evaluates mathematical terms given as text, such as "2*sin(x)+a", at a point x with the
' parameters t and n. Problems are reported through the shared fields Fehler and FehlerFlag
' instead of exceptions. fWert splits a term recursively at its lowest-precedence top-level
' operator, using operatorPos, findOperator and removeBrackets, and hands the operands to Wert. A
' term with no such operator is read as a leading function name and sent to built-in math,
' statistics, numeric-derivative and interval functions, or to the stored terms y1 to y5 in
' fktTerm. KonstA to KonstD, dx and fktTerm must be filled before evaluating, and
' SetzeMultiplikatioszeichen supplies the explicit "*" the splitter needs, since it only
' recognises +, -, *, / and ^.
Option Explicit On
Friend Class TermInterpreter
    'Zur Interpretation des Funktionsterms

    Const Alphabet As String = "abcdefghijklmnopqrstuvwxyz'"
    ''' <summary>
    ''' Alphabet (lower-case letters and the apostrophe) and these digits decide where
    ''' SetzeMultiplikatioszeichen inserts "*"; Alphabet also marks where function names end in
    ''' fWert. Upper-case letters are in neither set.
    ''' </summary>
    Const Ziffern As String = "0123456789"
    Const infostr As String = "(C) 2016 Dr. Kay Muster" + vbCrLf + "www.mathgraph.example" 'Programm-Info

    ''' <summary>
    ''' Wert sets tflag and nflag to True when a term reads t or n; this class never clears them.
    ''' </summary>
    Public tflag As Boolean 'Wird gesetzt, wenn Zeitparameter t vorhanden ist
    Public nflag As Boolean 'Wird gesetzt, wenn Anzahlparameter n vorhanden ist
    Public tflags(8) As Boolean
    ''' <summary>
    ''' Values substituted for a, b, c and d in Wert.
    ''' </summary>
    Public KonstA, KonstB, KonstC, KonstD As Single

    ''' <summary>
    ''' Holds one of the Fehlermeldung texts; check tells accepted errors from rejected ones by
    ''' comparing these texts, so their wording must stay in step with it.
    ''' </summary>
    Public Fehler As String 'Fehlertext bei falschem Funktionsterm
    Public FehlerFlag As Boolean 'Fehlerflag bei falschem Funktionsterm
    ''' <summary>
    ''' Set to True by the interval functions i, j, iv and ber; never cleared in this class.
    ''' </summary>
    Public IntervallFlag As Boolean 'Wenn Intervall vorhanden
    ''' <summary>
    ''' Read by fWert on each call. It must be nonzero whenever a term uses abl, nderiv or df,
    ''' because the step size divides the difference.
    ''' </summary>
    Public dx As Single 'Abstand zur Berechnung der Ableitung
    ''' <summary>
    ''' Stored terms for y1 to y5 at indexes 1 to 5; a stored text may begin with "y", which fWert
    ''' removes before evaluating.
    ''' </summary>
    Public fktTerm(8) As String 'Magnetspeicher für Selektor y1,y2,...
    ''' <summary>
    ''' Counts how many stored-term lookups are currently nested across recursive fWert calls.
    ''' </summary>
    Private yTiefe As Integer 'Schachtelungstiefe der Verweise y1 bis y5

    ''' <summary>
    ''' Returns False only when evaluating the term at x = 0, t = 1, n = 0 ends in an error other
    ''' than "Nicht definiert!" or "Division durch Null!", and in that case the message is also
    ''' shown in a message box. Those two errors are accepted because they depend on the point
    ''' chosen: "1/x" divides by zero at x = 0 yet is valid, while "2.5" gives "unbekannte Funktion"
    ''' and is rejected.
    ''' </summary>
    Public Function check(term As String) As Boolean
        FehlerFlag = False
        If copyright() = False Then
            System.Threading.Thread.Sleep(1000000)
        End If
        ' An empty term is not evaluated; FehlerFlag was just cleared, so it is reported as valid.
        If term <> "" Then
            ' The value is discarded; only Fehler and FehlerFlag matter here, though tflag, nflag
            ' and IntervallFlag may be set as a side effect.
            fWert(term, 0, 1, 0)
        End If
        If FehlerFlag And Fehler <> "Nicht definiert!" And Fehler <> "Division durch Null!" Then
            MsgBox(Fehler)
            check = False
        Else
            check = True
        End If
    End Function

    ''' <summary>
    ''' Shows the program information text after the same integrity check and delay as check.
    ''' </summary>
    Public Sub info()
        If copyright() = False Then
            System.Threading.Thread.Sleep(1000000)
        End If
        MsgBox(infostr)
    End Sub

    ''' <summary>
    ''' Adds the character codes of infostr at indexes 0 to 45 and compares the total with a fixed
    ''' value, returning True only on a match. infostr must therefore hold at least 46 characters,
    ''' or indexing past its end throws. The result is an Object holding a Boolean, which the
    ''' callers compare with False.
    ''' </summary>
    Private Function copyright() As Object
        copyright = True
        Dim i As Integer
        Dim summe As Integer = 0
        For i = 0 To 45
            summe = summe + Asc(infostr(i))
        Next
        If summe <> 3814 Then
            copyright = False
        End If
    End Function

    ''' <summary>
    ''' Turns an error code into its message text and always sets FehlerFlag as a side effect, even
    ''' for code 0. A code outside 0 to 7 yields an empty text. Callers store the text in Fehler,
    ''' which is how check and fWert later tell which error occurred.
    ''' </summary>
    Private Function Fehlermeldung(n As Integer) As String
        FehlerFlag = True
        Fehlermeldung = ""
        Select Case n
            Case 0
                Fehlermeldung = "Funktionsterm ist korrekt!"
            Case 1
                Fehlermeldung = "Nicht definiert!"
            Case 2
                Fehlermeldung = "Überlauf!"
            Case 3
                Fehlermeldung = "Syntaxerror: ; fehlt!"
            Case 4
                Fehlermeldung = "Syntaxerror: unbekannte Funktion!"
            Case 5
                Fehlermeldung = "Syntaxerror: arith. Operator an erster Stelle!"
            Case 6
                Fehlermeldung = "Division durch Null!"
            Case 7
                Fehlermeldung = "Rekursion ist nicht möglich!"
        End Select
    End Function

    ''' <summary>
    ''' Inserts "*" for implied multiplication: "2x" becomes "2*x", "x2" becomes "x*2", "(x+1)(x-1)"
    ''' becomes "(x+1)*(x-1)" and ")x" becomes ")*x". A "y" next to a digit is left alone so that y1
    ''' to y5 stay intact, and so is the 2 of abl2, nderiv2 and df2.
    ''' </summary>
    Public Function SetzeMultiplikatioszeichen(Funktionsterm As String) As String
        ' An empty term is returned unchanged.
        If Funktionsterm <> "" Then
            Dim i As Integer = 0
            ' i is the left position of the pair z1, z2. Len is reread on every pass, so inserted
            ' signs extend the scan, and after an insert at i the next pass sees "*" as z1 and
            ' moves on. Example "2x": i = 1 gives "2*x", i = 2 pairs "*" with "x", and i = 3
            ' exceeds Len - 1 = 2, ending the loop.
            Do
                i = i + 1
                If i > Len(Funktionsterm) - 1 Then Exit Do
                Dim z1 As String = Mid(Funktionsterm, i, 1)
                Dim z2 As String = Mid(Funktionsterm, i + 1, 1)
                ' Left(Funktionsterm, i + 1) ends exactly at z2, so this matches when z2 is the 2
                ' of abl2, nderiv2 or df2 or the bracket right after it. The letter-digit and
                ' digit-bracket rules below are then skipped for that pair.
                If System.Text.RegularExpressions.Regex.IsMatch(Left(Funktionsterm, i + 1), "(abl|nderiv|df)2\(?$") Then
                    ' The 2 of these names and the bracket after it get no "*".
                ElseIf InStr(Ziffern, z1) > 0 And InStr(Alphabet & "(", z2) > 0 And InStr("y", z2) = 0 Or InStr(Ziffern, z2) > 0 And InStr(Alphabet & ")", z1) > 0 And InStr("y", z1) = 0 Then
                    Funktionsterm = Left(Funktionsterm, i) & "*" & Mid(Funktionsterm, i + 1)
                ElseIf InStr(Alphabet & ")", z1) > 0 And InStr(Ziffern, z2) > 0 And InStr("y", z1) = 0 Or InStr(")", z1) > 0 And InStr("(", z2) > 0 Or InStr(")", z1) > 0 And InStr("(", z2) > 0 Or InStr(")", z1) > 0 And InStr("x", z2) > 0 Then
                    Funktionsterm = Left(Funktionsterm, i) & "*" & Mid(Funktionsterm, i + 1)
                End If
            Loop
        End If
        SetzeMultiplikatioszeichen = Funktionsterm
    End Function

    ''' <summary>
    ''' Returns the rightmost position of a character from Such outside all brackets, or 0. A sign
    ''' directly after *, / or ^ belongs to its operand and is not taken, so "2^-3" splits at "^". Scanning
    ''' backwards, "(" raises and ")" lowers tiefe, so tiefe is 0 only at top level. Taking the
    ''' rightmost match makes chains left-associative: "8-3-2" splits into "8-3" and "2", giving 3.
    ''' </summary>
    Private Function findOperator(Term As String, Such As String) As Integer
        Dim i, pos As Integer
        Dim tiefe As Integer = 0
        For i = Len(Term) To 1 Step -1
            Dim zeichen As String = Mid(Term, i, 1)
            If zeichen = "(" Then
                tiefe = tiefe + 1
            End If
            If zeichen = ")" Then
                tiefe = tiefe - 1
            End If
            ' A candidate must be one of the searched characters at tiefe 0, and a + or - counts
            ' only when it stands first or does not follow *, / or ^. Example "3*-2": the "-" at
            ' position 3 follows "*" and is skipped, so the "+-" search returns 0. The "*" search
            ' then splits the term into "3" and "-2", and fWert evaluates "-2" as 0 - 2, giving
            ' -6.
            If InStr(Such, zeichen) > 0 And tiefe = 0 AndAlso (InStr("+-", zeichen) = 0 OrElse i = 1 OrElse InStr("*/^", Mid(Term, i - 1, 1)) = 0) Then
                pos = i
            End If
            If pos > 0 Then Exit For
        Next
        findOperator = pos
    End Function

    ''' <summary>
    ''' Accepts only the digits 0 to 9 with at most one comma as decimal separator. A point, sign or
    ''' exponent makes the text a non-number, so "2.5" falls through to the function lookup. An
    ''' empty string passes because the loop never runs.
    ''' </summary>
    Private Function isNumber(Zahl As String) As Boolean
        Dim ok As Boolean = True
        Dim i As Integer
        Dim kommas As Integer = 0
        For i = 1 To Len(Zahl)
            If InStr("0123456789,", Mid(Zahl, i, 1)) = 0 Then
                ok = False
            End If
            If Mid(Zahl, i, 1) = "," Then
                kommas = kommas + 1
            End If
        Next
        If kommas > 1 Then
            ok = False
        End If
        isNumber = ok
    End Function

    ''' <summary>
    ''' Removes one pair of outer brackets, and only when they enclose the whole term. The inner
    ''' scan runs from the second to the next-to-last character; if tiefe goes below 0, the first
    ''' "(" was closed early. Example "(a)+(b)": after "a" the ")" drives tiefe to -1, the loop
    ''' exits and the term is kept whole. "((x))" loses one pair and becomes "(x)".
    ''' </summary>
    Private Function removeBrackets(Term As String) As String
        Term = Trim(Term)
        If Left(Term, 1) = "(" And Right(Term, 1) = ")" Then
            Dim i As Integer
            Dim tiefe As Integer = 0
            For i = 2 To Len(Term) - 1
                Dim zeichen As String = Mid(Term, i, 1)
                If zeichen = "(" Then
                    tiefe = tiefe + 1
                End If
                If zeichen = ")" Then
                    tiefe = tiefe - 1
                End If
                If tiefe < 0 Then Exit For
            Next
            If tiefe = 0 Then
                Term = Mid(Term, 2, Len(Term) - 2)
            End If
            Term = Trim(Term)
        End If
        removeBrackets = Term
    End Function

    ''' <summary>
    ''' Tries the lowest precedence first so that operator is applied last: "+" or "-", then "*",
    ''' then "/", then "^". Example "2+3*4" splits at "+" into "2" and "3*4", giving 14. Because
    ''' findOperator takes the rightmost match, "8/4/2" gives (8/4)/2 = 1 and "2^3^2" gives (2^3)^2
    ''' = 64.
    ''' </summary>
    Private Function operatorPos(Term As String) As Integer
        Dim pos As Integer = 0
        pos = findOperator(Term, "+-")
        If pos = 0 Then
            pos = findOperator(Term, "*")
        End If
        If pos = 0 Then
            pos = findOperator(Term, "/")
        End If
        If pos = 0 Then
            pos = findOperator(Term, "^")
        End If
        operatorPos = pos
    End Function

    ''' <summary>
    ''' Applies one binary operator to two Singles. On an error it sets Fehler and leaves the result
    ''' at the default 0, which is also the result for a character not listed.
    ''' </summary>
    Private Function operation(Zeichen As String, w1 As Single, w2 As Single) As Single
        Select Case Zeichen
            Case "+"
                operation = w1 + w2
            Case "-"
                operation = w1 - w2
            Case "*"
                operation = w1 * w2
            Case "/", ":"
                If w2 <> 0 Then
                    operation = w1 / w2
                Else
                    Fehler = Fehlermeldung(6)
                End If
            Case "^"
                ' Powers are allowed for a positive base, for base 0 with a positive exponent, and
                ' for a negative base only with a whole exponent. So (-8)^2 = 64, while (-8)^0.5
                ' and 0^-1 report "Nicht definiert!".
                If w1 > 0 Or w1 = 0 And w2 > 0 Or w1 < 0 And Int(w2) = w2 Then
                    ' Limits the result size through |w2 * ln|w1 + 0.00001|| < ln(1E20), about
                    ' 46.05; the added 0.00001 keeps the logarithm finite for w1 = 0. Example
                    ' 10^25 gives 25 * 2.3026 = 57.6 and reports overflow, while 2^10 gives 6.93
                    ' and returns 1024.
                    If Math.Abs(Math.Abs(w2) * Math.Log(Math.Abs(w1 + 0.00001))) < Math.Log(1.0E+20) Or w1 = 0 And w2 > 0 Then
                        operation = w1 ^ w2
                    Else
                        Fehler = Fehlermeldung(2)
                    End If
                Else
                    Fehler = Fehlermeldung(1)
                End If
        End Select
    End Function

    ''' <summary>
    ''' Resolves a leaf operand: x, the constants a to d, t, n, e, pi and comma numbers. Anything
    ''' else goes back to fWert, so the two functions recurse into each other. An empty Ausdruck
    ''' returns 0.
    ''' </summary>
    Private Function Wert(Ausdruck As String, x As Single, t As Single, n As Single) As Single
        If Ausdruck <> "" Then
            Select Case Ausdruck
                Case "x"
                    Wert = x
                Case "a"
                    Wert = KonstA
                Case "b"
                    Wert = KonstB
                Case "c"
                    Wert = KonstC
                Case "d"
                    Wert = KonstD
                Case "t"
                    ' Reading t or n raises tflag or nflag, so the caller can tell which
                    ' parameters a term used.
                    tflag = True
                    Wert = t
                Case "n"
                    nflag = True
                    Wert = n
                Case "e"
                    Wert = Math.Exp(1)
                Case "pi"
                    Wert = Math.PI
                Case Else
                    If isNumber(Ausdruck) Then
                        ' CDbl follows the current culture's number format, and the Double result
                        ' is narrowed to Single on return.
                        Wert = CDbl(Ausdruck)
                    Else
                        Wert = fWert(Ausdruck, x, t, n)
                    End If
            End Select
        End If
    End Function

    ''' <summary>
    ''' Evaluates Term at x with the parameters t and n. Errors are reported through Fehler and
    ''' FehlerFlag, usually with 0 as the result. Every call first clears both, so an error survives
    ''' only if no later nested call clears it again.
    ''' </summary>
    Public Function fWert(Term As String, x As Single, t As Single, n As Single) As Single
        Dim pos, nr As Integer
        Dim links, rechts, op, fkt, ytext As String
        Dim arg, hilf, zaehler As Single
        ' Step sizes for the numeric derivatives, taken from dx on each call: dx / 5 for the first
        ' derivative and dx itself for the second.
        Dim hAbl As Single = dx / 5
        Dim hAbl2 As Single = dx
        Fehler = ""
        FehlerFlag = False
        ' Everything from the first "{" onward is ignored. The InStr result is kept in the Single
        ' hilf.
        hilf = InStr(Term, "{")
        If hilf > 0 Then
            Term = Left(Term, hilf - 1)
        End If
        Term = removeBrackets(Term)
        ' pos is 0 for a bare operand or a function call such as "sin(x)", which the Else branch
        ' handles.
        pos = operatorPos(Term)
        If pos > 0 And Fehler = "" Then
            op = Mid(Term, pos, 1)
            If pos > 1 Then
                links = removeBrackets(Left(Term, pos - 1))
                rechts = removeBrackets(Mid(Term, pos + 1))
            ElseIf op = "+" OrElse op = "-" Then
                links = "0"
                rechts = removeBrackets(Mid(Term, 2))
            Else
                links = "0"
                rechts = "0"
                op = "+"
                Fehler = Fehlermeldung(5)
                FehlerFlag = True
            End If
            arg = Wert(links, x, t, n)
            ' Evaluating the right operand can start a fresh fWert that clears Fehler, so the left
            ' operand's error is kept here and restored when the right side finished without one.
            ' Example "ln(0)+sin(x)": the left side sets "Nicht definiert!", evaluating sin(x)
            ' clears it, and it is put back afterwards.
            Dim fehlerLinks As String = Fehler
            fWert = operation(op, arg, Wert(rechts, x, t, n))
            If fehlerLinks <> "" And Fehler = "" Then
                Fehler = fehlerLinks
                FehlerFlag = True
            End If
        Else
            ' With no top-level operator, the term is a function call or a single operand. The
            ' leading run of letters is the function name, so "sin(x)" gives "sin", and a 2 right
            ' before the bracket belongs to it, as in "abl2(x^3)". The loop stops one short of the
            ' end, so a term made only of letters such as "pi" yields a shortened name and ends up
            ' in Case Else.
            fkt = Term
            nr = 1
            Do While InStr(Alphabet, Mid(fkt, nr, 1)) <> 0 AndAlso nr < Len(fkt)
                nr = nr + 1
            Loop
            If nr > 1 And Mid(fkt, nr, 2) = "2(" Then nr = nr + 1
            fkt = Left(fkt, nr - 1)
            Dim p1, p2, p3 As Single
            Dim param As String
            Dim f1, f2, f3 As Single
            ' Each case passes the text after the name, such as "(x)" from "sin(x)", to a
            ' recursive fWert, which strips the brackets. A fixed Mid offset depends on the name's
            ' length, so cases that share several names use Len(fkt) + 1 instead.
            Select Case fkt
                Case "sqrt", "wurzel"
                    arg = fWert(Mid(Term, Len(fkt) + 1), x, t, n)
                    If arg >= 0 Then
                        fWert = Math.Sqrt(arg)
                    Else
                        Fehler = Fehlermeldung(1)
                        fWert = 0
                    End If
                Case "sqr"
                    arg = fWert(Mid(Term, Len(fkt) + 1), x, t, n)
                    fWert = arg * arg
                Case "exp"
                    arg = fWert(Mid(Term, 4), x, t, n)
                    ' exp returns 0 with an overflow error once the argument reaches
                    ' ln(Single.MaxValue), about 88.72, because the result would not fit a Single.
                    If arg < Math.Log(Single.MaxValue) Then
                        fWert = Math.Exp(arg)
                    Else
                        fWert = 0
                        Fehler = Fehlermeldung(2)
                    End If
                Case "log", "lg"
                    arg = fWert(Mid(Term, Len(fkt) + 1), x, t, n)
                    If arg > 0 Then
                        fWert = Math.Log(arg) / Math.Log(10)
                    Else
                        Fehler = Fehlermeldung(1)
                        fWert = 0
                    End If
                Case "ln"
                    arg = fWert(Mid(Term, 3), x, t, n)
                    If arg > 0 Then
                        fWert = Math.Log(arg)
                    Else
                        Fehler = Fehlermeldung(1)
                        fWert = 0
                    End If
                Case "lw"
                    arg = fWert(Mid(Term, 3), x, t, n)
                    ' Arguments at or below -1/e, about -0.3679, report "Nicht definiert!". Above
                    ' that limit LambertW returns the real solution w of w·e^w = arg.
                    If arg > -0.36787944117144233 Then
                        fWert = LambertW(arg)
                    Else
                        Fehler = Fehlermeldung(1)
                        fWert = 0
                    End If
                Case "sin"
                    fWert = Math.Sin(fWert(Mid(Term, 4), x, t, n))
                Case "gamma"
                    fWert = Gamma(fWert(Mid(Term, 6), x, t, n))
                Case "cos"
                    fWert = Math.Cos(fWert(Mid(Term, 4), x, t, n))
                Case "tan"
                    arg = fWert(Mid(Term, 4), x, t, n)
                    If Math.Cos(arg) <> 0 Then
                        fWert = Math.Tan(arg)
                    Else
                        Fehler = Fehlermeldung(1)
                        fWert = 0
                    End If
                ' These interval functions take two bounds split at the first ";" and return 1
                ' when x lies strictly between them, else 0, and they raise IntervallFlag. Example
                ' i(0;2) is 1 at x = 1 but 0 at x = 0 and at x = 2. Without a ";" the error ";
                ' fehlt!" is reported.
                Case "i", "j", "iv", "ber"
                    param = removeBrackets(Mid(Term, Len(fkt) + 1))
                    hilf = InStr(param, ";")
                    If hilf > 0 Then
                        p1 = fWert(Left(param, hilf - 1), x, t, n)
                        p2 = fWert(Mid(param, hilf + 1), x, t, n)
                        IntervallFlag = True
                        If p1 < x And x < p2 Then
                            fWert = 1
                        Else
                            fWert = 0
                        End If
                    Else
                        fWert = 0
                        Fehler = Fehlermeldung(3)
                    End If
                Case "deg"
                    fWert = fWert(Mid(Term, 4), x, t, n) / Math.PI * 180
                Case "rad"
                    fWert = fWert(Mid(Term, 4), x, t, n) * Math.PI / 180
                Case "arcsin"
                    fWert = arcsin(fWert(Mid(Term, 7), x, t, n))
                Case "arccos"
                    fWert = arccos(fWert(Mid(Term, 7), x, t, n))
                Case "arctan", "atan"
                    fWert = Math.Atan(fWert(Mid(Term, Len(fkt) + 1), x, t, n))
                Case "arccot"
                    ' arccot is pi/2 - arctan, with pi/2 written as a Single literal, so its
                    ' values lie between 0 and pi.
                    fWert = 1.5707964F - Math.Atan(fWert(Mid(Term, 7), x, t, n))
                Case "cosec"
                    arg = fWert(Mid(Term, 6), x, t, n)
                    If Math.Sin(arg) <> 0 Then
                        fWert = 1 / Math.Sin(arg)
                    Else
                        Fehler = Fehlermeldung(1)
                        fWert = 0
                    End If
                Case "sec"
                    arg = fWert(Mid(Term, 4), x, t, n)
                    If Math.Cos(arg) <> 0 Then
                        fWert = 1 / Math.Cos(arg)
                    Else
                        Fehler = Fehlermeldung(1)
                        fWert = 0
                    End If
                Case "arcsec"
                    arg = fWert(Mid(Term, 7), x, t, n)
                    If arg <> 0 Then
                        fWert = arccos(1 / arg)
                    Else
                        Fehler = Fehlermeldung(1)
                        fWert = 0
                    End If
                Case "arccosec"
                    arg = fWert(Mid(Term, 9), x, t, n)
                    If arg <> 0 Then
                        fWert = arcsin(1 / arg)
                    Else
                        Fehler = Fehlermeldung(1)
                        fWert = 0
                    End If
                Case "arsech"
                    arg = fWert(Mid(Term, 7), x, t, n)
                    If arg <> 0 Then
                        fWert = arccosh(1 / arg)
                    Else
                        Fehler = Fehlermeldung(1)
                        fWert = 0
                    End If
                Case "arcosech"
                    arg = fWert(Mid(Term, 9), x, t, n)
                    If arg <> 0 Then
                        fWert = arcsinh(1 / arg)
                    Else
                        Fehler = Fehlermeldung(1)
                        fWert = 0
                    End If
                Case "cot"
                    arg = fWert(Mid(Term, 4), x, t, n)
                    ' Only an exactly zero tangent is rejected, as at arg = 0.
                    If Math.Tan(arg) <> 0 Then
                        fWert = 1 / Math.Tan(arg)
                    Else
                        Fehler = Fehlermeldung(1)
                        fWert = 0
                    End If
                Case "sinh"
                    arg = fWert(Mid(Term, 5), x, t, n)
                    fWert = (Math.Exp(arg) - Math.Exp(-arg)) / 2
                Case "cosh"
                    arg = fWert(Mid(Term, 5), x, t, n)
                    fWert = (Math.Exp(arg) + Math.Exp(-arg)) / 2
                Case "tanh"
                    arg = fWert(Mid(Term, 5), x, t, n)
                    fWert = (Math.Exp(arg) - Math.Exp(-arg)) / (Math.Exp(arg) + Math.Exp(-arg))
                Case "coth"
                    arg = fWert(Mid(Term, 5), x, t, n)
                    ' coth has its pole at 0, the only argument rejected here.
                    If arg <> 0 Then
                        fWert = (Math.Exp(arg) + Math.Exp(-arg)) / (Math.Exp(arg) - Math.Exp(-arg))
                    Else
                        Fehler = Fehlermeldung(1)
                        fWert = 0
                    End If
                Case "arsinh"
                    fWert = arcsinh(fWert(Mid(Term, 7), x, t, n))
                Case "arcosh"
                    fWert = arccosh(fWert(Mid(Term, 7), x, t, n))
                Case "artanh"
                    fWert = arctanh(fWert(Mid(Term, 7), x, t, n))
                Case "arcoth"
                    fWert = arccoth(fWert(Mid(Term, 7), x, t, n))
                Case "sech"
                    arg = fWert(Mid(Term, 5), x, t, n)
                    fWert = 2 / (Math.Exp(arg) + Math.Exp(-arg))
                Case "cosech"
                    arg = fWert(Mid(Term, 7), x, t, n)
                    If arg <> 0 Then
                        fWert = 2 / (Math.Exp(arg) - Math.Exp(-arg))
                    Else
                        Fehler = Fehlermeldung(1)
                        fWert = 0
                    End If
                ' Standard normal density and distribution function, meaning mean 0 and standard
                ' deviation 1.
                Case "nnormal"
                    arg = fWert(Mid(Term, 8), x, t, n)
                    fWert = DNormal(arg, 0, 1)
                Case "nphi"
                    arg = fWert(Mid(Term, 5), x, t, n)
                    fWert = CNormal(arg, 0, 1)
                Case "sgn", "sign"
                    arg = fWert(Mid(Term, Len(fkt) + 1), x, t, n)
                    If arg > 0 Then
                        fWert = 1
                    End If
                    If arg = 0 Then
                        fWert = 0
                    End If
                    If arg < 0 Then
                        fWert = -1
                    End If
                Case "abs"
                    fWert = Math.Abs(fWert(Mid(Term, 4), x, t, n))
                Case "trunc", "int"
                    ' int truncates toward zero, so int(-5/2) is -2, while floor(-5/2) is -3 and
                    ' ceil(-5/2) is -2.
                    fWert = Math.Truncate(fWert(Mid(Term, Len(fkt) + 1), x, t, n))
                Case "minint", "ceil"
                    fWert = Math.Ceiling(fWert(Mid(Term, Len(fkt) + 1), x, t, n))
                Case "maxint", "floor"
                    fWert = Math.Floor(fWert(Mid(Term, Len(fkt) + 1), x, t, n))
                Case "fak"
                    arg = fWert(Mid(Term, 4), x, t, n)
                    ' Only whole numbers 0 to 34 are accepted; negative or fractional arguments
                    ' also report overflow. fak(0) = 1 because the loop does not run.
                    If Int(arg) = arg And arg >= 0 And arg < 35 Then
                        hilf = 1
                        ' zaehler is a Single, and the loop multiplies 1, 2, ..., arg, so fak(5) =
                        ' 120. The limit 35 keeps the result within Single: 34! is about 2.95E38,
                        ' below Single.MaxValue, but 35! is not.
                        For zaehler = 1 To arg
                            hilf = hilf * zaehler
                        Next
                        fWert = hilf
                    Else
                        Fehler = Fehlermeldung(2)
                        fWert = 0
                    End If
                ' Five-point central difference with h = dx / 5: (f(x-2h) - 8f(x-h) + 8f(x+h) -
                ' f(x+2h)) / (12h). Example f = x^2, x = 1, dx = 0.5, h = 0.1: (0.64 - 6.48 + 9.68
                ' - 1.44) / 1.2 = 2.
                Case "abl", "nderiv", "df"
                    Dim fa As Single = fWert(Mid(Term, Len(fkt) + 1), x - 2 * hAbl, t, n)
                    f1 = fWert(Mid(Term, Len(fkt) + 1), x - hAbl, t, n)
                    f2 = fWert(Mid(Term, Len(fkt) + 1), x + hAbl, t, n)
                    f3 = fWert(Mid(Term, Len(fkt) + 1), x + 2 * hAbl, t, n)
                    fWert = (fa - 8 * f1 + 8 * f2 - f3) / (12 * hAbl)
                ' Second difference (f(x+h) - 2f(x) + f(x-h)) / h² with h = dx. Example f = x^2, x
                ' = 1, dx = 0.5: (2.25 - 2 + 0.25) / 0.25 = 2.
                Case "abl2", "nderiv2", "df2"
                    Dim fb As Single = fWert(Mid(Term, Len(fkt) + 1), x + hAbl2, t, n)
                    f1 = fWert(Mid(Term, Len(fkt) + 1), x, t, n)
                    f2 = fWert(Mid(Term, Len(fkt) + 1), x - hAbl2, t, n)
                    fWert = (fb - 2 * f1 + f2) / (hAbl2 * hAbl2)
                ' The two arguments are split at the first ";", so the first one cannot itself
                ' contain a ";". On a tie max returns p2 and min returns p1, which are equal
                ' anyway.
                Case "max"
                    param = removeBrackets(Mid(Term, 4))
                    hilf = InStr(param, ";")
                    If hilf > 0 Then
                        p1 = fWert(Left(param, hilf - 1), x, t, n)
                        p2 = fWert(Mid(param, hilf + 1), x, t, n)
                        fWert = p2
                        If p1 > p2 Then
                            fWert = p1
                        End If
                    Else
                        fWert = 0
                        Fehler = Fehlermeldung(3)
                    End If
                Case "min"
                    param = removeBrackets(Mid(Term, 4))
                    hilf = InStr(param, ";")
                    If hilf > 0 Then
                        p1 = fWert(Left(param, hilf - 1), x, t, n)
                        p2 = fWert(Mid(param, hilf + 1), x, t, n)
                        fWert = p1
                        If p1 > p2 Then
                            fWert = p2
                        End If
                    Else
                        fWert = 0
                        Fehler = Fehlermeldung(3)
                    End If
                ' random(a;b) draws a new uniform value on every evaluation, from a up to but
                ' excluding b when a < b.
                Case "random"
                    param = removeBrackets(Mid(Term, 7))
                    hilf = InStr(param, ";")
                    If hilf > 0 Then
                        p1 = fWert(Left(param, hilf - 1), x, t, n)
                        p2 = fWert(Mid(param, hilf + 1), x, t, n)
                        fWert = Zufallszahl(p1, p2)
                    Else
                        fWert = 0
                        Fehler = Fehlermeldung(3)
                    End If
                ' The three arguments are split at the first ";" and then at the next one; a
                ' missing second ";" reports the same syntax error.
                Case "normal", "normalpdf"
                    param = removeBrackets(Mid(Term, Len(fkt) + 1))
                    hilf = InStr(param, ";")
                    If hilf > 0 Then
                        p1 = fWert(Left(param, hilf - 1), x, t, n)
                        param = Mid(param, hilf + 1)
                        hilf = InStr(param, ";")
                        If hilf > 0 Then
                            p2 = fWert(Left(param, hilf - 1), x, t, n)
                            p3 = fWert(Mid(param, hilf + 1), x, t, n)
                            fWert = DNormal(p1, p2, p3)
                        Else
                            fWert = 0
                            Fehler = Fehlermeldung(3)
                        End If
                    Else
                        fWert = 0
                        Fehler = Fehlermeldung(3)
                    End If
                Case "phi", "normalcdf"
                    param = removeBrackets(Mid(Term, Len(fkt) + 1))
                    hilf = InStr(param, ";")
                    If hilf > 0 Then
                        p1 = fWert(Left(param, hilf - 1), x, t, n)
                        param = Mid(param, hilf + 1)
                        hilf = InStr(param, ";")
                        If hilf > 0 Then
                            p2 = fWert(Left(param, hilf - 1), x, t, n)
                            p3 = fWert(Mid(param, hilf + 1), x, t, n)
                            fWert = CNormal(p1, p2, p3)
                        Else
                            fWert = 0
                            Fehler = Fehlermeldung(3)
                        End If
                    Else
                        fWert = 0
                        Fehler = Fehlermeldung(3)
                    End If
                ' The term order is bnk(n;p;k): p1, p2 and p3 are passed as n, p and k, and the
                ' Single values of n and k are rounded to whole numbers on the call.
                Case "bnk", "binompdf"
                    param = removeBrackets(Mid(Term, Len(fkt) + 1))
                    hilf = InStr(param, ";")
                    If hilf > 0 Then
                        p1 = fWert(Left(param, hilf - 1), x, t, n)
                        param = Mid(param, hilf + 1)
                        hilf = InStr(param, ";")
                        If hilf > 0 Then
                            p2 = fWert(Left(param, hilf - 1), x, t, n)
                            p3 = fWert(Mid(param, hilf + 1), x, t, n)
                            fWert = DBinomial(p3, p1, p2)
                        Else
                            fWert = 0
                            Fehler = Fehlermeldung(3)
                        End If
                    Else
                        fWert = 0
                        Fehler = Fehlermeldung(3)
                    End If
                ' bnkc sums the same probabilities from 0 to k, giving P(X <= k) for n trials when
                ' n <= 100.
                Case "bnkc", "binomcdf"
                    param = removeBrackets(Mid(Term, Len(fkt) + 1))
                    hilf = InStr(param, ";")
                    If hilf > 0 Then
                        p1 = fWert(Left(param, hilf - 1), x, t, n)
                        param = Mid(param, hilf + 1)
                        hilf = InStr(param, ";")
                        If hilf > 0 Then
                            p2 = fWert(Left(param, hilf - 1), x, t, n)
                            p3 = fWert(Mid(param, hilf + 1), x, t, n)
                            fWert = CBinomial(p3, p1, p2)
                        Else
                            fWert = 0
                            Fehler = Fehlermeldung(3)
                        End If
                    Else
                        fWert = 0
                        Fehler = Fehlermeldung(3)
                    End If
                Case Else
                    ' Anything not matched here, such as an upper-case "X" or "2.5", is looked up
                    ' among y1 to y5 and otherwise reported as an unknown function.
                    If Term = "x" Or Term = "a" Or Term = "b" Or Term = "c" Or Term = "d" Or Term = "t" Or Term = "n" Or Term = "pi" Or Term = "e" Or isNumber(Term) Then
                        fWert = Wert(Term, x, t, n)
                    Else
                        ' Without a cycle, the five stored terms nest at most five deep.
                        yTiefe = yTiefe + 1
                        Try
                        Select Case Term
                            Case "y1"
                                ' A stored term that contains its own name is rejected at once;
                                ' indirect cycles are caught by the depth limit. Example
                                ' fktTerm(1) = "y2" and fktTerm(2) = "y1": the lookups alternate
                                ' until yTiefe reaches 6, and that innermost call reports
                                ' "Rekursion ist nicht möglich!".
                                If InStr(fktTerm(1), "y1") = 0 And yTiefe <= 5 Then
                                    ytext = fktTerm(1)
                                    ' A leading "y" is dropped and the rest is trimmed. The
                                    ' appended spaces keep Mid valid for an empty or one-character
                                    ' text, which then becomes empty and evaluates to 0.
                                    If Left(ytext & " ", 1) = "y" Then
                                        ytext = Trim(Mid(ytext & "  ", 2))
                                    End If
                                    fWert = fWert(ytext, x, t, n)
                                Else
                                    fWert = 0
                                    Fehler = Fehlermeldung(7)
                                    FehlerFlag = True
                                End If
                            Case "y2"
                                If InStr(fktTerm(2), "y2") = 0 And yTiefe <= 5 Then
                                    ytext = fktTerm(2)
                                    If Left(ytext & " ", 1) = "y" Then
                                        ytext = Trim(Mid(ytext & "  ", 2))
                                    End If
                                    fWert = fWert(ytext, x, t, n)
                                Else
                                    fWert = 0
                                    Fehler = Fehlermeldung(7)
                                    FehlerFlag = True
                                End If
                            Case "y3"
                                If InStr(fktTerm(3), "y3") = 0 And yTiefe <= 5 Then
                                    ytext = fktTerm(3)
                                    If Left(ytext & " ", 1) = "y" Then
                                        ytext = Trim(Mid(ytext & "  ", 2))
                                    End If
                                    fWert = fWert(ytext, x, t, n)
                                Else
                                    fWert = 0
                                    Fehler = Fehlermeldung(7)
                                    FehlerFlag = True
                                End If
                            Case "y4"
                                If InStr(fktTerm(4), "y4") = 0 And yTiefe <= 5 Then
                                    ytext = fktTerm(4)
                                    If Left(ytext & " ", 1) = "y" Then
                                        ytext = Trim(Mid(ytext & "  ", 2))
                                    End If
                                    fWert = fWert(ytext, x, t, n)
                                Else
                                    fWert = 0
                                    Fehler = Fehlermeldung(7)
                                    FehlerFlag = True
                                End If
                            Case "y5"
                                If InStr(fktTerm(5), "y5") = 0 And yTiefe <= 5 Then
                                    ytext = fktTerm(5)
                                    If Left(ytext & " ", 1) = "y" Then
                                        ytext = Trim(Mid(ytext & "  ", 2))
                                    End If
                                    fWert = fWert(ytext, x, t, n)
                                Else
                                    fWert = 0
                                    Fehler = Fehlermeldung(7)
                                    FehlerFlag = True
                                End If
                            Case Else
                                fWert = 0
                                Fehler = Fehlermeldung(4)
                                FehlerFlag = True
                        End Select
                        Finally
                            ' Runs even when an exception leaves the evaluation, so yTiefe returns
                            ' to its value before this lookup and later evaluations start from the
                            ' same depth.
                            yTiefe = yTiefe - 1
                        End Try
                    End If
            End Select
        End If
    End Function

    ''' <summary>
    ''' Rnd returns a value from 0 up to but excluding 1, so the result lies in [Min, Max) when Min
    ''' &lt; Max. Each call advances VB's shared random sequence.
    ''' </summary>
    Private Function Zufallszahl(Min As Single, Max As Single) As Single
        Zufallszahl = Min + (Max - Min) * Rnd()
    End Function

    ''' <summary>
    ''' Uses arcsin x = atan(x / sqrt(1 - x²)) for |x| &lt; 1. The exact cases ±1 are handled first
    ''' because the root is 0 there.
    ''' </summary>
    Private Function arcsin(x As Single) As Single
        If x = 1 Then
            arcsin = Math.PI / 2
        ElseIf x = -1 Then
            arcsin = -Math.PI / 2
        ElseIf Math.Abs(x) < 1 Then
            arcsin = Math.Atan(x / Math.Sqrt(1 - x ^ 2))
        Else
            Fehler = Fehlermeldung(1)
            arcsin = 0
        End If
    End Function

    ''' <summary>
    ''' arccos x = pi/2 - arcsin x, written with atan as in arcsin; the results run from 0 to pi.
    ''' </summary>
    Private Function arccos(x As Single) As Single
        If x = 1 Then
            arccos = 0
        ElseIf x = -1 Then
            arccos = Math.PI
        ElseIf Math.Abs(x) < 1 Then
            arccos = Math.Atan(-x / Math.Sqrt(1 - x ^ 2)) + Math.PI / 2
        Else
            Fehler = Fehlermeldung(1)
            arccos = 0
        End If
    End Function

    ''' <summary>
    ''' ln(x + sqrt(x² + 1)) is defined for every real x, so no error path is needed.
    ''' </summary>
    Private Function arcsinh(x As Single) As Single
        arcsinh = Math.Log(x + Math.Sqrt(x * x + 1))
    End Function

    ''' <summary>
    ''' Requires x &gt;= 1; the formula ln(x + sqrt(x² - 1)) gives 0 at x = 1.
    ''' </summary>
    Private Function arccosh(x As Single) As Single
        If x >= 1 Then
            arccosh = Math.Log(x + Math.Sqrt(x * x - 1))
        Else
            Fehler = Fehlermeldung(1)
            arccosh = 0
        End If
    End Function

    ''' <summary>
    ''' artanh x = 0.5·ln((1 + x)/(1 - x)), defined only strictly between -1 and 1.
    ''' </summary>
    Private Function arctanh(x As Single) As Single
        If x > -1 And x < 1 Then
            arctanh = 0.5 * Math.Log((1 + x) / (1 - x))
        Else
            Fehler = Fehlermeldung(1)
            arctanh = 0
        End If
    End Function

    ''' <summary>
    ''' arcoth x = 0.5·ln((1 + x)/(x - 1)) for |x| &gt; 1.
    ''' </summary>
    Private Function arccoth(x As Single) As Single
        If x < -1 Or x > 1 Then
            arccoth = 0.5 * Math.Log((1 + x) / (x - 1))
        Else
            Fehler = Fehlermeldung(1)
            arccoth = 0
        End If
    End Function

    ''' <summary>
    ''' Solves w·e^w = z on the principal real branch. A start value is chosen by region and then
    ''' refined by Halley iteration, except near the branch point, where a series is returned
    ''' directly. Example z = e: the start value ln e = 1 already gives w·e^w - z = 0, so the first
    ''' step changes nothing and 1 is returned.
    ''' </summary>
    Private Function LambertW(z As Double) As Double
        Dim genauigkeit As Double = 4.0E-16
        Dim r1 As Double = 2.331643981597124
        Dim r2 As Double = 1.8121878856393634
        Dim r3 As Double = 1.9366311144923598
        Dim r4 As Double = 2.3535512018816145
        Dim r5 As Double = 3.0668589010506317
        Dim r6 As Double = 4.175335600258177
        Dim r7 As Double = 5.858023729874774
        Dim r8 As Double = 8.401032217523978
        Dim euler As Double = 2.718281828459045
        Dim q1 As Double = 0.3333333333333333
        Dim q2 As Double = 0.1527777777777778
        Dim emin As Double = 0.36787944117144233
        ' Below -1/e there is no real solution, and the large negative value marks that case.
        If z < -emin Then
            LambertW = -1.0E+20
        ElseIf z = 0 Then
            LambertW = 0
        ElseIf z < -emin + 0.0001 Then
            Dim dz As Double = z + emin
            Dim wz As Double = Math.Sqrt(dz)
            Dim dz2 As Double = dz * dz
            Dim dz3 As Double = dz2 * dz
            LambertW = -1 + r1 * wz - r2 * dz + r3 * wz * dz - r4 * dz2 + r5 * wz * dz2 - r6 * dz3 + r7 * wz * dz3 - r8 * dz3 * dz
        Else
            ' Start values: for z < 1 a short series in p = sqrt(2(e·z + 1)); otherwise ln z,
            ' improved for z > 3 to ln z - ln ln z.
            Dim hilf, w As Double
            If z < 1 Then
                hilf = Math.Sqrt(2 * (euler * z + 1))
                w = -1 + hilf * (1 + hilf * (-q1 + hilf * q2))
            Else
                w = Math.Log(z)
            End If
            If z > 3 Then
                w = w - Math.Log(w)
            End If
            Dim ew, dw As Double
            Dim i As Integer
            ' Halley's update for f(w) = w·e^w - z: dw = f / (e^w(w+1) - (w+2)·f / (2(w+1))). At
            ' most ten steps are taken, stopping once the step falls below 4E-16 relative to 1 +
            ' |w|.
            For i = 0 To 9
                ew = Math.Exp(w)
                dw = w * ew - z
                hilf = w + 1
                dw = dw / (ew * hilf - 0.5 * (hilf + 1) * dw / hilf)
                w = w - dw
                If Math.Abs(dw) < genauigkeit * (1 + Math.Abs(w)) Then
                    LambertW = w
                    Exit For
                End If
            Next
        End If
    End Function

    ''' <summary>
    ''' Gamma function in Single precision. For |x| &gt; 33 it uses Stirling's series from
    ''' GammaStirF, reaching negative x through the reflection formula with sign vorz. Otherwise the
    ''' recurrence Gamma(x + 1) = x·Gamma(x) moves x into [2, 3) while z collects the factors, and a
    ''' rational approximation finishes. Example Gamma(5): x drops to 4, 3 and 2 while z becomes 4,
    ''' 12 and 24, and x = 2 returns 24 = 4!.
    ''' </summary>
    Private Function Gamma(x As Single) As Single
        Dim ganz, zaehl, betrag, nenn, z As Single
        Dim vorz As Single = 1
        betrag = Math.Abs(x)
        If betrag > 33.0 Then
            If x < 0.0 Then
                ganz = Int(betrag)
                ' For negative x, Gamma(x) is negative when the integer part of |x| is even, as
                ' Gamma(-0.5) ≈ -3.54 shows.
                If CLng(ganz) Mod 2.0 = 0 Then
                    vorz = -1
                End If
                z = betrag - ganz
                If z > 0.5 Then
                    ganz = ganz + 1.0
                    z = betrag - ganz
                End If
                ' With b = |x|, the magnitude follows the reflection formula |Gamma(-b)| = pi /
                ' |b·sin(pi·b)·Gamma(b)|. The sine is taken of the distance from b to the nearest
                ' whole number, which has the same absolute value.
                z = betrag * Math.Sin(Math.PI * z)
                z = Math.Abs(z)
                z = Math.PI / (z * GammaStirF(betrag))
            Else
                z = GammaStirF(x)
            End If
            Gamma = vorz * z
        Else
            z = 1
            Do While x >= 3.0
                x = x - 1.0
                z = z * x
            Loop
            ' A negative x is raised toward 0 by dividing z by x. Within 1E-9 of 0, on either
            ' side, the closed form 1/((1 + γx)·x) with the Euler–Mascheroni constant γ is used
            ' instead of dividing by nearly nothing.
            Do While x < 0.0
                If x > -0.000000001 Then
                    Gamma = z / ((1.0 + 0.5772156649015329 * x) * x)
                    Exit Function
                End If
                z = z / x
                x = x + 1.0
            Loop
            Do While x < 2.0
                If x < 0.000000001 Then
                    Gamma = z / ((1.0 + 0.5772156649015329 * x) * x)
                    Exit Function
                End If
                z = z / x
                x = x + 1.0
            Loop
            ' Gamma(2) = 1, so z is the result here. Otherwise Gamma on (2, 3) is z times a ratio
            ' of two polynomials in x - 2, each evaluated by Horner's scheme.
            If x = 2.0 Then
                Gamma = z
            Else
                x = x - 2.0
                zaehl = 0.00016011953F
                zaehl = 0.0011913514700658638 + x * zaehl
                zaehl = 0.010421379756176158 + x * zaehl
                zaehl = 0.04763678004571372 + x * zaehl
                zaehl = 0.20744822764843598 + x * zaehl
                zaehl = 0.4942148268014971 + x * zaehl
                zaehl = 1.0 + x * zaehl
                nenn = -0.000023158187F
                nenn = 0.0005396055804933034 + x * nenn
                nenn = -0.004456419138517973 + x * nenn
                nenn = 0.011813978522206043 + x * nenn
                nenn = 0.035823639860549865 + x * nenn
                nenn = -0.23459179571824335 + x * nenn
                nenn = 0.0714304917030273 + x * nenn
                nenn = 1.0 + x * nenn
                Gamma = z * zaehl / nenn
            End If
        End If
    End Function

    ''' <summary>
    ''' Stirling's series sqrt(2·pi)·X^(X - 0.5)·e^(-X)·(1 + s/X), where the correction s is a short
    ''' polynomial in 1/X. Above 143.01608 the power is split into v·(v / e^X) with v = X^(X/2 -
    ''' 0.25), keeping the intermediate power smaller.
    ''' </summary>
    Private Function GammaStirF(X As Single) As Single
        Dim erg As Single
        Dim w As Single = 1.0 / X
        Dim s As Single = 0.0007873114F
        s = -0.00022954996161337813 + w * s
        s = -0.0026813261780578124 + w * s
        s = 0.0034722222160545866 + w * s
        s = 0.08333333333334822 + w * s
        w = 1.0 + w * s
        erg = Math.Exp(X)
        If X > 143.01608 Then
            Dim v As Single = X ^ (0.5 * X - 0.25)
            erg = v * (v / erg)
        Else
            erg = X ^ (X - 0.5) / erg
        End If
        GammaStirF = 2.5066282746310007 * erg * w
    End Function

    ''' <summary>
    ''' Normal density exp(-(x - avg)²/(2·dev²)) / (sqrt(2·pi)·dev). With dev = 0 the division gives
    ''' infinity or NaN.
    ''' </summary>
    Private Function DNormal(x As Single, avg As Single, dev As Single) As Single
        Dim u As Single = (x - avg) ^ 2 / (2 * dev ^ 2)
        DNormal = Math.Exp(-u) / Math.Sqrt(2 * Math.PI) / dev
    End Function

    ''' <summary>
    ''' Normal distribution function (1 + erf(u))/2 with u = (x - avg)/(sqrt 2·dev). Example
    ''' CNormal(0, 0, 1): u = 0, Herf returns 0, giving 0.5.
    ''' </summary>
    Private Function CNormal(x As Single, avg As Single, dev As Single) As Single
        Dim u As Single = (x - avg) / (Math.Sqrt(2) * dev)
        CNormal = (1 + Herf(u)) / 2
    End Function

    ''' <summary>
    ''' Binomial probability P(X = k) for n trials with success probability p. Above 100 trials it
    ''' returns the normal density with mean n·p and standard deviation sqrt(n·p·(1 - p)) instead.
    ''' Example k = 2, n = 4, p = 0.5: Comb(4, 2) = 6 times 0.25 times 0.25 gives 0.375.
    ''' </summary>
    Public Function DBinomial(k As Integer, n As Integer, p As Single) As Single
        If n > 100 Then
            DBinomial = DNormal(k, n * p, Math.Sqrt(n * p * (1 - p)))
        ElseIf k > n Then
            DBinomial = 0
        Else
            ' Comb(n, n - k) equals C(n, k), and its loop runs n - k times.
            DBinomial = Comb(n, n - k) * p ^ k * (1 - p) ^ (n - k)
        End If
    End Function

    ''' <summary>
    ''' Cumulative probability P(X &lt;= k) as the sum of DBinomial for 0 to k; for k &lt; 0 the
    ''' loop does not run and 0 is returned.
    ''' </summary>
    Public Function CBinomial(k As Integer, n As Integer, p As Single) As Single
        Dim i As Long
        Dim summe As Single
        For i = 0 To k
            summe = summe + DBinomial(i, n, p)
        Next
        CBinomial = summe
    End Function

    ''' <summary>
    ''' Error function erf(x). Up to x = 2 it sums erf(x) = 2x·e^(-x²)/sqrt(pi)·Σ (2x²)^k /
    ''' (1·3·5···(2k + 1)); above 2 it evaluates a continued fraction for 1 - erf(x). Negative x of
    ''' any size take the series branch.
    ''' </summary>
    Private Function Herf(x As Single) As Single
        Dim t, summand, summe As Single
        Dim i As Long
        If x <= 2 Then
            t = 2 * x * x
            summand = 1
            summe = 1
            ' Each summand is the previous one times 2x²/i for odd i. Summing stops once a summand
            ' falls below 1E-15 or after i = 399.
            For i = 3 To 400 Step 2
                summand = summand * t / i
                summe = summe + summand
                If summand < 1.0E-15F Then Exit For
            Next
            Herf = 2 * summe * x * Math.Exp(-x * x) / Math.Sqrt(Math.PI)
        Else
            Dim a0 As Single = 1
            Dim b0 As Single = 0
            Dim a1 As Single = 0
            Dim b1 As Single = 1
            Dim a2, b2 As Single
            Dim alt As Single = 0
            Dim bruch As Single
            For i = 1 To 400
                ' Convergents a2/b2 follow the three-term recurrence with partial numerators i and
                ' partial denominators alternating between x for odd i and 2x for even i.
                ' Iteration stops when two successive convergents differ by less than 1E-15, or
                ' after 400 terms.
                Dim m As Single = 2 - i Mod 2
                a2 = m * x * a1 + i * a0
                b2 = m * x * b1 + i * b0
                bruch = a2 / b2
                If Math.Abs(bruch - alt) < 1.0E-15F Then Exit For
                a0 = a1
                b0 = b1
                a1 = a2
                b1 = b2
                alt = bruch
            Next
            ' 1 - erf(x) = 2·e^(-x²) / (sqrt(pi)·(2x + bruch)), so erf(x) is one minus that.
            Herf = 1 - 2 * Math.Exp(-x * x) / (2 * x + bruch) / Math.Sqrt(Math.PI)
        End If
    End Function

    ''' <summary>
    ''' Binomial coefficient C(n, j) as the running product of (n - i)/(j - i) for i = 0 to j - 1; j
    ''' = 0 gives 1. Example Comb(4, 2): 1·4/2 = 2, then 2·3/1 = 6.
    ''' </summary>
    Private Function Comb(n As Integer, j As Integer) As Single
        Dim i As Integer
        Dim erg As Single = 1
        For i = 0 To j - 1
            erg = erg * (n - i) / (j - i)
        Next
        Comb = erg
    End Function

End Class
