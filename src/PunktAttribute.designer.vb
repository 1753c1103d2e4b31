<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PunktAttribute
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
        Me.PunktStil5 = New System.Windows.Forms.RadioButton()
        Me.PunktStil0 = New System.Windows.Forms.RadioButton()
        Me.Punktstil4 = New System.Windows.Forms.RadioButton()
        Me.PunktStil1 = New System.Windows.Forms.RadioButton()
        Me.PunktStil2 = New System.Windows.Forms.RadioButton()
        Me.PunktStil3 = New System.Windows.Forms.RadioButton()
        Me.UpDnLinienbreitePkt = New System.Windows.Forms.NumericUpDown()
        Me.cmdpunktfarbe = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        CType(Me.UpDnPunktgroesse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UpDnLinienbreitePkt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.UpDnPunktgroesse)
        Me.GroupBox1.Controls.Add(Me.PunktStil5)
        Me.GroupBox1.Controls.Add(Me.PunktStil0)
        Me.GroupBox1.Controls.Add(Me.Punktstil4)
        Me.GroupBox1.Controls.Add(Me.PunktStil1)
        Me.GroupBox1.Controls.Add(Me.PunktStil2)
        Me.GroupBox1.Controls.Add(Me.PunktStil3)
        Me.GroupBox1.Controls.Add(Me.UpDnLinienbreitePkt)
        Me.GroupBox1.Controls.Add(Me.cmdpunktfarbe)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox1.Location = New System.Drawing.Point(2, -2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(214, 96)
        Me.GroupBox1.TabIndex = 21
        Me.GroupBox1.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(116, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 13)
        Me.Label2.TabIndex = 146
        Me.Label2.Text = "Größe"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 13)
        Me.Label1.TabIndex = 145
        Me.Label1.Text = "Linienbreite"
        '
        'UpDnPunktgroesse
        '
        Me.UpDnPunktgroesse.Location = New System.Drawing.Point(119, 66)
        Me.UpDnPunktgroesse.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.UpDnPunktgroesse.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UpDnPunktgroesse.Name = "UpDnPunktgroesse"
        Me.UpDnPunktgroesse.Size = New System.Drawing.Size(32, 20)
        Me.UpDnPunktgroesse.TabIndex = 144
        Me.UpDnPunktgroesse.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'PunktStil5
        '
        Me.PunktStil5.Appearance = System.Windows.Forms.Appearance.Button
        Me.PunktStil5.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PunktStil5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PunktStil5.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.PunktStil5.Location = New System.Drawing.Point(180, 11)
        Me.PunktStil5.Name = "PunktStil5"
        Me.PunktStil5.Size = New System.Drawing.Size(26, 26)
        Me.PunktStil5.TabIndex = 143
        Me.PunktStil5.Text = ChrW(&HF0C4)
        Me.PunktStil5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PunktStil5.UseVisualStyleBackColor = True
        '
        'PunktStil0
        '
        Me.PunktStil0.Appearance = System.Windows.Forms.Appearance.Button
        Me.PunktStil0.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PunktStil0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PunktStil0.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PunktStil0.Location = New System.Drawing.Point(11, 11)
        Me.PunktStil0.Name = "PunktStil0"
        Me.PunktStil0.Size = New System.Drawing.Size(47, 26)
        Me.PunktStil0.TabIndex = 135
        Me.PunktStil0.Text = "ohne"
        Me.PunktStil0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PunktStil0.UseVisualStyleBackColor = True
        '
        'Punktstil4
        '
        Me.Punktstil4.Appearance = System.Windows.Forms.Appearance.Button
        Me.Punktstil4.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Punktstil4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Punktstil4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Punktstil4.Location = New System.Drawing.Point(90, 11)
        Me.Punktstil4.Name = "Punktstil4"
        Me.Punktstil4.Size = New System.Drawing.Size(26, 26)
        Me.Punktstil4.TabIndex = 134
        Me.Punktstil4.Text = "●"
        Me.Punktstil4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Punktstil4.UseVisualStyleBackColor = True
        '
        'PunktStil1
        '
        Me.PunktStil1.Appearance = System.Windows.Forms.Appearance.Button
        Me.PunktStil1.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PunktStil1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PunktStil1.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.PunktStil1.Location = New System.Drawing.Point(61, 11)
        Me.PunktStil1.Name = "PunktStil1"
        Me.PunktStil1.Size = New System.Drawing.Size(26, 26)
        Me.PunktStil1.TabIndex = 133
        Me.PunktStil1.Text = "´"
        Me.PunktStil1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PunktStil1.UseVisualStyleBackColor = True
        '
        'PunktStil2
        '
        Me.PunktStil2.Appearance = System.Windows.Forms.Appearance.Button
        Me.PunktStil2.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PunktStil2.Checked = True
        Me.PunktStil2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PunktStil2.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.PunktStil2.Location = New System.Drawing.Point(119, 11)
        Me.PunktStil2.Name = "PunktStil2"
        Me.PunktStil2.Size = New System.Drawing.Size(26, 26)
        Me.PunktStil2.TabIndex = 132
        Me.PunktStil2.TabStop = True
        Me.PunktStil2.Text = "O"
        Me.PunktStil2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PunktStil2.UseVisualStyleBackColor = True
        '
        'PunktStil3
        '
        Me.PunktStil3.Appearance = System.Windows.Forms.Appearance.Button
        Me.PunktStil3.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PunktStil3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PunktStil3.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.PunktStil3.Location = New System.Drawing.Point(148, 11)
        Me.PunktStil3.Name = "PunktStil3"
        Me.PunktStil3.Size = New System.Drawing.Size(26, 26)
        Me.PunktStil3.TabIndex = 131
        Me.PunktStil3.Text = ChrW(&HF07F)
        Me.PunktStil3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PunktStil3.UseVisualStyleBackColor = True
        '
        'UpDnLinienbreitePkt
        '
        Me.UpDnLinienbreitePkt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UpDnLinienbreitePkt.Location = New System.Drawing.Point(28, 66)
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
        Me.cmdpunktfarbe.Location = New System.Drawing.Point(78, 65)
        Me.cmdpunktfarbe.Name = "cmdpunktfarbe"
        Me.cmdpunktfarbe.Size = New System.Drawing.Size(22, 22)
        Me.cmdpunktfarbe.TabIndex = 129
        Me.cmdpunktfarbe.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button2.Location = New System.Drawing.Point(167, 64)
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
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(75, 49)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 13)
        Me.Label3.TabIndex = 147
        Me.Label3.Text = "Farbe"
        '
        'PunktAttribute
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(221, 98)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PunktAttribute"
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
    Friend WithEvents PunktStil1 As System.Windows.Forms.RadioButton
    Friend WithEvents PunktStil2 As System.Windows.Forms.RadioButton
    Friend WithEvents PunktStil3 As System.Windows.Forms.RadioButton
    Friend WithEvents UpDnLinienbreitePkt As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmdpunktfarbe As System.Windows.Forms.Button
    Friend WithEvents PunktStil0 As System.Windows.Forms.RadioButton
    Friend WithEvents Punktstil4 As System.Windows.Forms.RadioButton
    Friend WithEvents PunktStil5 As System.Windows.Forms.RadioButton
    Friend WithEvents UpDnPunktgroesse As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As Windows.Forms.Label
End Class
