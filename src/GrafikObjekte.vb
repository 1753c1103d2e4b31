' Declares the designer part of a Windows Forms user control. It holds the control's child
' controls (group boxes, buttons, labels, text boxes, check boxes, a list box and radio buttons)
' and the private state its other members share: Single scratch values, an object array, integer
' counters, font settings, point, polygon, colour, line and transparency settings, Boolean flags
' and string constants. Every field starts at its type's default value (0, False or Nothing).
Imports System.Math
Imports System.Drawing
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Tools



<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class GrafikObjekte
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Typed as IContainer so that any component placed in it can be disposed together as a group.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets methods of this class attach with Handles clauses, and assigning a new
    ''' instance to the field moves those handlers to it.
    ''' </summary>
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents btnRechteck As System.Windows.Forms.Button
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents txtbr As System.Windows.Forms.TextBox
    Friend WithEvents txtar As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents btnQuadrat As System.Windows.Forms.Button
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents txtaq As System.Windows.Forms.TextBox
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox21 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents txtLaenge As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox22 As System.Windows.Forms.GroupBox
    Friend WithEvents chkRahmen As System.Windows.Forms.CheckBox
    Friend WithEvents chktransparent As System.Windows.Forms.CheckBox
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents txtTextfeld As System.Windows.Forms.TextBox
    Friend WithEvents cmdFont As System.Windows.Forms.Button
    Friend WithEvents cmdHintergrundfarbe As System.Windows.Forms.Button
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents txtWinkel As System.Windows.Forms.TextBox
    Friend WithEvents cmdTextFarbe As System.Windows.Forms.Button
    Friend WithEvents ListPunktGroesse As System.Windows.Forms.ListBox
    Friend WithEvents PunktStil5 As System.Windows.Forms.RadioButton
    Friend WithEvents Punktstil4 As System.Windows.Forms.RadioButton
    Friend WithEvents PunktStil1 As System.Windows.Forms.RadioButton
    Friend WithEvents PunktStil2 As System.Windows.Forms.RadioButton
    Friend WithEvents PunktStil3 As System.Windows.Forms.RadioButton
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents txtStreckfaktor As System.Windows.Forms.TextBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    ''' <summary>
    ''' Button and Label are written without a namespace here, so System.Windows.Forms must be
    ''' imported for the project for these lines to compile.
    ''' </summary>
    Friend WithEvents Button7 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents Label57 As Label
    Friend WithEvents Label56 As Label
    Friend WithEvents Label58 As Label
    Friend WithEvents Button11 As Button


    ''' <summary>
    ''' Dim at class level declares private fields, and the single As clause gives all nineteen
    ''' names the type Single.
    ''' </summary>
    Dim x, y, z, i, j, k, l, xx, yy, x0, x1, y0, y1, KoeffA, KoeffB, KoeffC, KoeffD, BoxHoehe, Boxbreite As Single


    ''' <summary>
    ''' Stays Nothing with no elements until a ReDim or an array assignment sets it.
    ''' </summary>
    Private ObjektGruppe() As Object
    Private ShapesStart, ShapesStart0 As Integer
    ''' <summary>
    ''' As a Byte this flag holds 0 to 255, so it can store more than two states.
    ''' </summary>
    Private Pfeilart As Byte 'Flag für Pfeile an Linie 
    Private Schriftart As String
    Private Schriftgroesse As Single
    ''' <summary>
    ''' FontStyle is a flags enumeration: styles combine with Or, and the default 0 means Regular.
    ''' </summary>
    Private Schriftstil As System.Drawing.FontStyle
    Private KaestchenStil As Byte
    Private BereichFlag As Boolean

    Private PunktStr As String
    Private PunktFarbe As Integer
    Private PunktArt As Byte
    Private PunktBreite As Integer
    Private PunktGroesse As Integer
    Private PolygonStr As String
    Private Fuellfarbe As Integer
    ''' <summary>
    ''' Both names share the one As Integer clause, and the same holds for the two paired fields
    ''' below.
    ''' </summary>
    Private Randfarbe, Randfarbe2 As Integer
    Private Linienbreite, Linienbreite2 As Single
    Private Linienart, Linienart2 As Byte
    Private Transparenz As Byte
    Private Gruppierung As Boolean 'soll die Gruppierungseinstellung enthalten
    Private sichtbarflag As Boolean
    Private ksflag As Boolean
    Private wflag As Boolean
    Private flag2d As Boolean




    ''' <summary>
    ''' A Const at class level defaults to Private, and its value is fixed when the code compiles.
    ''' </summary>
    Const Reg1 As String = "MathGraphA3"
    Const Reg2 As String = "Eigenschaft"
    Const Reg3 As String = "Punkte"
    Const Reg4 As String = "Polygone"
    Const Reg10 As String = "MathGraphA4"
    Const Reg20 As String = "Reg"
    Const RegText As String = "Nicht registrierte Shareware!     "


End Class
