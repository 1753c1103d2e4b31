Imports System.Reflection
Imports MathGraphAddIn

''' <summary>The "Analytische Geometrie" pane: points, polygons, planes, lines, the coordinate window, preview, drawing and files.</summary>
Public Class AnalytischeGeometrieTests

    ''' <summary>Types into a box and moves the focus on, as the user does (its Leave runs).</summary>
    Private Shared Sub Type(p As Control, box As String, text As String)
        Dim b = Member(Of TextBox)(p, box)
        b.Focus()
        b.Text = text
        Member(Of Button)(p, "Button24").Focus()
    End Sub

    ''' <summary>A mouse click on a list row, a radio button or a check box (its Click runs).</summary>
    Private Shared Sub UserClick(c As Control, Optional row As Integer = -1)
        If row >= 0 Then CType(c, ListBox).SelectedIndex = row
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    Private Shared Function Rows(p As Control, list As String) As String
        Return String.Join(" ", Member(Of ListBox)(p, list).Items.Cast(Of Object).Select(Function(o) CStr(o).Replace(" ", "")))
    End Function

    Private Shared Function Count(text As String, part As String) As Integer
        Return (text.Length - text.Replace(part, "").Length) \ part.Length
    End Function

    ''' <summary>The pane with its defaults (Button14), on the points tab.</summary>
    Private Shared Function Fresh() As AnalytischeGeometrie
        Dim p = ShowPane(Of AnalytischeGeometrie)()
        OnUi(Sub()
                 Member(Of TabControl)(p, "TabControl1").SelectedIndex = 0
                 Click(p, "Button14")
                 Member(Of CheckBox)(p, "chkskalierbar").Checked = False
             End Sub)
        Return p
    End Function

    Private Shared Sub AddPoint(p As Control, name As String, x1 As String, x2 As String, x3 As String)
        Member(Of TextBox)(p, "PunktName").Text = name
        Type(p, "x1str", x1) : Type(p, "x2str", x2) : Type(p, "x3str", x3)
        Click(p, "Button4")
    End Sub

    <Fact>
    Public Sub PointsAreAddedTakenBackMovedAndGivenAttributes()
        Dim p = Fresh()
        Dim widths As New Queue(Of Integer)({3, 4})
        Answering(Sub()
                      AddPoint(p, "a", "1/2", "pi", "2")
                      Click(p, "Button10")
                      AddPoint(p, "B", "0", "1", "-1")
                      UserClick(Member(Of ListBox)(p, "Punktliste"), 0)
                      Click(p, "btnPunktab")
                      Assert.Equal("B(0,00|1,00|-1,00) A(0,50|3,14|2,00)", Rows(p, "Punktliste"))
                      Assert.Equal("3 1", Rows(p, "ListPunktBreite"))
                      Click(p, "Button15")
                      Assert.Equal("3 4", Rows(p, "ListPunktBreite"))
                      Click(p, "cmdDel")
                      Assert.Equal("A|   0,50|   3,14|   2,00", String.Join("|", {"PunktName", "x1str", "x2str", "x3str"}.Select(Function(n) Member(Of TextBox)(p, n).Text)))
                      Assert.Equal("B(0,00|1,00|-1,00)", Rows(p, "Punktliste"))
                      Click(p, "Button4")
                      Assert.Equal("3 4", Rows(p, "ListPunktBreite"))
                      Click(p, "Button6")
                      Assert.Equal("", Rows(p, "Punktliste") & Rows(p, "ListPunktBreite"))
                  End Sub,
                  Function(f)
                      Member(Of RadioButton)(f, "PunktStil1").Checked = True
                      Member(Of NumericUpDown)(f, "UpDnLinienbreitePkt").Value = widths.Dequeue()
                      Click(f, "Button2")
                      Return True
                  End Function)
    End Sub

End Class
