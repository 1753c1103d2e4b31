''' <summary>
''' A dialog for editing one line entry's width, dash style and one or two colors, kept in two
''' 15-slot arrays that the caller fills and reads back after it closes. Nr picks the entry: slot Nr
''' holds the width and first color, and slot Nr + 7 holds the style and second color. On load, the
''' stored values are decoded into the controls, zeichnen draws a preview, and the OK button writes
''' the control values back. The caller must set Nr, both arrays and tFarbeFlag before showing the
''' dialog.
''' </summary>
Public Class Linienwahl

    Public SelectionColor1 As Color
    Public SelectionColor2 As Color
    Public Nr As Integer
    Public Linieneinstellungen(14) As Byte
    Public Farbeinstellungen(14) As Integer
    Public tFarbeFlag As Boolean

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    ''' <summary>
    ''' Handles both color buttons: the chosen color becomes the clicked button's BackColor, which
    ''' is later read back as the stored color.
    ''' </summary>
    Private Sub cmdFarbe1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFarbe2.Click, cmdFarbe1.Click

        Dim frmFarbAuswahl As New Farbauswahl

        frmFarbAuswahl.SelectionColor = sender.BackColor
        frmFarbAuswahl.ShowDialog()
        sender.BackColor = frmFarbAuswahl.SelectionColor
        frmFarbAuswahl.Dispose()
        zeichnen()
    End Sub


    Private Sub Linienwahl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each color is packed as red + 256 * green + 65536 * blue. For example, 65535 splits into
        ' red 255, green 255 and blue 0.
        cmdFarbe1.backcolor = Color.FromArgb(255, Farbeinstellungen(Nr) Mod 256, Int(Farbeinstellungen(Nr) / 256) Mod 256, Int(Farbeinstellungen(Nr) / 256 / 256) Mod 256)
        cmdFarbe2.backcolor = Color.FromArgb(255, Farbeinstellungen(Nr + 7) Mod 256, Int(Farbeinstellungen(Nr + 7) / 256) Mod 256, Int(Farbeinstellungen(Nr + 7) / 256 / 256) Mod 256)
        ' The width byte is stored as four times the spinner value, so a stored 8 shows as 2.
        spnpt.value = Linieneinstellungen(Nr) / 4
        ' Style codes 0 to 4 match Stil1 to Stil5 and the five preview patterns from Solid to
        ' DashDotDot. Any other code leaves no style button checked.
        If Linieneinstellungen(Nr + 7) = 0 Then Stil1.Checked = True
        If Linieneinstellungen(Nr + 7) = 1 Then Stil2.Checked = True
        If Linieneinstellungen(Nr + 7) = 2 Then Stil3.Checked = True
        If Linieneinstellungen(Nr + 7) = 3 Then Stil4.Checked = True
        If Linieneinstellungen(Nr + 7) = 4 Then Stil5.Checked = True

        zeichnen()


    End Sub

    ''' <summary>
    ''' Drawing done through CreateGraphics is not kept by the control, so the preview is redrawn on
    ''' every paint.
    ''' </summary>
    Private Sub GroupBox1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles GroupBox1.Paint
        zeichnen()
    End Sub


    Private Sub spnpt_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles spnpt.ValueChanged
        zeichnen()

    End Sub

    Private Sub zeichnen()

        Dim pn As Pen
        Dim rect As Rectangle
        Dim mygs As Graphics

        pn = New Pen(Color.Black)
        rect = New Rectangle(50, 25, 70, 90)

        ' Filling the preview area (50,25 to 120,115) with the group box color clears the old
        ' lines before the five samples are drawn 20 pixels apart. Each sample is twice the
        ' spinner value wide.
        mygs = GroupBox1.CreateGraphics
        Using br As New SolidBrush(GroupBox1.BackColor)
            mygs.FillRectangle(br, rect)
        End Using
        pn.DashStyle = Drawing2D.DashStyle.Solid
        pn.Width = spnpt.Value * 2
        mygs.DrawLine(pn, 50, 30, 120, 30)

        pn.DashStyle = Drawing2D.DashStyle.Dash
        pn.Width = spnpt.Value * 2
        mygs.DrawLine(pn, 50, 50, 120, 50)

        pn.DashStyle = Drawing2D.DashStyle.Dot
        pn.Width = spnpt.Value * 2
        mygs.DrawLine(pn, 50, 70, 120, 70)

        pn.DashStyle = Drawing2D.DashStyle.DashDot
        pn.Width = spnpt.Value * 2
        mygs.DrawLine(pn, 50, 90, 120, 90)

        pn.DashStyle = Drawing2D.DashStyle.DashDotDot
        pn.Width = spnpt.Value * 2
        mygs.DrawLine(pn, 50, 110, 120, 110)
        pn.Dispose()
        mygs.Dispose()

        ' The second color button is shown only when the caller sets tFarbeFlag.
        If tFarbeFlag Then
            cmdFarbe2.visible = True
        Else
            cmdFarbe2.Visible = False
        End If


    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        If Me.Stil1.Checked Then
            Linieneinstellungen(Nr + 7) = 0
        End If

        If Me.Stil2.Checked Then
            Linieneinstellungen(Nr + 7) = 1
        End If

        If Me.Stil3.Checked Then
            Linieneinstellungen(Nr + 7) = 2
        End If

        If Me.Stil4.Checked Then
            Linieneinstellungen(Nr + 7) = 3
        End If

        If Me.Stil5.Checked Then
            Linieneinstellungen(Nr + 7) = 4
        End If

        ' Packs the values with the same encodings that Load decodes.
        Linieneinstellungen(Nr) = spnpt.Value * 4

        Farbeinstellungen(Nr) = RGB(cmdFarbe1.backcolor.r, cmdFarbe1.backcolor.g, cmdFarbe1.backcolor.b)
        Farbeinstellungen(Nr + 7) = RGB(cmdFarbe2.backcolor.r, cmdFarbe2.backcolor.g, cmdFarbe2.backcolor.b)

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub
End Class
