''' <summary>The start: the host creates the add-in, its ribbon and its five panes, and each ribbon button toggles its pane.</summary>
Public Class StartTests

    <Fact>
    Public Sub HostStartsAddInAndEachRibbonButtonTogglesItsPane()
        OnUi(
            Sub()
                ' Each index is checked against a pane type below, so the index-to-pane map in
                ' expected depends on this order.
                Dim taskPanes = Host.AddIn.CustomTaskPanes
                Assert.Equal(5, taskPanes.Count)
                Assert.IsType(Of MathGraphAddIn.TurboPlot)(taskPanes(0).Control)
                Assert.IsType(Of MathGraphAddIn.Gitternetz)(taskPanes(1).Control)
                Assert.IsType(Of MathGraphAddIn.AnalytischeGeometrie)(taskPanes(2).Control)
                Assert.IsType(Of MathGraphAddIn.GrafikObjekte)(taskPanes(3).Control)
                Assert.IsType(Of MathGraphAddIn.Info)(taskPanes(4).Control)

                ' Keys are in ribbon order and map each button text to its pane index; the two
                ' orders differ, so the fourth button, Gitternetze, opens pane 1.
                Dim expected = New Dictionary(Of String, Integer) From {
                    {"Math.-Graphen", 0}, {"Analytische Geometrie", 2}, {"Geometrische Objekte", 3}, {"Gitternetze", 1}, {"Info", 4}}
                Assert.Equal(expected.Keys.ToArray(), Host.RibbonButtons.Select(Function(b) b.Text).ToArray())
                For i = 0 To 4
                    ' Every pane is hidden first, so the count of visible panes after a click
                    ' shows that the button opened its own pane and no other.
                    taskPanes(i).Visible = False
                Next
                For Each b In Host.RibbonButtons
                    Dim pane = taskPanes(expected(b.Text))
                    b.PerformClick()
                    Assert.True(pane.Visible, b.Text)
                    Assert.True(pane.Control.Visible, b.Text)
                    Assert.Equal(1, Enumerable.Range(0, 5).Count(Function(i) taskPanes(i).Visible))
                    ' The second click on the same button must hide the pane again, which leaves
                    ' all five hidden for the next button.
                    b.PerformClick()
                    Assert.False(pane.Visible, b.Text)
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub InfoPaneShowsTheProgramInfo()
        Dim pane = ShowPane(Of MathGraphAddIn.Info)()
        ' The Info button is expected to show exactly one message box; Answering records its text
        ' and closes it with its first button.
        Dim messages = Answering(Sub() Click(pane, "InfoButton"))
        Assert.Single(messages)
        Assert.StartsWith("(C)", messages(0))
    End Sub

End Class
