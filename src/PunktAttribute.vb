''' <summary>
''' Dialog for editing a point's colour, style, line width and size. The caller sets the public
''' fields before showing it. Load copies them into the controls, and Button2 copies the controls
''' back and closes with OK. The colour button routes through the Farbauswahl picker.
''' </summary>
Public Class PunktAttribute
    Public SelectionColor As Color
    Public Punktfarbe As Integer
    Public Punktart As Byte
    Public Punktbreite As Byte
    Public Punktgroesse As Byte
    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Linienwahl_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Farbe anzeigen
        Me.cmdpunktfarbe.BackColor = Color.FromArgb(255, Punktfarbe Mod 256, Int(Punktfarbe / 256) Mod 256, Int(Punktfarbe / 256 / 256) Mod 256)
        Me.UpDnLinienbreitePkt.Value = Punktbreite
        Me.UpDnPunktgroesse.Value = Punktgroesse
        ' A Punktart outside 0–5 leaves every style button unchanged.
        Select Case Punktart
            Case 0 : Me.PunktStil0.Checked = True
            Case 1 : Me.PunktStil1.Checked = True
            Case 2 : Me.PunktStil2.Checked = True
            Case 3 : Me.PunktStil3.Checked = True
            Case 4 : Me.Punktstil4.Checked = True
            Case 5 : Me.PunktStil5.Checked = True
        End Select
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' If no style button is checked, Punktart keeps its loaded value.
        If Me.PunktStil0.Checked Then Punktart = 0
        If Me.PunktStil1.Checked Then Punktart = 1
        If Me.PunktStil2.Checked Then Punktart = 2
        If Me.PunktStil3.Checked Then Punktart = 3
        If Me.Punktstil4.Checked Then Punktart = 4
        If Me.PunktStil5.Checked Then Punktart = 5
        Punktbreite = Me.UpDnLinienbreitePkt.Value
        Punktgroesse = Me.UpDnPunktgroesse.Value
        Punktfarbe = RGB(Me.cmdpunktfarbe.BackColor.R, Me.cmdpunktfarbe.BackColor.G, Me.cmdpunktfarbe.BackColor.B)
        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub cmdpunktfarbe_Click(sender As Object, e As EventArgs) Handles cmdpunktfarbe.Click
        Dim f As New Farbauswahl
        f.SelectionColor = Me.cmdpunktfarbe.BackColor
        ' The picker's result is not checked, so whatever SelectionColor it holds on closing is
        ' taken.
        f.ShowDialog()
        cmdpunktfarbe.BackColor = f.SelectionColor
        SelectionColor = f.SelectionColor
        f.Dispose()
    End Sub
End Class
