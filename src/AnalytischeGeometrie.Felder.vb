Imports System.Globalization.CultureInfo
Imports MathGraphAddIn.ConvertColor

Partial Public Class AnalytischeGeometrie
    Inherits System.Windows.Forms.UserControl

    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Inside Finally, so the base control is still disposed if releasing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer

    ''' <summary>
    ''' GetObject with an empty path attaches to an already running Word instance and throws if none
    ''' is running. Being a field initializer, it runs before InitializeComponent, so constructing
    ''' the panel fails without Word open.
    ''' </summary>
    Private WdApp As Microsoft.Office.Interop.Word.Application = GetObject(, "Word.Application")

    'Koordinatenangaben des Systems

    Private KoordEinstellungen(4) As Byte

    'Internes Array zur Zwischenspeicherung der Punkte

    Private Punkt(26) As String

    'globale Klassen

    Dim Interpreter As New TermInterpreter
    Dim FarbConverter As New ConvertColor

    'Zeichenfeld

    Dim myBitMap As New Bitmap(512, 512)
    ''' <summary>
    ''' Everything drawn through g lands in the 512x512 myBitMap.
    ''' </summary>
    Dim g As Graphics = Graphics.FromImage(myBitMap)

    'Stift für die Gitternetzlinien

    Dim myPen As New Pen(Color.White)
    Dim myBrush As New SolidBrush(Color.White)

    Dim RBPen As Object = New Pen(Color.Black, 1.5)
    Dim RBRectangle As New Rectangle

End Class
