''' <summary>
''' The colour dialog: the caller presets SelectionColor, shows the dialog and reads SelectionColor
''' back, which keeps the preset when the user cancels.
''' </summary>
Public Class Farbauswahl
    Inherits ColorDialog

    Public Property SelectionColor As Color
        Get
            Return Color
        End Get
        Set(ByVal value As Color)
            Color = value
        End Set
    End Property

    ''' <summary>
    ''' Under Mono a clicked swatch changes Color at once, so Cancel puts back the colour the dialog
    ''' opened with. Mono's setter skips the colour last set, so Empty (black) goes in first.
    ''' </summary>
    Public Shadows Function ShowDialog() As DialogResult
        Dim Vorgabe As Color = Color
        ShowDialog = MyBase.ShowDialog()
        If ShowDialog <> DialogResult.OK Then Color = Color.Empty : Color = Vorgabe
    End Function

End Class
