' Stand-in for Word's object model (Microsoft.Office.Interop.Word), which can't be had here.
' It keeps a real document: every shape the add-in adds, groups, formats, copies, deletes or pastes
' is recorded from the calls it receives, and Document.Listing prints it. Only the members the
' add-in calls; it renders nothing.
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Globalization
Imports System.Runtime.InteropServices
Imports System.Text
Imports Microsoft.Office.Core

Namespace Microsoft.Office.Interop.Word

    Public Enum WdInformation
        wdHorizontalPositionRelativeToPage = 5
        wdVerticalPositionRelativeToPage = 6
    End Enum

    Public Enum WdWrapType
        wdWrapSquare = 0
        wdWrapNone = 3
    End Enum

    <ComVisible(True), ProgId("Word.Application")>
    Public Class Application
        ''' <summary>The running Word, as GetObject(, "Word.Application") finds it.</summary>
        Public Shared Property Running As Application

        Public ReadOnly Property ActiveDocument As Document
        Public ReadOnly Property Selection As Selection
        ''' <summary>
        ''' Only stored here: nothing is drawn either way, while Word stops repainting as long as it
        ''' is False.
        ''' </summary>
        Public Property ScreenUpdating As Boolean = True

        Public Sub New()
            ActiveDocument = New Document(Me)
            Selection = New Selection(ActiveDocument)
            Running = Me
        End Sub

        Public ReadOnly Property Application As Global.Microsoft.Office.Interop.Word.Application
            Get
                Return Me
            End Get
        End Property

        Public Function MillimetersToPoints(Millimeters As Single) As Single
            Return Millimeters * 72.0F / 25.4F
        End Function

        Public Function CentimetersToPoints(Centimeters As Single) As Single
            Return Centimeters * 72.0F / 2.54F
        End Function

        Public Function PointsToCentimeters(Points As Single) As Single
            Return Points * 2.54F / 72.0F
        End Function
    End Class

    Public Class Document
        Friend ReadOnly App As Application
        Public ReadOnly Property Shapes As Shapes

        ''' <summary>The insertion point on the page in points; a new document has it at its 2,5 cm margins.</summary>
        Public Property InsertionLeft As Single = 72.0F * 2.5F / 2.54F
        Public Property InsertionTop As Single = 72.0F * 2.5F / 2.54F

        Friend Sub New(app As Application)
            Me.App = app
            Shapes = New Shapes(Me)
        End Sub

        ''' <summary>Selects all of the document: every shape in it.</summary>
        Public Sub [Select]()
            ' Word's Document.Select selects the document's whole content, text included. This
            ' stub selects only the top-level shapes, so a member of a group is selected only
            ' through its group.
            App.Selection.SetShapes(Shapes.Items)
        End Sub

        ''' <summary>One line a shape, nested shapes indented.</summary>
        Public Function Listing() As String
            Dim text As New StringBuilder
            For Each s In Shapes.Items
                s.Describe(text, 0)
            Next
            Return text.ToString()
        End Function
    End Class

    Public Class Shapes
        Friend ReadOnly Doc As Document
        Friend ReadOnly Items As New List(Of Shape)

        Friend Sub New(doc As Document)
            Me.Doc = doc
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return Items.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(Index As Object) As Shape
            Get
                ' Index goes through CInt, so only a number works. Word also takes a shape's name,
                ' and past Count the list's own exception comes out instead of a Word error.
                Return Items(CInt(Index) - 1)
            End Get
        End Property

        Friend Function Add(s As Shape) As Shape
            s.SetDocument(Doc)
            Items.Add(s)
            Return s
        End Function

        Public Function AddLine(BeginX As Single, BeginY As Single, EndX As Single, EndY As Single, Optional Anchor As Object = Nothing) As Shape
            ' Every Add method here drops Anchor, which Word uses to tie the new shape to a range
            ' of text; this document keeps no text to anchor to.
            Return Add(New Shape("Line", {New PointF(BeginX, BeginY), New PointF(EndX, EndY)}))
        End Function

        Public Function AddPolyline(SafeArrayOfPoints As Object, Optional Anchor As Object = Nothing) As Shape
            Dim p = CType(SafeArrayOfPoints, Single(,))
            Dim nodes As New List(Of PointF)
            For i = p.GetLowerBound(0) To p.GetUpperBound(0)
                nodes.Add(New PointF(p(i, p.GetLowerBound(1)), p(i, p.GetLowerBound(1) + 1)))
            Next
            Return Add(New Shape("Polyline", nodes))
        End Function

        Public Function AddShape(Type As Integer, Left As Single, Top As Single, Width As Single, Height As Single, Optional Anchor As Object = Nothing) As Shape
            Dim kind = If(Type = MsoAutoShapeType.msoShapeRectangle, "Rectangle", If(Type = MsoAutoShapeType.msoShapeOval, "Oval", If(Type = MsoAutoShapeType.msoShapeArc, "Arc", "AutoShape " & Type)))
            Dim s As New Shape(kind, Left, Top, Width, Height)
            If Type = MsoAutoShapeType.msoShapeArc Then
                ' Word's arc runs from -90 to 0 degrees until its adjustments are set.
                s.AdjustmentValues.AddRange({-90.0F, 0.0F})
            End If
            Return Add(s)
        End Function

        Public Function AddTextbox(Orientation As MsoTextOrientation, Left As Single, Top As Single, Width As Single, Height As Single, Optional Anchor As Object = Nothing) As Shape
            ' Orientation is ignored, while Word uses it for the box's text direction.
            Return Add(New Shape("TextBox", Left, Top, Width, Height))
        End Function

        Public Function BuildFreeform(EditingType As MsoEditingType, X1 As Single, Y1 As Single) As FreeformBuilder
            Return New FreeformBuilder(Me, X1, Y1)
        End Function

        ''' <summary>One shape by its 1-based index, or several by an array of them.</summary>
        Public Function Range(Index As Object) As ShapeRange
            Dim picked As New List(Of Shape)
            If TypeOf Index Is Array Then
                For Each i In CType(Index, Array)
                    picked.Add(Item(i))
                Next
            Else
                picked.Add(Item(Index))
            End If
            Return New ShapeRange(Doc, picked)
        End Function

    End Class

    Public Class FreeformBuilder
        Private ReadOnly Owner As Shapes
        Private ReadOnly Nodes As New List(Of PointF)

        Friend Sub New(owner As Shapes, x As Single, y As Single)
            Me.Owner = owner
            Nodes.Add(New PointF(x, y))
        End Sub

        Public Sub AddNodes(SegmentType As MsoSegmentType, EditingType As MsoEditingType, X1 As Single, Y1 As Single,
                            Optional X2 As Single = 0, Optional Y2 As Single = 0, Optional X3 As Single = 0, Optional Y3 As Single = 0)
            ' Only X1 and Y1 are kept. SegmentType, EditingType and the X2 to Y3 control points,
            ' which Word uses for curved segments, are dropped, so the recorded freeform is always
            ' a plain chain of straight segments.
            Nodes.Add(New PointF(X1, Y1))
        End Sub

        Public Function ConvertToShape(Optional Anchor As Object = Nothing) As Shape
            Return Owner.Add(New Shape("Freeform", Nodes))
        End Function
    End Class

    Public Class Shape
        Friend Kind As String
        Friend Doc As Document
        Friend Nodes As New List(Of PointF)
        Friend Members As New List(Of Shape)
        Friend Contents As New List(Of Shape)
        Friend LineData As New LineData
        Friend FillData As New FillData
        Friend AdjustmentValues As New List(Of Single)
        Friend FlippedH, FlippedV As Boolean

        Public Property Left As Single
        Public Property Top As Single
        Public Property Width As Single
        Public Property Height As Single
        Public ReadOnly Property TextFrame As New TextFrame(Me)
        Public ReadOnly Property WrapFormat As New WrapFormat
        Public Property LockAspectRatio As MsoTriState
        Public Property LockAnchor As Integer

        Friend Sub New(kind As String, left As Single, top As Single, width As Single, height As Single)
            Me.Kind = kind
            Me.Left = left
            Me.Top = top
            Me.Width = width
            Me.Height = height
        End Sub

        Friend Sub New(kind As String, nodes As IEnumerable(Of PointF))
            Me.Kind = kind
            Me.Nodes.AddRange(nodes)
            FitBounds()
        End Sub

        Friend Sub FitBounds()
            Dim xs As New List(Of Single), ys As New List(Of Single)
            For Each p In Nodes
                xs.Add(p.X) : ys.Add(p.Y)
            Next
            For Each m In Members
                xs.Add(m.Left) : xs.Add(m.Left + m.Width) : ys.Add(m.Top) : ys.Add(m.Top + m.Height)
            Next
            If xs.Count = 0 Then Return
            Left = xs.Min() : Top = ys.Min() : Width = xs.Max() - Left : Height = ys.Max() - Top
        End Sub

        Friend Sub SetDocument(d As Document)
            Doc = d
            For Each s In Members.Concat(Contents)
                s.SetDocument(d)
            Next
        End Sub

        ''' <summary>The shape itself and, for a group, all its members at any depth.</summary>
        Friend Iterator Function Family() As IEnumerable(Of Shape)
            Yield Me
            For Each m In Members
                For Each s In m.Family()
                    Yield s
                Next
            Next
        End Function

        Public ReadOnly Property Line As LineFormat
            Get
                Return New LineFormat(Family().Select(Function(s) s.LineData).ToList())
            End Get
        End Property

        Public ReadOnly Property Fill As FillFormat
            Get
                Return New FillFormat(Family().Select(Function(s) s.FillData).ToList())
            End Get
        End Property

        Public ReadOnly Property Adjustments As Adjustments
            Get
                Return New Adjustments(AdjustmentValues)
            End Get
        End Property

        Public Sub Flip(FlipCmd As MsoFlipCmd)
            For Each s In Family()
                For i = 0 To s.Nodes.Count - 1
                    Dim p = s.Nodes(i)
                    s.Nodes(i) = If(FlipCmd = MsoFlipCmd.msoFlipHorizontal, New PointF(2 * Left + Width - p.X, p.Y), New PointF(p.X, 2 * Top + Height - p.Y))
                Next
                If s IsNot Me Then
                    If FlipCmd = MsoFlipCmd.msoFlipHorizontal Then s.Left = 2 * Left + Width - s.Left - s.Width Else s.Top = 2 * Top + Height - s.Top - s.Height
                End If
            Next
            If FlipCmd = MsoFlipCmd.msoFlipHorizontal Then FlippedH = Not FlippedH Else FlippedV = Not FlippedV
        End Sub

        Public Sub [Select](Optional Replace As Object = Nothing)
            ' Replace is ignored: Word adds the shape to the current selection when it is False,
            ' but here the selection is always replaced.
            Doc.App.Selection.SetShapes({Me})
        End Sub

        Friend Function Clone() As Shape
            Dim c = CType(MemberwiseClone(), Shape)
            c.Nodes = New List(Of PointF)(Nodes)
            c.Members = Members.Select(Function(s) s.Clone()).ToList()
            c.Contents = Contents.Select(Function(s) s.Clone()).ToList()
            c.LineData = LineData.Copy()
            c.FillData = FillData.Copy()
            c.AdjustmentValues = New List(Of Single)(AdjustmentValues)
            c._TextFrame = TextFrame.CloneFor(c)
            c._WrapFormat = New WrapFormat With {.Type = WrapFormat.Type}
            Return c
        End Function

        Friend Sub Describe(text As StringBuilder, depth As Integer)
            Dim inv = CultureInfo.InvariantCulture
            text.Append(New String(" "c, 2 * depth)).Append(Kind)
            text.Append(String.Format(inv, " at ({0:0.##}, {1:0.##}) size {2:0.##} x {3:0.##}", Left, Top, Width, Height))
            If Nodes.Count > 0 Then
                Dim shown = If(Nodes.Count > 4, {Nodes.First(), Nodes.Last()}, Nodes.ToArray())
                text.Append(String.Format(" {0} nodes ", Nodes.Count) & String.Join(If(Nodes.Count > 4, " ... ", " "), shown.Select(Function(p) String.Format(inv, "({0:0.##}, {1:0.##})", p.X, p.Y))))
            End If
            If Members.Count = 0 Then
                text.Append(String.Format(inv, " line {0} {1:0.##}pt {2}", If(LineData.Visible = MsoTriState.msoFalse, "none", ColorText(LineData.Fore)), LineData.Weight, LineData.DashStyle))
                If LineData.BeginArrowhead <> MsoArrowheadStyle.msoArrowheadNone OrElse LineData.EndArrowhead <> MsoArrowheadStyle.msoArrowheadNone Then
                    text.Append(" arrows " & LineData.BeginArrowhead.ToString() & "/" & LineData.EndArrowhead.ToString())
                End If
                text.Append(String.Format(inv, " fill {0} transparency {1:0.##}", If(FillData.Visible = MsoTriState.msoFalse, "none", ColorText(FillData.Fore)), FillData.Transparency))
            End If
            If AdjustmentValues.Count > 0 Then text.Append(" angles " & String.Join("/", AdjustmentValues.Select(Function(a) a.ToString(inv))))
            If FlippedH Then text.Append(" flipped-h")
            If FlippedV Then text.Append(" flipped-v")
            If Kind = "TextBox" Then
                Dim f = TextFrame.TextRange.Font
                text.Append(String.Format(inv, " text ""{0}"" font {1} {2:0.##}{3}{4} {5}", TextFrame.TextRange.Text, f.Name, f.Size, If(f.Bold <> 0, " bold", ""), If(f.Italic <> 0, " italic", ""), ColorText(f.Color)))
            End If
            text.AppendLine()
            For Each s In Members.Concat(Contents)
                s.Describe(text, depth + 1)
            Next
        End Sub

        Private Shared Function ColorText(rgb As Integer) As String
            Return String.Format("RGB({0},{1},{2})", rgb And &HFF, (rgb >> 8) And &HFF, (rgb >> 16) And &HFF)
        End Function
    End Class

    ''' <summary>Several shapes at once; what is set on it reaches each of them.</summary>
    Public Class ShapeRange
        Private ReadOnly Doc As Document
        Private ReadOnly Picked As List(Of Shape)

        Friend Sub New(doc As Document, picked As List(Of Shape))
            Me.Doc = doc
            Me.Picked = picked
        End Sub

        ''' <summary>Takes the shapes out of the document and appends one group of them last.</summary>
        Public Function Group() As Shape
            Dim g As New Shape("Group", 0, 0, 0, 0)
            g.Members.AddRange(Picked)
            For Each s In Picked
                Doc.Shapes.Items.Remove(s)
            Next
            g.FitBounds()
            Return Doc.Shapes.Add(g)
        End Function

        Public ReadOnly Property Line As LineFormat
            Get
                Return New LineFormat(Picked.SelectMany(Function(s) s.Family()).Select(Function(s) s.LineData).ToList())
            End Get
        End Property

        Public ReadOnly Property Fill As FillFormat
            Get
                Return New FillFormat(Picked.SelectMany(Function(s) s.Family()).Select(Function(s) s.FillData).ToList())
            End Get
        End Property

        Public ReadOnly Property WrapFormat As WrapFormat
            Get
                ' This and the TextFrame and Adjustments getters hand back the first shape's
                ' object alone. A setting made through them reaches Picked(0) only, while Word
                ' applies a ShapeRange setting to each shape in the range. An empty range throws
                ' here.
                Return Picked(0).WrapFormat
            End Get
        End Property

        Public ReadOnly Property TextFrame As TextFrame
            Get
                Return Picked(0).TextFrame
            End Get
        End Property

        Public ReadOnly Property Adjustments As Adjustments
            Get
                Return Picked(0).Adjustments
            End Get
        End Property

        Public Property LockAspectRatio As MsoTriState
            Get
                Return Picked(0).LockAspectRatio
            End Get
            Set(value As MsoTriState)
                Picked.ForEach(Sub(s) s.LockAspectRatio = value)
            End Set
        End Property

        Public Property LockAnchor As Integer
            Get
                Return Picked(0).LockAnchor
            End Get
            Set(value As Integer)
                Picked.ForEach(Sub(s) s.LockAnchor = value)
            End Set
        End Property

        Public Sub Flip(FlipCmd As MsoFlipCmd)
            Picked.ForEach(Sub(s) s.Flip(FlipCmd))
        End Sub

        Public Sub [Select](Optional Replace As Object = Nothing)
            Doc.App.Selection.SetShapes(Picked)
        End Sub

        ''' <summary>Removes the shapes from the document, or from the text box that holds them.</summary>
        Public Sub Delete()
            For Each s In Picked.ToList()
                If Not Doc.Shapes.Items.Remove(s) Then
                    For Each box In Doc.Shapes.Items
                        box.Contents.Remove(s)
                    Next
                End If
            Next
        End Sub

    End Class

    ''' <summary>The selection: shapes, or the text of one text box; and Word's clipboard for shapes.</summary>
    Public Class Selection
        Private ReadOnly Doc As Document
        Private ReadOnly Selected As New List(Of Shape)
        Private TextOf As Shape
        Private Clipboard As New List(Of Shape)

        Friend Sub New(doc As Document)
            Me.Doc = doc
        End Sub

        Friend Sub SetShapes(shapes As IEnumerable(Of Shape))
            Dim list = shapes.ToList()
            Selected.Clear()
            Selected.AddRange(list)
            TextOf = Nothing
        End Sub

        Friend Sub SetText(box As Shape)
            Selected.Clear()
            TextOf = box
        End Sub

        Public Function Information(Type As WdInformation) As Object
            ' Only the two page positions are answered; any other WdInformation gives Nothing
            ' here, while Word gives each its value. The position is the document's fixed
            ' insertion point, which adding shapes never moves, whereas Word reports where the
            ' selection really is.
            Select Case Type
                Case WdInformation.wdHorizontalPositionRelativeToPage
                    Return Doc.InsertionLeft
                Case WdInformation.wdVerticalPositionRelativeToPage
                    Return Doc.InsertionTop
            End Select
            Return Nothing
        End Function

        Public ReadOnly Property ShapeRange As ShapeRange
            Get
                Return New ShapeRange(Doc, New List(Of Shape)(Selected))
            End Get
        End Property

        Public Sub Copy()
            ' The clones go into this Selection's private list, not the system clipboard Word
            ' uses, so only Paste here sees them. After Range.Select the shape list is empty, so
            ' Copy empties the clipboard rather than copying the text as Word would.
            Clipboard = Selected.Select(Function(s) s.Clone()).ToList()
        End Sub

        Public Sub Delete()
            ShapeRange.Delete()
            Selected.Clear()
        End Sub

        ''' <summary>Pastes copies of the clipboard into the selected text box, or else into the document.</summary>
        Public Sub Paste()
            Dim copies = Clipboard.Select(Function(s) s.Clone()).ToList()
            If TextOf IsNot Nothing Then
                TextOf.Contents.AddRange(copies)
                copies.ForEach(Sub(s) s.SetDocument(Doc))
            Else
                copies.ForEach(Sub(s) Doc.Shapes.Add(s))
            End If
            Selected.Clear()
        End Sub
    End Class

    Friend Class LineData
        Public Weight As Single = 0.75F
        Public Fore As Integer
        Public Back As Integer = &HFFFFFF
        Public DashStyle As MsoLineDashStyle = MsoLineDashStyle.msoLineSolid
        Public BeginArrowhead As MsoArrowheadStyle = MsoArrowheadStyle.msoArrowheadNone
        Public EndArrowhead As MsoArrowheadStyle = MsoArrowheadStyle.msoArrowheadNone
        Public EndArrowheadLength As MsoArrowheadLength = MsoArrowheadLength.msoArrowheadLengthMedium
        Public EndArrowheadWidth As MsoArrowheadWidth = MsoArrowheadWidth.msoArrowheadWidthMedium
        Public Visible As MsoTriState = MsoTriState.msoTrue
        Public Function Copy() As LineData
            Return CType(MemberwiseClone(), LineData)
        End Function
    End Class

    Friend Class FillData
        Public Fore As Integer = &HFFFFFF
        Public Transparency As Single
        Public Visible As MsoTriState = MsoTriState.msoTrue
        Public Function Copy() As FillData
            Return CType(MemberwiseClone(), FillData)
        End Function
    End Class

    ''' <summary>A shape's line; set on a group, it reaches every member.</summary>
    Public Class LineFormat
        Private ReadOnly Targets As List(Of LineData)

        Friend Sub New(targets As List(Of LineData))
            Me.Targets = targets
        End Sub

        Public Property Weight As Single
            Get
                Return Targets(0).Weight
            End Get
            Set(value As Single)
                Targets.ForEach(Sub(t) t.Weight = value)
            End Set
        End Property

        Public ReadOnly Property ForeColor As ColorFormat
            Get
                Return New ColorFormat(Function() Targets(0).Fore, Sub(v) Targets.ForEach(Sub(t) t.Fore = v))
            End Get
        End Property

        Public ReadOnly Property BackColor As ColorFormat
            Get
                Return New ColorFormat(Function() Targets(0).Back, Sub(v) Targets.ForEach(Sub(t) t.Back = v))
            End Get
        End Property

        Public Property DashStyle As MsoLineDashStyle
            Get
                Return Targets(0).DashStyle
            End Get
            Set(value As MsoLineDashStyle)
                Targets.ForEach(Sub(t) t.DashStyle = value)
            End Set
        End Property

        Public Property BeginArrowheadStyle As MsoArrowheadStyle
            Get
                Return Targets(0).BeginArrowhead
            End Get
            Set(value As MsoArrowheadStyle)
                Targets.ForEach(Sub(t) t.BeginArrowhead = value)
            End Set
        End Property

        Public Property EndArrowheadStyle As MsoArrowheadStyle
            Get
                Return Targets(0).EndArrowhead
            End Get
            Set(value As MsoArrowheadStyle)
                Targets.ForEach(Sub(t) t.EndArrowhead = value)
            End Set
        End Property

        Public Property EndArrowheadLength As MsoArrowheadLength
            Get
                Return Targets(0).EndArrowheadLength
            End Get
            Set(value As MsoArrowheadLength)
                Targets.ForEach(Sub(t) t.EndArrowheadLength = value)
            End Set
        End Property

        Public Property EndArrowheadWidth As MsoArrowheadWidth
            Get
                Return Targets(0).EndArrowheadWidth
            End Get
            Set(value As MsoArrowheadWidth)
                Targets.ForEach(Sub(t) t.EndArrowheadWidth = value)
            End Set
        End Property

        Public Property Visible As MsoTriState
            Get
                Return Targets(0).Visible
            End Get
            Set(value As MsoTriState)
                Targets.ForEach(Sub(t) t.Visible = value)
            End Set
        End Property
    End Class

    ''' <summary>A shape's fill; set on a group, it reaches every member.</summary>
    Public Class FillFormat
        Private ReadOnly Targets As List(Of FillData)

        Friend Sub New(targets As List(Of FillData))
            Me.Targets = targets
        End Sub

        Public ReadOnly Property ForeColor As ColorFormat
            Get
                Return New ColorFormat(Function() Targets(0).Fore, Sub(v) Targets.ForEach(Sub(t) t.Fore = v))
            End Get
        End Property

        Public Property Transparency As Single
            Get
                Return Targets(0).Transparency
            End Get
            Set(value As Single)
                Targets.ForEach(Sub(t) t.Transparency = value)
            End Set
        End Property

        Public Property Visible As MsoTriState
            Get
                Return Targets(0).Visible
            End Get
            Set(value As MsoTriState)
                Targets.ForEach(Sub(t) t.Visible = value)
            End Set
        End Property

        Public Sub Solid()
            Targets.ForEach(Sub(t) t.Visible = MsoTriState.msoTrue)
        End Sub
    End Class

    Public Class ColorFormat
        Private ReadOnly Reader As Func(Of Integer)
        Private ReadOnly Writer As Action(Of Integer)

        Friend Sub New(reader As Func(Of Integer), writer As Action(Of Integer))
            Me.Reader = reader
            Me.Writer = writer
        End Sub

        Public Property RGB As Integer
            Get
                Return Reader()
            End Get
            Set(value As Integer)
                Writer(value)
            End Set
        End Property
    End Class

    Public Class WrapFormat
        Public Property Type As WdWrapType = WdWrapType.wdWrapSquare
    End Class

    Public Class Adjustments
        Private ReadOnly Values As List(Of Single)

        Friend Sub New(values As List(Of Single))
            Me.Values = values
        End Sub

        Default Public Property Item(Index As Integer) As Single
            Get
                ' Word gives each shape type a fixed number of adjustments and raises an error for
                ' an index past them. Here the getter gives 0 past the end and the setter pads the
                ' list with zeros first; index 0 or less throws from the list.
                Return If(Index <= Values.Count, Values(Index - 1), 0)
            End Get
            Set(value As Single)
                While Values.Count < Index
                    Values.Add(0)
                End While
                Values(Index - 1) = value
            End Set
        End Property
    End Class

    Public Class TextFrame
        Private ReadOnly Owner As Shape
        Public Property MarginLeft As Single = 7.2F
        Public Property MarginRight As Single = 7.2F
        Public Property MarginTop As Single = 3.6F
        Public Property MarginBottom As Single = 3.6F
        Public ReadOnly Property TextRange As Range

        Friend Sub New(owner As Shape)
            Me.Owner = owner
            TextRange = New Range(owner)
        End Sub

        Friend Function CloneFor(c As Shape) As TextFrame
            Dim t As New TextFrame(c) With {.MarginLeft = MarginLeft, .MarginRight = MarginRight, .MarginTop = MarginTop, .MarginBottom = MarginBottom}
            t.TextRange.Text = TextRange.Text
            t.TextRange.ParagraphFormat.LeftIndent = TextRange.ParagraphFormat.LeftIndent
            With t.TextRange.Font
                .Name = TextRange.Font.Name : .Size = TextRange.Font.Size : .Bold = TextRange.Font.Bold : .Italic = TextRange.Font.Italic : .Color = TextRange.Font.Color
            End With
            Return t
        End Function
    End Class

    ''' <summary>The text of a text box.</summary>
    Public Class Range
        Private ReadOnly Owner As Shape
        Public Property Text As String = ""
        Public ReadOnly Property Font As New Font
        Public ReadOnly Property ParagraphFormat As New ParagraphFormat

        Friend Sub New(owner As Shape)
            Me.Owner = owner
        End Sub

        Public Sub [Select]()
            Owner.Doc.App.Selection.SetText(Owner)
        End Sub
    End Class

    Public Class Font
        Public Property Name As String = "Calibri"
        Public Property Size As Single = 11
        Public Property Bold As Integer
        Public Property Italic As Integer
        Public Property Color As Integer
    End Class

    Public Class ParagraphFormat
        Public Property LeftIndent As Single
    End Class

End Namespace
