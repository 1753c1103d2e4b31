Imports System.Reflection
Imports MathGraphAddIn

''' <summary>The "Analytische Geometrie" pane: points, polygons, planes, lines, the coordinate window, preview, drawing and files.</summary>
Public Class AnalytischeGeometrieTests

    ''' <summary>Types into a box and moves the focus on, as the user does (its Leave runs).</summary>
    Private Shared Sub Type(p As Control, box As String, text As String)
        Dim b = Member(Of TextBox)(p, box)
        b.Focus()
        b.Text = text
        Member(Of Button)(p, "Button24").Focus()
    End Sub

    ''' <summary>A mouse click on a list row, a radio button or a check box (its Click runs).</summary>
    Private Shared Sub UserClick(c As Control, Optional row As Integer = -1)
        ' The row is selected before the click so that the Click handler already sees it; the
        ' default of -1 leaves the selection alone and must be kept for radio and check boxes,
        ' because the cast to ListBox would fail for them.
        If row >= 0 Then CType(c, ListBox).SelectedIndex = row
        ' Control has no public way to raise Click, so its protected OnClick is called through
        ' reflection, which runs the handlers as a real click would.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    Private Shared Function Rows(p As Control, list As String) As String
        ' Spaces inside each row are dropped and rows are joined by one space, so a row shown as
        ' "A(   0,50|..." compares as "A(0,50|...", and an empty list gives "".
        Return String.Join(" ", Member(Of ListBox)(p, list).Items.Cast(Of Object).Select(Function(o) CStr(o).Replace(" ", "")))
    End Function

    Private Shared Function Count(text As String, part As String) As Integer
        ' Counts occurrences by how much text disappears when they are removed, e.g. "abab" with
        ' "ab": (4 - 0) \ 2 = 2; part must not be empty.
        Return (text.Length - text.Replace(part, "").Length) \ part.Length
    End Function

    ''' <summary>The pane with its defaults (Button14), on the points tab.</summary>
    Private Shared Function Fresh() As AnalytischeGeometrie
        ' Button14 restores the defaults, and chkskalierbar is cleared afterwards so that drawings
        ' are not placed in a text box unless a test asks for it.
        Dim p = ShowPane(Of AnalytischeGeometrie)()
        OnUi(Sub()
                 Member(Of TabControl)(p, "TabControl1").SelectedIndex = 0
                 Click(p, "Button14")
                 Member(Of CheckBox)(p, "chkskalierbar").Checked = False
             End Sub)
        Return p
    End Function

    ''' <summary>
    ''' The name is set directly, but each coordinate goes through Type, so terms such as "1/2" or
    ''' "pi" are evaluated on Leave before Button4 adds the point.
    ''' </summary>
    Private Shared Sub AddPoint(p As Control, name As String, x1 As String, x2 As String, x3 As String)
        Member(Of TextBox)(p, "PunktName").Text = name
        Type(p, "x1str", x1) : Type(p, "x2str", x2) : Type(p, "x3str", x3)
        Click(p, "Button4")
    End Sub

    <Fact>
    Public Sub PointsAreAddedTakenBackMovedAndGivenAttributes()
        Dim p = Fresh()
        ' Each opening of the point attribute dialog takes the next width: 3 for the dialog opened
        ' by Button10, 4 for the one opened by Button15.
        Dim widths As New Queue(Of Integer)({3, 4})
        Answering(Sub()
                      ' The lower-case name is listed as "A", and "1/2" and "pi" appear as 0,50
                      ' and 3,14, with two decimals and a comma.
                      AddPoint(p, "a", "1/2", "pi", "2")
                      Click(p, "Button10")
                      ' The width 3 chosen through Button10 goes to B, the next point added; A
                      ' keeps the default width 1.
                      AddPoint(p, "B", "0", "1", "-1")
                      ' With no row selected yet nothing moves (it threw).
                      Assert.Equal(-1, Member(Of ListBox)(p, "Punktliste").SelectedIndex)
                      Click(p, "btnPunktab")
                      Assert.Equal("A(0,50|3,14|2,00) B(0,00|1,00|-1,00)", Rows(p, "Punktliste"))
                      UserClick(Member(Of ListBox)(p, "Punktliste"), 0)
                      ' With row 0 selected, btnPunktab moves A down one place, and the width list
                      ' swaps with it ("3 1" is B then A).
                      Click(p, "btnPunktab")
                      Assert.Equal("B(0,00|1,00|-1,00) A(0,50|3,14|2,00)", Rows(p, "Punktliste"))
                      Assert.Equal("3 1", Rows(p, "ListPunktBreite"))
                      ' Button15 changes the attributes of the selected row, which followed A to
                      ' index 1, so only the second width becomes 4.
                      Click(p, "Button15")
                      Assert.Equal("3 4", Rows(p, "ListPunktBreite"))
                      ' cmdDel takes back the selected row and puts its name and coordinates back
                      ' into the boxes, formatted with leading spaces unlike the list rows.
                      Click(p, "cmdDel")
                      Assert.Equal("A|   0,50|   3,14|   2,00", String.Join("|", {"PunktName", "x1str", "x2str", "x3str"}.Select(Function(n) Member(Of TextBox)(p, n).Text)))
                      Assert.Equal("B(0,00|1,00|-1,00)", Rows(p, "Punktliste"))
                      Click(p, "Button4")
                      Assert.Equal("3 4", Rows(p, "ListPunktBreite"))
                      ' Button6 empties the point list and its parallel width list together.
                      Click(p, "Button6")
                      Assert.Equal("", Rows(p, "Punktliste") & Rows(p, "ListPunktBreite"))
                  End Sub,
                  Function(f)
                      ' Answers each point attribute dialog with style 1 and the next queued
                      ' width, then confirms with Button2.
                      Member(Of RadioButton)(f, "PunktStil1").Checked = True
                      Member(Of NumericUpDown)(f, "UpDnLinienbreitePkt").Value = widths.Dequeue()
                      Click(f, "Button2")
                      Return True
                  End Function)
    End Sub

    <Fact>
    Public Sub PolygonsAndVectorsFromPointLettersAreListedAndDrawn()
        Dim p = Fresh()
        ' The vector dialog opened by Button9 is answered with an arrow and the one opened by
        ' Button12 without, giving arrow codes 2 and 1 in ListVektorPfeile.
        Dim vector As New Queue(Of Boolean)({True, False})
        Dim messages = Answering(
            Sub()
                ' Points are 2 units apart on x2 and x3, which on the page is 56.69 points, i.e. 2
                ' cm at 28.35 points per cm.
                AddPoint(p, "A", "0", "0", "0") : AddPoint(p, "B", "0", "2", "0") : AddPoint(p, "C", "0", "0", "2")
                Click(p, "Button9")
                Type(p, "txtPolygonStr", "ab") : Click(p, "Button7")
                Click(p, "Button12")
                Type(p, "txtPolygonStr", "abc") : Click(p, "Button7")
                ' "ax" names the undefined point X, which produces the single error message
                ' asserted below; the empty text that follows produces none.
                Type(p, "txtPolygonStr", "ax")
                Type(p, "txtPolygonStr", "")
                Click(p, "Button8")
            End Sub,
            Function(f)
                Member(Of CheckBox)(f, "ChkVektorPfeil").Checked = vector.Dequeue()
                Click(f, "Button2")
                Return True
            End Function)
        Assert.Equal({"Eingabefehler: Punkt nicht definiert!"}, messages)
        Dim doc = Listing()
        ' AB is drawn as one line with a triangle arrowhead at its end, from x = 240.94 to 297.64,
        ' 56.7 points apart.
        Assert.Contains("(240.94, 297.64) (297.64, 297.64) line RGB(0,0,0) 1pt msoLineSolid arrows msoArrowheadNone/msoArrowheadTriangle", doc)
        ' The triangle ABC becomes a freeform of 4 nodes, the first point being repeated to close
        ' it.
        Assert.Contains("Freeform at (240.94, 240.94) size 56.69 x 56.69 4 nodes", doc)
        OnUi(Sub()
                 Assert.Equal("AB ABC", Rows(p, "Polygonliste"))
                 Assert.Equal("2 1", Rows(p, "ListVektorPfeile"))
                 UserClick(Member(Of ListBox)(p, "Polygonliste"), 1)
                 ' BtnAuf moves the selected ABC one row up, and the arrow codes follow it ("1
                 ' 2").
                 Click(p, "BtnAuf")
                 Assert.Equal("ABC AB|1 2", Rows(p, "Polygonliste") & "|" & Rows(p, "ListVektorPfeile"))
                 ' Button5 takes back the selected row, now ABC at the top, returning its letters
                 ' to txtPolygonStr and removing its arrow code.
                 Click(p, "Button5")
                 Assert.Equal("ABC|AB|2", Member(Of TextBox)(p, "txtPolygonStr").Text & "|" & Rows(p, "Polygonliste") & "|" & Rows(p, "ListVektorPfeile"))
                 Click(p, "Button3")
                 Assert.Equal("", Rows(p, "Polygonliste") & Rows(p, "ListVektorPfeile"))
             End Sub)
    End Sub

    <Fact>
    Public Sub PlaneFromItsCoordinateEquationGivesItsInterceptsAndTriangleOrRectangle()
        Dim p = Fresh()
        OnUi(Sub()
                 ' The plane 2x1 + 3x2 + 6x3 = 6 ("12/2" is evaluated on Leave) meets the axes at
                 ' 6/2 = 3, 6/3 = 2 and 6/6 = 1, which gives the points A, B, C and the triangle
                 ' ABC.
                 Type(p, "txtKoeffA", "2") : Type(p, "txtKoeffB", "3") : Type(p, "txtKoeffC", "6") : Type(p, "txtKoeffD", "12/2")
                 Click(p, "Button11")
                 Assert.Equal("A(3,00|0,00|0,00) B(0,00|2,00|0,00) C(0,00|0,00|1,00)|ABC", Rows(p, "Punktliste") & "|" & Rows(p, "Polygonliste"))
                 Click(p, "Button6")
                 ' With A = 0 the plane 3x2 + 6x3 = 6 runs parallel to the x1 axis, so only two
                 ' intercepts exist and the pane draws a rectangle ABCD out to x1 = 10.
                 Type(p, "txtKoeffA", "0") : Type(p, "txtKoeffD", "6")
                 Click(p, "Button11")
                 Assert.Equal("A(0,00|2,00|0,00) B(0,00|0,00|1,00) C(10,00|0,00|1,00) D(10,00|2,00|0,00)|ABCD", Rows(p, "Punktliste") & "|" & Rows(p, "Polygonliste"))
                 ' Points named by the pane follow the alphabet, and a plane needs a free letter for each
                 ' of its points, or it adds none (they were added unnamed).
                 Click(p, "Button6")
                 For i = 1 To 24
                     ' With an empty name each point takes the next free letter, so 24 points use
                     ' A to X and only Y and Z remain, two letters for the three a plane needs.
                     AddPoint(p, "", "1", "1", "1")
                 Next
                 Assert.EndsWith("W(1,00|1,00|1,00) X(1,00|1,00|1,00)", Rows(p, "Punktliste"))
                 Click(p, "Button11")
                 Assert.Equal(24, Member(Of ListBox)(p, "Punktliste").Items.Count)
             End Sub)
    End Sub

    <Fact>
    Public Sub PlaneInParameterFormIsDrawnAndConvertedToCoordinateForm()
        Dim p = Fresh()
        OnUi(Sub()
                 ' Support vector p = (1/2, 0, 0), directions u = (0, 1, 0) and v = (0, 0, 1), and
                 ' both parameters s and t run from -1 to 2.
                 For Each box In {"txtp1|1/2", "txtp2|0", "txtp3|0", "txtu1|0", "txtu2|1", "txtu3|0", "txtv1|0", "txtv2|0", "txtv3|1", "txts1|-1", "txts2|2", "txtt1|-1", "txtt2|2"}
                     Type(p, box.Split("|"c)(0), box.Split("|"c)(1))
                 Next
                 Click(p, "Button17")
                 Assert.Equal("A(0,00|0,00|0,00) B(0,50|0,00|0,00) C(0,50|1,00|0,00) D(0,50|0,00|1,00) E(0,50|1,00|1,00) F(0,50|-1,00|-1,00) G(0,50|-1,00|2,00) H(0,50|2,00|2,00) I(0,50|2,00|-1,00)|FGHI BDEC AB BC BD",
                              Rows(p, "Punktliste") & "|" & Rows(p, "Polygonliste"))
                 ' Button23 converts the plane to coordinate form: every point has x1 = 1/2, so
                 ' the result is 1·x1 + 0·x2 + 0·x3 = 0,5.
                 Click(p, "Button23")
                 Assert.Equal("   1,00;   0,00;   0,00;   0,50", String.Join(";", {"txtKoeffA", "txtKoeffB", "txtKoeffC", "txtKoeffD"}.Select(Function(n) Member(Of TextBox)(p, n).Text)))
             End Sub)
    End Sub

    <Fact>
    Public Sub LineThroughQInDirectionWIsDrawnOverItsRange()
        Dim p = Fresh()
        OnUi(Sub()
                 ' Line through q = (1, 2, 0) with direction w = (0, 0, 1), drawn for r from -1 to
                 ' 3/2.
                 For Each box In {"txtq1|1", "txtq2|2", "txtq3|0", "txtw1|0", "txtw2|0", "txtw3|1", "txtr1|-1", "txtr2|3/2"}
                     Type(p, box.Split("|"c)(0), box.Split("|"c)(1))
                 Next
                 Click(p, "Button20")
                 ' B = q and C = q + w; D = q + 1,5·w and E = q - w are the ends of the range. AB,
                 ' AC and BC carry arrows (code 2), and the line piece DE has none (code 1).
                 Assert.Equal("A(0,00|0,00|0,00) B(1,00|2,00|0,00) C(1,00|2,00|1,00) D(1,00|2,00|1,50) E(1,00|2,00|-1,00)|AB AC BC DE|2 2 2 1",
                              Rows(p, "Punktliste") & "|" & Rows(p, "Polygonliste") & "|" & Rows(p, "ListVektorPfeile"))
             End Sub)
    End Sub

    <Fact>
    Public Sub CoordinateWindowSetsAxisNamesArrowsGridColoursAndFont()
        Dim p = Fresh()
        Dim fontName = ""
        ' The dialog answer sets red in a colour dialog and a 14-point font in a font dialog; the
        ' font name actually chosen is read back from cmdFont's text.
        Answering(
            Sub()
                Member(Of TabControl)(p, "TabControl1").SelectedIndex = 1
                Click(p, "BtAchsen")
                Member(Of RadioButton)(p, "optPfeil2").PerformClick()
                ' Together with optPfeil2 this gives triangle arrowheads, and KStil1 leaves out
                ' the grey grid, as the zero count of RGB(192,192,192) below shows.
                Member(Of RadioButton)(p, "KStil1").PerformClick()
                Click(p, "cmdAchsenfarbe")
                Click(p, "cmdFont")
                fontName = Member(Of Button)(p, "cmdFont").Text
                Click(p, "Button8")
                Assert.Equal(" x - Achse", Member(Of Button)(p, "BtAchsen").Text)
                Click(p, "BtAchsen")
            End Sub,
            Function(f)
                Dim dialog = CommonDialogOf(f)
                If TypeOf dialog Is ColorDialog Then CType(dialog, ColorDialog).Color = Color.Red
                If TypeOf dialog Is FontDialog Then CType(dialog, FontDialog).Font = New Font("DejaVu Serif", 14)
                f.DialogResult = DialogResult.OK
                Return True
            End Function)
        Dim doc = Listing()
        ' All three axes are drawn as red 1,25-point lines ending in a triangle arrowhead.
        Assert.Equal(3, Count(doc, "line RGB(255,0,0) 1.25pt msoLineSolid arrows msoArrowheadNone/msoArrowheadTriangle"))
        Assert.Equal(0, Count(doc, "RGB(192,192,192)"))
        ' Lines using the chosen font that are not the tick number "1" are the axis labels; the
        ' label text between the first pair of quotes must be exactly x, y and z.
        Assert.Equal({"x", "y", "z"}, doc.Split({vbLf}, StringSplitOptions.None).Where(Function(l) l.Contains("font " & fontName & " 1") AndAlso Not l.Contains("""1""")).Select(Function(l) l.Split(""""c)(1)).OrderBy(Function(t) t))
    End Sub

    <Fact>
    Public Sub PreviewIsDrawnZoomedByDraggingZoomedOutAndReset()
        Dim p = Fresh()
        OnUi(Sub()
                 Dim box = Member(Of PictureBox)(p, "PictureBox5")
                 Dim range = Function() String.Join(" ", {"txtxMin", "txtxMax", "txtyMin", "txtyMax"}.Select(Function(n) Member(Of TextBox)(p, n).Text))
                 Click(p, "Button24")
                 Assert.NotNull(box.Image)
                 ' Positions are given in the preview's 512-pixel bitmap and scaled to the box's
                 ' displayed size, so the test does not depend on how large the box is shown.
                 Dim mouse = Sub(name As String, x As Integer, y As Integer) GetType(Control).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {New MouseEventArgs(MouseButtons.Left, 1, x * box.Width \ 512, y * box.Height \ 512, 0)})
                 ' With unit 1 and range -5 to 7 at 28,35 pixels per cm, x pixel 114 lies near x2
                 ' = 114/28,35 - 1 - 5 ≈ -1,98 and y pixel 57 near x3 = 7 + 1 - 57/28,35 ≈ 5,99;
                 ' the end point gives about 2,04 and 1,97, hence the range -2 to 2 and 2 to 6.
                 mouse("OnMouseDown", 114, 57) : mouse("OnMouseMove", 200, 150) : mouse("OnMouseUp", 228, 171)
                 Assert.Equal("-2,00 2,00 2,00 6,00", range())
                 Click(p, "Button26")
                 Assert.Equal("-5,00 7,00 -5,00 7,00", range())
                 ' Zooming out widens -5 to 7 to -8 to 10 and turns on chkautoscale, which is then
                 ' clicked off again before the reset.
                 Click(p, "Button25")
                 Assert.Equal("-8,00 10,00 -8,00 10,00", range())
                 Assert.True(Member(Of CheckBox)(p, "chkautoscale").Checked)
                 UserClick(Member(Of CheckBox)(p, "chkautoscale"))
                 Click(p, "Button26")
             End Sub)
    End Sub

    <Fact>
    Public Sub PreviewTakesItsWidthFromTheX2UnitAsTheDocumentDoes()
        Dim p = Fresh()
        Dim width = Function(x1 As String, x2 As String)
                        Type(p, "txtx1Einheit", x1) : Type(p, "txtx2Einheit", x2)
                        Dim image = CType(Member(Of PictureBox)(p, "PictureBox5").Image, Bitmap)
                        ' The rightmost pixel in row 3 that differs from the FloralWhite
                        ' background marks the drawn width.
                        Return Enumerable.Range(0, 512).Last(Function(x) image.GetPixel(x, 3).ToArgb() <> Color.FloralWhite.ToArgb())
                    End Function
        OnUi(Sub()
                 Dim plain = width("1", "1")
                 ' The x1 unit does not change the width, while doubling the x2 unit shrinks it to
                 ' between half and 100 pixels less than the plain width.
                 Assert.Equal(plain, width("2", "1"))
                 Assert.InRange(width("1", "2"), plain \ 2, plain - 100)
                 ' Puts the x2 unit back to 1.
                 Type(p, "txtx2Einheit", "1")
             End Sub)
    End Sub

    <Fact>
    Public Sub DrawingPutsGridTicksNumbersAxesPointsAndNamesIntoTheDocumentGroupedAsChosen()
        Dim p = Fresh()
        Answering(Sub()
                      Click(p, "Button10")
                      AddPoint(p, "A", "0", "2", "2")
                      Click(p, "Button8")
                  End Sub,
                  Function(f)
                      Member(Of RadioButton)(f, "PunktStil1").Checked = True
                      Click(f, "Button2")
                      Return True
                  End Function)
        Dim doc = Listing()
        Assert.Equal(1, OnUi(Function() Host.Word.ActiveDocument.Shapes.Count))
        ' Default grid: 58 grey lines, 24 ticks 4 points long lying either horizontally or
        ' vertically, 4 tick numbers "1" and 3 axes with open arrowheads.
        Assert.Equal(58, Count(doc, "RGB(192,192,192)"))
        Assert.Equal(24, Count(doc, "size 4 x 0 2 nodes") + Count(doc, "size 0 x 4 2 nodes"))
        Assert.Equal(4, Count(doc, "text ""1"" font"))
        Assert.Equal(3, Count(doc, "arrows msoArrowheadNone/msoArrowheadOpen"))
        Assert.Contains("Line at (294.8, 238.11) size 5.67 x 5.67 2 nodes (300.47, 243.78) (294.8, 238.11) line RGB(0,0,0) 1pt", doc)
        OnUi(Sub()
                 Host.Word.ActiveDocument.Select() : Host.Word.Selection.Delete()
                 Member(Of CheckBox)(p, "chkGruppierung").Checked = False
                 Click(p, "Button8")
                 Assert.Equal(5, Host.Word.ActiveDocument.Shapes.Count)
                 Member(Of CheckBox)(p, "chkGruppierung").Checked = True
                 ' A scalable drawing sits in a text box of its own size, not one grown by the cursor's place on the page.
                 Host.Word.ActiveDocument.Select() : Host.Word.Selection.Delete()
                 Member(Of CheckBox)(p, "chkskalierbar").Checked = True
                 Click(p, "Button8")
                 Member(Of CheckBox)(p, "chkskalierbar").Checked = False
             End Sub)
        ' 70,87 points is 2,5 cm and 396,85 points is 14 cm, so the text box has the drawing's own
        ' size.
        Assert.StartsWith("TextBox at (70.87, 70.87) size 396.85 x 396.85", Listing())
    End Sub

    <Fact>
    Public Sub ConstructionIsSavedAndLoadedSettingsKeptBetweenRunsAndDefaultsRestored()
        ' A unique file in the temp folder, deleted in the Finally block whatever the asserts do.
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "ageo-test-" & Guid.NewGuid().ToString("N") & ".txt")
        Dim p = Fresh()
        Dim proposed = ""
        ' Records the file name the dialog proposes, then types the test file into the dialog's
        ' file-name combo box, reached through FileDialog's private fields, and presses its
        ' open/save button.
        Dim answer = Function(f As Form)
                         Dim dialog = CType(CommonDialogOf(f), FileDialog)
                         proposed = dialog.FileName
                         Dim part = Function(name As String) GetType(FileDialog).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog)
                         CType(part("fileNameComboBox"), ComboBox).Text = file
                         CType(part("openSaveButton"), Button).PerformClick()
                         Return True
                     End Function
        Answering(Sub()
                      AddPoint(p, "A", "1", "2", "3")
                      Type(p, "txtPolygonStr", "A") : Click(p, "Button7")
                      Member(Of TabControl)(p, "TabControl1").SelectedIndex = 1
                      Member(Of RadioButton)(p, "optPfeil2").PerformClick()
                      ' Saved after optPfeil2 was chosen; the file is then loaded back after
                      ' Button6 has emptied the lists.
                      Click(p, "BtnSave")
                      Member(Of TabControl)(p, "TabControl1").SelectedIndex = 0
                      Click(p, "Button6")
                      Click(p, "BtnLoad")
                  End Sub, answer)
        Try
            ' A saved construction begins with the header line "MathGraph - AGeo".
            Assert.Equal("MathGraph - AGeo", IO.File.ReadLines(file).First())
            Assert.Equal(IO.Path.GetFileName(file), proposed)
            OnUi(Sub()
                     Assert.Equal("A(1,00|2,00|3,00)", Rows(p, "Punktliste"))
                     ' A second pane in a new form stands for the next run: it starts with the
                     ' last construction and the arrow setting, without any loading.
                     Dim nextRun As New Form
                     Dim pane As New AnalytischeGeometrie
                     nextRun.Controls.Add(pane)
                     nextRun.Show()
                     Assert.Equal("A(1,00|2,00|3,00)|True", Rows(pane, "Punktliste") & "|" & Member(Of RadioButton)(pane, "optPfeil2").Checked)
                     Answering(Sub() Click(pane, "BtnLoad"), answer)
                     nextRun.Close()
                     ' Button14 empties both lists and restores the range -5 to 7 and arrow style
                     ' optPfeil3.
                     Click(p, "Button14")
                     Assert.Equal("||-5,00 7,00|True", Rows(p, "Punktliste") & "|" & Rows(p, "Polygonliste") & "|" & Member(Of TextBox)(p, "txtxMin").Text & " " & Member(Of TextBox)(p, "txtxMax").Text & "|" & Member(Of RadioButton)(p, "optPfeil3").Checked)
                 End Sub)
            ' The second load's dialog also proposed the file's bare name.
            Assert.Equal(IO.Path.GetFileName(file), proposed)
        Finally
            IO.File.Delete(file)
        End Try
    End Sub

    <Fact>
    Public Sub WrongTermIsReportedWithTheInterpretersMessageAndThePaneKeepsWorking()
        Dim p = Fresh()
        Dim expected = ""
        Dim messages = Answering(
            Sub()
                ' The broken term "1/(" is reported on Leave and left in the box unchanged.
                Type(p, "x1str", "1/(")
                Dim interpreter = Member(Of Object)(p, "Interpreter")
                ' The message expected is read from the interpreter's public field Fehler, so the
                ' test does not depend on its wording.
                expected = CStr(interpreter.GetType().GetField("Fehler").GetValue(interpreter))
                Assert.Equal("1/(", Member(Of TextBox)(p, "x1str").Text)
                ' The same pane can still add a point after the error.
                AddPoint(p, "A", "2", "1", "0")
            End Sub)
        Assert.NotEqual("", expected)
        Assert.Equal({expected}, messages)
        Assert.Equal("A(2,00|1,00|0,00)", OnUi(Function() Rows(p, "Punktliste")))
    End Sub

    <Fact>
    Public Sub EveryCoordinateCoefficientVectorAndFactorBoxEvaluatesItsTermOnLeave()
        Dim p = Fresh()
        Dim boxes = "txtKoeffA txtKoeffB txtKoeffC txtKoeffD txtp1 txtp2 txtp3 txtq1 txtq2 txtq3 txtr1 txtr2 txts1 txts2 txtt1 txtt2 txtu1 txtu2 txtu3 txtv1 txtv2 txtv3 txtw1 txtw2 txtw3 x1str x2str x3str".Split(" "c)
        OnUi(Sub()
                 For Each box In boxes
                     ' "1/4+.5" is 0,25 + 0,5, so every box must show 0,75 after its Leave.
                     Type(p, box, "1/4+.5")
                 Next
                 Assert.Equal(String.Join(" ", boxes.Select(Function(b) b & "=0,75")), String.Join(" ", boxes.Select(Function(b) b & "=" & Member(Of TextBox)(p, b).Text)))
             End Sub)
    End Sub

    <Fact>
    Public Sub TakingBackARowRemovesThatRowFromEveryParallelList()
        Dim p = Fresh()
        ' Widths come from the dialogs opened by Button10 (3, then 1); vector answers come from
        ' those opened by Button9 (arrow, then none).
        Dim widths As New Queue(Of Integer)({3, 1})
        Dim vector As New Queue(Of Boolean)({True, False})
        Answering(Sub()
                      AddPoint(p, "A", "0", "0", "0")
                      Click(p, "Button10") : AddPoint(p, "B", "0", "1", "0")
                      Click(p, "Button10") : AddPoint(p, "C", "0", "0", "1")
                      UserClick(Member(Of ListBox)(p, "Punktliste"), 2)
                      ' Taking back C (row 2) also removes its width, leaving A's default 1 and
                      ' B's 3.
                      Click(p, "cmdDel")
                      Assert.Equal("A(0,00|0,00|0,00) B(0,00|1,00|0,00)|1 3", Rows(p, "Punktliste") & "|" & Rows(p, "ListPunktBreite"))
                      Type(p, "txtPolygonStr", "AB") : Click(p, "Button7")
                      Click(p, "Button9") : Type(p, "txtPolygonStr", "BA") : Click(p, "Button7")
                      Click(p, "Button9") : Type(p, "txtPolygonStr", "AB") : Click(p, "Button7")
                      ' The list holds AB twice; row 2 is the second AB, and only it and its arrow
                      ' code 1 are removed.
                      UserClick(Member(Of ListBox)(p, "Polygonliste"), 2)
                      Click(p, "Button5")
                      Assert.Equal("AB BA|1 2", Rows(p, "Polygonliste") & "|" & Rows(p, "ListVektorPfeile"))
                  End Sub,
                  Function(f)
                      ' The form type tells the point attribute dialog apart from the vector
                      ' dialog.
                      If TypeOf f Is PunktAttribute Then
                          Member(Of NumericUpDown)(f, "UpDnLinienbreitePkt").Value = widths.Dequeue()
                      Else
                          Member(Of CheckBox)(f, "ChkVektorPfeil").Checked = vector.Dequeue()
                      End If
                      Click(f, "Button2")
                      Return True
                  End Function)
    End Sub

    <Fact>
    Public Sub AutoscaledUnitsReachTheX2AndX3UnitBoxesAndTheDocument()
        Dim p = Fresh()
        OnUi(Sub()
                 Member(Of CheckBox)(p, "chkautoscale").Checked = True
                 ' With autoscale on, the range -10 to 30 sets the x2 unit to 5, while x1 and x3
                 ' keep 1.
                 Type(p, "txtxMin", "-10") : Type(p, "txtxMax", "30")
                 Click(p, "Button24") : Click(p, "Button8")
                 Member(Of CheckBox)(p, "chkautoscale").Checked = False
                 Assert.Equal("1,0 5,000 1,000", String.Join(" ", {"txtx1Einheit", "txtx2Einheit", "txtx3Einheit"}.Select(Function(n) Member(Of TextBox)(p, n).Text)))
             End Sub)
        ' One line in the document is 198,43 points long, i.e. 7 cm.
        Assert.Equal(1, Count(Listing(), "size 198.43 x 0 2 nodes"))
        ' A range whose ends cut to the same whole number gets the smallest step (it threw).
        OnUi(Sub()
                 Member(Of CheckBox)(p, "chkautoscale").Checked = True
                 Type(p, "txtxMin", "0,5") : Type(p, "txtxMax", "0,9")
                 Click(p, "Button24")
                 ' 0,5 and 0,9 both cut to 0, and the smallest step, 0,100, is used.
                 Assert.Equal("0,100", Member(Of TextBox)(p, "txtx2Einheit").Text)
                 Member(Of CheckBox)(p, "chkautoscale").Checked = False
             End Sub)
    End Sub

    <Fact>
    Public Sub DragZoomLandsOnTheRangeDraggedOverInTheStretchedPreview()
        Dim p = Fresh()
        OnUi(Sub()
                 Dim box = Member(Of PictureBox)(p, "PictureBox5")
                 Dim range = Function() String.Join(" ", {"txtxMin", "txtxMax", "txtyMin", "txtyMax"}.Select(Function(n) Member(Of TextBox)(p, n).Text))
                 Type(p, "txtx1Einheit", "3") : Type(p, "txtx2Einheit", "2")
                 ' The mouse at x2 | x3 (units 2 and 1 from -5 and 7, 28,35 bitmap pixels a cm) in the stretched box.
                 Dim mouse = Sub(name As String, x2 As Double, x3 As Double) GetType(Control).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box,
                                 {New MouseEventArgs(MouseButtons.Left, 1, CInt(28.35 * ((x2 + 5) / 2 + 1) * box.Width / 512), CInt(28.35 * (7 - x3 + 1) * box.Height / 512), 0)})
                 ' With units 3 and 2 the drag from (1|5) to (5|1) must land on 1 to 5 on both
                 ' axes.
                 mouse("OnMouseDown", 1, 5) : mouse("OnMouseUp", 5, 1)
                 Assert.Equal("1,00 5,00 1,00 5,00", range())
                 Click(p, "Button25")
                 Member(Of CheckBox)(p, "chkautoscale").Checked = False
                 ' Zooming out from 1 to 5 gives 0 to 7 on x2 and 0 to 6 on x3.
                 Assert.Equal("0,00 7,00 0,00 6,00", range())
                 ' A unit of 0 is taken as 1: the rounding to half units never ended, and preview and drawing overflowed.
                 Type(p, "txtx2Einheit", "0")
                 mouse("OnMouseDown", 1, 5) : mouse("OnMouseUp", 5, 1)
                 Click(p, "Button8")
                 Assert.DoesNotContain("NaN", Host.Listing())
                 Type(p, "txtx2Einheit", "1")
             End Sub)
    End Sub

    <Fact>
    Public Sub NegativeAxisBoxesDrawTheirOwnExtensionsAndOnlyThoseGetAThirdOfTheAxisWidth()
        Dim p = Fresh()
        OnUi(Sub()
                 ' The first drawing uses the 1,5-point axes only; the second is drawn with the
                 ' negative x2 extension.
                 Member(Of NumericUpDown)(p, "Achsenlinienbreite").Value = 1.5D
                 Click(p, "Button8")
                 Member(Of CheckBox)(p, "Chknx2Achse").Checked = True
                 Click(p, "Button8")
                 Member(Of CheckBox)(p, "Chknx2Achse").Checked = False
             End Sub)
        Dim doc = Listing()
        ' 6 axes (3 per drawing) at 1,5 points, and the single 0,5-point line, a third of the axis
        ' width, is the x2 extension, the horizontal line from 85,04 to 467,72.
        Assert.Equal("6 1 1", Count(doc, " 1.5pt msoLineSolid arrows") & " " & Count(doc, " 0.5pt ") & " " & Count(doc, "x 0 2 nodes (85.04, 297.64) (467.72, 297.64) line RGB(0,0,0) 0.5pt"))
    End Sub

    <Fact>
    Public Sub LabelBoxesAreFilledUnlessTextfelderTransparentIsTicked()
        Dim p = Fresh()
        OnUi(Sub()
                 Click(p, "Button8")
                 Member(Of CheckBox)(p, "chktransparent").Checked = True
                 Click(p, "Button8")
             End Sub)
        Dim boxes = Listing().Split({vbLf}, StringSplitOptions.None).Where(Function(l) l.Contains("TextBox at")).Select(Function(l) l.Contains("fill none"))
        ' Each drawing has 9 label text boxes: filled in the first, with "fill none" in the one
        ' drawn with chktransparent ticked.
        Assert.Equal(Enumerable.Repeat(False, 9).Concat(Enumerable.Repeat(True, 9)), boxes)
    End Sub

End Class
