' Defines a Word ribbon tab "MathGraph" holding one group of five buttons split by separators.
' Each button's click flips the Visible flag of one custom task pane, chosen by its position in
' Globals.ThisAddIn.CustomTaskPanes. InitializeComponent builds the layout from the parameterless
' constructor, so all controls exist before any click handler runs. ThisRibbonCollection hands the
' ribbon instance to the add-in through Ribbon3.
Imports Microsoft.Office.Tools.Ribbon
Imports Microsoft.Office.Core

Public Class RibbonMathGraph
    Inherits Microsoft.Office.Tools.Ribbon.RibbonBase

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        ' Chains to the parameterless constructor first, so the controls are built before the
        ' instance is registered with a designer container.
        MyClass.New()

        'Für die Unterstützung der Windows.Forms-Klassenkompositions-Designer erforderlich
        If (container IsNot Nothing) Then
            container.Add(Me)
        End If

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        ' The ribbon factory comes from the add-in's Globals, so this constructor only works
        ' inside the loaded add-in.
        MyBase.New(Globals.Factory.GetRibbonFactory())

        'Dieser Aufruf ist für den Componentdesigner erforderlich.
        InitializeComponent()

    End Sub

    'Component überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Only the managed components container is released, and only on an explicit dispose;
            ' the base class's dispose runs in every case because it sits in Finally.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Designer erforderlich.
    'Das Bearbeiten mit dem Code-Editor wird nicht unterstützt.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Tab1 = Me.Factory.CreateRibbonTab
        Me.Group1 = Me.Factory.CreateRibbonGroup
        Me.Separator4 = Me.Factory.CreateRibbonSeparator
        Me.Separator3 = Me.Factory.CreateRibbonSeparator
        Me.Separator1 = Me.Factory.CreateRibbonSeparator
        Me.Separator5 = Me.Factory.CreateRibbonSeparator
        Me.Button1 = Me.Factory.CreateRibbonButton
        Me.Button2 = Me.Factory.CreateRibbonButton
        Me.Button3 = Me.Factory.CreateRibbonButton
        Me.Button4 = Me.Factory.CreateRibbonButton
        Me.Button5 = Me.Factory.CreateRibbonButton
        Me.Tab1.SuspendLayout()
        Me.Group1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tab1
        '
        Me.Tab1.Groups.Add(Me.Group1)
        Me.Tab1.Label = "MathGraph"
        Me.Tab1.Name = "Tab1"
        '
        'Group1
        '
        Me.Group1.Items.Add(Me.Button1)
        Me.Group1.Items.Add(Me.Separator4)
        Me.Group1.Items.Add(Me.Button2)
        Me.Group1.Items.Add(Me.Separator3)
        Me.Group1.Items.Add(Me.Button3)
        Me.Group1.Items.Add(Me.Separator1)
        Me.Group1.Items.Add(Me.Button4)
        Me.Group1.Items.Add(Me.Separator5)
        Me.Group1.Items.Add(Me.Button5)
        Me.Group1.Label = "MathGraph AddIn  V 3.1"
        Me.Group1.Name = "Group1"
        '
        'Separator4
        '
        Me.Separator4.Name = "Separator4"
        '
        'Separator3
        '
        Me.Separator3.Name = "Separator3"
        '
        'Separator1
        '
        Me.Separator1.Name = "Separator1"
        '
        'Separator5
        '
        Me.Separator5.Name = "Separator5"
        '
        'Button1
        '
        Me.Button1.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.Button1.Image = My.Resources.Resources.graph3
        Me.Button1.Label = "Math.-Graphen"
        Me.Button1.Name = "Button1"
        Me.Button1.ScreenTip = "Zeichnet Funktionsgraphen, Paramterkurven, Schaubilder von Folgen und Binomilave" &
    "rteilungen in das aktuelle Worddokument."
        Me.Button1.ShowImage = True
        '
        'Button2
        '
        Me.Button2.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.Button2.Image = My.Resources.Resources.AnaGeo
        Me.Button2.Label = "Analytische Geometrie"
        Me.Button2.Name = "Button2"
        Me.Button2.OfficeImageId = "SmartArtEditIn2D"
        Me.Button2.ScreenTip = "Ebenen u. Polygone 3D zeichnen"
        Me.Button2.ShowImage = True
        '
        'Button3
        '
        Me.Button3.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.Button3.Label = "Geometrische Objekte"
        Me.Button3.Name = "Button3"
        Me.Button3.OfficeImageId = "ShapesMoreShapes"
        Me.Button3.ScreenTip = "Zeichnet geometrische Objekte"
        Me.Button3.ShowImage = True
        '
        'Button4
        '
        Me.Button4.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.Button4.Label = "Gitternetze"
        Me.Button4.Name = "Button4"
        Me.Button4.OfficeImageId = "RuleLinesSmallGrid"
        Me.Button4.ScreenTip = "Zeichnet lineare und logarithmische  Gitternetze"
        Me.Button4.ShowImage = True
        '
        'Button5
        '
        Me.Button5.Label = "Info"
        Me.Button5.Name = "Button5"
        Me.Button5.OfficeImageId = "MeetingsToolAppointmentNotes"
        Me.Button5.ScreenTip = "Copyright  J.  Example"
        Me.Button5.ShowImage = True
        '
        'RibbonMathGraph
        '
        Me.Name = "RibbonMathGraph"
        Me.RibbonType = "Microsoft.Word.Document"
        Me.Tabs.Add(Me.Tab1)
        Me.Tab1.ResumeLayout(False)
        Me.Tab1.PerformLayout()
        Me.Group1.ResumeLayout(False)
        Me.Group1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    ''' <summary>
    ''' WithEvents is what lets the Handles clauses below attach the click handlers to these
    ''' controls.
    ''' </summary>
    Friend WithEvents Group1 As Microsoft.Office.Tools.Ribbon.RibbonGroup
    Friend WithEvents Button1 As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents Button2 As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents Button3 As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents Button5 As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents Button4 As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents Tab1 As Microsoft.Office.Tools.Ribbon.RibbonTab
    Friend WithEvents Separator1 As Microsoft.Office.Tools.Ribbon.RibbonSeparator
    Friend WithEvents Separator3 As Microsoft.Office.Tools.Ribbon.RibbonSeparator
    Friend WithEvents Separator5 As Microsoft.Office.Tools.Ribbon.RibbonSeparator
    Friend WithEvents Separator4 As Microsoft.Office.Tools.Ribbon.RibbonSeparator

    Private Sub Button1_Click(sender As Object, e As RibbonControlEventArgs) Handles Button1.Click
        ' Toggling with Not shows a hidden pane or hides a visible one. An index at or past the
        ' collection's count fails, so the add-in must have created at least five panes for every
        ' button to work.
        Globals.ThisAddIn.CustomTaskPanes(0).Visible = Not Globals.ThisAddIn.CustomTaskPanes(0).Visible
    End Sub

    Private Sub Button2_Click(sender As Object, e As RibbonControlEventArgs) Handles Button2.Click
        Globals.ThisAddIn.CustomTaskPanes(2).Visible = Not Globals.ThisAddIn.CustomTaskPanes(2).Visible
    End Sub

    Private Sub Button3_Click(sender As Object, e As RibbonControlEventArgs) Handles Button3.Click
        Globals.ThisAddIn.CustomTaskPanes(3).Visible = Not Globals.ThisAddIn.CustomTaskPanes(3).Visible
    End Sub

    ''' <summary>
    ''' Bound to Button5 ("Info"), so the Info button toggles the pane at index 4.
    ''' </summary>
    Private Sub Button4_Click_1(sender As Object, e As RibbonControlEventArgs) Handles Button5.Click
        Globals.ThisAddIn.CustomTaskPanes(4).Visible = Not Globals.ThisAddIn.CustomTaskPanes(4).Visible
    End Sub

    ''' <summary>
    ''' Bound to Button4 ("Gitternetze"), so the grid button toggles the pane at index 1.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As RibbonControlEventArgs) Handles Button4.Click
        Globals.ThisAddIn.CustomTaskPanes(1).Visible = Not Globals.ThisAddIn.CustomTaskPanes(1).Visible
    End Sub

End Class

<System.Diagnostics.DebuggerNonUserCode()>
<System.CodeDom.Compiler.GeneratedCode("Microsoft.VisualStudio.Tools.Office.ProgrammingModel.dll", "17.0.0.0")>
Friend NotInheritable Class ThisRibbonCollection
    Inherits Microsoft.Office.Tools.Ribbon.RibbonCollectionBase

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend ReadOnly Property Ribbon3() As RibbonMathGraph
        Get
            ' Returns the ribbon instance of this type that the base collection holds, rather than
            ' creating a new one.
            Return Me.GetRibbon(Of RibbonMathGraph)()
        End Get
    End Property

    Friend Sub New(ByVal factory As Microsoft.Office.Tools.Ribbon.RibbonFactory)
        MyBase.New(factory)
    End Sub
End Class
