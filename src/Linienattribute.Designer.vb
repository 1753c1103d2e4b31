<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Linienattribute
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Stil5 = New System.Windows.Forms.RadioButton()
        Me.Stil4 = New System.Windows.Forms.RadioButton()
        Me.cmdFarbe1 = New System.Windows.Forms.Button()
        Me.spnpt = New System.Windows.Forms.NumericUpDown()
        Me.Stil2 = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Stil3 = New System.Windows.Forms.RadioButton()
        Me.Stil1 = New System.Windows.Forms.RadioButton()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        CType(Me.spnpt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Stil5)
        Me.GroupBox1.Controls.Add(Me.Stil4)
        Me.GroupBox1.Controls.Add(Me.cmdFarbe1)
        Me.GroupBox1.Controls.Add(Me.spnpt)
        Me.GroupBox1.Controls.Add(Me.Stil2)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Stil3)
        Me.GroupBox1.Controls.Add(Me.Stil1)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox1.Location = New System.Drawing.Point(3, 1)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(193, 299)
        Me.GroupBox1.TabIndex = 21
        Me.GroupBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 186)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 17)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "Linienfarbe"
        '
        'Button2
        '
        Me.Button2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button2.Location = New System.Drawing.Point(20, 257)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(159, 31)
        Me.Button2.TabIndex = 11
        Me.Button2.Text = "OK"
        '
        'Stil5
        '
        Me.Stil5.AutoSize = True
        Me.Stil5.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Stil5.Location = New System.Drawing.Point(20, 126)
        Me.Stil5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Stil5.Name = "Stil5"
        Me.Stil5.Size = New System.Drawing.Size(17, 16)
        Me.Stil5.TabIndex = 7
        Me.Stil5.UseVisualStyleBackColor = True
        '
        'Stil4
        '
        Me.Stil4.AutoSize = True
        Me.Stil4.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Stil4.Location = New System.Drawing.Point(20, 101)
        Me.Stil4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Stil4.Name = "Stil4"
        Me.Stil4.Size = New System.Drawing.Size(17, 16)
        Me.Stil4.TabIndex = 6
        Me.Stil4.UseVisualStyleBackColor = True
        '
        'cmdFarbe1
        '
        Me.cmdFarbe1.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.cmdFarbe1.Location = New System.Drawing.Point(105, 180)
        Me.cmdFarbe1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdFarbe1.Name = "cmdFarbe1"
        Me.cmdFarbe1.Size = New System.Drawing.Size(31, 28)
        Me.cmdFarbe1.TabIndex = 8
        Me.cmdFarbe1.UseVisualStyleBackColor = True
        '
        'spnpt
        '
        Me.spnpt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spnpt.DecimalPlaces = 2
        Me.spnpt.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.spnpt.Location = New System.Drawing.Point(104, 215)
        Me.spnpt.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.spnpt.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.spnpt.Minimum = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.spnpt.Name = "spnpt"
        Me.spnpt.Size = New System.Drawing.Size(57, 22)
        Me.spnpt.TabIndex = 1
        Me.spnpt.Value = New Decimal(New Integer() {25, 0, 0, 131072})
        '
        'Stil2
        '
        Me.Stil2.AutoSize = True
        Me.Stil2.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Stil2.Location = New System.Drawing.Point(20, 52)
        Me.Stil2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Stil2.Name = "Stil2"
        Me.Stil2.Size = New System.Drawing.Size(17, 16)
        Me.Stil2.TabIndex = 4
        Me.Stil2.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(11, 217)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(85, 17)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "Linienstärke"
        '
        'Stil3
        '
        Me.Stil3.AutoSize = True
        Me.Stil3.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Stil3.Location = New System.Drawing.Point(20, 76)
        Me.Stil3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Stil3.Name = "Stil3"
        Me.Stil3.Size = New System.Drawing.Size(17, 16)
        Me.Stil3.TabIndex = 5
        Me.Stil3.UseVisualStyleBackColor = True
        '
        'Stil1
        '
        Me.Stil1.AutoSize = True
        Me.Stil1.Checked = True
        Me.Stil1.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Stil1.Location = New System.Drawing.Point(20, 27)
        Me.Stil1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Stil1.Name = "Stil1"
        Me.Stil1.Size = New System.Drawing.Size(17, 16)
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
        'Linienattribute
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(197, 308)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Linienattribute"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Linienattribute"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.spnpt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdFarbe1 As System.Windows.Forms.Button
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
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
