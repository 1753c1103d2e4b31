' Declares the controls and class-level state of a Windows Forms user control. The controls are
' input text boxes, buttons, labels, group boxes, a picture box and an autoscale check box. The
' state is Single fields for coordinates and a zoom frame, Byte, Integer and String drawing-style
' settings, registry name constants, pixel extents and a rubber-band flag. No field has an
' initializer, so each starts at its default value (0, Nothing or False) until it is assigned.
Imports System.Drawing.Pen
Imports System.Drawing.Color
Imports System.Math
Imports System.Drawing.Printing
Imports MathGraphAddIn.TermInterpreter
Imports MathGraphAddIn.ConvertColor
Imports System.Resources
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Word
Imports Microsoft.Win32
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class AnalytischeGeometrie
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The controls are declared WithEvents so that event handlers written with a Handles clause
    ''' can bind to them.
    ''' </summary>
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents txtw3 As System.Windows.Forms.TextBox
    Friend WithEvents txtw2 As System.Windows.Forms.TextBox
    Friend WithEvents txtw1 As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents txtq3 As System.Windows.Forms.TextBox
    Friend WithEvents txtq2 As System.Windows.Forms.TextBox
    Friend WithEvents txtq1 As System.Windows.Forms.TextBox
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents chkautoscale As System.Windows.Forms.CheckBox
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents x2lbl As System.Windows.Forms.Label
    Friend WithEvents x1lbl As System.Windows.Forms.Label
    Friend WithEvents x3lbl As System.Windows.Forms.Label
    Friend WithEvents maxx1lbl As System.Windows.Forms.Label
    Friend WithEvents minx1lbl As System.Windows.Forms.Label

    ' Sichere globale Angaben
    Const Alphabet As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZ" 'Die gute alte Variante
    ''' <summary>
    ''' These single-letter Single values live at class level, so their contents persist between
    ''' method calls instead of being reset on each call.
    ''' </summary>
    Private x, y, z, i, j, k, l As Single
    Private xx, yy As Single
    Private x0, x1, y0, y1 As Single
    Private xz1, Xziel, yz1, Yziel As Single 'Endpunkt des Zoomrahmens
    ''' <summary>
    ''' Single keeps only about seven significant digits, so a coefficient entered with more digits
    ''' loses precision when it is stored here.
    ''' </summary>
    Private KoeffA, KoeffB, KoeffC, KoeffD As Single
    Private BoxHoehe, Boxbreite As Single
    Private xyzAchsenflag As Boolean
    ''' <summary>
    ''' This is an Object array, so it can hold references of any type; it stays Nothing until an
    ''' array is assigned.
    ''' </summary>
    Private ObjektGruppe As Object()
    Private ShapesStart As Integer
    Private ShapesStart0 As Integer
    ''' <summary>
    ''' Settings typed Byte accept only 0 to 255, and assigning a larger or negative value raises an
    ''' OverflowException.
    ''' </summary>
    Private Pfeilart As Byte
    Private Schriftart As String
    Private Schriftgroesse As Single
    Private KaestchenStil As Byte
    Private Marklaenge As Byte
    Private PunktStr As String
    ''' <summary>
    ''' Colours are held as Integer values here and in Fuellfarbe and Randfarbe, not as Color
    ''' structures.
    ''' </summary>
    Private PunktFarbe As Integer
    Private PunktArt As Byte
    Private PunktBreite As Integer
    Private Punktgroesse As Integer
    Private PolygonStr As String
    Private Fuellfarbe As Integer
    Private Randfarbe As Integer
    Private Linienbreite As Single
    Private Linienart As Byte
    ''' <summary>
    ''' As a Byte, Transparenz is limited to the range 0 to 255.
    ''' </summary>
    Private Transparenz As Byte
    Private Vektorpfeilart As Byte
    Private Gruppierung As Boolean
    Private Pfad As String
    Private LetzterDateiname As String
    'Die folgenden Konstanten werden zum Registrieren in den vier Root-Keys verwendet
    Const Reg1 As String = "MathGraphA2"
    Const Reg2 As String = "KoordSys"
    Const Reg3 As String = "Punkte"
    Const Reg4 As String = "Polygone"
    Const Reg5 As String = "Datei"
    Const Reg10 As String = "MathGraphA4"
    Const Reg20 As String = "Reg"
    Const RegText As String = "Nicht registrierte Shareware!   "
    ' Interpreter mit allen mathematischen Funktionen.

    ' Bit Map 
    ''' <summary>
    ''' Pixel positions count from the top-left corner, so y grows downward. A mathematical y value
    ''' must be flipped when it is mapped to pixels.
    ''' </summary>
    Private xMaxPixel As Integer
    Private yMaxPixel As Integer
    ''' <summary>
    ''' Xstart and Ystart are whole pixel numbers, like the other Integer fields in this block.
    ''' </summary>
    Private Xstart As Integer
    Private Ystart As Integer
    Private PBWidth As Integer
    Private PBHeight As Integer
    'Für das Rubber Band
    Private bRB As Boolean
End Class
