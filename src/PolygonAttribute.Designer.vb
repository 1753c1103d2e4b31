<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PolygonAttribute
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
        Me.ChkVektorPfeil = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.spnTransparenz = New System.Windows.Forms.NumericUpDown()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Stil5 = New System.Windows.Forms.RadioButton()
        Me.Stil4 = New System.Windows.Forms.RadioButton()
        Me.cmdFarbe1 = New System.Windows.Forms.Button()
        Me.cmdFarbe2 = New System.Windows.Forms.Button()
        Me.spnpt = New System.Windows.Forms.NumericUpDown()
        Me.Stil2 = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Stil3 = New System.Windows.Forms.RadioButton()
        Me.Stil1 = New System.Windows.Forms.RadioButton()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        CType(Me.spnTransparenz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnpt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ChkVektorPfeil)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.spnTransparenz)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Stil5)
        Me.GroupBox1.Controls.Add(Me.Stil4)
        Me.GroupBox1.Controls.Add(Me.cmdFarbe1)
        Me.GroupBox1.Controls.Add(Me.cmdFarbe2)
        Me.GroupBox1.Controls.Add(Me.spnpt)
        Me.GroupBox1.Controls.Add(Me.Stil2)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Stil3)
        Me.GroupBox1.Controls.Add(Me.Stil1)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox1.Location = New System.Drawing.Point(2, 1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(145, 302)
        Me.GroupBox1.TabIndex = 21
        Me.GroupBox1.TabStop = False
        '
        'ChkVektorPfeil
        '
        Me.ChkVektorPfeil.AutoSize = True
        Me.ChkVektorPfeil.Location = New System.Drawing.Point(15, 121)
        Me.ChkVektorPfeil.Name = "ChkVektorPfeil"
        Me.ChkVektorPfeil.Size = New System.Drawing.Size(76, 17)
        Me.ChkVektorPfeil.TabIndex = 30
        Me.ChkVektorPfeil.Text = "Vektorpfeil"
        Me.ChkVektorPfeil.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(124, 238)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(15, 13)
        Me.Label4.TabIndex = 29
        Me.Label4.Text = "%"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(5, 238)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 13)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "Transparenz"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(25, 212)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 13)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = "Füllfarbe"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 151)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 13)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "Linienfarbe"
        '
        'spnTransparenz
        '
        Me.spnTransparenz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spnTransparenz.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.spnTransparenz.Location = New System.Drawing.Point(77, 236)
        Me.spnTransparenz.Name = "spnTransparenz"
        Me.spnTransparenz.Size = New System.Drawing.Size(43, 20)
        Me.spnTransparenz.TabIndex = 2
        Me.spnTransparenz.Value = New Decimal(New Integer() {80, 0, 0, 0})
        '
        'Button2
        '
        Me.Button2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button2.Location = New System.Drawing.Point(15, 268)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(119, 25)
        Me.Button2.TabIndex = 11
        Me.Button2.Text = "OK"
        '
        'Stil5
        '
        Me.Stil5.AutoSize = True
        Me.Stil5.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Stil5.Location = New System.Drawing.Point(15, 102)
        Me.Stil5.Name = "Stil5"
        Me.Stil5.Size = New System.Drawing.Size(14, 13)
        Me.Stil5.TabIndex = 7
        Me.Stil5.UseVisualStyleBackColor = True
        '
        'Stil4
        '
        Me.Stil4.AutoSize = True
        Me.Stil4.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Stil4.Location = New System.Drawing.Point(15, 82)
        Me.Stil4.Name = "Stil4"
        Me.Stil4.Size = New System.Drawing.Size(14, 13)
        Me.Stil4.TabIndex = 6
        Me.Stil4.UseVisualStyleBackColor = True
        '
        'cmdFarbe1
        '
        Me.cmdFarbe1.Location = New System.Drawing.Point(79, 146)
        Me.cmdFarbe1.Name = "cmdFarbe1"
        Me.cmdFarbe1.Size = New System.Drawing.Size(23, 23)
        Me.cmdFarbe1.TabIndex = 8
        Me.cmdFarbe1.UseVisualStyleBackColor = True
        '
        'cmdFarbe2
        '
        Me.cmdFarbe2.Location = New System.Drawing.Point(78, 207)
        Me.cmdFarbe2.Name = "cmdFarbe2"
        Me.cmdFarbe2.Size = New System.Drawing.Size(24, 23)
        Me.cmdFarbe2.TabIndex = 9
        Me.cmdFarbe2.UseVisualStyleBackColor = True
        '
        'spnpt
        '
        Me.spnpt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spnpt.DecimalPlaces = 2
        Me.spnpt.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.spnpt.Location = New System.Drawing.Point(78, 175)
        Me.spnpt.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.spnpt.Minimum = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.spnpt.Name = "spnpt"
        Me.spnpt.Size = New System.Drawing.Size(43, 20)
        Me.spnpt.TabIndex = 1
        Me.spnpt.Value = New Decimal(New Integer() {25, 0, 0, 131072})
        '
        'Stil2
        '
        Me.Stil2.AutoSize = True
        Me.Stil2.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Stil2.Location = New System.Drawing.Point(15, 42)
        Me.Stil2.Name = "Stil2"
        Me.Stil2.Size = New System.Drawing.Size(14, 13)
        Me.Stil2.TabIndex = 4
        Me.Stil2.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 176)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 13)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "Linienstärke"
        '
        'Stil3
        '
        Me.Stil3.AutoSize = True
        Me.Stil3.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Stil3.Location = New System.Drawing.Point(15, 62)
        Me.Stil3.Name = "Stil3"
        Me.Stil3.Size = New System.Drawing.Size(14, 13)
        Me.Stil3.TabIndex = 5
        Me.Stil3.UseVisualStyleBackColor = True
        '
        'Stil1
        '
        Me.Stil1.AutoSize = True
        Me.Stil1.Checked = True
        Me.Stil1.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Stil1.Location = New System.Drawing.Point(15, 22)
        Me.Stil1.Name = "Stil1"
        Me.Stil1.Size = New System.Drawing.Size(14, 13)
        Me.Stil1.TabIndex = 3
        Me.Stil1.TabStop = True
        Me.Stil1.UseVisualStyleBackColor = True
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
        'PolygonAttribute
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(148, 306)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PolygonAttribute"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Polygonattribute"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.spnTransparenz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnpt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdFarbe1 As System.Windows.Forms.Button
    Friend WithEvents cmdFarbe2 As System.Windows.Forms.Button
    Friend WithEvents spnpt As System.Windows.Forms.NumericUpDown
    Friend WithEvents Stil2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Stil3 As System.Windows.Forms.RadioButton
    Friend WithEvents Stil1 As System.Windows.Forms.RadioButton
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Stil5 As System.Windows.Forms.RadioButton
    Friend WithEvents Stil4 As System.Windows.Forms.RadioButton
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents spnTransparenz As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ChkVektorPfeil As System.Windows.Forms.CheckBox
End Class
