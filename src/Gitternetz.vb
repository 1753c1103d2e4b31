' Draws grids into the active Word document as line shapes, starting at the current selection's
' position on the page. There are two kinds: a plain linear grid (zeichnen), and a grid whose axes
' can each be linear or logarithmic with decade labels (logzeichnen). Sizes and spacings come from
' the control's text boxes and are converted to points through the running Word instance. Each
' batch of new shapes is merged into one group by gruppieren, which uses the one-based start index
' kept in ShapesStart. Line style, width and colour are held in three fields: Initialize loads
' them from the settings store, the Linienattribute dialog edits them, and Registry_Schreiben
' saves them before every drawing.
Imports Word = Microsoft.Office.Interop.Word

Public Class Gitternetz
    ''' <summary>
    ''' Width in points, assigned to each line's Weight; highlighted lines in zeichnen get twice
    ''' this value.
    ''' </summary>
    Private Linienbreite As Single      'Linieneigenschaften
    ''' <summary>
    ''' Index that ConvertDrawStyle turns into a dash style; 0 to 4 select a style, anything else
    ''' draws solid.
    ''' </summary>
    Private Linienstil As Integer
    Const Reg1 As String = "MathGraphA5"   'Aufbau der Registry
    Const Reg2 As String = "Eigenschaften"
    Private Const Reg10 As String = "MathGraphA4"
    Private Const Reg20 As String = "Reg"
    Const RegText As String = "Nicht registrierte Shareware!     "
    Private regflag As Boolean
    Dim Interpreter As New TermInterpreter
    ''' <summary>
    ''' One-based index into Shapes of the first shape of the batch being drawn. It is reset to
    ''' Count + 1 before drawing and after each grouping, so the next gruppieren call covers only
    ''' shapes added since.
    ''' </summary>
    Dim ShapesStart As Integer
    Dim ShapesStart0 As Integer         'Aufpassen! ShapesStart0 wird in logzeichnen innerhalb einer Fok. benörigt
    ''' <summary>
    ''' RGB value passed straight to ForeColor.RGB; the Initialize default 8421504 is the same value
    ''' as &amp;H808080 in cmdDefault_Click.
    ''' </summary>
    Dim Linienfarbe As Long
    ''' <summary>
    ''' Attaches to an already running Word instance when the control is created; GetObject with an
    ''' omitted path raises an error if none is running.
    ''' </summary>
    Dim WdApp As Word.Application = GetObject(, "Word.Application")
    Dim ObjektGruppe() As Object
    Public CalcState As Long
    Public EventState As Boolean
    Public PageBreakState As Boolean

    Public Function mm(ByVal x As Single) As Single
        ' Word does the conversion, so mm(5) gives about 14.17 points.
        mm = WdApp.MillimetersToPoints(x)
    End Function

    Public Function cm(ByVal x As Single) As Single
        ' One centimetre is about 28.35 points, so cm(8) gives about 226.8.
        cm = WdApp.CentimetersToPoints(x)
    End Function

    ''' <summary>
    ''' Groups every shape from index start up to the last shape. With start 4 and 9 shapes, the
    ''' array holds the indices 4 to 9 and those six shapes become one group.
    ''' </summary>
    Private Sub gruppieren(ByVal start As Integer)
        Dim ende, n As Integer
        Dim myDoc As Word.Document
        myDoc = WdApp.ActiveDocument
        ende = myDoc.Shapes.Count
        ' Grouping needs at least two shapes, so a batch of one or none stays ungrouped, and the
        ' caller's Range(.Count) is then just the last single shape.
        If ende > start Then
            ' An upper bound of ende - start gives ende - start + 1 slots, one per index.
            Dim ObjektGruppe(ende - start) As Object
            For n = start To ende
                ObjektGruppe(n - start) = n
            Next
            myDoc.Shapes.Range(ObjektGruppe).Group()
        End If
        myDoc = Nothing
    End Sub

    ''' <summary>
    ''' Draws a linear grid whose size is given in centimetres and whose spacing is given in
    ''' millimetres, with every n-th line optionally drawn twice as thick.
    ''' </summary>
    Sub zeichnen()
        Dim a, b, tx, ty, xdl, ydl, dx, dy As Single
        Dim lstyle As Microsoft.Office.Core.MsoLineDashStyle
        Dim lweight As Single
        Dim ix, iy, Nwf, Nsf As Integer
        Dim SenkrechteHervorheben, WaagrechteHervorheben As Boolean
        ' The insertion point's position relative to the page, in points, becomes the grid's
        ' top-left corner.
        Dim sx As Single = WdApp.Selection.Information(Word.WdInformation.wdHorizontalPositionRelativeToPage)    'Horizontale Startposition
        Dim sy As Single = WdApp.Selection.Information(Word.WdInformation.wdVerticalPositionRelativeToPage) 'Vertikale Startposition
        a = Val(x_Max.Text)
        b = Val(y_max.Text)
        ' The Leave handler turns empty or zero entries into 1, which keeps the Mod below from
        ' dividing by zero once the field has been left.
        Nwf = Int(txtnwFett.Text)
        Nsf = Int(txtnsFett.Text)
        ' mm(a) * 10 converts centimetres, so the default 12 gives about 340.2 points of width.
        xdl = mm(a) * 10
        ydl = mm(b) * 10
        dx = mm(Val((deltaXE.Text)))
        dy = mm(Val((deltaYE.Text)))

        SenkrechteHervorheben = False
        If ChkwMarkierung.Checked Then SenkrechteHervorheben = True
        WaagrechteHervorheben = False
        If ChksMarkierung.Checked Then WaagrechteHervorheben = True

        ' Saves the line settings first, so the next Initialize restores the ones used here.
        Call Registry_Schreiben()
        lstyle = ConvertDrawStyle(Linienstil)
        ' Restored at the end of the method, also after an error.
        WdApp.Application.ScreenUpdating = False
        Try
        With WdApp.ActiveDocument.Shapes
            ' The index that the first AddLine of this run will get.
            ShapesStart = .Count + 1
            ix = 0

            ' One line is drawn per step from 0 to xdl inclusive, so 120 mm at 5 mm spacing gives
            ' 25 lines. Every Nwf-th line, counting from the first, is drawn at double width. The
            ' summed Single steps may overshoot xdl by rounding; the bound's slack keeps the last line.
            For tx = 0 To xdl * 1.0001 Step dx
                If ix Mod Nwf = 0 And SenkrechteHervorheben = True Then
                    lweight = 2 * Linienbreite
                Else : lweight = Linienbreite
                End If
                ' Vertical line at offset tx, spanning the full height ydl.
                With .AddLine(tx + sx, sy, tx + sx, ydl + sy).Line
                    .DashStyle = lstyle
                    .ForeColor.RGB = Linienfarbe
                    .Weight = lweight
                End With
                ix = ix + 1
            Next
            ProgressBar1.Value = 50

            iy = 0
            ' Horizontal lines follow the same stepping, bound slack and highlighting rule as the
            ' vertical ones.
            For ty = 0 To ydl * 1.0001 Step dy
                If iy Mod Nsf = 0 And WaagrechteHervorheben = True Then
                    lweight = 2 * Linienbreite
                Else : lweight = Linienbreite
                End If
                With .AddLine(sx, ty + sy, xdl + sx, ty + sy).Line
                    .DashStyle = lstyle
                    .ForeColor.RGB = Linienfarbe
                    .Weight = lweight
                End With
                iy = iy + 1
            Next
            ' Both directions end up in one group, and the code below addresses it as the last
            ' shape.
            gruppieren(ShapesStart)


            ShapesStart = .Count + 1
            ProgressBar1.Value = 100
            ' Locks the proportions and the anchor of the new grid and selects it, so the copy
            ' below takes the whole group.
            With .Range(.Count)
                .LockAspectRatio = Microsoft.Office.Core.MsoTriState.msoTrue
                .LockAnchor = True
                .Select()
            End With
            ' When scalable, the group is cut to the clipboard and pasted into a borderless text
            ' box with zero margins, placed at the grid's position and size.
            If chkskalierbar.Checked Then
                WdApp.Selection.Copy()
                WdApp.Selection.Delete()

                With WdApp.ActiveDocument.Shapes
                    Dim dform As Word.Shape = .AddTextbox(Microsoft.Office.Core.MsoTextOrientation.msoTextOrientationHorizontal, sx, sy, xdl, ydl)
                    dform.Line.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    With dform.TextFrame
                        .MarginLeft = 0
                        .MarginRight = 0
                        .MarginTop = 0
                        .MarginBottom = 0
                    End With
                    dform.Select()
                End With
                WdApp.Selection.ShapeRange.TextFrame.TextRange.Select()
                WdApp.Selection.Paste()
                ' The selection is then set to the whole document, copied, its shapes deleted and
                ' the clipboard pasted back over it.
                WdApp.ActiveDocument.Select()
                WdApp.Selection.Copy()
                WdApp.Selection.ShapeRange.Select()
                WdApp.Selection.ShapeRange.Delete()
                WdApp.Selection.Paste()
            End If
        End With
        Finally
            WdApp.Application.ScreenUpdating = True
        End Try
        ' Reached only when no exception left the Try; the Finally has already restored screen
        ' updating in either case.
        ProgressBar1.Value = 0

    End Sub

    ''' <summary>
    ''' Each axis is drawn either linearly over a length in centimetres, or logarithmically over
    ''' UpDown decades of a set length each. Every part is grouped on its own, and then all parts
    ''' are grouped into one shape.
    ''' </summary>
    Sub logzeichnen()
        Dim sx As Single = WdApp.Selection.Information(Word.WdInformation.wdHorizontalPositionRelativeToPage)    'Horizontale Startposition
        Dim sy As Single = WdApp.Selection.Information(Word.WdInformation.wdVerticalPositionRelativeToPage) 'Vertikale Startposition
        Dim khx, khy, xdl, ydl, iy, ix, ldx, ldy, x, y, dx, dy, ix1, iy1, ix2, iy2, iz As Single
        Dim lstyle As Microsoft.Office.Core.MsoLineDashStyle
        ShapesStart = 1
        ' Val reads only a dot as the decimal sign, so commas are replaced first: "2,5" becomes
        ' 2.5 rather than 2. If both the linear and the log option are checked, the later log
        ' assignment wins.
        If chkxlin.Checked Then xdl = Val(Replace(txtxLaenge.Text, ",", "."))
        If chkylin.Checked Then ydl = Val(Replace(txtyLaenge.Text, ",", "."))
        If chkxlog.Checked Then xdl = Val(Replace(txtxdlaenge.Text, ",", ".")) * UpDowndx.Value
        If chkylog.Checked Then ydl = Val(Replace(txtydlaenge.Text, ",", ".")) * UpDowndy.Value
        Dim Ln10 As Single = Math.Log(10)
        ldx = cm(xdl)
        ldy = cm(ydl)
        ' Length of one decade in points, read even when the axis is linear.
        khx = cm(Val(Replace(txtxdlaenge.Text, ",", ".")))
        khy = cm(Val(Replace(txtydlaenge.Text, ",", ".")))
        dx = mm(Val(Replace(txtdxLaenge.Text, ",", ".")))
        dy = mm(Val(Replace(txtdyLaenge.Text, ",", ".")))

        Call Registry_Schreiben()
        lstyle = ConvertDrawStyle(Linienstil)

        ProgressBar1.Value = 5
        ' Screen updating is off while drawing and is restored in the Finally.
        WdApp.Application.ScreenUpdating = False
        Try
        With WdApp.ActiveDocument.Shapes
            ShapesStart = .Count + 1
            ShapesStart0 = ShapesStart
            If chkxlin.Checked Then
                ' Vertical lines dx apart across ldx, each ldy tall.
                For ix = 0 To ldx * 1.0001 Step dx
                    .AddLine(ix + sx, sy, ix + sx, ldy + sy)
                Next
                gruppieren(ShapesStart)
                ' The formatting is set once on the group, which covers all of its lines; only the
                ' vertical batch also gets no text wrapping.
                With .Range(.Count)
                    .Line.DashStyle = lstyle
                    .Line.ForeColor.RGB = Linienfarbe
                    .Line.Weight = Linienbreite
                    .WrapFormat.Type = Word.WdWrapType.wdWrapNone
                End With
                ShapesStart = .Count + 1
            End If
            If chkylin.Checked Then
                For iy = 0 To ldy * 1.0001 Step dy
                    .AddLine(sx, iy + sy, ldx + sx, iy + sy)
                Next
                gruppieren(ShapesStart)
                With .Range(.Count).Line
                    .DashStyle = lstyle
                    .ForeColor.RGB = Linienfarbe
                    .Weight = Linienbreite
                End With
                ShapesStart = .Count + 1
            End If
            ProgressBar1.Value = 40
            ' Height of the vertical log lines: the linear height, or decades times decade length.
            If chkylin.Checked Then
                y = ldy
            Else : y = UpDowndy.Value * khy
            End If
            If chkxlog.Checked Then
                For x = 0 To UpDowndx.Value - 1
                    ' Left offset of decade x inside the grid.
                    ix = x * khx

                    'Beschriftung
                    If chkBeschr.Checked Then
                        For iz = 1 To 10
                            ' Label iz sits at khx * log10(iz) inside its decade, shifted 10
                            ' points left. With khx of about 226.8 points, the label 2 lands about
                            ' 68.3 points in. The value 10 is labelled "1" as the start of the
                            ' next decade.
                            ix1 = sx + ix - 10 + khx * Math.Log(CDbl(iz)) / Ln10
                            ' Labels sit along the grid's bottom edge, 2 points above it.
                            iy1 = sy + y - 2
                            With .AddTextbox(Microsoft.Office.Core.MsoTextOrientation.msoTextOrientationHorizontal, ix1, iy1, 10, 16)
                                Dim myRange As Word.Range = .TextFrame.TextRange
                                If iz = 10 Then
                                    myRange.Text = "1"
                                Else
                                    myRange.Text = Format(iz, "0")
                                End If
                                myRange.Font.Name = "Arial"
                                myRange.Font.Size = 6
                                myRange = Nothing
                                With .Fill
                                    .Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                                End With
                                .Line.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                            End With
                        Next iz
                    End If
                    ' /Beschriftung
                    For iz = 1 To 5 Step 0.1
                        ix1 = ix + sx + khx * Math.Log(CDbl(iz)) / Ln10
                        iy1 = sy
                        ix2 = ix + sx + khx * Math.Log(CDbl(iz)) / Ln10
                        iy2 = y + sy
                        .AddLine(ix1, iy1, ix2, iy2)
                    Next iz
                    For iz = 5 To 10 Step 0.2
                        ix1 = ix + sx + khx * Math.Log(CDbl(iz)) / Ln10
                        iy1 = sy
                        ix2 = ix + sx + khx * Math.Log(CDbl(iz)) / Ln10
                        iy2 = y + sy
                        .AddLine(ix1, iy1, ix2, iy2)
                    Next iz
                Next x
                ' The label text boxes of these decades fall into the same batch and are grouped
                ' with the lines.
                gruppieren(ShapesStart)
                With .Range(.Count).Line
                    .DashStyle = lstyle
                    .ForeColor.RGB = Linienfarbe
                    .Weight = Linienbreite
                End With
                ShapesStart = .Count + 1
            End If
            ProgressBar1.Value = 80
            ' Width of the horizontal log lines: the linear width, or decades times decade length.
            If chkxlin.Checked Then
                x = ldx
            Else : x = UpDowndx.Value * khx
            End If
            If chkylog.Checked Then
                For y = 0 To UpDowndy.Value - 1
                    ' Top offset of decade y; decade 0 is at the top.
                    iy = y * khy

                    'Beschriftung
                    If chkBeschr.Checked Then
                        For iz = 1 To 10
                            ix1 = -20 + sx
                            ' Using 1 - log10 makes values rise upward: iz = 1 sits at the
                            ' decade's bottom (iy + khy) and 10 at its top (iy). The labels stand
                            ' 20 points left of the grid, raised 7 points.
                            iy1 = sy + iy - 7 + khy * (1 - Math.Log(CDbl(iz)) / Ln10)
                            With .AddTextbox(Microsoft.Office.Core.MsoTextOrientation.msoTextOrientationHorizontal, ix1, iy1, 10, 20)
                                Dim myRange As Word.Range = .TextFrame.TextRange
                                If iz = 10 Then
                                    myRange.Text = "1"
                                Else
                                    myRange.Text = Format(iz, "0")
                                End If
                                myRange.Font.Name = "Arial"
                                myRange.Font.Size = 6
                                myRange = Nothing
                                With .Fill
                                    .Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                                End With
                                .Line.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                            End With
                        Next iz
                    End If
                    ' /Beschriftung

                    For iz = 1 To 5 Step 0.1
                        ix1 = 0 + sx
                        iy1 = iy + sy + khy * (1 - Math.Log(CDbl(iz)) / Ln10)
                        ix2 = x + sx
                        iy2 = iy + sy + khy * (1 - Math.Log(CDbl(iz)) / Ln10)
                        .AddLine(ix1, iy1, ix2, iy2)
                    Next iz
                    For iz = 5 To 10 Step 0.2
                        ix1 = 0 + sx
                        iy1 = iy + sy + khy * (1 - Math.Log(CDbl(iz)) / Ln10)
                        ix2 = x + sx
                        iy2 = iy + sy + khy * (1 - Math.Log(CDbl(iz)) / Ln10)
                        .AddLine(ix1, iy1, ix2, iy2)
                    Next iz
                Next y
                gruppieren(ShapesStart)
                With .Range(.Count).Line
                    .DashStyle = lstyle
                    .ForeColor.RGB = Linienfarbe
                    .Weight = Linienbreite
                End With
                ShapesStart = .Count + 1
            End If

            ' Merges every partial group, and any shape left ungrouped, from ShapesStart0 onward
            ' into one shape for the whole grid.
            gruppieren(ShapesStart0)
            ProgressBar1.Value = 100
            With .Range(.Count)
                .LockAspectRatio = Microsoft.Office.Core.MsoTriState.msoTrue
                .LockAnchor = True
                .Select()
            End With
            ' The same text-box wrapping as in zeichnen, except that the box is sized ldx + sx by
            ' ldy + sy.
            If chkskalierbar.Checked Then
                WdApp.Selection.Copy()
                WdApp.Selection.Delete()
                With WdApp.ActiveDocument.Shapes
                    Dim dform As Word.Shape = .AddTextbox(Microsoft.Office.Core.MsoTextOrientation.msoTextOrientationHorizontal, sx, sy, ldx + sx, ldy + sy)
                    dform.Line.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    With dform.TextFrame
                        .MarginLeft = 0
                        .MarginRight = 0
                        .MarginTop = 0
                        .MarginBottom = 0
                    End With
                    dform.Select()
                End With
                WdApp.Selection.ShapeRange.TextFrame.TextRange.Select()
                WdApp.Selection.Paste()
                WdApp.ActiveDocument.Select()
                WdApp.Selection.Copy()
                WdApp.Selection.ShapeRange.Select()
                WdApp.Selection.ShapeRange.Delete()
                WdApp.Selection.Paste()
            End If
        End With
        Finally
            WdApp.Application.ScreenUpdating = True
        End Try
        ProgressBar1.Value = 0
    End Sub

    ''' <summary>
    ''' Linienstil is an Integer, so values outside 0 to 255 fail the conversion to Byte before the
    ''' Select runs.
    ''' </summary>
    Function ConvertDrawStyle(ByVal Nr As Byte) As Microsoft.Office.Core.MsoLineDashStyle
        Select Case Nr
            Case 0
                ConvertDrawStyle = Microsoft.Office.Core.MsoLineDashStyle.msoLineSolid
            Case 1
                ConvertDrawStyle = Microsoft.Office.Core.MsoLineDashStyle.msoLineDash
            Case 2
                ConvertDrawStyle = Microsoft.Office.Core.MsoLineDashStyle.msoLineRoundDot
            Case 3
                ConvertDrawStyle = Microsoft.Office.Core.MsoLineDashStyle.msoLineDashDot
            Case 4
                ConvertDrawStyle = Microsoft.Office.Core.MsoLineDashStyle.msoLineDashDotDot
            Case Else
                ConvertDrawStyle = Microsoft.Office.Core.MsoLineDashStyle.msoLineSolid
        End Select
    End Function


    Private Sub UserControlKaros_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Loads the stored line settings when the control appears.
        Call Initialize()
    End Sub

    Private Sub cmdZeichnen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call zeichnen()
    End Sub

    Private Sub ChkMarkierung_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkwMarkierung.CheckStateChanged
        ' The count of lines between thick ones can only be edited while highlighting is on; the
        ' next handler does the same for the horizontal lines.
        If ChkwMarkierung.Checked Then
            txtnwFett.Enabled = True
        Else : txtnwFett.Enabled = False
        End If
    End Sub
    Private Sub ChksMarkierung_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChksMarkierung.CheckStateChanged
        If ChksMarkierung.Checked Then
            txtnsFett.Enabled = True
        Else : txtnsFett.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Shared by six fields, it rewrites each entry as a whole number from 1 to 40; values above 40
    ''' are replaced by 10, not capped at 40.
    ''' </summary>
    Private Sub txtnFett_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtnwFett.Leave, txtnsFett.Leave, y_max.Leave, x_Max.Leave, deltaYE.Leave, deltaXE.Leave
        On Error GoTo L0
        Dim Zahl As Single
        ' Val stops at the first character it cannot read: "-3,7" gives -3, then 3; "abc" gives 0,
        ' then 1; "55" ends as 10.
        Zahl = Math.Abs(Int(Val(sender.Text)))
        If Zahl = 0 Then Zahl = 1
        If Zahl > 40 Then Zahl = 10
        sender.text = Format(Zahl, "0")
        Exit Sub
' On any runtime error the user sees a message, and the field is cleared and refocused.
L0:
        MsgBox("Eingabefehler!")
        sender.text = ""
        sender.Focus()
        sender.SelectAll()
    End Sub


    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The dialog edits copies of the three settings, which are written back however it closes,
        ' since the ShowDialog result is not checked. They are saved at the next drawing.
        Dim f As New Linienattribute
        f.Linienart = Linienstil
        f.Linienbreite = Linienbreite
        f.Linienfarbe = Linienfarbe
        f.ShowDialog()
        Linienstil = f.Linienart          ' Linieneigenschaften
        Linienbreite = f.Linienbreite
        Linienfarbe = f.Linienfarbe
        f.Dispose()
    End Sub

    Private Sub cmdDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDefault.Click
        ' Resets the fields to their defaults; only the three line settings are stored right away,
        ' while the text and UpDown values are not saved.
        Linienstil = 0
        Linienbreite = 0.75
        Linienfarbe = &H808080
        UpDowndx.Value = 5
        UpDowndy.Value = 5
        txtxdlaenge.Text = "8"
        txtydlaenge.Text = "9"
        x_Max.Text = "12"
        y_max.Text = "6"
        txtxLaenge.Text = "15"
        txtyLaenge.Text = "20"
        deltaXE.Text = "5"
        deltaYE.Text = "5"
        txtnwFett.Text = "5"
        txtnsFett.Text = "5"
        Call Registry_Schreiben()
    End Sub
#Region "Register und INI"
    Private Sub Initialize()
        ' GetSetting returns strings, which convert implicitly into the fields' numeric types.
        Linienfarbe = GetSetting(Reg1, Reg2, "Linienfarbe", "8421504") ' Linieneigenschaften
        Linienstil = GetSetting(Reg1, Reg2, "Linienart", "0")
        Linienbreite = GetSetting(Reg1, Reg2, "Linienbreite", 0.75F)
    End Sub

    Private Sub Registry_Schreiben()
        ' SaveSetting writes under Reg1 and Reg2 in the per-user Visual Basic program settings
        ' area, where Initialize reads them back.
        Call SaveSetting(Reg1, Reg2, "Linienbreite", Linienbreite)
        Call SaveSetting(Reg1, Reg2, "Linienart", Linienstil)      'Linieneigenschaften
        Call SaveSetting(Reg1, Reg2, "Linienfarbe", Linienfarbe)
    End Sub

#End Region

    Private Sub cmdZeichnen_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdZeichnen.Click
        ProgressBar1.Focus()
        ' The tab named "TabPage1" draws the linear grid; any other tab draws the log grid.
        Select Case TabControl1.SelectedTab.Name
            Case "TabPage1"
                Call zeichnen()
            Case Else
                Call logzeichnen()
        End Select
    End Sub
End Class
