' Edits a polygon's outline color, fill color, line style, line width, transparency and
' vector-arrow option in a modal dialog. The caller sets the public fields and shows the form.
' Load copies the fields into the controls. The OK handler copies the control values back into the
' fields and closes with DialogResult.OK. Between those two steps, the color buttons' BackColor is
' the only place the chosen colors are kept.
Imports System.Windows.Forms

Public Class PolygonAttribute
    Public SelectionColor1, SelectionColor2 As System.Drawing.Color
    ''' <summary>
    ''' Randfarbe and Fuellfarbe hold colors as R + 256*G + 65536*B. Linienart is 0 to 4, matching
    ''' Stil1 to Stil5.
    ''' </summary>
    Public Randfarbe, Fuellfarbe, Linienart As Integer
    Public Linienbreite As Decimal
    Public Transparenz As Byte
    Public Vektorpfeilart As Byte
    Public VektorpfeilFlag As Boolean
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Set the form's DialogResult property to CANCEL.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel

        ' Close the form.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Handles both color buttons through the late-bound sender. It seeds Farbauswahl with the
    ''' button's color and writes the returned SelectionColor back onto that button.
    ''' </summary>
    Private Sub cmdFarbe1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFarbe2.Click, cmdFarbe1.Click
        Dim frmfarbe As New Farbauswahl
        frmfarbe.SelectionColor = sender.BackColor
        frmfarbe.ShowDialog()
        sender.BackColor = frmfarbe.SelectionColor
        frmfarbe.Dispose()
    End Sub

    Private Sub Linienwahl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Decodes the packed integer as opaque ARGB. For example, 65535 gives R=255, G=255
        ' (Int(255.99)) and B=0.
        cmdFarbe1.BackColor = Color.FromArgb(255, Randfarbe Mod 256, Int(Randfarbe / 256) Mod 256, Int(Randfarbe / 256 / 256) Mod 256)
        cmdFarbe2.BackColor = Color.FromArgb(255, Fuellfarbe Mod 256, Int(Fuellfarbe / 256) Mod 256, Int(Fuellfarbe / 256 / 256) Mod 256)
        ' A Linienart outside 0 to 4 leaves no style option checked.
        If Linienart = 0 Then Stil1.Checked = True
        If Linienart = 1 Then Stil2.Checked = True
        If Linienart = 2 Then Stil3.Checked = True
        If Linienart = 3 Then Stil4.Checked = True
        If Linienart = 4 Then Stil5.Checked = True
        If Vektorpfeilart = 2 Then ChkVektorPfeil.Checked = True Else ChkVektorPfeil.Checked = False
        ' Linienbreite must lie within the spinner's Minimum and Maximum, or assigning Value
        ' throws.
        spnpt.Value = Linienbreite
        spnTransparenz.Value = Transparenz
        ChkVektorPfeil.Visible = VektorpfeilFlag
    End Sub

    Private Sub GroupBox1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles GroupBox1.Paint
        zeichnen()
    End Sub

    Private Sub spnpt_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles spnpt.ValueChanged
        zeichnen()
    End Sub

    Private Sub zeichnen()
        Dim MyPen As Pen
        MyPen = New Pen(Color.Black)
        Dim mySpot As Rectangle
        mySpot = New Rectangle(50, 25, 70, 90)
        Dim GrafikObjekt As Graphics
        GrafikObjekt = Me.GroupBox1.CreateGraphics
        Dim Pinsel As New SolidBrush(Me.GroupBox1.BackColor)
        GrafikObjekt.FillRectangle(Pinsel, mySpot)
        Pinsel.Dispose()
        MyPen.DashStyle = Drawing2D.DashStyle.Solid
        MyPen.Width = spnpt.Value * 2
        GrafikObjekt.DrawLine(MyPen, 50, 30, 120, 30)
        MyPen.DashStyle = Drawing2D.DashStyle.Dash
        MyPen.Width = spnpt.Value * 2
        GrafikObjekt.DrawLine(MyPen, 50, 50, 120, 50)
        MyPen.DashStyle = Drawing2D.DashStyle.Dot
        MyPen.Width = spnpt.Value * 2
        GrafikObjekt.DrawLine(MyPen, 50, 70, 120, 70)
        MyPen.DashStyle = Drawing2D.DashStyle.DashDot
        MyPen.Width = spnpt.Value * 2
        GrafikObjekt.DrawLine(MyPen, 50, 90, 120, 90)
        MyPen.DashStyle = Drawing2D.DashStyle.DashDotDot
        MyPen.Width = spnpt.Value * 2
        GrafikObjekt.DrawLine(MyPen, 50, 110, 120, 110)
        MyPen.Dispose()
        GrafikObjekt.Dispose()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Stil1.Checked Then Linienart = 0
        If Stil2.Checked Then Linienart = 1
        If Stil3.Checked Then Linienart = 2
        If Stil4.Checked Then Linienart = 3
        If Stil5.Checked Then Linienart = 4
        ' An unchecked box stores 1, even when the box was hidden.
        If ChkVektorPfeil.Checked = True Then Vektorpfeilart = 2 Else Vektorpfeilart = 1
        Linienbreite = spnpt.Value
        Transparenz = spnTransparenz.Value
        ' RGB repacks the button color into the same integer layout that Load decodes, and the
        ' alpha channel is dropped.
        Randfarbe = RGB(cmdFarbe1.BackColor.R, cmdFarbe1.BackColor.G, cmdFarbe1.BackColor.B)
        Fuellfarbe = RGB(cmdFarbe2.BackColor.R, cmdFarbe2.BackColor.G, cmdFarbe2.BackColor.B)
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
