Imports System.Drawing

''' <summary>The "Math.-Graphen" pane: each job through its own controls and dialogs, then the faults mended in it.</summary>
Public Class TurboPlotTests

    <Fact>
    Public Sub FunctionGraphsWithConstantParameterSumAndVerticalLineAreDrawnAndGrouped()
        Dim p = NewPane()
        OnUi(Sub()
                 Fill(p, "txtFkt1", "a*x^2", "txtKonstA", "0,25", "txtn1", "1", "txtn2", "2",
                      "txtFkt2", "x+t", "txtt1", "0", "txtt2", "1", "txtdt", "1", "txtSenkr1", "2,25")
                 Check(p, "ChkG1", "ChkG2", "ChkG6", "Chkxall", "Chkyall")
             End Sub)
        Dim doc = Draw(p)
        ' All the drawn shapes end up grouped under a single top-level shape, since Top counts
        ' only the listing lines that are not indented.
        Assert.Equal(1, Top(doc).Count)
        ' y1 summed over n = 1..2 is 0,5 x^2: it leaves the view at y = 6,5 where x = ±3,61 cm.
        Assert.Contains("size 204.4", Shapes(doc, "Polyline")(0))
        ' Three polylines: the summed y1 once, and y2 once for each of t = 0 and t = 1.
        Assert.Equal(3, Shapes(doc, "Polyline").Count)
        ' The vertical line at x = 2,25 sits at 70,87 + 7 × 28,35 + 2,25 × 28,35 ≈ 333,07 pt, with
        ' the view starting at x = −7 and 1 cm per unit.
        Assert.Single(Shapes(doc, "Line at (333.07,"))
        ' Gray lines form the grid, so a lower bound is enough to show it was drawn.
        Assert.True(Shapes(doc, "Line", "RGB(192,192,192)").Count > 50)
        ' One "-6" label on each axis.
        Assert.Equal(2, Shapes(doc, "TextBox", "text ""-6""").Count)
        Assert.Single(Shapes(doc, "TextBox", "text ""x"""))
        Assert.Single(Shapes(doc, "TextBox", "text ""y"""))
        ' Both axes end in arrowheads.
        Assert.Equal(2, Shapes(doc, "Line", "arrows").Count)
        ' A scalable graph sits in a text box of its own size, not one grown by the cursor's place on the page.
        OnUi(Sub() Check(p, "chkskalierbar"))
        ' 70,87 pt is 2,5 cm and 396,85 pt is 14 cm, the −7..7 view at 28,35 pt per cm.
        Assert.StartsWith("TextBox at (70.87, 70.87) size 396.85 x 396.85", Draw(p))
        OnUi(Sub() Uncheck(p, "chkskalierbar"))
    End Sub

    <Fact>
    Public Sub ParameterCurveAndConnectedSequencePointsAreDrawn()
        Dim p = NewPane()
        Dim messages = Answering(Sub()
                                     ' Parameter curve x = 3cos t, y = 3sin t is a full circle of
                                     ' radius 3; the sequence a_n = n/2 for n = 1..4 gives four
                                     ' points.
                                     Fill(p, "txtpfkt1", "3*cos(t)", "txtpfkt2", "3*sin(t)", "txtp1", "-pi", "txtp2", "pi", "txtdp", "0,05",
                                          "txtan", "n/2", "txtnvon", "1", "txtnbis", "4")
                                     Check(p, "ChbLinie")
                                     Click(p, "cmdnPunkt")
                                 End Sub, Function(f) Pick(f, "Punktstil4"))
        Assert.Empty(messages)
        Dim doc = Draw(p)
        Dim circle = Shapes(doc, "Polyline").Single()
        ' A radius of 3 gives a width of 6 × 28,35 ≈ 170,1 pt.
        Assert.Contains("size 170.", circle)
        Assert.Matches("x 170\.", circle)
        Assert.Equal(4, Shapes(doc, "Oval", "fill RGB").Count)
        ' Neighbouring sequence points (n, n/2) lie 1 unit apart in x and 0,5 apart in y, which is
        ' 28,35 × 14,17 pt; four points give three joining lines.
        Assert.Equal(3, Shapes(doc, "Line", "size 28.35 x 14.17").Count)
        ' A term left of the view starts no line (one came from the page corner).
        OnUi(Sub() Fill(p, "txtxMin", "1,5"))
        Dim joined = Draw(p)
        OnUi(Sub() Uncheck(p, "ChbLinie"))
        ' Joining n points draws n − 1 extra lines, so the line count with and without ChbLinie
        ' must differ by one less than the oval count.
        Assert.Equal(Shapes(joined, "Oval").Count - 1, Shapes(joined, "Line").Count - Shapes(Draw(p), "Line").Count)
        ' x = 4t, y = t leaves the view at y = ±6,5 where x = ±26: the edge point comes from the curve's own step in x, not the graphs' one.
        OnUi(Sub() Fill(p, "txtpfkt1", "4*t", "txtpfkt2", "t", "txtp1", "-9", "txtp2", "9", "txtdp", "1", "txtan", "", "txtxMin", "-32", "txtxMax", "32"))
        ' The height of 368,5 pt is the full y span of 13 units at 28,35 pt each.
        Assert.Contains("Polyline at (136.06, 85.04) size 294.8 x 368.5", Shapes(Draw(p), "Polyline").Single())
    End Sub

    <Fact>
    Public Sub ValueTableAddsRemovesClearsAndDrawsMarkers()
        Dim p = NewPane()
        Answering(Sub()
                      ' The point dialog opened here is answered with PunktStil3, the style for
                      ' the three rows added next.
                      Click(p, "cmdMesspunktfarbe")
                      For Each xy In {"1|2", "3|-1", "5|5"}
                          Fill(p, "xwertMess", xy.Split("|"c)(0), "ywertMess", xy.Split("|"c)(1))
                          ' Button4 adds the x and y in the input boxes as a table row.
                          Click(p, "Button4")
                      Next
                  End Sub, Function(f) Pick(f, "PunktStil3"))
        OnUi(Sub()
                 Dim xs = Member(Of ListBox)(p, "xWertetabelle")
                 Assert.Equal(3, xs.Items.Count)
                 ' Choose also raises a click, which is how the pane learns which row to delete.
                 Choose(xs, 1)
                 Click(p, "cmdDel")
                 ' Deleting row 3|−1 puts its x back into the input box; rows 1 and 5 remain.
                 Assert.Equal("3", Member(Of TextBox)(p, "xwertMess").Text)
                 Assert.Equal({"1", "5"}, xs.Items.Cast(Of String)().ToArray())
                 Choose(xs, 1)
             End Sub)
        ' Button16 changes the chosen row (5|5) to PunktStil2, which gives one rectangle (row 1|2)
        ' and one oval.
        Answering(Sub() Click(p, "Button16"), Function(f) Pick(f, "PunktStil2"))
        Dim doc = Draw(p)
        Assert.Single(Shapes(doc, "Rectangle"))
        Assert.Single(Shapes(doc, "Oval"))
        OnUi(Sub()
                 ' A row chosen with the keyboard, which raises no click, is taken out with its own y.
                 Member(Of ListBox)(p, "xWertetabelle").SelectedIndex = 0
                 Click(p, "cmdDel")
                 ' The deleted row was 1|2, so its y, 2, is put back in the box.
                 Assert.Equal("2", Member(Of TextBox)(p, "ywertMess").Text)
                 ' Button6 empties both the x table and the point-kind list.
                 Click(p, "Button6")
                 Assert.Equal(0, Member(Of ListBox)(p, "xWertetabelle").Items.Count + Member(Of ListBox)(p, "ListPunktArt").Items.Count)
             End Sub)
        Assert.Empty(Shapes(Draw(p), "Rectangle"))
    End Sub

    <Fact>
    Public Sub BinomialDistributionsColourTheirBarsByTheTestBoundsWithTheirOwnFillAndBorder()
        Dim p = NewPane()
        ' Distribution 1, n = 20, p = 0,5: P(X <= 5) = 0,021 and P(X >= 15) = 0,021, the next ones 0,058.
        Dim bounds As New List(Of String)
        OnUi(Sub()
                 Fill(p, "txtnStichprobe", "20", "txtptreffer", "0,5", "txtwalpha", "0,05")
                 Check(p, "ChkBnk")
                 For Each b In {"Button7", "Button9", "Button5"}
                     Click(p, b)
                     ' Each test button writes its bounds into txtk1 and txtk2, so each is read
                     ' straight after its click.
                     bounds.Add(Member(Of TextBox)(p, "txtk1").Text & ".." & Member(Of TextBox)(p, "txtk2").Text)
                 Next
                 Click(p, "Button8")
                 Member(Of NumericUpDown)(p, "spnwTransparenz").Value = 40
             End Sub)
        ' With P(X ≤ 5) = 0,021 ≤ 0,05 and P(X ≤ 6) = 0,058, the left test gives 5 and the right
        ' test gives 15; the other bound is set past the range (21 = n + 1, −1). Two-sided at
        ' 0,025 each gives 5..15 again.
        Assert.Equal({"5..21", "-1..15", "5..15"}, bounds)
        Answering(Sub() Click(p, "cmdfuellfarbe1"), Function(f) PickColour(f, Color.Red))
        ' The border dialog for distribution 1 is answered with style Stil2 at 2 pt.
        Answering(Sub() Click(p, "Button3"), Function(f) Pick(f, "Stil2", 2))
        Dim doc = Draw(p)
        ' The bar border style and width chosen for distribution 1 appear on its rectangles.
        Assert.Equal(17, Shapes(doc, "Rectangle", "2pt msoLineDash fill").Count)
        ' Transparency 40 % appears as 0.4 on the red-filled bars.
        Assert.Equal(4, Shapes(doc, "Rectangle", "fill RGB(255,0,0) transparency 0.4").Count)

        ' Distribution 2, n = 10, p = 0,5 with its own k range, two-sided test, fill, transparency and border.
        OnUi(Sub()
                 Uncheck(p, "ChkBnk")
                 Check(p, "ChkBnk2")
                 Fill(p, "txtnStichprobe2", "10", "txtptreffer2", "0,5", "txtwalpha2", "0,05")
                 Click(p, "Button19")
                 ' Button19 sets the right edge of the view to n + 1 = 11 for n = 10.
                 Assert.Equal("11,00", Member(Of TextBox)(p, "txtxMax").Text)
                 Click(p, "Button14")
                 ' For n = 10, P(X ≤ 1) = 11/1024 ≈ 0,011 ≤ 0,025 but P(X ≤ 2) ≈ 0,055, so the
                 ' two-sided bounds are 1 and 9.
                 Assert.Equal("1..9", Member(Of TextBox)(p, "txtk3").Text & ".." & Member(Of TextBox)(p, "txtk4").Text)
                 Member(Of NumericUpDown)(p, "spnwTransparenz2").Value = 0
                 ' Distribution 1 is set fully transparent so that a yellow pixel in the preview
                 ' can only come from distribution 2's own 0 %.
                 Member(Of NumericUpDown)(p, "spnwTransparenz").Value = 100
             End Sub)
        Answering(Sub() Click(p, "cmdfuellfarbe4"), Function(f) PickColour(f, Color.Yellow))
        ' Distribution 2's border dialog is answered with Stil3 at 3 pt.
        Answering(Sub() Click(p, "Button15"), Function(f) Pick(f, "Stil3", 3))
        doc = Draw(p)
        ' n = 10 gives 11 bars, k = 0..10, each with distribution 2's own border.
        Assert.Equal(11, Shapes(doc, "Rectangle", "3pt msoLineRoundDot fill").Count)
        Assert.Equal(2, Shapes(doc, "Rectangle", "fill RGB(255,255,0) transparency 0").Count)
        ' The preview draws distribution 2 with its own transparency (0 %), not that of distribution 1 (100 %).
        Assert.True(OnUi(Function() PreviewHas(p, Color.Yellow)))
    End Sub

    <Fact>
    Public Sub NormalApproximationButtonsPutPhiIntoTheirFunctionSlot()
        Dim p = NewPane()
        Dim terms = OnUi(Function()
                             Fill(p, "txtnStichprobe", "20", "txtptreffer", "0,5", "txtnStichprobe2", "10", "txtptreffer2", "0,5")
                             For Each b In {"Button10", "Button11", "Button21", "Button20"}
                                 Click(p, b)
                             Next
                             Return {"txtFkt1", "txtFkt2", "txtFkt3", "txtFkt4"}.Select(Function(n) Member(Of TextBox)(p, n).Text).ToArray()
                         End Function)
        ' n = 20, p = 0,5 gives mean 10 and sigma √(20 × 0,25) = √5 ≈ 2,236068; n = 10 gives mean
        ' 5 and sigma √2,5 ≈ 1,581139.
        Assert.Equal({"normal(x;10;2,236068)", "phi(x;10;2,236068)", "normal(x;5;1,581139)", "phi(x;5;1,581139)"}, terms)
        ' Each of the four filled slots draws one graph.
        Assert.Equal(4, Shapes(Draw(p), "Polyline").Count)
        ' The density's dots at the mean and one sigma off it; with p = 1 sigma is 0 and none are drawn (the preview overflowed).
        OnUi(Sub() Check(p, "ChkHW"))
        ' Three dots: one at the mean and one at each side, one sigma away.
        Assert.Equal(3, Shapes(Draw(p), "Oval").Count)
        OnUi(Sub()
                 ' p = 1 makes sigma √(20 × 1 × 0) = 0.
                 Fill(p, "txtptreffer", "1")
                 Click(p, "btnVorschau")
             End Sub)
        Assert.Empty(Shapes(Draw(p), "Oval"))
    End Sub

    <Fact>
    Public Sub ZeroUnitsAndStepsAreTakenAsOneAndAReversedParameterRangeKeepsItsTerms()
        Dim p = NewPane()
        ' Empty boxes read as 0: the redraw divided by the units, and the t, curve and zoom loops never ended.
        OnUi(Sub()
                 Uncheck(p, "chkautoscale")
                 ' An empty x unit and a zero y unit and step are each expected to act as 1, and t
                 ' runs from 2π down to 0.
                 Fill(p, "txtxEinheit", "", "txtyEinheit", "0", "txtFkt1", "x+t", "txtt1", "2*pi", "txtt2", "0", "txtdt", "0",
                      "txtpfkt1", "t", "txtpfkt2", "t", "txtp1", "0", "txtp2", "3", "txtdp", "")
                 Check(p, "ChkG1")
                 Click(p, "btnVorschau")
             End Sub)
        Dim doc = Draw(p)
        ' The reversed range is swapped to 0..2π, and both terms are kept.
        Assert.Equal("0..2*pi", OnUi(Function() Member(Of TextBox)(p, "txtt1").Text & ".." & Member(Of TextBox)(p, "txtt2").Text))
        ' With step 1, t takes 0, 1, …, 6 inside 0..2π, giving seven graphs of y1, plus the
        ' parameter curve, for 8 in all.
        Assert.Equal(8, Shapes(doc, "Polyline").Count)
        ' t = 0..3 in steps of 1 gives 4 nodes; (269,29, 269,29) is the origin and the next node
        ' lies 28,35 pt (1 unit at 1 cm) right and up.
        Assert.Contains("4 nodes (269.29, 269.29) (297.64, 240.94)", Shapes(doc, "Polyline").Last())
        OnUi(Sub()
                 Dim pb = Member(Of PictureBox)(p, "PictureBox5")
                 ' Zooming with the zero units once looped without end; here it is only expected
                 ' to return.
                 Mouse(pb, "OnMouseDown", 60, 60)
                 Mouse(pb, "OnMouseUp", 200, 180)
                 ' Autoscale is turned back on, as the later tests on this shared pane expect it.
                 Check(p, "chkautoscale")
             End Sub)
    End Sub

    <Fact>
    Public Sub PreviewZoomsIntoADraggedRectangleOutAndBackToTheStart()
        Dim p = NewPane()
        Dim range = Function() String.Join(" ", {"txtxMin", "txtxMax", "txtyMin", "txtyMax"}.Select(Function(n) Member(Of TextBox)(p, n).Text))
        Dim seen = OnUi(Function()
                            Fill(p, "txtFkt1", "x^2")
                            Check(p, "ChkG1")
                            Click(p, "btnVorschau")
                            Dim pb = Member(Of PictureBox)(p, "PictureBox5")
                            Assert.NotNull(pb.Image)
                            ' Down, move and up make a drag from (60,60) to (200,180) in preview
                            ' pixels, which the pane turns into the new view range.
                            Mouse(pb, "OnMouseDown", 60, 60)
                            Mouse(pb, "OnMouseMove", 200, 180)
                            Mouse(pb, "OnMouseUp", 200, 180)
                            Dim zoomed = range()
                            ' Button25 widens the zoomed range, and Button26 goes back to the
                            ' start range −7..7.
                            Click(p, "Button25")
                            Dim out = range()
                            Click(p, "Button26")
                            Return {zoomed, out, range()}
                        End Function)
        Assert.Equal("-5,00 0,50 1,00 5,00", seen(0))
        Assert.Equal("-8,00 3,50 -1,25 7,25", seen(1))
        Assert.Equal("-7,00 7,00 -7,00 7,00", seen(2))
    End Sub

    <Fact>
    Public Sub LineGridArrowFontAndColourStylesReachTheDrawing()
        Dim p = NewPane()
        Answering(Sub()
                      Fill(p, "txtFkt1", "x", "txtpfkt1", "t", "txtpfkt2", "1", "txtp1", "0", "txtp2", "1", "txtdp", "0,1")
                      ' KStil1 and optPfeil2 are taken here as a grid style and an arrow style;
                      ' the graph's and the curve's line dialogs follow.
                      Check(p, "ChkG1", "KStil1", "optPfeil2")
                      Click(p, "cmdfkt1")
                      Click(p, "cmdpfkt")
                      Click(p, "cmdAchsenfarbe")
                      Click(p, "cmdFont")
                  End Sub,
                  Function(f)
                      ' Linienwahl answers the graph's line dialog, Linienattribute the parameter
                      ' curve's dialog, a colour dialog the axis colour, and any other form is
                      ' taken as the font dialog.
                      If TypeOf f Is MathGraphAddIn.Linienwahl Then Return Pick(f, "Stil2", 2)
                      If TypeOf f Is MathGraphAddIn.Linienattribute Then Return Pick(f, "Stil4", 3)
                      If TypeOf CommonDialogOf(f) Is ColorDialog Then Return PickColour(f, Color.Red)
                      CType(CommonDialogOf(f), FontDialog).Font = New Font("DejaVu Serif", 12, FontStyle.Bold)
                      f.DialogResult = DialogResult.OK
                      Return True
                  End Function)
        Dim doc = Draw(p)
        ' The graph y = x is picked out by its width and must carry the 2 pt dash chosen for it.
        Assert.Contains("line RGB(0,0,0) 2pt msoLineDash", Shapes(doc, "Polyline", "size 368.22")(0))
        ' The parameter curve, the narrow polyline, carries its own 3 pt dash-dot.
        Assert.Contains("3pt msoLineDashDot", Shapes(doc, "Polyline", "size 25.51")(0))
        ' With the grid style chosen, no gray grid lines are drawn.
        Assert.Empty(Shapes(doc, "Line", "RGB(192,192,192)"))
        ' Both axes take the chosen red and the arrow style, with a head only at the end.
        Assert.Equal(2, Shapes(doc, "Line", "line RGB(255,0,0) 1.25pt msoLineSolid arrows msoArrowheadNone/msoArrowheadTriangle").Count)
        ' The first text box is the frame that holds the scalable graph; the others are the labels.
        Assert.All(Shapes(doc, "TextBox").Skip(1), Sub(t) Assert.Contains("font DejaVu Serif 14.25 bold", t))
    End Sub

    <Fact>
    Public Sub SettingsAreKeptBetweenRunsInAFileAndResetToTheDefaults()
        Dim p = NewPane()
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), "turboplot-tests")
        IO.Directory.CreateDirectory(folder)
        Dim file = IO.Path.Combine(folder, "einstellung.txt")
        ' The file is removed first so the save below must write it anew; File.Delete does not
        ' throw when the file is absent.
        IO.File.Delete(file)
        Answering(Sub()
                      Fill(p, "txtFkt1", "x^3")
                      Check(p, "optPfeil2")
                      ' The settings below are changed through controls and dialogs, then a
                      ' drawing and the save make the pane keep them.
                      Member(Of NumericUpDown)(p, "spnwTransparenz2").Value = 35
                      Click(p, "cmdFont")
                      Click(p, "Button3")
                      Click(p, "Button15")
                      Click(p, "cmdfuellfarbe5")
                  End Sub,
                  Function(f)
                      ' Linienattribute dialogs get Stil2 at 1 pt, colour dialogs lime, and the
                      ' font dialog bold italic.
                      If TypeOf f Is MathGraphAddIn.Linienattribute Then Return Pick(f, "Stil2", 1)
                      If TypeOf CommonDialogOf(f) Is ColorDialog Then Return PickColour(f, Color.Lime)
                      CType(CommonDialogOf(f), FontDialog).Font = New Font("DejaVu Sans", 9, FontStyle.Bold Or FontStyle.Italic)
                      f.DialogResult = DialogResult.OK
                      Return True
                  End Function)
        Draw(p)
        ' The file dialog is answered by typing the path and pressing its save button.
        Answering(Sub() Click(p, "BtnSave"), Function(f) SaveAs(f, file))
        ' The saved file starts with a fixed header line.
        Assert.Equal("MathGraph - TurboPlot", IO.File.ReadLines(file).First())

        ' The next run starts a new pane from the kept settings.
        Dim asked As String = Nothing
        Answering(Sub()
                      Dim form As New Form
                      Dim again As New MathGraphAddIn.TurboPlot
                      form.Controls.Add(again)
                      form.Show()
                      ' A new TurboPlot built in a separate form must start with the font, arrow
                      ' and transparency kept from above.
                      Assert.Equal(FontStyle.Bold Or FontStyle.Italic, again.Controls.Find("cmdFont", True)(0).Font.Style)
                      Assert.True(Member(Of RadioButton)(again, "optPfeil2").Checked)
                      Assert.Equal(35D, Member(Of NumericUpDown)(again, "spnwTransparenz2").Value)
                      Click(again, "Button3")
                      Click(again, "Button15")
                      ' The dialogs are only read, not answered: returning False makes Answering
                      ' cancel each one.
                      Click(again, "BtnLoad")
                      form.Close()
                  End Sub,
                  Function(f)
                      If TypeOf f Is MathGraphAddIn.Linienattribute Then
                          asked &= If(Member(Of RadioButton)(f, "Stil2").Checked, "dash ", "other ")
                          Return False
                      End If
                      asked &= CType(CommonDialogOf(f), FileDialog).FileName
                      Return False
                  End Function)
        ' Both border dialogs reopen with Stil2 chosen, and the load dialog offers the name of the
        ' last file saved.
        Assert.Equal("dash dash einstellung.txt", asked)

        ' The file brings back the text, fill colours and transparency changed after it was saved.
        Answering(Sub()
                      Fill(p, "txtFkt1", "x")
                      Member(Of NumericUpDown)(p, "spnwTransparenz2").Value = 80
                      Click(p, "cmdfuellfarbe5")
                  End Sub, Function(f) PickColour(f, Color.Red))
        ' The load dialog is answered with the same path, which undoes the three changes just
        ' made.
        Answering(Sub() Click(p, "BtnLoad"), Function(f) SaveAs(f, file))
        OnUi(Sub()
                 Assert.Equal("x^3", Member(Of TextBox)(p, "txtFkt1").Text)
                 Assert.Equal(35D, Member(Of NumericUpDown)(p, "spnwTransparenz2").Value)
                 Assert.Equal(Color.Lime.ToArgb(), Member(Of Button)(p, "cmdfuellfarbe5").BackColor.ToArgb())
                 ' cmdDefault resets the term, arrow style, transparency and fill colour to the
                 ' values checked next.
                 Click(p, "cmdDefault")
                 Assert.Equal("", Member(Of TextBox)(p, "txtFkt1").Text)
                 Assert.True(Member(Of RadioButton)(p, "optPfeil4").Checked)
                 Assert.Equal(80D, Member(Of NumericUpDown)(p, "spnwTransparenz2").Value)
                 Assert.Equal(Color.FromArgb(255, 0, 0).ToArgb(), Member(Of Button)(p, "cmdfuellfarbe5").BackColor.ToArgb())
             End Sub)
        Dim help As Form = Nothing
        Answering(Sub() Click(p, "HilfeBtn"), Function(f)
                                                   help = f
                                                   ' The help form is only recorded, and Answering then
                                                   ' cancels it.
                                                   Return False
                                               End Function)
        Assert.IsType(Of MathGraphAddIn.Hilfe)(help)
    End Sub

    <Fact>
    Public Sub WrongTermsAreReportedWithTheInterpretersMessageAndNotDrawn()
        Dim p = NewPane()
        ' The first term lacks a closing bracket and the second names an unknown function; both
        ' give the same message.
        For Each term In {"sin(x", "foo(x)"}
            ' Leaving the field reports the term; the focus goes back to it, so "Zeichnen" reports it again.
            Dim messages = Answering(Sub()
                                         Check(p, "ChkG1")
                                         Dim box = Member(Of TextBox)(p, "txtFkt1")
                                         Reveal(box)
                                         box.Focus()
                                         box.Text = term
                                         Member(Of TextBox)(p, "txtFkt2").Focus()
                                         Click(p, "cmdZeichnen")
                                     End Sub)
            Assert.NotEmpty(messages)
            Assert.All(messages, Sub(m) Assert.Equal("Syntaxerror: unbekannte Funktion!", m))
            ' A wrong term draws no graph, but the axes are still drawn as lines.
            Assert.Empty(Shapes(Listing(), "Polyline"))
            Assert.NotEmpty(Shapes(Listing(), "Line"))
        Next
        ' Two graphs that refer to each other are refused as recursion (it overflowed the stack).
        Dim cycle = Answering(Sub()
                                  ' y2 refers to y1, and y1 is then made to refer to y2, closing
                                  ' the cycle when the focus leaves the box.
                                  Fill(p, "txtFkt2", "2*y1")
                                  Dim box = Member(Of TextBox)(p, "txtFkt1")
                                  box.Focus()
                                  box.Text = "1+y2"
                                  Member(Of TextBox)(p, "txtFkt3").Focus()
                              End Sub)
        Assert.Equal({"Rekursion ist nicht möglich!"}, cycle)
        ' The cycle is broken so that only y1 remains, and it draws one graph.
        OnUi(Sub() Fill(p, "txtFkt1", "x", "txtFkt2", ""))
        Assert.Single(Shapes(Draw(p), "Polyline"))
    End Sub

    <Fact>
    Public Sub SignedOperandsAndFunctionBoundsAreEvaluatedAsWritten()
        Dim p = NewPane()
        Dim shown As New List(Of String)
        Dim messages = Answering(Sub()
                                     Dim box = Member(Of TextBox)(p, "txtxMin")
                                     Reveal(box)
                                     ' Each term is checked on leaving the box, which writes back
                                     ' its value with two decimals.
                                     For Each term In {"2^-3", "2*-3+1", "bnk(2;0,5;3)", "arcosh(1)", "fak(35)"}
                                         box.Focus()
                                         box.Text = term
                                         Member(Of TextBox)(p, "txtxMax").Focus()
                                         shown.Add(box.Text)
                                     Next
                                 End Sub)
        ' 2^−3 = 0,125 shows as 0,13, 2·(−3)+1 = −5, bnk(2;0,5;3) is 0 as k = 3 exceeds n = 2, and
        ' arcosh(1) = 0; fak(35) reports an overflow and stays as typed.
        Assert.Equal({"0,13", "-5,00", "0,00", "0,00", "fak(35)"}, shown)
        Assert.Equal({"Überlauf!"}, messages)
        ' The 2 of abl2 stays in the name (a "*" went into it) and the name is found: y = 6x leaves the view at y = ±6,5, where x = ±1,08 (61,42 pt apart).
        messages = Answering(Sub()
                                 Member(Of TextBox)(p, "txtxMin").Text = "-6"
                                 Check(p, "ChkG1")
                                 Dim box = Member(Of TextBox)(p, "txtFkt1")
                                 box.Focus()
                                 box.Text = "abl2(x^3)"
                                 Member(Of TextBox)(p, "txtFkt2").Focus()
                                 Assert.Equal("abl2(x^3)", box.Text)
                             End Sub)
        Assert.Empty(messages)
        Assert.Contains("size 61.42 x 368.5", Shapes(Draw(p), "Polyline").Single())
    End Sub

    <Fact>
    Public Sub ParameterListsAndBothDistributionsUseTheirOwnValues()
        Dim p = NewPane()
        ' A list whose last entry has no closing ";" is read to its end (it looped forever).
        OnUi(Sub()
                 ' The list's last entry, 2,5, has no closing ";" and must still be read.
                 Fill(p, "txtFkt1", "x+t", "txtParameterListe", "1;2,5", "txtt1", "0", "txtt2", "0", "txtdt", "1")
                 Check(p, "ChkG1")
             End Sub)
        ' Three graphs drawn show that the loop over the list ended.
        Assert.Equal(3, Shapes(Draw(p), "Polyline").Count)
        ' Cumulative distribution 1 stops at its own n, whatever n of distribution 2 is.
        OnUi(Sub()
                 Fill(p, "txtFkt1", "", "txtParameterListe", "1", "txtnStichprobe", "10", "txtptreffer", "0,5", "txtnStichprobe2", "300")
                 Check(p, "ChkCnk")
                 ' Button8 is clicked after ChkCnk to show the cumulative distribution.
                 Click(p, "Button8")
             End Sub)
        ' n = 10 gives 11 bars, k = 0..10; the 300 of distribution 2 must not change that count.
        Assert.Equal(11, Shapes(Draw(p), "Rectangle").Count)
    End Sub

    <Fact>
    Public Sub BarBorderWidthsAreDrawnKeptAndLoadedBackAsChosen()
        Dim p = NewPane()
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "turboplot-widths.txt")
        IO.File.Delete(file)
        OnUi(Sub()
                 Fill(p, "txtnStichprobe", "4", "txtnStichprobe2", "4")
                 Check(p, "ChkBnk", "ChkBnk2")
             End Sub)
        ' Distribution 1's border is set to 0,5 pt and distribution 2's to 1,5 pt.
        Answering(Sub() Click(p, "Button3"), Function(f) Pick(f, "Stil1", 0.5D))
        Answering(Sub() Click(p, "Button15"), Function(f) Pick(f, "Stil1", 1.5D))
        Dim doc = Draw(p)
        ' Every bar has one of the two widths, and 0,5 pt must appear, so distribution 1's width
        ' is not overwritten by distribution 2's.
        Assert.Equal(Shapes(doc, "Rectangle").Count, Shapes(doc, "Rectangle", " 0.5pt ").Count + Shapes(doc, "Rectangle", " 1.5pt ").Count)
        Assert.NotEmpty(Shapes(doc, "Rectangle", " 0.5pt "))
        Answering(Sub() Click(p, "BtnSave"), Function(f) SaveAs(f, file))
        ' The dialogs reopen with the widths: in a new pane from the kept settings, then here after loading the file.
        Dim widths As New List(Of Decimal)
        Dim read = Function(f As Form)
                       ' The spnpt value is read when each border dialog opens, and the dialog is
                       ' then cancelled.
                       widths.Add(Member(Of NumericUpDown)(f, "spnpt").Value)
                       Return False
                   End Function
        Answering(Sub()
                      Dim form As New Form
                      Dim again As New MathGraphAddIn.TurboPlot
                      form.Controls.Add(again)
                      form.Show()
                      Click(again, "Button3")
                      Click(again, "Button15")
                      form.Close()
                  End Sub, read)
        ' Distribution 2's width is changed to 3 so that the load below must bring back 1,5.
        Answering(Sub() Click(p, "Button15"), Function(f) Pick(f, "Stil1", 3))
        Answering(Sub() Click(p, "BtnLoad"), Function(f) SaveAs(f, file))
        Answering(Sub()
                      Click(p, "Button3")
                      Click(p, "Button15")
                  End Sub, read)
        ' The first pair comes from the new pane's kept settings, the second from this pane after
        ' loading; both are 0,5 and 1,5.
        Assert.Equal({0.5D, 1.5D, 0.5D, 1.5D}, widths)
    End Sub

    <Fact>
    Public Sub PointAddedAfterTheDefaultsHasTheKindChosen()
        Dim p = NewPane()
        ' The queue gives PunktStil3 to the first point's dialog and PunktStil2 to the second.
        Dim styles As New Queue(Of String)({"PunktStil3", "PunktStil2"})
        Answering(Sub()
                      For Each xy In {"1", "2"}
                          Click(p, "cmdMesspunktfarbe")
                          Fill(p, "xwertMess", xy, "ywertMess", xy)
                          Click(p, "Button4")
                          ' The reset falls between the two points, so the second is added after
                          ' the defaults.
                          If xy = "1" Then Click(p, "cmdDefault")
                      Next
                  End Sub, Function(f) Pick(f, styles.Dequeue()))
        Dim doc = Draw(p)
        ' No rectangle and a single oval: only the second point is drawn, in the kind chosen after
        ' the reset.
        Assert.Empty(Shapes(doc, "Rectangle"))
        Assert.Single(Shapes(doc, "Oval"))
    End Sub

#Region "Helpers"

    ''' <summary>The pane reset by its own "Standard" button, with no distribution or function shown.</summary>
    Private Shared Function NewPane() As MathGraphAddIn.TurboPlot
        Dim p = ShowPane(Of MathGraphAddIn.TurboPlot)()
        OnUi(Sub()
                 ' Every test starts from the defaults and an empty value table.
                 Click(p, "cmdDefault")
                 Click(p, "Button6")
                 Uncheck(p, "ChkBnk", "ChkCnk", "ChkBnk2", "ChkCnk2", "ChkHW", "ChkG1", "ChkG2", "ChkG3", "ChkG4", "ChkG5", "ChkG6", "ChkG7", "ChbLinie")
                 ' The test bounds are set to zero so no bar is coloured by bounds from an earlier
                 ' test.
                 Fill(p, "txtk1", "0", "txtk2", "0", "txtk3", "0", "txtk4", "0")
             End Sub)
        Return p
    End Function

    Private Shared Function Draw(p As Object) As String
        OnUi(Sub()
                 ' The document is emptied so that the listing holds only this drawing.
                 Host.Word.ActiveDocument.Select()
                 Host.Word.Selection.Delete()
                 Click(p, "cmdZeichnen")
             End Sub)
        Return Listing()
    End Function

    Private Shared Sub Fill(p As Object, ParamArray pairs() As String)
        ' The arguments are name and text pairs; an odd count would read past the end of the
        ' array.
        For i = 0 To pairs.Length - 1 Step 2
            Member(Of TextBox)(p, pairs(i)).Text = pairs(i + 1)
        Next
    End Sub

    Private Shared Sub Check(p As Object, ParamArray names() As String)
        For Each n In names
            Dim c = Member(Of Control)(p, n)
            ' A radio button is clicked so its group clears the others; a check box is just set.
            If TypeOf c Is RadioButton Then CType(c, RadioButton).PerformClick() Else CType(c, CheckBox).Checked = True
        Next
    End Sub

    Private Shared Sub Uncheck(p As Object, ParamArray names() As String)
        For Each n In names
            Member(Of CheckBox)(p, n).Checked = False
        Next
    End Sub

    ''' <summary>Answers a line or point dialog: picks a style (and a width), then its OK button.</summary>
    Private Shared Function Pick(f As Form, style As String, Optional width As Decimal = 0) As Boolean
        ' The style is set directly, and Button2 is the dialog's OK button.
        Member(Of RadioButton)(f, style).Checked = True
        ' A width of 0 leaves the dialog's width as it is.
        If width > 0 Then Member(Of NumericUpDown)(f, "spnpt").Value = width
        Member(Of Button)(f, "Button2").PerformClick()
        Return True
    End Function

    Private Shared Function PickColour(f As Form, c As Color) As Boolean
        CType(CommonDialogOf(f), ColorDialog).Color = c
        ' Setting DialogResult closes the modal colour form as if OK were pressed.
        f.DialogResult = DialogResult.OK
        Return True
    End Function

    ''' <summary>Answers a file dialog as the user does: types the name, then its Open/Save button.</summary>
    Private Shared Function SaveAs(f As Form, file As String) As Boolean
        Dim dialog = CommonDialogOf(f)
        Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        ' The path goes into the dialog's private name box, and the private Open/Save button is
        ' pressed, as a user would type and click.
        CType(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(dialog), Control).Text = file
        CType(GetType(FileDialog).GetField("openSaveButton", flags).GetValue(dialog), Button).PerformClick()
        Return True
    End Function

    ''' <summary>The document's shapes of one kind (at any depth) whose listing line holds the given text.</summary>
    Private Shared Function Shapes(doc As String, kind As String, Optional part As String = "") As List(Of String)
        ' Lines are trimmed before the kind is tested, so shapes nested in groups, listed
        ' indented, count too; an empty part matches every line of that kind.
        Return doc.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Where(Function(l) l.TrimStart().StartsWith(kind) AndAlso l.Contains(part)).ToList()
    End Function

    Private Shared Function Top(doc As String) As List(Of String)
        ' Only unindented listing lines are top-level shapes.
        Return doc.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Where(Function(l) Not l.StartsWith(" ")).ToList()
    End Function

    Private Shared Sub Mouse(pb As PictureBox, handler As String, x As Integer, y As Integer)
        ' The protected OnMouse… method is called by reflection to raise the event with the left
        ' button at (x, y).
        GetType(Control).GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
            Invoke(pb, {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
    End Sub

    ''' <summary>Selects a list entry by clicking it.</summary>
    Private Shared Sub Choose(list As ListBox, index As Integer)
        list.SelectedIndex = index
        ' Setting SelectedIndex raises no click, so OnClick is raised as well, as a user's click
        ' would.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(list, {EventArgs.Empty})
    End Sub

    Private Shared Function PreviewHas(p As Object, c As Color) As Boolean
        Click(p, "btnVorschau")
        Dim image = CType(Member(Of PictureBox)(p, "PictureBox5").Image, Bitmap)
        ' Every second pixel in each direction is tested, a quarter of the image, which finds
        ' filled areas wider than one pixel.
        For x = 0 To image.Width - 1 Step 2
            For y = 0 To image.Height - 1 Step 2
                If image.GetPixel(x, y).ToArgb() = c.ToArgb() Then Return True
            Next
        Next
        Return False
    End Function

#End Region

End Class
