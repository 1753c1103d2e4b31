''' <summary>
''' The Info pane (pane 4, the ribbon's Info button): its one button shows the program's info
''' through TermInterpreter.info.
''' </summary>
Public Class Info
    Inherits UserControl

    Private WithEvents InfoButton As New Button With {.Text = "Info", .Dock = DockStyle.Top}

    Public Sub New()
        Controls.Add(InfoButton)
    End Sub

    Private Sub InfoButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles InfoButton.Click
        Dim Interpreter As New TermInterpreter
        Interpreter.info()
    End Sub

End Class
