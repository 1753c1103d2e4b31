''' <summary>
''' The add-in's start class, which Word's host creates with its factory: it hands the host the ribbon
''' and, at startup, adds the task panes in the order RibbonMathGraph's handlers index them.
''' </summary>
Public Class ThisAddIn
    Inherits Microsoft.Office.Tools.AddInBase

    Public Sub New(ByVal factory As Microsoft.Office.Tools.Word.ApplicationFactory)
        Globals.Factory = factory
        Globals.ThisAddIn = Me
    End Sub

    Protected Overrides Function CreateRibbonObjects() As Microsoft.Office.Tools.Ribbon.RibbonBase()
        Return New Microsoft.Office.Tools.Ribbon.RibbonBase() {New RibbonMathGraph()}
    End Function

    Private Sub ThisAddIn_Startup(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Startup
        CustomTaskPanes.Add(New TurboPlot, "Math.-Graphen")
        CustomTaskPanes.Add(New Gitternetz, "Gitternetze")
        CustomTaskPanes.Add(New AnalytischeGeometrie, "Analytische Geometrie")
        CustomTaskPanes.Add(New GrafikObjekte, "Geometrische Objekte")
        CustomTaskPanes.Add(New Info, "Info")
    End Sub

End Class
