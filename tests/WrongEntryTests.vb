Imports MathGraphAddIn

''' <summary>A wrong entry in each pane is reported once when its box is left; the box keeps it, and a right entry is then taken.</summary>
Public Class WrongEntryTests

    ''' <summary>
    ''' Types into the box and clicks into the next one, as the user does, while the host is activated
    ''' again as the window manager does after each message box. Returns the messages shown.
    ''' </summary>
    Private Shared Function Leave(p As Control, box As String, text As String, nextBox As String) As List(Of String)
        Return Answering(
            Sub()
                Dim b = Member(Of TextBox)(p, box)
                Reveal(b)
                b.Focus()
                b.Text = text
                Member(Of TextBox)(p, nextBox).Select()
                For i = 1 To 3
                    Dim activate = Message.Create(Host.Handle, &H6, New IntPtr(1), IntPtr.Zero)
                    GetType(Form).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Host, {activate})
                    Application.DoEvents()
                Next
            End Sub)
    End Function

    <Fact>
    Public Sub AWrongEntryIsReportedOnceAndCanBePutRight()
        Dim turbo = ShowPane(Of TurboPlot)()
        Assert.Equal({"Syntaxerror: unbekannte Funktion!"}, Leave(turbo, "txtFkt2", "foo(x)", "txtFkt3").ToArray())
        OnUi(Sub() Assert.Same(Member(Of TextBox)(turbo, "txtFkt2"), turbo.ActiveControl))
        Assert.Empty(Leave(turbo, "txtFkt2", "x^3", "txtFkt3"))
        Assert.Equal("x^3", OnUi(Function() Member(Of TextBox)(turbo, "txtFkt2").Text))

        Dim geometry = ShowPane(Of AnalytischeGeometrie)()
        Assert.Single(Leave(geometry, "txtxMin", "foo", "txtxMax"))
        Assert.Equal("foo", OnUi(Function() Member(Of TextBox)(geometry, "txtxMin").Text))
        Assert.Empty(Leave(geometry, "txtxMin", "-5", "txtxMax"))
        Assert.Equal("-5,00", OnUi(Function() Member(Of TextBox)(geometry, "txtxMin").Text))
        Assert.Equal({"Eingabefehler: Punkt nicht definiert!"}, Leave(geometry, "txtPolygonStr", "ABX", "x1str").ToArray())

        Dim objects = ShowPane(Of GrafikObjekte)()
        OnUi(Sub() Click(objects, "Button4"))
        Leave(objects, "txtdra", "1", "txtdrb")
        Leave(objects, "txtdrb", "1", "txtdrc")
        Assert.Equal({"Die Dreiecksungleichung a + b > c ist nicht erfüllt!"}, Leave(objects, "txtdrc", "5", "txtdralpha").ToArray())
        ' Clicking back into c leaves alpha while c still holds 5: once more the message, then c is taken.
        Assert.Single(Leave(objects, "txtdrc", "1,5", "txtdralpha"))
        Assert.Equal("1,0;1,0;1,5;41,4;41,4;97,2", OnUi(Function() String.Join(";", {"txtdra", "txtdrb", "txtdrc", "txtdralpha", "txtdrbeta", "txtdrgamma"}.Select(Function(b) Member(Of TextBox)(objects, b).Text))))
    End Sub

End Class
