' Declares the fields of a Windows Forms user control that all of its methods share. Designer
' controls are held as Friend WithEvents, so handlers can attach to them with Handles clauses.
' Private working values are plain Integer, Single, Byte, Decimal, Object() or String fields that
' start at zero, False or Nothing until some method assigns them. String constants and two Single
' limit constants are fixed at compile time. The Imports bring Word interop, registry, drawing and
' interop-services types into scope for the class.
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports System.Drawing
Imports Microsoft.Office.Interop.Word
Imports Microsoft.Win32
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class TurboPlot
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Class-level Dim fields are Private to the class; until assigned, each Integer here reads as
    ''' 0 and the Boolean as False.
    ''' </summary>
    Dim Linienbreite As Integer
    Dim Linienstil As Integer
    ''' <summary>
    ''' The array reference is Nothing until a method assigns it, so it must be created or assigned
    ''' before its length is read or it is indexed.
    ''' </summary>
    Dim ObjektGruppe As Object()
    Dim ShapesStart As Integer
    Dim deltax As Integer
    Dim deltay As Integer
    Dim Linienfarbe As Integer
    Dim wflag As Boolean
    ''' <summary>
    ''' WithEvents lets methods handle these controls' events through Handles clauses; assigning a
    ''' different control to one of these fields moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents txtFkt3 As System.Windows.Forms.TextBox
    Friend WithEvents txtFkt2 As System.Windows.Forms.TextBox
    Friend WithEvents txtFkt1 As System.Windows.Forms.TextBox
    Friend WithEvents txtSenkr2 As System.Windows.Forms.TextBox
    Friend WithEvents txtSenkr1 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents optPfeil1 As System.Windows.Forms.RadioButton
    Friend WithEvents optPfeil2 As System.Windows.Forms.RadioButton
    Friend WithEvents optPfeil4 As System.Windows.Forms.RadioButton
    Friend WithEvents optPfeil3 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cmdFont As System.Windows.Forms.Button
    ''' <summary>
    ''' FontDialog1.ShowDialog returns DialogResult.OK only when the user confirms, and only then
    ''' does its Font property hold the user's choice.
    ''' </summary>
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Dim ShapesStart0 As Integer
    ''' <summary>
    ''' Every name from x to Yziel takes the As Single, including i, j and l, so any loop counted with
    ''' them steps in floating point. Only n1, n2 and dn are Integer.
    ''' </summary>
    Dim x, y, z, i, j, l, xx, yy, x0, x1, y0, y1, xz1, Xziel, yz1, Yziel As Single, n1, n2, dn As Integer
    'Wertetabelle
    Dim nvon, nbis, AnzN, AnzN2 As Integer
    ''' <summary>
    ''' Single carries about seven significant digits, so values stored in these fields are rounded
    ''' at that precision.
    ''' </summary>
    Dim TreffP, Mittelwert, sigma As Single
    Dim TreffP2, Mittelwert2, sigma2 As Single
    ''' <summary>
    ''' The one As Integer at the end types every name in this list, so all nine fields are Integer.
    ''' </summary>
    Dim kvon, kbis, deltak, k1, k2, wk1, wk2, wk3, wk4 As Integer
    Dim wLinienart, wRandfarbe, wfuellfarbe, wfuellfarbe1, wfuellfarbe2, wfuellfarbe3 As Integer
    Dim wLinienart2, wRandfarbe2, wfuellfarbe4, wfuellfarbe5, wfuellfarbe6 As Integer
    Dim wLinienbreite, wLinienbreite2 As Single
    Dim w1fuellfarbe1, w2fuellfarbe2, w3fuellfarbe3, w4fuellfarbe4, w5fuellfarbe5, w6fuellfarbe6 As Integer
    'Transparenzen der Füllfarben
    Dim wTransparenz, walpha As Single
    Dim wTransparenz2, walpha2 As Single
    'Pfeil
    Dim Pfeilart As Byte
    ''' <summary>
    ''' Until assigned, Schriftart is Nothing, Schriftgroesse is 0 and Schriftstil is 0, which is
    ''' FontStyle.Regular; a Font constructed with size 0 throws ArgumentException.
    ''' </summary>
    Dim Schriftart As String, Schriftgroesse As Single, Schriftstil As System.Drawing.FontStyle
    Dim wahl As Integer
    Dim AnzahlParameterWerte As Integer
    ''' <summary>
    ''' The ! suffix makes the literal Single; 1000000000 is exactly representable in Single, so the
    ''' two limits are exact negatives of each other.
    ''' </summary>
    Const ymaxZahl As Single = 1000000000.0!
    Const yminZahl As Single = -1000000000.0!
    ''' <summary>
    ''' Byte holds 0 to 255; with VB's default overflow checking, storing a value outside that range
    ''' throws OverflowException instead of wrapping.
    ''' </summary>
    Dim Marklaenge As Byte 'Byte
    Dim KaestchenStil As Byte
    'Messpunkte
    Dim PunktFarbe As Integer
    Dim PunktArt As Byte
    Dim PunktBreite As Integer
    Dim PunktGroesse As Integer
    Dim nPunktFarbe As Integer
    Dim nPunktArt As Byte
    ''' <summary>
    ''' This field is Decimal while PunktBreite is Integer; converting it with CInt rounds halves to
    ''' the nearest even number, so 2.5 becomes 2 and 3.5 becomes 4.
    ''' </summary>
    Dim nPunktBreite As Decimal
    Dim nPunktGroesse As Integer
    Dim EinstellungNr As Byte

    'Skalierung Weltkoordinaten
    Dim dx As Single
    Friend WithEvents txtKonstB As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Starts as Nothing; VB's = operator on strings treats Nothing and an empty string as equal,
    ''' so both compare as no name.
    ''' </summary>
    Dim LetzterDateiname As String

    Dim PBWidth, PBHeight As Integer
    Dim Xstart, Ystart As Integer
    Dim bRB As Boolean
    Friend WithEvents cmdfuellfarbe1 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    ''' <summary>
    ''' NumericUpDown.Value is Decimal, so storing it in a Single field needs a conversion that
    ''' drops digits beyond Single's precision.
    ''' </summary>
    Friend WithEvents spnwTransparenz As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents txtwalpha As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents txtwalpha2 As System.Windows.Forms.TextBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents spnwTransparenz2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents cmdfuellfarbe6 As System.Windows.Forms.Button
    Friend WithEvents cmdfuellfarbe5 As System.Windows.Forms.Button
    Friend WithEvents cmdfuellfarbe4 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents ChkCnk2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents txtk3 As System.Windows.Forms.TextBox
    Friend WithEvents txtk4 As System.Windows.Forms.TextBox
    Friend WithEvents txtnStichprobe2 As System.Windows.Forms.TextBox
    Friend WithEvents txtptreffer2 As System.Windows.Forms.TextBox
    Friend WithEvents ChkBnk2 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkHW As System.Windows.Forms.CheckBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Dim Pfad As String
    Friend WithEvents ChbLinie As System.Windows.Forms.CheckBox

    'Registrierung
    Const Reg1 = "MathGraphA1"
    ''' <summary>
    ''' A Const without an As clause takes the type of its initializer, so each of these names is a
    ''' String fixed at compile time.
    ''' </summary>
    Const Reg2 = "KoordSys"
    Const Reg3 = "Messtabelle"
    Const Reg4 = "Term"
    Const Reg5 = "Datei"
    Const Reg6 = "Binomialverteilung"

    Const Reg10 = "MathGraphA4"

    Const Reg20 = "Reg"
    ''' <summary>
    ''' The trailing spaces are part of the constant's value and count toward its Length.
    ''' </summary>
    Const RegText = "Nicht registrierte Shareware!     "
    Friend WithEvents btnVorschau As System.Windows.Forms.Button
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents Button25 As System.Windows.Forms.Button

    Friend WithEvents Label32 As System.Windows.Forms.Label
    ''' <summary>
    ''' Setting Value outside the control's Minimum to Maximum range in code throws
    ''' ArgumentOutOfRangeException rather than clamping.
    ''' </summary>
    Friend WithEvents UpDowndx As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    ''' <summary>
    ''' Both file dialogs supply a path in FileName only after ShowDialog returns DialogResult.OK.
    ''' </summary>
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents txtdt As System.Windows.Forms.TextBox
    Friend WithEvents txtt2 As System.Windows.Forms.TextBox
    Friend WithEvents txtt1 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' TextBox.Text returns an empty string, not Nothing, for an empty box; Val on it gives 0,
    ''' while CSng on it throws InvalidCastException.
    ''' </summary>
    Friend WithEvents txtKonstA As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents txtParameterListe As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents txtdn As System.Windows.Forms.TextBox
    Friend WithEvents txtn2 As System.Windows.Forms.TextBox
    Friend WithEvents txtn1 As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents txtKonstD As System.Windows.Forms.TextBox

End Class
