' Stand-in for Word as the add-in's host: it starts Word's object-model stand-in, creates the add-in's
' start class with its factory, lets it start, and shows one window with the ribbon's tab, the task
' panes docked beside the document area, and the document's shapes listed in that area.
Imports Microsoft.Office.Tools
Imports Microsoft.Office.Tools.Ribbon

Public Class HostWindow
    Inherits Form

    Public ReadOnly Word As New Microsoft.Office.Interop.Word.Application
    Public ReadOnly AddIn As MathGraphAddIn.ThisAddIn
    Public ReadOnly RibbonButtons As New List(Of Button)
    Private ReadOnly DocumentArea As New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both, .WordWrap = False, .Dock = DockStyle.Fill, .Font = New Font(FontFamily.GenericMonospace, 8)}
    Private WithEvents Refresher As New Timer With {.Interval = 500}

    Public Sub New()
        Text = "Word (stand-in) - Dokument1"
        Size = New Size(1500, 950)
        Controls.Add(DocumentArea)
        AddIn = New MathGraphAddIn.ThisAddIn(New Microsoft.Office.Tools.Word.ApplicationFactory)
        AddHandler AddIn.CustomTaskPanes.PaneAdded, AddressOf DockPane
        Dim ribbonBar As New FlowLayoutPanel With {.Dock = DockStyle.Top, .AutoSize = True}
        For Each addInRibbon In AddIn.RequestRibbons()
            For Each ribbonTab In addInRibbon.Tabs
                ribbonBar.Controls.Add(New Label With {.Text = ribbonTab.Label, .AutoSize = True, .Font = New Font(Font, FontStyle.Bold), .Margin = New Padding(6, 12, 12, 0)})
                For Each group In ribbonTab.Groups
                    For Each ribbonButton In group.Items.OfType(Of RibbonButton)()
                        Dim b As New Button With {.Text = ribbonButton.Label, .AutoSize = True, .Tag = ribbonButton}
                        AddHandler b.Click, Sub() ribbonButton.PerformClick()
                        RibbonButtons.Add(b)
                        ribbonBar.Controls.Add(b)
                    Next
                    ribbonBar.Controls.Add(New Label With {.Text = group.Label, .AutoSize = True, .Margin = New Padding(12, 12, 0, 0)})
                Next
            Next
        Next
        AddIn.OnStartup()
        Controls.Add(ribbonBar)
        Refresher.Start()
    End Sub

    Private Sub DockPane(sender As Object, pane As CustomTaskPane)
        pane.Control.Dock = DockStyle.Right
        pane.Control.Visible = pane.Visible
        AddHandler pane.VisibleChanged, Sub() pane.Control.Visible = pane.Visible
        Controls.Add(pane.Control)
    End Sub

    ''' <summary>The document's shapes, one line each.</summary>
    Public Function Listing() As String
        Return Word.ActiveDocument.Listing()
    End Function

    Private Sub Refresher_Tick(sender As Object, e As EventArgs) Handles Refresher.Tick
        Dim text = Listing()
        If DocumentArea.Text <> text Then DocumentArea.Text = text
    End Sub

    Protected Overrides Sub OnFormClosed(e As FormClosedEventArgs)
        Refresher.Stop()
        AddIn.OnShutdown()
        MyBase.OnFormClosed(e)
    End Sub
End Class

Public Module Program
    <STAThread>
    Public Sub Main()
        Application.EnableVisualStyles()
        Dim window As New HostWindow
        Application.Run(window)
        Console.Write(window.Listing())
    End Sub
End Module
