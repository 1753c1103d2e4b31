''' <summary>The grid pane (Karos and log tabs) and the attribute dialogs, opened through the panes' buttons.</summary>
Public Class GitternetzTests

    ''' <summary>Shows the grid pane with default values on the given tab; the document is empty.</summary>
    Private Shared Function GridPane(tab As String) As MathGraphAddIn.Gitternetz
        ' The defaults are clicked before the tab is chosen, so each test starts from the default
        ' values rather than from what the pane showed before.
        Dim p = ShowPane(Of MathGraphAddIn.Gitternetz)()
        OnUi(Sub()
                 Click(p, "cmdDefault")
                 Member(Of TabControl)(p, "TabControl1").SelectedTab = Member(Of TabPage)(p, tab)
             End Sub)
        Return p
    End Function

    Private Shared Function Rows() As String()
        ' Splitting on both CR and LF with empty entries removed turns a CR LF pair into one
        ' break, so no row is blank and r(0) is the first row of the listing.
        Return Listing().Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    ''' <summary>Opens a dialog by a pane's button; the dialog is set up by setUp (on the dialog's own loop) and closed by it.</summary>
    Private Shared Sub OpenDialog(pane As Control, button As String, setUp As Action(Of Form), Optional colour As Color = Nothing)
        ' The callback below receives each form, f, that the click opens: once for the attribute
        ' dialog, and again for a colour dialog that setUp opens from it.
        Answering(Sub()
                      Click(pane, button)
                  End Sub,
                  Function(f)
                      Dim chooser = TryCast(CommonDialogOf(f), ColorDialog)
                      If chooser Is Nothing Then
                          ' A form without a common dialog is the attribute dialog itself. setUp
                          ' is posted with BeginInvoke rather than called, so it runs from that
                          ' dialog's loop once the dialog is showing, and the clicks it makes can
                          ' open further dialogs that come back to this callback.
                          f.BeginInvoke(New MethodInvoker(Sub() setUp(f)))
                      ElseIf colour <> Nothing Then
                          ' When a colour is passed, the colour dialog is answered with it and OK,
                          ' as a user picking that colour would.
                          chooser.Color = colour
                          f.DialogResult = DialogResult.OK
                      Else
                          ' When no colour is passed, False is returned for the colour dialog;
                          ' ColourDialogReturnsTheChosenColourAndKeepsThePresetOnCancel expects
                          ' the swatch to keep its old colour then.
                          Return False
                      End If
                      Return True
                  End Function)
    End Sub

    <Fact>
    Public Sub KarosDrawsGroupedGridWithBoldLinesInScalableTextBox()
        Dim p = GridPane("TabPage1")
        OnUi(Sub()
                 Member(Of CheckBox)(p, "ChkwMarkierung").CheckState = CheckState.Checked
                 Member(Of CheckBox)(p, "ChksMarkierung").CheckState = CheckState.Checked
                 Member(Of CheckBox)(p, "chkskalierbar").Checked = True
                 Click(p, "cmdZeichnen")
             End Sub)
        Dim r = Rows()
        ' The text box has the grid's size, not one grown by the cursor's place on the page.
        Assert.StartsWith("TextBox at (70.87, 70.87) size 340.16 x 170.08", r(0))
        ' 70.87 pt is 2,5 cm (72 · 2,5 / 2,54), and 340.16 x 170.08 pt is 12 x 6 cm; the group
        ' fills the text box exactly.
        Assert.StartsWith("  Group at (70.87, 70.87) size 340.16 x 170.08", r(1))
        ' 12 cm x 6 cm at 5 mm: 25 vertical, then 13 horizontal lines; every 5th of each, from the first, is bold.
        Dim lines = r.Skip(2).ToArray()
        ' 12 cm in 5 mm steps is 24 steps and 25 lines, and 6 cm is 12 steps and 13 lines. That
        ' makes 38 rows, none of which is anything but a line.
        Assert.Equal(38, lines.Length)
        Assert.All(lines, Sub(l) Assert.StartsWith("    Line at", l))
        ' lines(20) is the 21st vertical line: 70.87 + 20 · 5 mm = 70.87 + 283.46 = 354.33 pt
        ' across.
        Assert.StartsWith("    Line at (354.33, 70.87) size 0 x 170.08", lines(20))
        ' lines(37) is the last horizontal line, the bottom edge: 70.87 + 170.08 ≈ 240.94 pt down.
        Assert.StartsWith("    Line at (70.87, 240.94) size 340.16 x 0", lines(37))
        Assert.Equal({0, 5, 10, 15, 20, 25, 30, 35}, Enumerable.Range(0, 38).Where(Function(i) lines(i).Contains(" 1.5pt ")))
        ' The other 38 − 8 = 30 lines keep the thin grey default style.
        Assert.Equal(30, lines.Count(Function(l) l.Contains("RGB(128,128,128) 0.75pt msoLineSolid")))
    End Sub

    <Fact>
    Public Sub KarosLeaveHandlersClampSizesAndWithoutScalableGraphicTheGroupStaysOnThePage()
        Dim p = GridPane("TabPage1")
        ' Each entry is box|typed text|text expected after leaving the box: 45 cm becomes 10, text
        ' becomes 1, −7,9 mm becomes 8, a bold interval of 0 becomes 1, and 4 and 40 stay as
        ' typed.
        Dim entries = {"x_Max|45|10", "y_max|abc|1", "deltaXE|-7.9|8", "deltaYE|4|4", "txtnwFett|0|1", "txtnsFett|40|40"}
        Dim shown = OnUi(Function()
                             Member(Of CheckBox)(p, "chkskalierbar").Checked = False
                             Member(Of CheckBox)(p, "ChkwMarkierung").CheckState = CheckState.Checked
                             Member(Of CheckBox)(p, "ChksMarkierung").CheckState = CheckState.Checked
                             For Each e In entries
                                 Dim box = Member(Of TextBox)(p, e.Split("|"c)(0))
                                 ' Each box gets the focus before its text is set, so focusing the
                                 ' next box leaves it and its Leave handler sees the typed text.
                                 box.Focus()
                                 box.Text = e.Split("|"c)(1)
                             Next
                             Click(p, "cmdZeichnen")
                             Return entries.Select(Function(e) Member(Of TextBox)(p, e.Split("|"c)(0)).Text).ToArray()
                         End Function)
        ' The boxes must show the corrected values, and the drawing below is made from those
        ' values, not from what was typed.
        Assert.Equal(entries.Select(Function(e) e.Split("|"c)(2)), shown)
        Dim r = Rows()
        ' 10 cm x 1 cm, 8 mm and 4 mm apart: 13 vertical and 3 horizontal lines in one group; every
        ' vertical line is bold, and of the horizontal ones only the first.
        Assert.StartsWith("Group at (70.87, 70.87) size 283.46 x 28.35", r(0))
        ' One group row, 13 vertical lines (0 to 96 mm in 8 mm steps) and 3 horizontal ones (0, 4,
        ' 8 mm): 1 + 13 + 3 = 17 rows.
        Assert.Equal(17, r.Length)
        ' A bold interval of 1 makes all 13 vertical lines bold, and one of 40 makes only the
        ' first horizontal line bold: 13 + 1 = 14.
        Assert.Equal(14, r.Count(Function(l) l.Contains(" 1.5pt ")))
        ' r(14) comes after the group row and the 13 vertical lines, so it is the first horizontal
        ' line.
        Assert.Contains(" 1.5pt ", r(14))
    End Sub

    <Fact>
    Public Sub LogTabDrawsSemiLogGridWithLabels()
        Dim p = GridPane("TabPage2")
        OnUi(Sub()
                 Member(Of RadioButton)(p, "chkxlin").Checked = True
                 Member(Of RadioButton)(p, "chkylog").Checked = True
                 Member(Of CheckBox)(p, "chkBeschr").Checked = True
                 Member(Of CheckBox)(p, "chkskalierbar").Checked = True
                 Member(Of TextBox)(p, "txtxLaenge").Text = "2"
                 Member(Of TextBox)(p, "txtydlaenge").Text = "2"
                 Member(Of NumericUpDown)(p, "UpDowndy").Value = 1
                 Click(p, "cmdZeichnen")
             End Sub)
        Dim r = Rows()
        ' With chkskalierbar checked, the outer row is a text box and the grid groups are nested
        ' inside it.
        Assert.StartsWith("TextBox at (70.87, 70.87)", r(0))
        ' The outer group reaches 20 pt left of the grid (50.87 = 70.87 − 20), where the labels
        ' stand, and is 56.69 + 20 = 76.69 pt wide.
        Assert.StartsWith("  Group at (50.87, 63.87) size 76.69 x 76.69", r(1))
        ' x linear: 2 cm at 5 mm gives 5 lines, 2 cm high.
        Assert.StartsWith("    Group at (70.87, 70.87) size 56.69 x 56.69", r(2))
        Assert.Equal(5, r.Count(Function(l) l.StartsWith("      Line at") AndAlso l.Contains("size 0 x 56.69")))
        ' y log: one decade of 2 cm, labels 1 ... 9, 1 left of it; its first line at the bottom, its last at the top.
        Dim labels = r.Where(Function(l) l.Contains("TextBox at (50.87")).Select(Function(l) l.Split(""""c)(1))
        Assert.Equal({"1", "2", "3", "4", "5", "6", "7", "8", "9", "1"}, labels)
        Dim logLines = r.Where(Function(l) l.Contains("size 56.69 x 0")).ToArray()
        ' One decade has 67 horizontal lines; the decimal-comma test finds 134 for two decades.
        Assert.Equal(67, logLines.Length)
        ' 127.56 pt is 70.87 + 56.69, the bottom edge of the 2 cm decade.
        Assert.StartsWith("      Line at (70.87, 127.56)", logLines.First())
        Assert.StartsWith("      Line at (70.87, 70.87)", logLines.Last())
    End Sub

    <Fact>
    Public Sub LogTabReadsLengthsWithDecimalCommaForLogXAndLinearY()
        Dim p = GridPane("TabPage2")
        OnUi(Sub()
                 Member(Of RadioButton)(p, "chkxlog").Checked = True
                 Member(Of RadioButton)(p, "chkylin").Checked = True
                 Member(Of CheckBox)(p, "chkBeschr").Checked = False
                 Member(Of CheckBox)(p, "chkskalierbar").Checked = False
                 ' A length with a decimal comma and no leading digit, which must be read as 0,5
                 ' cm.
                 Member(Of TextBox)(p, "txtxdlaenge").Text = ",5"
                 Member(Of NumericUpDown)(p, "UpDowndx").Value = 2
                 Member(Of TextBox)(p, "txtyLaenge").Text = ",5"
                 Member(Of TextBox)(p, "txtdyLaenge").Text = "2"
                 Click(p, "cmdZeichnen")
             End Sub)
        Dim r = Rows()
        ' The boxes take two characters: 2 decades of 0,5 cm wide, 0,5 cm high; horizontal lines every 2 mm.
        Assert.StartsWith("Group at (70.87, 70.87) size 28.35 x 14.17", r(0))
        Assert.Equal(3, r.Count(Function(l) l.Contains("size 28.35 x 0")))
        ' 67 vertical lines for each of the 2 decades: 134.
        Assert.Equal(134, r.Count(Function(l) l.Contains("size 0 x 14.17")))
    End Sub

    <Fact>
    Public Sub LinePropertiesDialogSetsTheDrawnLinesDefaultsResetThemAndSettingsAreKept()
        Dim p = GridPane("TabPage1")
        ' The grid is not scalable, so Rows()(0) is the group and Rows()(1) the first grid line.
        OnUi(Sub() Member(Of CheckBox)(p, "chkskalierbar").Checked = False)
        OpenDialog(p, "Button1", Sub(f)
                                     Member(Of RadioButton)(f, "Stil3").Checked = True
                                     Member(Of NumericUpDown)(f, "spnpt").Value = 1.5D
                                     ' cmdFarbe1 opens the colour dialog, which OpenDialog answers
                                     ' with the red passed below; Button2 then accepts the
                                     ' attribute dialog.
                                     Click(f, "cmdFarbe1")
                                     Click(f, "Button2")
                                 End Sub, Color.Red)
        OnUi(Sub() Click(p, "cmdZeichnen"))
        Assert.Contains("line RGB(255,0,0) 1.5pt msoLineRoundDot", Rows()(1))
        ' A new run of the pane loads what the last drawing stored.
        Dim kept = OnUi(Function()
                            Using again As New MathGraphAddIn.Gitternetz
                                ' The fields are read from a fresh instance after CreateControl,
                                ' without showing it; End Using disposes it.
                                again.CreateControl()
                                Return {Member(Of Integer)(again, "Linienstil"), Member(Of Single)(again, "Linienbreite"), Member(Of Long)(again, "Linienfarbe")}
                            End Using
                        End Function)
        ' Stil3 is stored as style 2, and red as 255, with the red byte in the lowest place of the
        ' colour number.
        Assert.Equal({2.0, 1.5, 255.0}, kept.Select(Function(v) CDbl(v)))
        OnUi(Sub()
                 ' The document is emptied so the next listing holds only the new grid.
                 Host.Word.ActiveDocument.Select()
                 Host.Word.Selection.Delete()
                 Click(p, "cmdDefault")
                 Click(p, "cmdZeichnen")
             End Sub)
        Assert.Contains("line RGB(128,128,128) 0.75pt msoLineSolid", Rows()(1))
        ' The defaults also rewrite the stored settings: the width with a decimal comma, and grey
        ' as 128 + 128 · 256 + 128 · 65536 = 8421504.
        Assert.Equal({"0", "0,75", "8421504"}, {"Linienart", "Linienbreite", "Linienfarbe"}.Select(Function(k) GetSetting("MathGraphA5", "Eigenschaften", k)))
    End Sub

    <Fact>
    Public Sub ColourDialogReturnsTheChosenColourAndKeepsThePresetOnCancel()
        Dim p = GridPane("TabPage1")
        Dim seen As New List(Of Color)
        OpenDialog(p, "Button1", Sub(f)
                                     Dim swatch = Member(Of Button)(f, "cmdFarbe1")
                                     ' The first run records the swatch's preset colour, then its
                                     ' colour after blue is picked.
                                     seen.Add(swatch.BackColor)
                                     Click(f, "cmdFarbe1")
                                     seen.Add(swatch.BackColor)
                                     f.Close()
                                 End Sub, Color.Blue)
        ' The first run ended with f.Close rather than Button2, so the blue was not kept. This run
        ' starts from grey, and its colour dialog gets no colour, so the swatch must stay grey.
        OpenDialog(p, "Button1", Sub(f)
                                     Dim swatch = Member(Of Button)(f, "cmdFarbe1")
                                     Click(f, "cmdFarbe1")
                                     seen.Add(swatch.BackColor)
                                     f.Close()
                                 End Sub)
        Assert.Equal({Color.FromArgb(128, 128, 128).ToArgb(), Color.Blue.ToArgb(), Color.FromArgb(128, 128, 128).ToArgb()}, seen.Select(Function(c) c.ToArgb()))
    End Sub

    <Fact>
    Public Sub ColourDialogCancelledAfterAnotherColourKeepsTheOldColour()
        Dim p = GridPane("TabPage1")
        OnUi(Sub() Member(Of CheckBox)(p, "chkskalierbar").Checked = False)
        Answering(Sub() Click(p, "Button1"),
                  Function(f)
                      Dim chooser = TryCast(CommonDialogOf(f), ColorDialog)
                      If chooser Is Nothing Then
                          ' cmdFarbe1 opens the colour dialog handled in the other branch; once
                          ' that dialog returns, Button2 accepts the attribute dialog.
                          f.BeginInvoke(New MethodInvoker(Sub()
                                                              Click(f, "cmdFarbe1")
                                                              Click(f, "Button2")
                                                          End Sub))
                      Else
                          ' Clicks the blue swatch as the user does; under Mono that changes Color at once.
                          Dim swatch = Member(Of Control)(chooser, "baseColorControl").Controls.Cast(Of Control)().First(Function(c) c.GetType().Name = "SmallColorControl" AndAlso Member(Of Color)(c, "InternalColor") = Color.Blue)
                          swatch.GetType().GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(swatch, {EventArgs.Empty})
                          ' Cancelling after the pick must leave the line at the default grey,
                          ' which is checked below.
                          f.DialogResult = DialogResult.Cancel
                      End If
                      Return True
                  End Function)
        OnUi(Sub() Click(p, "cmdZeichnen"))
        Assert.Contains("line RGB(128,128,128) 0.75pt", Rows()(1))
    End Sub

    <Fact>
    Public Sub GridsEndWithTheirClosingLines()
        Dim p = GridPane("TabPage1")
        ' Each entry is box|text; the Karos sizes and the log-tab lengths are all typed before the
        ' first drawing, and the log tab reuses its lengths later.
        Dim entries = {"x_Max|9", "y_max|6", "deltaXE|5", "deltaYE|2", "txtxLaenge|2", "txtyLaenge|1", "txtdxLaenge|,5", "txtdyLaenge|1"}
        OnUi(Sub()
                 Member(Of CheckBox)(p, "chkskalierbar").Checked = False
                 For Each e In entries
                     Member(Of TextBox)(p, e.Split("|"c)(0)).Text = e.Split("|"c)(1)
                 Next
                 Click(p, "cmdZeichnen")
             End Sub)
        Dim karos = Rows()
        OnUi(Sub()
                 ' The document is emptied so that the log listing does not include the Karos
                 ' grid.
                 Host.Word.ActiveDocument.Select()
                 Host.Word.Selection.Delete()
                 Member(Of TabControl)(p, "TabControl1").SelectedTab = Member(Of TabPage)(p, "TabPage2")
                 Member(Of RadioButton)(p, "chkxlin").Checked = True
                 Member(Of RadioButton)(p, "chkylin").Checked = True
                 Click(p, "cmdZeichnen")
             End Sub)
        Dim log = Rows()
        ' 9 x 6 cm at 5 and 2 mm: 19 and 31 lines; linear 2 x 1 cm at 0,5 and 1 mm: 41 and 11 lines.
        Assert.Equal({19, 31, 41, 11}, {karos.Count(Function(l) l.Contains("size 0 x 170.08")), karos.Count(Function(l) l.Contains("size 255.12 x 0")),
                                        log.Count(Function(l) l.Contains("size 0 x 28.35")), log.Count(Function(l) l.Contains("size 56.69 x 0"))})
    End Sub

    <Fact>
    Public Sub LinienwahlRestoresAndReturnsTheDashStyleAndWidthOfItsSlot()
        Dim tp = ShowPane(Of MathGraphAddIn.TurboPlot)()
        Dim shown As New List(Of Object)
        Dim before As Decimal
        OpenDialog(tp, "cmdfkt1", Sub(f)
                                      ' The slot's starting width is kept so that round 2 can put
                                      ' it back.
                                      before = Member(Of NumericUpDown)(f, "spnpt").Value
                                      Member(Of RadioButton)(f, "Stil3").Checked = True
                                      Member(Of NumericUpDown)(f, "spnpt").Value = 1.25D
                                      Click(f, "Button2")
                                  End Sub)
        ' Round 1 reads the saved values. Round 2 reads them again after round 1 accepted without
        ' changes, then sets Stil1 and the old width.
        For round = 1 To 2
            OpenDialog(tp, "cmdfkt1", Sub(f)
                                          shown.Add(Member(Of RadioButton)(f, "Stil3").Checked)
                                          shown.Add(Member(Of NumericUpDown)(f, "spnpt").Value)
                                          If round = 2 Then
                                              Member(Of RadioButton)(f, "Stil1").Checked = True
                                              Member(Of NumericUpDown)(f, "spnpt").Value = before
                                          End If
                                          Click(f, "Button2")
                                      End Sub)
        Next
        ' Both rounds must show Stil3 checked and 1.25.
        Assert.Equal(New Object() {True, 1.25D, True, 1.25D}, shown)
    End Sub

    <Fact>
    Public Sub PointAndPolygonDialogsReturnWhatTheirPanesShowAgain()
        Dim shown As New List(Of Decimal)
        Dim tp = ShowPane(Of MathGraphAddIn.TurboPlot)()
        OpenDialog(tp, "cmdnPunkt", Sub(f)
                                        Member(Of RadioButton)(f, "Punktstil4").Checked = True
                                        Member(Of NumericUpDown)(f, "UpDnLinienbreitePkt").Value = 3
                                        Member(Of NumericUpDown)(f, "UpDnPunktgroesse").Value = 2
                                        Click(f, "Button2")
                                    End Sub)
        OpenDialog(tp, "cmdnPunkt", Sub(f)
                                        ' A checked radio button is recorded as 1 and an unchecked
                                        ' one as 0, so it fits in the Decimal list.
                                        shown.AddRange({If(Member(Of RadioButton)(f, "Punktstil4").Checked, 1D, 0D), Member(Of NumericUpDown)(f, "UpDnLinienbreitePkt").Value, Member(Of NumericUpDown)(f, "UpDnPunktgroesse").Value})
                                        f.Close()
                                    End Sub)
        Dim go = ShowPane(Of MathGraphAddIn.GrafikObjekte)()
        OpenDialog(go, "Button9", Sub(f)
                                      Member(Of RadioButton)(f, "Stil4").Checked = True
                                      Member(Of NumericUpDown)(f, "spnpt").Value = 2
                                      Member(Of NumericUpDown)(f, "spnTransparenz").Value = 40
                                      Click(f, "Button2")
                                  End Sub)
        OpenDialog(go, "Button9", Sub(f)
                                      shown.AddRange({If(Member(Of RadioButton)(f, "Stil4").Checked, 1D, 0D), Member(Of NumericUpDown)(f, "spnpt").Value, Member(Of NumericUpDown)(f, "spnTransparenz").Value})
                                      f.Close()
                                  End Sub)
        OpenDialog(go, "Button11", Sub(f)
                                       Member(Of NumericUpDown)(f, "UpDnLinienbreitePkt").Value = 4
                                       Member(Of NumericUpDown)(f, "UpDnPunktgroesse").Value = 3
                                       Click(f, "Button2")
                                   End Sub)
        OpenDialog(go, "Button11", Sub(f)
                                       shown.AddRange({Member(Of NumericUpDown)(f, "UpDnLinienbreitePkt").Value, Member(Of NumericUpDown)(f, "UpDnPunktgroesse").Value})
                                       f.Close()
                                   End Sub)
        ' Point dialog from TurboPlot 1, 3, 2; polygon dialog 1, 2, 40; point dialog from
        ' GrafikObjekte 4, 3.
        Assert.Equal({1D, 3D, 2D, 1D, 2D, 40D, 4D, 3D}, shown)
    End Sub

    <Fact>
    Public Sub HelpOpensWithItsPicture()
        Dim tp = ShowPane(Of MathGraphAddIn.TurboPlot)()
        Dim opened As Form = Nothing
        Dim picture As Image = Nothing
        OpenDialog(tp, "HilfeBtn", Sub(f)
                                       ' The form is kept so that its type can be checked after it
                                       ' is closed.
                                       opened = f
                                       picture = Member(Of PictureBox)(f, "PictureBox1").Image
                                       f.Close()
                                   End Sub)
        Assert.IsType(Of MathGraphAddIn.Hilfe)(opened)
        Assert.NotNull(picture)
    End Sub

End Class
