<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PunktAttribute2
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.UpDnPunktgroesse = New System.Windows.Forms.NumericUpDown()
        Me.UpDnLinienbreitePkt = New System.Windows.Forms.NumericUpDown()
        Me.cmdpunktfarbe = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        CType(Me.UpDnPunktgroesse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UpDnLinienbreitePkt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.UpDnPunktgroesse)
        Me.GroupBox1.Controls.Add(Me.UpDnLinienbreitePkt)
        Me.GroupBox1.Controls.Add(Me.cmdpunktfarbe)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox1.Location = New System.Drawing.Point(2, -2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(214, 63)
        Me.GroupBox1.TabIndex = 21
        Me.GroupBox1.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(118, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 13)
        Me.Label2.TabIndex = 146
        Me.Label2.Text = "Größe"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 13)
        Me.Label1.TabIndex = 145
        Me.Label1.Text = "Linienbreite"
        '
        'UpDnPunktgroesse
        '
        Me.UpDnPunktgroesse.Location = New System.Drawing.Point(121, 32)
        Me.UpDnPunktgroesse.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.UpDnPunktgroesse.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UpDnPunktgroesse.Name = "UpDnPunktgroesse"
        Me.UpDnPunktgroesse.Size = New System.Drawing.Size(32, 20)
        Me.UpDnPunktgroesse.TabIndex = 144
        Me.UpDnPunktgroesse.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'UpDnLinienbreitePkt
        '
        Me.UpDnLinienbreitePkt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UpDnLinienbreitePkt.Location = New System.Drawing.Point(24, 32)
        Me.UpDnLinienbreitePkt.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.UpDnLinienbreitePkt.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UpDnLinienbreitePkt.Name = "UpDnLinienbreitePkt"
        Me.UpDnLinienbreitePkt.Size = New System.Drawing.Size(30, 21)
        Me.UpDnLinienbreitePkt.TabIndex = 130
        Me.UpDnLinienbreitePkt.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'cmdpunktfarbe
        '
        Me.cmdpunktfarbe.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.cmdpunktfarbe.Location = New System.Drawing.Point(82, 32)
        Me.cmdpunktfarbe.Name = "cmdpunktfarbe"
        Me.cmdpunktfarbe.Size = New System.Drawing.Size(22, 22)
        Me.cmdpunktfarbe.TabIndex = 129
        Me.cmdpunktfarbe.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button2.Location = New System.Drawing.Point(167, 31)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(40, 22)
        Me.Button2.TabIndex = 22
        Me.Button2.Text = "OK"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(116, 38)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Abbrechen"
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'PunktAttribute2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(221, 64)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PunktAttribute2"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.UpDnPunktgroesse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UpDnLinienbreitePkt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents UpDnLinienbreitePkt As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmdpunktfarbe As System.Windows.Forms.Button
    Friend WithEvents UpDnPunktgroesse As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
End Class
