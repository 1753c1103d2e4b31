Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Test helpers. The add-in is started once, as the stand-in host starts it (its Globals take one
''' add-in a process), on one UI thread that all tests run their steps on; Answering answers the
''' modal dialogs (message boxes, colour, font and attribute dialogs) that a step opens.
''' </summary>
Public Module Panes

    Private ReadOnly HostStarted As New Lazy(Of WordHost.HostWindow)(AddressOf StartUiThread)

    ''' <summary>The one host, started in de-DE as its users run it.</summary>
    Public ReadOnly Property Host As WordHost.HostWindow
        Get
            Return HostStarted.Value
        End Get
    End Property

    Private Function StartUiThread() As WordHost.HostWindow
        Dim window As WordHost.HostWindow = Nothing
        Dim ready As New ManualResetEventSlim
        Dim failure As Exception = Nothing
        Dim ui As New Thread(
            Sub()
                Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
                Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo("de-DE")
                Try
                    window = New WordHost.HostWindow
                    window.Show()
                Catch ex As Exception
                    failure = ex
                End Try
                ready.Set()
                If failure Is Nothing Then Application.Run()
            End Sub)
        ui.IsBackground = True
        ' Mono's registry, which keeps the add-in's settings, writes a changed key from a timer 3 s later.
        ' The runner's exit aborts the timer thread, and an abort while it sorts its timers fails the run:
        ' the exit waits for them.
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() Thread.Sleep(3500)
        ui.SetApartmentState(ApartmentState.STA)
        ui.Start()
        ready.Wait()
        If failure IsNot Nothing Then Throw New InvalidOperationException("The host did not start", failure)
        Return window
    End Function

    ''' <summary>Runs a step on the UI thread; what it throws is thrown here.</summary>
    Public Sub OnUi(action As Action)
        Dim failure As Exception = Nothing
        Host.Invoke(New MethodInvoker(
            Sub()
                Try
                    action()
                Catch ex As Exception
                    failure = ex
                End Try
            End Sub))
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    Public Function OnUi(Of T)(f As Func(Of T)) As T
        Dim result As T
        OnUi(Sub() result = f())
        Return result
    End Function

    ''' <summary>The pane of the given type, shown as its ribbon button shows it, with the document emptied.</summary>
    Public Function ShowPane(Of T As UserControl)() As T
        Return OnUi(
            Function()
                Dim doc = Host.Word.ActiveDocument
                doc.Select()
                Host.Word.Selection.Delete()
                For i = 0 To Host.AddIn.CustomTaskPanes.Count - 1
                    Dim pane = Host.AddIn.CustomTaskPanes(i)
                    pane.Visible = TypeOf pane.Control Is T
                Next
                Return Host.AddIn.CustomTaskPanes.OfType(Of T)()
            End Function)
    End Function

    <Runtime.CompilerServices.Extension>
    Private Function OfType(Of T As UserControl)(panes As Microsoft.Office.Tools.CustomTaskPaneCollection) As T
        For i = 0 To panes.Count - 1
            If TypeOf panes(i).Control Is T Then Return CType(panes(i).Control, T)
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Runs a step on the UI thread while answering each modal form it opens: answer gets the form
    ''' and closes it (or returns False to leave it to the step). The texts of the message boxes
    ''' shown are returned, in order; each is closed with its first button.
    ''' </summary>
    Public Function Answering(action As Action, Optional answer As Func(Of Form, Boolean) = Nothing) As List(Of String)
        Dim messages As New List(Of String)
        OnUi(
            Sub()
                Dim seen As New HashSet(Of Form)
                Dim watcher As New Windows.Forms.Timer With {.Interval = 50}
                AddHandler watcher.Tick,
                    Sub()
                        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
                            If Not f.Modal OrElse Not f.Visible OrElse seen.Contains(f) Then Continue For
                            seen.Add(f)
                            Dim text = MessageText(f)
                            If text IsNot Nothing Then
                                messages.Add(text)
                                f.DialogResult = DialogResult.OK
                            ElseIf answer Is Nothing OrElse Not answer(f) Then
                                f.DialogResult = DialogResult.Cancel
                            End If
                        Next
                    End Sub
                watcher.Start()
                Try
                    action()
                Finally
                    watcher.Stop()
                    watcher.Dispose()
                End Try
            End Sub)
        Return messages
    End Function

    ''' <summary>The text of a message box form, or Nothing for any other form.</summary>
    Public Function MessageText(f As Form) As String
        Dim field = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Return If(field Is Nothing, Nothing, CStr(field.GetValue(f)))
    End Function

    ''' <summary>The common dialog (colour, font, file) that a dialog form belongs to, or Nothing.</summary>
    Public Function CommonDialogOf(f As Form) As CommonDialog
        Dim field = f.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance)
        Return If(field Is Nothing, Nothing, TryCast(field.GetValue(f), CommonDialog))
    End Function

    ''' <summary>A private control or field of a pane or dialog, by its name.</summary>
    Public Function Member(Of T)(owner As Object, name As String) As T
        Dim type = owner.GetType()
        While type IsNot Nothing
            Dim field = type.GetField(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase)
            If field IsNot Nothing Then Return CType(field.GetValue(owner), T)
            Dim prop = type.GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase Or BindingFlags.DeclaredOnly)
            If prop IsNot Nothing Then Return CType(prop.GetValue(owner), T)
            type = type.BaseType
        End While
        Throw New MissingMemberException(owner.GetType().Name, name)
    End Function

    ''' <summary>Selects the tab pages a control sits on, as the user does before using it.</summary>
    Public Sub Reveal(c As Control)
        While c IsNot Nothing
            If TypeOf c Is TabPage Then CType(c.Parent, TabControl).SelectedTab = CType(c, TabPage)
            c = c.Parent
        End While
    End Sub

    ''' <summary>Clicks a pane's button by its name, as the user does: its tab pages shown first.</summary>
    Public Sub Click(owner As Object, buttonName As String)
        Dim b = Member(Of Button)(owner, buttonName)
        Reveal(b)
        If Not b.CanSelect Then Throw New InvalidOperationException(buttonName & " can't be clicked: it is hidden or disabled")
        b.PerformClick()
    End Sub

    ''' <summary>The document's listing, as the host shows it.</summary>
    Public Function Listing() As String
        Return OnUi(Function() Host.Listing())
    End Function

End Module
