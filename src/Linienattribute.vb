' Edits a line's color, style and width: the caller sets Linienfarbe, Linienart and Linienbreite,
' Load copies them into cmdFarbe1, the Stil options and spnpt, and Button2 writes the choices back
' and closes with DialogResult.OK. The color button's BackColor holds the working color between
' picks. A preview of all five dash styles is drawn onto GroupBox1 on each paint and width change.
Imports System.Drawing.Drawing2D
Public Class Linienattribute
    Public SelectionColor1 As System.Drawing.Color
    Public SelectionColor2 As System.Drawing.Color
    Public Linienfarbe As Integer
    Public Fuellfarbe As Integer
    Public Linienart As Integer
    Public Linienbreite As Decimal


    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' SelectionColor is read back however the Farbauswahl dialog closed, so the button takes
    ''' whatever color the picker holds at that moment.
    ''' </summary>
    Private Sub cmdFarbe1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFarbe1.Click
        Dim Farbe As New Farbauswahl
        Farbe.SelectionColor = cmdFarbe1.BackColor
        Farbe.ShowDialog()
        cmdFarbe1.BackColor = Farbe.SelectionColor
        Farbe.Dispose()


    End Sub

    Private Sub Linienwahl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Linienfarbe packs red in the low byte, green in the next and blue above, as RGB builds
        ' it in Button2_Click; 65280 unpacks to R 0, G 255, B 0.
        cmdFarbe1.BackColor = Color.FromArgb(255, Linienfarbe Mod 256, Int(Linienfarbe / 256) Mod 256, Int(Linienfarbe / 256 / 256) Mod 256)
        ' A Linienart outside 0 to 4 leaves every Stil option as it was.
        If Linienart = 0 Then : Stil1.Checked = True : End If
        If Linienart = 1 Then : Stil2.Checked = True : End If
        If Linienart = 2 Then : Stil3.Checked = True : End If
        If Linienart = 3 Then : Stil4.Checked = True : End If
        If Linienart = 4 Then : Stil5.Checked = True : End If
        spnpt.Value = Linienbreite

    End Sub

    Private Sub GroupBox1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles GroupBox1.Paint
        zeichnen()

    End Sub

    Private Sub spnpt_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles spnpt.ValueChanged
        zeichnen()

    End Sub
    ''' <summary>
    ''' The cleared rectangle spans y 25 to 115, covering the five black preview lines at y 30 to
    ''' 110, each twice the spnpt width, in the Stil1 to Stil5 order.
    ''' </summary>
    Private Sub zeichnen()
        Dim Stift As New Pen(Color.Black)
        Dim Feld As New Rectangle(50, 25, 70, 90)
        Dim g As Graphics = GroupBox1.CreateGraphics
        Using Pinsel As New SolidBrush(GroupBox1.BackColor)
            g.FillRectangle(Pinsel, Feld)
        End Using
        Stift.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Stift.Width = spnpt.Value * 2
        g.DrawLine(Stift, 50, 30, 50 + 70, 30)

        Stift.DashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Stift.Width = spnpt.Value * 2
        g.DrawLine(Stift, 50, 50, 50 + 70, 50)

        Stift.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Stift.Width = spnpt.Value * 2
        g.DrawLine(Stift, 50, 70, 50 + 70, 70)

        Stift.DashStyle = System.Drawing.Drawing2D.DashStyle.DashDot
        Stift.Width = spnpt.Value * 2
        g.DrawLine(Stift, 50, 90, 50 + 70, 90)

        Stift.DashStyle = System.Drawing.Drawing2D.DashStyle.DashDotDot
        Stift.Width = spnpt.Value * 2
        g.DrawLine(Stift, 50, 110, 50 + 70, 110)
        Stift.Dispose()
        g.Dispose()

    End Sub


    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Linienart changes only through the checked option; with none checked, the incoming value
        ' is kept.
        If Stil1.Checked = True Then Linienart = 0
        If Stil2.Checked = True Then Linienart = 1
        If Stil3.Checked = True Then Linienart = 2
        If Stil4.Checked = True Then Linienart = 3
        If Stil5.Checked = True Then Linienart = 4
        Linienbreite = spnpt.Value

        Linienfarbe = RGB(cmdFarbe1.BackColor.R, cmdFarbe1.BackColor.G, cmdFarbe1.BackColor.B)
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

End Class
