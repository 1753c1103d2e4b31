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

End Class
