<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DordaVan
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.LuminanceNUD = New System.Windows.Forms.NumericUpDown
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.RotationNUD = New System.Windows.Forms.NumericUpDown
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.WidthNUD = New System.Windows.Forms.NumericUpDown
        Me.GroupBox1.SuspendLayout()
        CType(Me.LuminanceNUD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.RotationNUD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.WidthNUD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LuminanceNUD)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(75, 37)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Luminance"
        '
        'LuminanceNUD
        '
        Me.LuminanceNUD.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LuminanceNUD.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LuminanceNUD.ForeColor = System.Drawing.Color.Red
        Me.LuminanceNUD.Location = New System.Drawing.Point(7, 15)
        Me.LuminanceNUD.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.LuminanceNUD.Name = "LuminanceNUD"
        Me.LuminanceNUD.Size = New System.Drawing.Size(62, 16)
        Me.LuminanceNUD.TabIndex = 0
        Me.LuminanceNUD.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RotationNUD)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 40)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(75, 41)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Rotation"
        '
        'RotationNUD
        '
        Me.RotationNUD.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RotationNUD.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RotationNUD.DecimalPlaces = 1
        Me.RotationNUD.ForeColor = System.Drawing.Color.Red
        Me.RotationNUD.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.RotationNUD.Location = New System.Drawing.Point(7, 19)
        Me.RotationNUD.Maximum = New Decimal(New Integer() {90, 0, 0, 0})
        Me.RotationNUD.Minimum = New Decimal(New Integer() {90, 0, 0, -2147483648})
        Me.RotationNUD.Name = "RotationNUD"
        Me.RotationNUD.Size = New System.Drawing.Size(62, 16)
        Me.RotationNUD.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.WidthNUD)
        Me.GroupBox3.Location = New System.Drawing.Point(3, 88)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(75, 39)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Width"
        '
        'WidthNUD
        '
        Me.WidthNUD.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.WidthNUD.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.WidthNUD.ForeColor = System.Drawing.Color.Red
        Me.WidthNUD.Location = New System.Drawing.Point(7, 17)
        Me.WidthNUD.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.WidthNUD.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.WidthNUD.Name = "WidthNUD"
        Me.WidthNUD.Size = New System.Drawing.Size(62, 16)
        Me.WidthNUD.TabIndex = 0
        Me.WidthNUD.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'DordaVan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(632, 453)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.ForeColor = System.Drawing.Color.Red
        Me.Name = "DordaVan"
        Me.Text = "Ted's Focus Aid"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.LuminanceNUD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.RotationNUD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.WidthNUD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LuminanceNUD As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RotationNUD As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents WidthNUD As System.Windows.Forms.NumericUpDown

End Class
