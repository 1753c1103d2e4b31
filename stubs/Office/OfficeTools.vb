' Stand-in for the Office add-in runtime (Microsoft.Office.Tools, its Ribbon and Word parts), which
' can't be had here. Only the members the add-in and the stand-in host call: the host starts the add-in,
' shows the ribbon's controls and docks the task panes; no Office UI is rebuilt.
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace Microsoft.Office.Tools

    ''' <summary>The add-in's base class: its task panes, its ribbons and its Startup and Shutdown events.</summary>
    Public MustInherit Class AddInBase
        Public ReadOnly Property CustomTaskPanes As New CustomTaskPaneCollection

        Public Event Startup As EventHandler
        Public Event Shutdown As EventHandler

        ''' <summary>The ribbons the add-in hands to its host.</summary>
        Protected Friend Overridable Function CreateRibbonObjects() As Ribbon.RibbonBase()
            Return New Ribbon.RibbonBase() {}
        End Function

        ''' <summary>The host's calls, as Word makes them when it loads and unloads an add-in.</summary>
        Public Function RequestRibbons() As Ribbon.RibbonBase()
            Return CreateRibbonObjects()
        End Function

        Public Sub OnStartup()
            RaiseEvent Startup(Me, EventArgs.Empty)
        End Sub

        Public Sub OnShutdown()
            RaiseEvent Shutdown(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class CustomTaskPaneCollection
        Private ReadOnly Panes As New List(Of CustomTaskPane)

        ''' <summary>Raised for every pane added, so the host can dock it.</summary>
        Public Event PaneAdded As EventHandler(Of CustomTaskPane)

        Public Function Add(control As UserControl, title As String) As CustomTaskPane
            Dim pane As New CustomTaskPane(control, title)
            Panes.Add(pane)
            RaiseEvent PaneAdded(Me, pane)
            Return pane
        End Function

        Default Public ReadOnly Property Item(index As Integer) As CustomTaskPane
            Get
                Return Panes(index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return Panes.Count
            End Get
        End Property
    End Class

    ''' <summary>A task pane: the add-in's control with its title; hidden until Visible is set.</summary>
    Public Class CustomTaskPane

        Public ReadOnly Property Control As UserControl
        Public ReadOnly Property Title As String
        Private _visible As Boolean

        Public Event VisibleChanged As EventHandler

        Friend Sub New(control As UserControl, title As String)
            Me.Control = control
            Me.Title = title
        End Sub

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                If value = _visible Then Return
                _visible = value
                RaiseEvent VisibleChanged(Me, EventArgs.Empty)
            End Set
        End Property
    End Class

End Namespace

Namespace Microsoft.Office.Tools.Word

    ''' <summary>Hands the add-in the ribbon factory of its Word host.</summary>
    Public Class ApplicationFactory
        Private ReadOnly RibbonFactory As New Ribbon.RibbonFactory

        Public Function GetRibbonFactory() As Ribbon.RibbonFactory
            Return RibbonFactory
        End Function
    End Class

End Namespace

Namespace Microsoft.Office.Tools.Ribbon

    ''' <summary>Makes the ribbon's controls and keeps every ribbon built with it.</summary>
    Public Class RibbonFactory
        Friend ReadOnly Ribbons As New List(Of RibbonBase)

        Public Function CreateRibbonTab() As RibbonTab
            Return New RibbonTab
        End Function

        Public Function CreateRibbonGroup() As RibbonGroup
            Return New RibbonGroup
        End Function

        Public Function CreateRibbonButton() As RibbonButton
            Return New RibbonButton
        End Function

        Public Function CreateRibbonSeparator() As RibbonSeparator
            Return New RibbonSeparator
        End Function
    End Class

    Public MustInherit Class RibbonComponent
        Inherits Component

        Public Property Name As String
        Public Property Label As String

        Public Sub SuspendLayout()
        End Sub

        Public Sub ResumeLayout(Optional performLayout As Boolean = True)
        End Sub

        Public Sub PerformLayout()
        End Sub
    End Class

    Public Class RibbonBase
        Inherits RibbonComponent

        Public ReadOnly Property Factory As RibbonFactory
        Public ReadOnly Property Tabs As New List(Of RibbonTab)
        Public Property RibbonType As String

        Public Sub New(factory As RibbonFactory)
            Me.Factory = factory
            factory.Ribbons.Add(Me)
        End Sub
    End Class

    Public Class RibbonTab
        Inherits RibbonComponent

        Public ReadOnly Property Groups As New List(Of RibbonGroup)
    End Class

    Public Class RibbonGroup
        Inherits RibbonComponent

        Public ReadOnly Property Items As New List(Of RibbonControl)
    End Class

    Public Class RibbonControl
        Inherits RibbonComponent
    End Class

    Public Class RibbonSeparator
        Inherits RibbonControl
    End Class

    Public Class RibbonButton
        Inherits RibbonControl

        Public Property ControlSize As Microsoft.Office.Core.RibbonControlSize
        Public Property Image As Image
        Public Property OfficeImageId As String
        Public Property ScreenTip As String
        Public Property ShowImage As Boolean

        Public Event Click As RibbonControlEventHandler

        ''' <summary>The host's call when the user clicks the button.</summary>
        Public Sub PerformClick()
            RaiseEvent Click(Me, New RibbonControlEventArgs(Me))
        End Sub
    End Class

    Public Delegate Sub RibbonControlEventHandler(sender As Object, e As RibbonControlEventArgs)

    Public Class RibbonControlEventArgs
        Inherits EventArgs

        Public ReadOnly Property Control As RibbonControl

        Friend Sub New(control As RibbonControl)
            Me.Control = control
        End Sub
    End Class

    ''' <summary>The add-in's ribbons, found among those built with its factory.</summary>
    Public Class RibbonCollectionBase
        Private ReadOnly Factory As RibbonFactory

        Public Sub New(factory As RibbonFactory)
            Me.Factory = factory
        End Sub

        Protected Function GetRibbon(Of T As RibbonBase)() As T
            Return Factory.Ribbons.OfType(Of T)().FirstOrDefault()
        End Function
    End Class

End Namespace
