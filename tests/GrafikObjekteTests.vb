Imports MathGraphAddIn

''' <summary>The pane "Geometrische Objekte": each job driven through its own controls and dialogs.</summary>
Public Class GrafikObjekteTests

    ''' <summary>Shows the pane on the given tab page, with default styles and the two option boxes set.</summary>
    Private Function Pane(page As String, Optional helperLines As Boolean = True, Optional grouping As Boolean = False) As GrafikObjekte
        ' The check boxes are set after cmdDefault, so helperLines and grouping override whatever
        ' the defaults put there.
        Dim p = ShowPane(Of GrafikObjekte)()
        OnUi(Sub()
                 Click(p, "cmdDefault")
                 Member(Of CheckBox)(p, "chkHilfslinien").Checked = helperLines
                 Member(Of CheckBox)(p, "chkGruppierung").Checked = grouping
                 Member(Of TabControl)(p, "TabControl1").SelectedTab = Member(Of TabPage)(p, page)
             End Sub)
        Return p
    End Function

    Private Sub Type(p As Object, ParamArray boxesAndTexts() As String)
        OnUi(Sub()
                 ' The arguments come in pairs: a box name, then its text.
                 For i = 0 To boxesAndTexts.Length - 1 Step 2
                     Member(Of TextBox)(p, boxesAndTexts(i)).Text = boxesAndTexts(i + 1)
                 Next
             End Sub)
    End Sub

    ''' <summary>Clicks a button and returns the listing of what it drew.</summary>
    Private Function Draw(p As Object, button As String) As String
        ShowPane(Of GrafikObjekte)()
        OnUi(Sub() Click(p, button))
        Return Listing()
    End Function

    Private Function Kinds(listing As String) As String
        ' Keeps the first word of each trimmed row, the shape kind: "  Group at …" becomes
        ' "Group", so the nesting depth is dropped.
        Return String.Join(",", listing.Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries).Select(Function(l) l.Trim().Split(" "c)(0)))
    End Function

    Private Function Texts(p As Object, ParamArray boxes() As String) As String
        ' Joins the boxes' texts with ";", so six empty boxes give ";;;;;".
        Return OnUi(Function() String.Join(";", boxes.Select(Function(b) Member(Of TextBox)(p, b).Text)))
    End Function

    ''' <summary>The name the system gives Arial (it may stand in another font for it).</summary>
    Private ReadOnly Arial As String = New Font("Arial", 9).Name

    ''' <summary>
    ''' The side and angle boxes in the order a, b, c, alpha, beta, gamma, the order of the expected
    ''' strings below.
    ''' </summary>
    Private ReadOnly Triangle As String() = {"txtdra", "txtdrb", "txtdrc", "txtdralpha", "txtdrbeta", "txtdrgamma"}

    <Fact>
    Public Sub PointsInFiveStylesTakeWidthColourAndSizeFromTheirDialog()
        Dim p = Pane("TabPage5")
        ' The point dialog is set and accepted once; all five styles below are drawn with those
        ' settings.
        Answering(Sub() Click(p, "Button11"),
                  Function(f)
                      Member(Of NumericUpDown)(f, "UpDnLinienbreitePkt").Value = 4
                      Member(Of NumericUpDown)(f, "UpDnPunktgroesse").Value = 2
                      Member(Of Button)(f, "cmdpunktfarbe").BackColor = Color.Red
                      Click(f, "Button2")
                      Return True
                  End Function)
        Dim drawn = {"PunktStil1", "PunktStil2", "PunktStil3", "Punktstil4", "PunktStil5"}.Select(
            Function(style)
                ShowPane(Of GrafikObjekte)()
                ' Clicking a style button draws a point at once; no draw button is clicked.
                OnUi(Sub() Member(Of RadioButton)(p, style).PerformClick())
                Return Listing()
            End Function).ToArray()
        ' Style 1 is two lines, 2 a circle, 3 a square, 4 a filled circle, and 5 a circle with two
        ' lines.
        Assert.Equal({"Line,Line", "Oval", "Rectangle", "Oval", "Oval,Line,Line"}, drawn.Select(AddressOf Kinds).ToArray())
        ' Width 4 from the dialog shows as 1pt in every style.
        Assert.All(drawn, Sub(l) Assert.Contains("line RGB(255,0,0) 1pt", l))
        ' Size 2 gives 5.67 pt (2 mm) across, centred on the cursor: 70.87 − 5.67 / 2 ≈ 68.03.
        ' Style 2 is filled white but fully transparent.
        Assert.Contains("Oval at (68.03, 68.03) size 5.67 x 5.67 line RGB(255,0,0) 1pt msoLineSolid fill RGB(255,255,255) transparency 1", drawn(1))
        ' Style 4 is filled in the point colour and opaque.
        Assert.Contains("fill RGB(255,0,0) transparency 0", drawn(3))
    End Sub

    <Fact>
    Public Sub SegmentFromLengthAngleAndStretchFactor()
        Dim p = Pane("TabPage5")
        Type(p, "txtLaenge", "4", "txtWinkel", "30")
        OnUi(Sub() Click(p, "Button6"))
        ' For 4 and 30 Button6 fills in the factor 0,7071. The segment runs up and right from the
        ' cursor, so its box top is 70.87 − 39.69 = 31.18.
        Assert.Equal("0,7071", Texts(p, "txtStreckfaktor"))
        ' 4 · 0,7071 = 2,83 cm at 30°: 2,4 cm across and 1,4 cm up from the cursor.
        Assert.StartsWith("Line at (70.87, 31.18) size 68.03 x 39.69 2 nodes (138.9, 31.18) (70.87, 70.87)", Draw(p, "Button5"))
        ' After Button7 the same segment is 99.21 x 56.69 pt, 3,5 by 2 cm, which fits the full 4
        ' cm at 30°.
        OnUi(Sub() Click(p, "Button7"))
        Assert.Contains("size 99.21 x 56.69", Draw(p, "Button5"))
    End Sub

    <Fact>
    Public Sub TextBoxWithFontColoursFrameAndTransparency()
        Dim p = Pane("TabPage5")
        Type(p, "txtTextfeld", "Hallo")
        ' The two colour dialogs open in click order, so the text gets red and the background
        ' yellow.
        Dim colours As New Queue(Of Color)({Color.Red, Color.Yellow})
        Answering(Sub()
                      Click(p, "cmdFont")
                      Click(p, "cmdTextFarbe")
                      Click(p, "cmdHintergrundfarbe")
                  End Sub,
                  Function(f)
                      Dim dialog = CommonDialogOf(f)
                      If TypeOf dialog Is FontDialog Then CType(dialog, FontDialog).Font = New Font("Arial", 12, FontStyle.Bold Or FontStyle.Italic)
                      If TypeOf dialog Is ColorDialog Then CType(dialog, ColorDialog).Color = colours.Dequeue()
                      f.DialogResult = DialogResult.OK
                      Return True
                  End Function)
        OnUi(Sub()
                 ' The frame gives the black outline; without transparency, the background colour
                 ' fills the box.
                 Member(Of CheckBox)(p, "chkRahmen").Checked = True
                 Member(Of CheckBox)(p, "chktransparent").Checked = False
             End Sub)
        Dim box = Draw(p, "Button8")
        Assert.StartsWith("TextBox at (70.87, 70.87)", box)
        Assert.Contains("line RGB(0,0,0)", box)
        Assert.Contains("fill RGB(255,255,0)", box)
        ' The name is compared with what the system returned for Arial, since it may substitute
        ' another font; the size is left open by the pattern.
        Assert.Matches("text ""Hallo"" font " & Arial & " [\d.]+ bold italic RGB\(255,0,0\)", box)
        OnUi(Sub() Member(Of CheckBox)(p, "chktransparent").Checked = True)
        ' With transparency on, the box has no fill at all.
        Assert.Contains("fill none", Draw(p, "Button8"))
    End Sub

    ''' <summary>The font of the text box is the one on the font button, whether chosen, restored by the defaults or by the next start.</summary>
    <Fact>
    Public Sub TextBoxFontAndStyleAreKeptBetweenRuns()
        Dim p = Pane("TabPage5")
        Type(p, "txtTextfeld", "Hallo")
        ' Before any choice, the font is Arial with no style words.
        Assert.Matches("font " & Arial & " [\d.]+ RGB\(0,0,0\)", Draw(p, "Button8"))
        Answering(Sub() Click(p, "cmdFont"),
                  Function(f)
                      CType(CommonDialogOf(f), FontDialog).Font = New Font("Arial", 10, FontStyle.Bold)
                      f.DialogResult = DialogResult.OK
                      Return True
                  End Function)
        Assert.Matches("font " & Arial & " [\d.]+ bold RGB", Draw(p, "Button8"))
        Dim nextRun = OnUi(Function()
                               Dim fresh As New GrafikObjekte
                               ' Initialize is private; calling it on a new instance that is never
                               ' shown loads what a next start would, and the font is then read
                               ' from the cmdFont button.
                               GetType(GrafikObjekte).GetMethod("Initialize", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(fresh, Nothing)
                               Dim font = Member(Of Button)(fresh, "cmdFont").Font
                               fresh.Dispose()
                               Return font
                           End Function)
        ' The size and bold style chosen in the dialog must come back, not just the name.
        Assert.Equal((Arial, 10.0F, FontStyle.Bold), (nextRun.Name, nextRun.Size, nextRun.Style))
    End Sub

    <Fact>
    Public Sub TriangleIsSolvedInOneClickClearedAndDrawn()
        Dim p = Pane("TabPage3")
        ' Button4 empties all six boxes before the input is typed.
        OnUi(Sub() Click(p, "Button4"))
        Assert.Equal(";;;;;", Texts(p, Triangle))
        Type(p, "txtdra", "3", "txtdrb", "4", "txtdrgamma", "90")
        ' An empty list of messages means the solver reported nothing for a valid right triangle.
        Assert.Empty(Answering(Sub() Click(p, "btnDreieckberechnen")))
        ' 3, 4 and 90° give c = 5, alpha = atan(3 / 4) ≈ 36,9° and beta ≈ 53,1°, each shown with
        ' one decimal and a decimal comma.
        Assert.Equal("3,0;4,0;5,0;36,9;53,1;90,0", Texts(p, Triangle))
        ' Side c runs 5 cm (141.73 pt) along y 223.98. The apex lies b · cos alpha = 4 · 0,8 = 3,2
        ' cm along it (246.61 − 155.91 = 90.7 pt) and 3 · 4 / 5 = 2,4 cm above it (68.03 pt). The
        ' fourth node repeats the first to close the outline.
        Assert.Equal("Freeform at (155.91, 155.95) size 141.73 x 68.03 4 nodes (155.91, 223.98) (297.64, 223.98) (246.61, 155.95) (155.91, 223.98) line RGB(0,0,0) 1pt msoLineSolid fill RGB(224,224,224) transparency 0.7",
                     Draw(p, "btnDreieckzeichnen").Trim())
    End Sub

    ''' <summary>Contradictory inputs are reported once with the solver's message, on a click and on leaving a box.</summary>
    <Fact>
    Public Sub TriangleContradictionsAreReportedOnce()
        Dim p = Pane("TabPage3")
        ' Each case holds the six inputs, the one message expected and the box texts expected
        ' afterwards; Nothing skips the text check.
        Dim cases = {({"3", "", "", "100", "100", "100"}, "Die Winkelweitensumme > 180°!", "3,0;;;100,0;100,0;100,0"),
                     ({"3", "", "", "100", "100", ""}, "Die Winkelweite ist falsch. ( Die Summe zweier Winkelweiten ist bereits größer als 180°!)", Nothing),
                     ({"1", "1", "5", "", "", ""}, "Die Dreiecksungleichung a + b > c ist nicht erfüllt!", "1,0;1,0;5,0;;;")}
        For Each c In cases
            ' Each case is checked twice: once by the calculate button and once by a change of
            ' focus.
            For Each viaLeave In {False, True}
                Dim input = c.Item1
                Type(p, "txtdra", input(0), "txtdrb", input(1), "txtdrc", input(2), "txtdralpha", input(3), "txtdrbeta", input(4), "txtdrgamma", input(5))
                Dim messages As List(Of String)
                If viaLeave Then
                    ' txtdra gets the focus first and those messages are dropped, so the later
                    ' Focus on txtdrb leaves txtdra and its handler checks the retyped input.
                    Answering(Sub() Member(Of TextBox)(p, "txtdra").Focus())
                    Type(p, "txtdra", input(0), "txtdrb", input(1), "txtdrc", input(2), "txtdralpha", input(3), "txtdrbeta", input(4), "txtdrgamma", input(5))
                    messages = Answering(Sub() Member(Of TextBox)(p, "txtdrb").Focus())
                Else
                    messages = Answering(Sub() Click(p, "btnDreieckberechnen"))
                End If
                ' The messages are compared with a one-item array, so a second report of the same
                ' input fails the test.
                Assert.Equal({c.Item2}, messages.ToArray())
                ' The solver rewrites what it could read: in case 1, 3 becomes 3,0 and each angle
                ' 100,0.
                If c.Item3 IsNot Nothing Then Assert.Equal(c.Item3, Texts(p, Triangle))
                ' Emptied, so that no later change of focus reports this input again.
                OnUi(Sub() Click(p, "Button4"))
            Next
        Next
    End Sub

    <Fact>
    Public Sub QuadrilateralsWithDiagonalsAsHelperLines()
        Dim p = Pane("TabPage4", grouping:=True)
        ' Each kind string is the group, the figure and its two diagonals.
        Dim drawn = {"btnQuadrat", "btnRechteck", "btnParallelogrammzeichnen", "btnDrachenZeichnen", "btnTrapezzeichnen"}.Select(Function(b) Draw(p, b)).ToArray()
        Assert.Equal({"Group,Rectangle,Line,Line", "Group,Rectangle,Line,Line", "Group,Freeform,Line,Line", "Group,Freeform,Line,Line", "Group,Freeform,Line,Line"},
                     drawn.Select(AddressOf Kinds).ToArray())
        ' The square is 4 cm (113.39 pt) a side; the rectangle is 4 by 3 cm (85.04 pt).
        Assert.Contains("Rectangle at (70.87, 70.87) size 113.39 x 113.39", drawn(0))
        Assert.Contains("Rectangle at (70.87, 70.87) size 113.39 x 85.04", drawn(1))
        OnUi(Sub() Member(Of CheckBox)(p, "chkHilfslinien").Checked = False)
        ' Without helper lines, the trapezoid is a single shape and no group row appears, even
        ' though grouping is on.
        Assert.Equal("Freeform", Kinds(Draw(p, "btnTrapezzeichnen")))
    End Sub

    <Fact>
    Public Sub RegularPolygonWithRadiiAndCircumcircle()
        Dim p = Pane("TabPage4", grouping:=True)
        OnUi(Sub() Member(Of NumericUpDown)(p, "UpDownneck").Value = 5)
        Type(p, "txtneckr", "2")
        Dim drawn = Draw(p, "btnneckzeichnen")
        ' Five sides and five radii make ten lines, followed by the circumcircle.
        Assert.Equal("Group," & String.Join(",", Enumerable.Repeat("Line", 10)) & ",Oval", Kinds(drawn))
        ' With a radius of 2 cm, the group is the circle's 4 cm (113.39 pt) square, its corner at
        ' the cursor.
        Assert.StartsWith("Group at (70.87, 70.87) size 113.39 x 113.39", drawn)
        ' The circumcircle is dashed, in the helper-line style.
        Assert.Contains("Oval at (70.87, 70.87) size 113.39 x 113.39 line RGB(0,0,0) 1pt msoLineDash", drawn)
    End Sub

    <Fact>
    Public Sub CirclesSectorsAnglesAndSpheres()
        Dim p = Pane("TabPage1")
        Dim drawn = {"BtnKreis", "btnEllipse", "btnKreissektor1", "btKreissektor2", "btnWinkel1", "btnWinkel2", "btnKugelzeichnen", "btnKugel2Zeichnen"}.Select(Function(b) Draw(p, b)).ToArray()
        Assert.Equal({"Oval,Line", "Oval,Line,Line", "Arc,Line,Line", "Arc,Line,Line", "Arc,Line,Line", "Arc,Line,Line", "Oval,Arc,Arc,Arc,Arc,Line", "Oval,Arc,Line,Oval,Oval,Oval,Arc"},
                     drawn.Select(AddressOf Kinds).ToArray())
        ' The ellipse is 8 by 6 cm (226.77 x 170.08 pt).
        Assert.Contains("Oval at (70.87, 70.87) size 226.77 x 170.08", drawn(1))
        ' Both sector buttons draw the same 315° to 0° arc, one flipped vertically and the other
        ' horizontally.
        Assert.Contains("angles 315/0 flipped-v", drawn(2))
        Assert.Contains("angles 315/0 flipped-h", drawn(3))
    End Sub

    <Fact>
    Public Sub SolidsDrawHiddenEdgesInTheHelperLineStyle()
        Dim p = Pane("TabPage2", grouping:=True)
        For Each b In {"btnQuader", "btnPyramide", "btnPyramidenstumpf", "btnZylinder", "btnKegel", "btnKegelstumpf"}
            Dim drawn = Draw(p, b)
            Assert.StartsWith("Group", drawn)
            Assert.Contains("msoLineDash", drawn)
        Next
        ' Split gives one item per row, and subtracting 1 drops the group row.
        Assert.Equal(5 + 14 + 5, Kinds(Draw(p, "btnPyramide")).Split(","c).Length - 1)
        ' The cuboid is closed: all six faces, the top one included.
        Assert.Equal(6, Kinds(Draw(p, "btnQuader")).Split(","c).Count(Function(k) k = "Freeform"))
    End Sub

    ''' <summary>Cone and truncated cone stand where the cursor is, their top at it, as the other solids do.</summary>
    <Fact>
    Public Sub ConeAndTruncatedConeFollowTheCursor()
        Dim p = Pane("TabPage2", grouping:=True)
        For Each b In {"btnKegel", "btnKegelstumpf"}
            Dim tops = {70.87F, 300.0F}.Select(
                Function(top)
                    ' Two cursor heights, 70.87 and 300 pt; the top of the first shape must equal
                    ' each, after rounding to two places.
                    OnUi(Sub() Host.Word.ActiveDocument.InsertionTop = top)
                    Draw(p, b)
                    Return OnUi(Function() Host.Word.ActiveDocument.Shapes(1).Top) - top
                End Function).ToArray()
            ' The cursor is put back to 72 · 2,5 / 2,54 = 70.87 pt (2,5 cm), where the other tests
            ' expect it.
            OnUi(Sub() Host.Word.ActiveDocument.InsertionTop = 72.0F * 2.5F / 2.54F)
            Assert.Equal({0F, 0F}, tops.Select(Function(t) CSng(Math.Round(t, 2))))
        Next
    End Sub

    ''' <summary>The attribute dialogs set the visible lines, the helper lines and the points; the settings are saved and reset by the defaults.</summary>
    <Fact>
    Public Sub AttributeDialogsSettingsAndDefaults()
        Dim p = Pane("TabPage4")
        Answering(Sub()
                      Click(p, "Button9")
                      Click(p, "Button3")
                      Click(p, "Button10")
                  End Sub,
                  Function(f)
                      ' The three dialogs are told apart by form type; each is set, then accepted
                      ' with Button2.
                      Select Case f.GetType().Name
                          Case "PolygonAttribute"
                              Member(Of NumericUpDown)(f, "spnpt").Value = 2
                              Member(Of NumericUpDown)(f, "spnTransparenz").Value = 20
                              Member(Of RadioButton)(f, "Stil2").Checked = True
                              Member(Of Button)(f, "cmdFarbe1").BackColor = Color.Blue
                          Case "Linienattribute"
                              Member(Of NumericUpDown)(f, "spnpt").Value = 1.5D
                              Member(Of RadioButton)(f, "Stil3").Checked = True
                              Member(Of Button)(f, "cmdFarbe1").BackColor = Color.Lime
                          Case "PunktAttribute"
                              Member(Of RadioButton)(f, "Punktstil4").Checked = True
                              Member(Of Button)(f, "cmdpunktfarbe").BackColor = Color.Red
                      End Select
                      Click(f, "Button2")
                      Return True
                  End Function)
        Dim drawn = Draw(p, "btnTrapezzeichnen")
        ' Four corner points, the trapezoid and its two diagonals, with no group row because
        ' grouping is off.
        Assert.Equal("Oval,Oval,Oval,Oval,Freeform,Line,Line", Kinds(drawn))
        ' Point style 4 gives a filled red dot of 2.83 pt (1 mm), centred on a corner: 69.45 +
        ' 1.415 ≈ 70.87.
        Assert.Contains("Oval at (69.45, 182.83) size 2.83 x 2.83 line RGB(255,0,0) 0.25pt msoLineSolid fill RGB(255,0,0) transparency 0", drawn)
        ' The polygon dialog's 20 becomes transparency 0.2, and Stil2 a dashed outline.
        Assert.Contains("line RGB(0,0,255) 2pt msoLineDash fill RGB(224,224,224) transparency 0.2", drawn)
        ' The line dialog's lime, 1.5pt and Stil3 go to the helper diagonals.
        Assert.Contains("line RGB(0,255,0) 1.5pt msoLineRoundDot", drawn)
        ' Colours are stored as numbers with red lowest, so lime is 255 · 256 = 65280; PUArt holds
        ' the 4 of Punktstil4.
        Assert.Equal({"65280", "20", "4"}, {GetSetting("MathGraphA3", "Polygone", "PORandfarbe2"), GetSetting("MathGraphA3", "Polygone", "POTransparenz"), GetSetting("MathGraphA3", "Punkte", "PUArt")})
        OnUi(Sub() Click(p, "cmdDefault"))
        Assert.Equal({"0", "70", "0"}, {GetSetting("MathGraphA3", "Polygone", "PORandfarbe2"), GetSetting("MathGraphA3", "Polygone", "POTransparenz"), GetSetting("MathGraphA3", "Punkte", "PUArt")})
        ' After cmdDefault the drawing is grouped and has no point shapes.
        Assert.Equal("Group,Freeform,Line,Line", Kinds(Draw(p, "btnTrapezzeichnen")))
    End Sub

End Class
