<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.btnStart = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.nudTime = New System.Windows.Forms.NumericUpDown
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.nudSpalten = New System.Windows.Forms.NumericUpDown
        Me.lblSpalten = New System.Windows.Forms.Label
        Me.lblZeilen = New System.Windows.Forms.Label
        Me.nudZeilen = New System.Windows.Forms.NumericUpDown
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripSplitButton1 = New System.Windows.Forms.ToolStripSplitButton
        Me.GroupBox2.SuspendLayout()
        CType(Me.nudTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.nudSpalten, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudZeilen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnStart
        '
        Me.btnStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStart.Location = New System.Drawing.Point(12, 18)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(90, 41)
        Me.btnStart.TabIndex = 1
        Me.btnStart.Text = "Start"
        Me.btnStart.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Location = New System.Drawing.Point(12, 67)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(371, 373)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.nudTime)
        Me.GroupBox2.Location = New System.Drawing.Point(319, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(64, 49)
        Me.GroupBox2.TabIndex = 17
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Zeit (s)"
        '
        'nudTime
        '
        Me.nudTime.Location = New System.Drawing.Point(6, 21)
        Me.nudTime.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.nudTime.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudTime.Name = "nudTime"
        Me.nudTime.Size = New System.Drawing.Size(44, 20)
        Me.nudTime.TabIndex = 5
        Me.nudTime.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.nudSpalten)
        Me.GroupBox3.Controls.Add(Me.lblSpalten)
        Me.GroupBox3.Controls.Add(Me.lblZeilen)
        Me.GroupBox3.Controls.Add(Me.nudZeilen)
        Me.GroupBox3.Location = New System.Drawing.Point(108, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(205, 49)
        Me.GroupBox3.TabIndex = 18
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Raster"
        '
        'nudSpalten
        '
        Me.nudSpalten.Location = New System.Drawing.Point(149, 21)
        Me.nudSpalten.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.nudSpalten.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.nudSpalten.Name = "nudSpalten"
        Me.nudSpalten.Size = New System.Drawing.Size(46, 20)
        Me.nudSpalten.TabIndex = 11
        Me.nudSpalten.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'lblSpalten
        '
        Me.lblSpalten.AutoSize = True
        Me.lblSpalten.Location = New System.Drawing.Point(100, 23)
        Me.lblSpalten.Name = "lblSpalten"
        Me.lblSpalten.Size = New System.Drawing.Size(43, 13)
        Me.lblSpalten.TabIndex = 10
        Me.lblSpalten.Text = "Spalten"
        '
        'lblZeilen
        '
        Me.lblZeilen.AutoSize = True
        Me.lblZeilen.Location = New System.Drawing.Point(6, 23)
        Me.lblZeilen.Name = "lblZeilen"
        Me.lblZeilen.Size = New System.Drawing.Size(36, 13)
        Me.lblZeilen.TabIndex = 9
        Me.lblZeilen.Text = "Zeilen"
        '
        'nudZeilen
        '
        Me.nudZeilen.Location = New System.Drawing.Point(48, 21)
        Me.nudZeilen.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.nudZeilen.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.nudZeilen.Name = "nudZeilen"
        Me.nudZeilen.Size = New System.Drawing.Size(46, 20)
        Me.nudZeilen.TabIndex = 8
        Me.nudZeilen.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripSplitButton1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 448)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(393, 22)
        Me.StatusStrip1.TabIndex = 21
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(262, 17)
        Me.ToolStripStatusLabel1.Text = "Einstellungen vornehmen und Start betätigen!"
        '
        'ToolStripSplitButton1
        '
        Me.ToolStripSplitButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripSplitButton1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripSplitButton1.Image = CType(resources.GetObject("ToolStripSplitButton1.Image"), System.Drawing.Image)
        Me.ToolStripSplitButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton1.Name = "ToolStripSplitButton1"
        Me.ToolStripSplitButton1.Size = New System.Drawing.Size(57, 20)
        Me.ToolStripSplitButton1.Text = "Info.."
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(393, 470)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnStart)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.Text = "Zahlen in der richtigen Reihenfolge nacheinander anklicken"
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.nudTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.nudSpalten, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudZeilen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnStart As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents nudTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents nudSpalten As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblSpalten As System.Windows.Forms.Label
    Friend WithEvents lblZeilen As System.Windows.Forms.Label
    Friend WithEvents nudZeilen As System.Windows.Forms.NumericUpDown
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripSplitButton1 As System.Windows.Forms.ToolStripSplitButton

End Class
