Partial Class ScaleForm
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents GaugeTypeGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents DifferentialButton As System.Windows.Forms.RadioButton
    Friend WithEvents IncrementalButton As System.Windows.Forms.RadioButton
    Friend WithEvents BarMeterGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents BarScale0_20000 As System.Windows.Forms.RadioButton
    Friend WithEvents BarScale0_15000 As System.Windows.Forms.RadioButton
    Friend WithEvents BarScale0_10000 As System.Windows.Forms.RadioButton
    Friend WithEvents BarScale0_5000 As System.Windows.Forms.RadioButton
    Friend WithEvents AnalogGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents AnalogButton0_1000 As System.Windows.Forms.RadioButton
    Friend WithEvents AnalogButton0_500 As System.Windows.Forms.RadioButton
    Friend WithEvents FeetMetersBox As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.ExitButton = New System.Windows.Forms.Button
        Me.GaugeTypeGroupBox = New System.Windows.Forms.GroupBox
        Me.DifferentialButton = New System.Windows.Forms.RadioButton
        Me.IncrementalButton = New System.Windows.Forms.RadioButton
        Me.BarMeterGroupBox = New System.Windows.Forms.GroupBox
        Me.BarScale0_20000 = New System.Windows.Forms.RadioButton
        Me.BarScale0_15000 = New System.Windows.Forms.RadioButton
        Me.BarScale0_10000 = New System.Windows.Forms.RadioButton
        Me.BarScale0_5000 = New System.Windows.Forms.RadioButton
        Me.AnalogGroupBox = New System.Windows.Forms.GroupBox
        Me.AnalogButton0_1000 = New System.Windows.Forms.RadioButton
        Me.AnalogButton0_500 = New System.Windows.Forms.RadioButton
        Me.FeetMetersBox = New System.Windows.Forms.TextBox
        Me.GaugeTypeGroupBox.SuspendLayout()
        Me.BarMeterGroupBox.SuspendLayout()
        Me.AnalogGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.SystemColors.Control
        Me.ExitButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.ForeColor = System.Drawing.Color.Red
        Me.ExitButton.Location = New System.Drawing.Point(188, 499)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(96, 48)
        Me.ExitButton.TabIndex = 10
        Me.ExitButton.Text = "EXIT"
        '
        'GaugeTypeGroupBox
        '
        Me.GaugeTypeGroupBox.BackColor = System.Drawing.Color.Aqua
        Me.GaugeTypeGroupBox.Controls.Add(Me.DifferentialButton)
        Me.GaugeTypeGroupBox.Controls.Add(Me.IncrementalButton)
        Me.GaugeTypeGroupBox.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GaugeTypeGroupBox.Location = New System.Drawing.Point(252, 19)
        Me.GaugeTypeGroupBox.Name = "GaugeTypeGroupBox"
        Me.GaugeTypeGroupBox.Size = New System.Drawing.Size(176, 208)
        Me.GaugeTypeGroupBox.TabIndex = 8
        Me.GaugeTypeGroupBox.TabStop = False
        Me.GaugeTypeGroupBox.Text = "Gauge Type"
        '
        'DifferentialButton
        '
        Me.DifferentialButton.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.DifferentialButton.Checked = True
        Me.DifferentialButton.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DifferentialButton.Location = New System.Drawing.Point(32, 128)
        Me.DifferentialButton.Name = "DifferentialButton"
        Me.DifferentialButton.Size = New System.Drawing.Size(115, 60)
        Me.DifferentialButton.TabIndex = 1
        Me.DifferentialButton.TabStop = True
        Me.DifferentialButton.Text = "Differential"
        '
        'IncrementalButton
        '
        Me.IncrementalButton.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.IncrementalButton.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IncrementalButton.Location = New System.Drawing.Point(32, 48)
        Me.IncrementalButton.Name = "IncrementalButton"
        Me.IncrementalButton.Size = New System.Drawing.Size(115, 60)
        Me.IncrementalButton.TabIndex = 0
        Me.IncrementalButton.Text = "Incremental"
        '
        'BarMeterGroupBox
        '
        Me.BarMeterGroupBox.BackColor = System.Drawing.Color.Aqua
        Me.BarMeterGroupBox.Controls.Add(Me.BarScale0_20000)
        Me.BarMeterGroupBox.Controls.Add(Me.BarScale0_15000)
        Me.BarMeterGroupBox.Controls.Add(Me.BarScale0_10000)
        Me.BarMeterGroupBox.Controls.Add(Me.BarScale0_5000)
        Me.BarMeterGroupBox.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarMeterGroupBox.Location = New System.Drawing.Point(44, 19)
        Me.BarMeterGroupBox.Name = "BarMeterGroupBox"
        Me.BarMeterGroupBox.Size = New System.Drawing.Size(176, 464)
        Me.BarMeterGroupBox.TabIndex = 7
        Me.BarMeterGroupBox.TabStop = False
        Me.BarMeterGroupBox.Text = "Bar Meter Scale"
        '
        'BarScale0_20000
        '
        Me.BarScale0_20000.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.BarScale0_20000.Checked = True
        Me.BarScale0_20000.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarScale0_20000.Location = New System.Drawing.Point(32, 368)
        Me.BarScale0_20000.Name = "BarScale0_20000"
        Me.BarScale0_20000.Size = New System.Drawing.Size(115, 60)
        Me.BarScale0_20000.TabIndex = 3
        Me.BarScale0_20000.TabStop = True
        Me.BarScale0_20000.Text = "0 - 20000"
        '
        'BarScale0_15000
        '
        Me.BarScale0_15000.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.BarScale0_15000.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarScale0_15000.Location = New System.Drawing.Point(32, 48)
        Me.BarScale0_15000.Name = "BarScale0_15000"
        Me.BarScale0_15000.Size = New System.Drawing.Size(115, 60)
        Me.BarScale0_15000.TabIndex = 2
        Me.BarScale0_15000.Text = "0 - 2000"
        '
        'BarScale0_10000
        '
        Me.BarScale0_10000.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.BarScale0_10000.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarScale0_10000.Location = New System.Drawing.Point(32, 256)
        Me.BarScale0_10000.Name = "BarScale0_10000"
        Me.BarScale0_10000.Size = New System.Drawing.Size(115, 60)
        Me.BarScale0_10000.TabIndex = 1
        Me.BarScale0_10000.Text = "0 - 10000"
        '
        'BarScale0_5000
        '
        Me.BarScale0_5000.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.BarScale0_5000.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarScale0_5000.Location = New System.Drawing.Point(32, 144)
        Me.BarScale0_5000.Name = "BarScale0_5000"
        Me.BarScale0_5000.Size = New System.Drawing.Size(115, 60)
        Me.BarScale0_5000.TabIndex = 0
        Me.BarScale0_5000.Text = "0 - 5000"
        '
        'AnalogGroupBox
        '
        Me.AnalogGroupBox.BackColor = System.Drawing.Color.Aqua
        Me.AnalogGroupBox.Controls.Add(Me.AnalogButton0_1000)
        Me.AnalogGroupBox.Controls.Add(Me.AnalogButton0_500)
        Me.AnalogGroupBox.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnalogGroupBox.Location = New System.Drawing.Point(252, 275)
        Me.AnalogGroupBox.Name = "AnalogGroupBox"
        Me.AnalogGroupBox.Size = New System.Drawing.Size(176, 208)
        Me.AnalogGroupBox.TabIndex = 6
        Me.AnalogGroupBox.TabStop = False
        Me.AnalogGroupBox.Text = "Gauge Scale"
        '
        'AnalogButton0_1000
        '
        Me.AnalogButton0_1000.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.AnalogButton0_1000.Checked = True
        Me.AnalogButton0_1000.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnalogButton0_1000.Location = New System.Drawing.Point(32, 112)
        Me.AnalogButton0_1000.Name = "AnalogButton0_1000"
        Me.AnalogButton0_1000.Size = New System.Drawing.Size(115, 60)
        Me.AnalogButton0_1000.TabIndex = 1
        Me.AnalogButton0_1000.TabStop = True
        Me.AnalogButton0_1000.Text = "0 - 1000"
        '
        'AnalogButton0_500
        '
        Me.AnalogButton0_500.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.AnalogButton0_500.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnalogButton0_500.Location = New System.Drawing.Point(32, 32)
        Me.AnalogButton0_500.Name = "AnalogButton0_500"
        Me.AnalogButton0_500.Size = New System.Drawing.Size(115, 60)
        Me.AnalogButton0_500.TabIndex = 0
        Me.AnalogButton0_500.Text = "0 - 500"
        '
        'FeetMetersBox
        '
        Me.FeetMetersBox.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.FeetMetersBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FeetMetersBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FeetMetersBox.ForeColor = System.Drawing.Color.Green
        Me.FeetMetersBox.Location = New System.Drawing.Point(284, 243)
        Me.FeetMetersBox.Name = "FeetMetersBox"
        Me.FeetMetersBox.ReadOnly = True
        Me.FeetMetersBox.Size = New System.Drawing.Size(112, 15)
        Me.FeetMetersBox.TabIndex = 9
        Me.FeetMetersBox.Text = ""
        Me.FeetMetersBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ScaleForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(472, 566)
        Me.ControlBox = False
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.GaugeTypeGroupBox)
        Me.Controls.Add(Me.BarMeterGroupBox)
        Me.Controls.Add(Me.AnalogGroupBox)
        Me.Controls.Add(Me.FeetMetersBox)
        Me.Name = "ScaleForm"
        Me.Text = "Tension Scales"
        Me.GaugeTypeGroupBox.ResumeLayout(False)
        Me.BarMeterGroupBox.ResumeLayout(False)
        Me.AnalogGroupBox.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
