''' <summary>
''' Dialog for editing a point's colour, line width and size through public fields that the caller
''' sets before showing it and reads back after OK. On load the integer colour is unpacked into the
''' colour button's background and the widths go into the two up-down controls. OK repacks the
''' button colour with RGB and returns OK. The colour button opens a Farbauswahl dialog seeded with
''' the current colour.
''' </summary>
Public Class PunktAttribute2
    Public SelectionColor As Color
    Public Punktfarbe As Integer
    Public Punktbreite As Byte
    Public Punktgroesse As Byte

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Linienwahl_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The low byte is red, the next byte green and the third blue, so 65280 unpacks to red 0,
        ' green 255 and blue 0.
        Me.cmdpunktfarbe.BackColor = Color.FromArgb(255, _
                       Me.Punktfarbe Mod 256, _
                       Int(Me.Punktfarbe / 256) Mod 256, _
                       Int(Me.Punktfarbe / 256 / 256) Mod 256)

        Me.UpDnLinienbreitePkt.Value = Me.Punktbreite
        Me.UpDnPunktgroesse.Value = Me.Punktgroesse
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Punktbreite = Me.UpDnLinienbreitePkt.Value
        Me.Punktgroesse = Me.UpDnPunktgroesse.Value
        ' RGB computes R + G*256 + B*65536, which reverses the unpacking done on load.
        Me.Punktfarbe = RGB(Me.cmdpunktfarbe.BackColor.R, Me.cmdpunktfarbe.BackColor.G, Me.cmdpunktfarbe.BackColor.B)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub cmdpunktfarbe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdpunktfarbe.Click
        Dim farbwahl As New Farbauswahl

        farbwahl.SelectionColor = Me.cmdpunktfarbe.BackColor
        farbwahl.ShowDialog()
        Me.cmdpunktfarbe.BackColor = farbwahl.SelectionColor
        Me.SelectionColor = farbwahl.SelectionColor
        farbwahl.Dispose()
    End Sub
End Class
