' Partial UserControl that holds shared fields (Word link, triangle calculator, coordinate
' settings, point labels, term interpreter) and the constructor and Dispose that build and release
' the designer components.
Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Word

Partial Public Class GrafikObjekte
    Inherits UserControl

    'Required by the Windows Form Designer

    Private WdApp As Word.Application = GetObject(, "Word.Application")
    Private Dreieck As New Dreiecksberechnung

    ''' <summary>
    ''' VB array bounds are inclusive, so this holds five bytes (0 to 4).
    ''' </summary>
    Dim KoordEinstellungen(4) As Byte
    ''' <summary>
    ''' Holds 31 strings, indices 0 to 30.
    ''' </summary>
    Dim Punkt(30) As String
    Dim Interpreter As New TermInterpreter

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
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
