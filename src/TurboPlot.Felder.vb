' Fields of the TurboPlot user control: a Word instance, settings arrays, a term interpreter, and
' a 500×500 off-screen bitmap with its Graphics and pens; Dispose releases these drawing objects.
Imports Microsoft.Office.Interop

Partial Public Class TurboPlot
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' GetObject with an empty path binds to an already running Word instance rather than starting
    ''' one.
    ''' </summary>
    Private WdApp As Word.Application = CType(GetObject(, "Word.Application"), Word.Application)
    ''' <summary>
    ''' VB array bounds are upper indices, so (14) gives 15 elements.
    ''' </summary>
    Private Linieneinstellungen(14) As Byte
    Private ParameterListe(100) As Single
    Private KoordEinstellungen(4) As Byte
    Private Farbeinstellungen(14) As Integer

    Private Interpreter As New TermInterpreter

    Private BitMap As New System.Drawing.Bitmap(500, 500)
    ''' <summary>
    ''' Every drawing through g lands in BitMap.
    ''' </summary>
    Private g As System.Drawing.Graphics = Drawing.Graphics.FromImage(BitMap)
    Private myPen As New System.Drawing.Pen(System.Drawing.Color.White)
    Private FarbConverter As New ConvertColor

    Private RBPen As New Drawing.Pen(System.Drawing.Color.Black)
    Private RBRectangle As New Drawing.Rectangle

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            If disposing Then
                ' The Graphics is released before the bitmap it draws into.
                g.Dispose()
                BitMap.Dispose()
                myPen.Dispose()
                RBPen.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
