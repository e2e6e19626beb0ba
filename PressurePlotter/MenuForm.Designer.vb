Partial Class MenuForm
    Inherits System.Windows.Forms.Form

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

    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Filebutton As System.Windows.Forms.Button
    Friend WithEvents HelpButton1 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ResponseLabel As System.Windows.Forms.Label
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents PressureDisplayBox1 As System.Windows.Forms.TextBox
    Friend WithEvents PressureDisplayBox2 As System.Windows.Forms.TextBox
    Friend WithEvents RecordDuration As System.Windows.Forms.Button
    Friend WithEvents RecordTimeBox As System.Windows.Forms.TextBox
    Friend WithEvents ElaspedTimeBox As System.Windows.Forms.TextBox
    Friend WithEvents StartRecordButton As System.Windows.Forms.Button
    Friend WithEvents Timer2 As System.Timers.Timer
    Friend WithEvents RecordTimeLabel As System.Windows.Forms.Label
    Friend WithEvents Pressure1Label As System.Windows.Forms.Label
    Friend WithEvents Pressure2Label As System.Windows.Forms.Label
    Friend WithEvents ManualStopButton As System.Windows.Forms.Button
    Friend WithEvents ElaspedtimeLabel As System.Windows.Forms.Label
    Friend WithEvents SettingsButton As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents DepthDisplayBox As System.Windows.Forms.TextBox
    Friend WithEvents TensionDisplayBox As System.Windows.Forms.TextBox
    Friend WithEvents DepthLabel As System.Windows.Forms.Label
    Friend WithEvents TensionLabel As System.Windows.Forms.Label
    Friend WithEvents SpeedTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LineSpeedLabel As System.Windows.Forms.Label
    Friend WithEvents Pressure1Button As System.Windows.Forms.Button
    Friend WithEvents Pressure2Button As System.Windows.Forms.Button
    Friend WithEvents GraphSettingsGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents PlotLabel As System.Windows.Forms.Label
    Friend WithEvents ScaleLabel As System.Windows.Forms.Label
    Friend WithEvents CompanyLabel As System.Windows.Forms.Label
    Friend WithEvents WellLabel As System.Windows.Forms.Label
    Friend WithEvents CommentLabel As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MenuForm))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Filebutton = New System.Windows.Forms.Button
        Me.HelpButton1 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.PressureDisplayBox1 = New System.Windows.Forms.TextBox
        Me.StartRecordButton = New System.Windows.Forms.Button
        Me.PressureDisplayBox2 = New System.Windows.Forms.TextBox
        Me.Pressure1Label = New System.Windows.Forms.Label
        Me.Pressure2Label = New System.Windows.Forms.Label
        Me.ManualStopButton = New System.Windows.Forms.Button
        Me.RecordTimeBox = New System.Windows.Forms.TextBox
        Me.RecordTimeLabel = New System.Windows.Forms.Label
        Me.ExitButton = New System.Windows.Forms.Button
        Me.RecordDuration = New System.Windows.Forms.Button
        Me.ElaspedTimeBox = New System.Windows.Forms.TextBox
        Me.ElaspedtimeLabel = New System.Windows.Forms.Label
        Me.ResponseLabel = New System.Windows.Forms.Label
        Me.SettingsButton = New System.Windows.Forms.Button
        Me.Timer2 = New System.Timers.Timer
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.DepthDisplayBox = New System.Windows.Forms.TextBox
        Me.TensionDisplayBox = New System.Windows.Forms.TextBox
        Me.DepthLabel = New System.Windows.Forms.Label
        Me.TensionLabel = New System.Windows.Forms.Label
        Me.SpeedTextBox = New System.Windows.Forms.TextBox
        Me.LineSpeedLabel = New System.Windows.Forms.Label
        Me.Pressure1Button = New System.Windows.Forms.Button
        Me.Pressure2Button = New System.Windows.Forms.Button
        Me.GraphSettingsGroupBox = New System.Windows.Forms.GroupBox
        Me.CommentLabel = New System.Windows.Forms.Label
        Me.WellLabel = New System.Windows.Forms.Label
        Me.CompanyLabel = New System.Windows.Forms.Label
        Me.ScaleLabel = New System.Windows.Forms.Label
        Me.PlotLabel = New System.Windows.Forms.Label
        CType(Me.Timer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GraphSettingsGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Filebutton
        '
        Me.Filebutton.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Filebutton.Location = New System.Drawing.Point(0, 0)
        Me.Filebutton.Name = "Filebutton"
        Me.Filebutton.TabIndex = 17
        '
        'HelpButton1
        '
        Me.HelpButton1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.HelpButton1.Location = New System.Drawing.Point(0, 0)
        Me.HelpButton1.Name = "HelpButton1"
        Me.HelpButton1.TabIndex = 15
        '
        'Button1
        '
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button1.Location = New System.Drawing.Point(0, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.TabIndex = 8
        '
        'Button2
        '
        Me.Button2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button2.Location = New System.Drawing.Point(0, 0)
        Me.Button2.Name = "Button2"
        Me.Button2.TabIndex = 7
        '
        'Button3
        '
        Me.Button3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button3.Location = New System.Drawing.Point(0, 0)
        Me.Button3.Name = "Button3"
        Me.Button3.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 3
        '
        'PressureDisplayBox1
        '
        Me.PressureDisplayBox1.AutoSize = False
        Me.PressureDisplayBox1.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.PressureDisplayBox1.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PressureDisplayBox1.ForeColor = System.Drawing.Color.Red
        Me.PressureDisplayBox1.Location = New System.Drawing.Point(10, 15)
        Me.PressureDisplayBox1.Name = "PressureDisplayBox1"
        Me.PressureDisplayBox1.ReadOnly = True
        Me.PressureDisplayBox1.Size = New System.Drawing.Size(150, 50)
        Me.PressureDisplayBox1.TabIndex = 2
        Me.PressureDisplayBox1.Text = ""
        Me.PressureDisplayBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'StartRecordButton
        '
        Me.StartRecordButton.BackColor = System.Drawing.SystemColors.Control
        Me.StartRecordButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartRecordButton.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.StartRecordButton.Location = New System.Drawing.Point(167, 206)
        Me.StartRecordButton.Name = "StartRecordButton"
        Me.StartRecordButton.Size = New System.Drawing.Size(120, 60)
        Me.StartRecordButton.TabIndex = 1
        Me.StartRecordButton.Text = "Start Recording"
        '
        'PressureDisplayBox2
        '
        Me.PressureDisplayBox2.AutoSize = False
        Me.PressureDisplayBox2.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.PressureDisplayBox2.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PressureDisplayBox2.ForeColor = System.Drawing.Color.Red
        Me.PressureDisplayBox2.Location = New System.Drawing.Point(10, 110)
        Me.PressureDisplayBox2.Name = "PressureDisplayBox2"
        Me.PressureDisplayBox2.ReadOnly = True
        Me.PressureDisplayBox2.Size = New System.Drawing.Size(150, 50)
        Me.PressureDisplayBox2.TabIndex = 22
        Me.PressureDisplayBox2.Text = ""
        Me.PressureDisplayBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Pressure1Label
        '
        Me.Pressure1Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pressure1Label.Location = New System.Drawing.Point(15, 68)
        Me.Pressure1Label.Name = "Pressure1Label"
        Me.Pressure1Label.Size = New System.Drawing.Size(142, 25)
        Me.Pressure1Label.TabIndex = 23
        Me.Pressure1Label.Text = "Pressure 1"
        Me.Pressure1Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pressure2Label
        '
        Me.Pressure2Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pressure2Label.Location = New System.Drawing.Point(15, 162)
        Me.Pressure2Label.Name = "Pressure2Label"
        Me.Pressure2Label.Size = New System.Drawing.Size(139, 25)
        Me.Pressure2Label.TabIndex = 24
        Me.Pressure2Label.Text = "Pressure 2"
        Me.Pressure2Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ManualStopButton
        '
        Me.ManualStopButton.BackColor = System.Drawing.SystemColors.Control
        Me.ManualStopButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ManualStopButton.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ManualStopButton.Location = New System.Drawing.Point(325, 206)
        Me.ManualStopButton.Name = "ManualStopButton"
        Me.ManualStopButton.Size = New System.Drawing.Size(120, 60)
        Me.ManualStopButton.TabIndex = 26
        Me.ManualStopButton.Text = "Stop/Cancel Recording"
        '
        'RecordTimeBox
        '
        Me.RecordTimeBox.AutoSize = False
        Me.RecordTimeBox.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.RecordTimeBox.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RecordTimeBox.ForeColor = System.Drawing.Color.Red
        Me.RecordTimeBox.Location = New System.Drawing.Point(296, 15)
        Me.RecordTimeBox.Name = "RecordTimeBox"
        Me.RecordTimeBox.ReadOnly = True
        Me.RecordTimeBox.Size = New System.Drawing.Size(150, 50)
        Me.RecordTimeBox.TabIndex = 27
        Me.RecordTimeBox.Text = ""
        Me.RecordTimeBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RecordTimeLabel
        '
        Me.RecordTimeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RecordTimeLabel.Location = New System.Drawing.Point(299, 68)
        Me.RecordTimeLabel.Name = "RecordTimeLabel"
        Me.RecordTimeLabel.Size = New System.Drawing.Size(140, 31)
        Me.RecordTimeLabel.TabIndex = 28
        Me.RecordTimeLabel.Text = "Record Time                  (2-15 Minutes)"
        Me.RecordTimeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.SystemColors.Control
        Me.ExitButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.ForeColor = System.Drawing.Color.Red
        Me.ExitButton.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ExitButton.Location = New System.Drawing.Point(325, 404)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(120, 60)
        Me.ExitButton.TabIndex = 29
        Me.ExitButton.Text = "EXIT"
        '
        'RecordDuration
        '
        Me.RecordDuration.BackColor = System.Drawing.SystemColors.Control
        Me.RecordDuration.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RecordDuration.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RecordDuration.Location = New System.Drawing.Point(10, 206)
        Me.RecordDuration.Name = "RecordDuration"
        Me.RecordDuration.Size = New System.Drawing.Size(120, 60)
        Me.RecordDuration.TabIndex = 30
        Me.RecordDuration.Text = "Set Record Duration"
        '
        'ElaspedTimeBox
        '
        Me.ElaspedTimeBox.AutoSize = False
        Me.ElaspedTimeBox.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.ElaspedTimeBox.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ElaspedTimeBox.ForeColor = System.Drawing.Color.Red
        Me.ElaspedTimeBox.Location = New System.Drawing.Point(296, 110)
        Me.ElaspedTimeBox.Name = "ElaspedTimeBox"
        Me.ElaspedTimeBox.ReadOnly = True
        Me.ElaspedTimeBox.Size = New System.Drawing.Size(150, 50)
        Me.ElaspedTimeBox.TabIndex = 31
        Me.ElaspedTimeBox.Text = ""
        Me.ElaspedTimeBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ElaspedtimeLabel
        '
        Me.ElaspedtimeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ElaspedtimeLabel.Location = New System.Drawing.Point(299, 162)
        Me.ElaspedtimeLabel.Name = "ElaspedtimeLabel"
        Me.ElaspedtimeLabel.Size = New System.Drawing.Size(140, 32)
        Me.ElaspedtimeLabel.TabIndex = 32
        Me.ElaspedtimeLabel.Text = "Time Remaining (Seconds)"
        Me.ElaspedtimeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ResponseLabel
        '
        Me.ResponseLabel.Location = New System.Drawing.Point(660, 240)
        Me.ResponseLabel.Name = "ResponseLabel"
        Me.ResponseLabel.Size = New System.Drawing.Size(100, 50)
        Me.ResponseLabel.TabIndex = 33
        '
        'SettingsButton
        '
        Me.SettingsButton.BackColor = System.Drawing.SystemColors.Control
        Me.SettingsButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SettingsButton.Location = New System.Drawing.Point(10, 405)
        Me.SettingsButton.Name = "SettingsButton"
        Me.SettingsButton.Size = New System.Drawing.Size(120, 60)
        Me.SettingsButton.TabIndex = 35
        Me.SettingsButton.Text = "Change Graph Settings"
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        Me.Timer2.SynchronizingObject = Me
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(161, 403)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(131, 61)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 40
        Me.PictureBox1.TabStop = False
        '
        'DepthDisplayBox
        '
        Me.DepthDisplayBox.AutoSize = False
        Me.DepthDisplayBox.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.DepthDisplayBox.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DepthDisplayBox.ForeColor = System.Drawing.Color.Red
        Me.DepthDisplayBox.Location = New System.Drawing.Point(6, 478)
        Me.DepthDisplayBox.Name = "DepthDisplayBox"
        Me.DepthDisplayBox.ReadOnly = True
        Me.DepthDisplayBox.Size = New System.Drawing.Size(140, 50)
        Me.DepthDisplayBox.TabIndex = 41
        Me.DepthDisplayBox.Text = ""
        Me.DepthDisplayBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TensionDisplayBox
        '
        Me.TensionDisplayBox.AutoSize = False
        Me.TensionDisplayBox.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.TensionDisplayBox.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TensionDisplayBox.ForeColor = System.Drawing.Color.Red
        Me.TensionDisplayBox.Location = New System.Drawing.Point(309, 479)
        Me.TensionDisplayBox.Name = "TensionDisplayBox"
        Me.TensionDisplayBox.ReadOnly = True
        Me.TensionDisplayBox.Size = New System.Drawing.Size(140, 50)
        Me.TensionDisplayBox.TabIndex = 42
        Me.TensionDisplayBox.Text = ""
        Me.TensionDisplayBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DepthLabel
        '
        Me.DepthLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DepthLabel.Location = New System.Drawing.Point(3, 536)
        Me.DepthLabel.Name = "DepthLabel"
        Me.DepthLabel.Size = New System.Drawing.Size(145, 25)
        Me.DepthLabel.TabIndex = 43
        Me.DepthLabel.Text = "DEPTH (meters)"
        Me.DepthLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TensionLabel
        '
        Me.TensionLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TensionLabel.Location = New System.Drawing.Point(306, 537)
        Me.TensionLabel.Name = "TensionLabel"
        Me.TensionLabel.Size = New System.Drawing.Size(145, 25)
        Me.TensionLabel.TabIndex = 44
        Me.TensionLabel.Text = "TENSION (LBs)"
        Me.TensionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SpeedTextBox
        '
        Me.SpeedTextBox.AutoSize = False
        Me.SpeedTextBox.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.SpeedTextBox.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SpeedTextBox.ForeColor = System.Drawing.Color.Red
        Me.SpeedTextBox.Location = New System.Drawing.Point(157, 478)
        Me.SpeedTextBox.Name = "SpeedTextBox"
        Me.SpeedTextBox.ReadOnly = True
        Me.SpeedTextBox.Size = New System.Drawing.Size(140, 50)
        Me.SpeedTextBox.TabIndex = 45
        Me.SpeedTextBox.Text = ""
        Me.SpeedTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LineSpeedLabel
        '
        Me.LineSpeedLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LineSpeedLabel.Location = New System.Drawing.Point(153, 536)
        Me.LineSpeedLabel.Name = "LineSpeedLabel"
        Me.LineSpeedLabel.Size = New System.Drawing.Size(146, 25)
        Me.LineSpeedLabel.TabIndex = 46
        Me.LineSpeedLabel.Text = "LINESPEED (m/min)"
        Me.LineSpeedLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pressure1Button
        '
        Me.Pressure1Button.BackColor = System.Drawing.SystemColors.Control
        Me.Pressure1Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pressure1Button.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Pressure1Button.Location = New System.Drawing.Point(168, 10)
        Me.Pressure1Button.Name = "Pressure1Button"
        Me.Pressure1Button.Size = New System.Drawing.Size(120, 60)
        Me.Pressure1Button.TabIndex = 89
        Me.Pressure1Button.Text = "Dis/Enable Pressure 1"
        '
        'Pressure2Button
        '
        Me.Pressure2Button.BackColor = System.Drawing.SystemColors.Control
        Me.Pressure2Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pressure2Button.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Pressure2Button.Location = New System.Drawing.Point(168, 106)
        Me.Pressure2Button.Name = "Pressure2Button"
        Me.Pressure2Button.Size = New System.Drawing.Size(120, 60)
        Me.Pressure2Button.TabIndex = 90
        Me.Pressure2Button.Text = "Dis/Enable Pressure 2"
        '
        'GraphSettingsGroupBox
        '
        Me.GraphSettingsGroupBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GraphSettingsGroupBox.Controls.Add(Me.CommentLabel)
        Me.GraphSettingsGroupBox.Controls.Add(Me.WellLabel)
        Me.GraphSettingsGroupBox.Controls.Add(Me.CompanyLabel)
        Me.GraphSettingsGroupBox.Controls.Add(Me.ScaleLabel)
        Me.GraphSettingsGroupBox.Controls.Add(Me.PlotLabel)
        Me.GraphSettingsGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GraphSettingsGroupBox.Location = New System.Drawing.Point(9, 277)
        Me.GraphSettingsGroupBox.Name = "GraphSettingsGroupBox"
        Me.GraphSettingsGroupBox.Size = New System.Drawing.Size(439, 116)
        Me.GraphSettingsGroupBox.TabIndex = 91
        Me.GraphSettingsGroupBox.TabStop = False
        Me.GraphSettingsGroupBox.Text = "Graph Settings"
        '
        'CommentLabel
        '
        Me.CommentLabel.Location = New System.Drawing.Point(6, 84)
        Me.CommentLabel.Name = "CommentLabel"
        Me.CommentLabel.Size = New System.Drawing.Size(426, 23)
        Me.CommentLabel.TabIndex = 4
        Me.CommentLabel.Text = "Comment: Default"
        Me.CommentLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'WellLabel
        '
        Me.WellLabel.Location = New System.Drawing.Point(220, 55)
        Me.WellLabel.Name = "WellLabel"
        Me.WellLabel.Size = New System.Drawing.Size(214, 23)
        Me.WellLabel.TabIndex = 3
        Me.WellLabel.Text = "Well: Default"
        Me.WellLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CompanyLabel
        '
        Me.CompanyLabel.Location = New System.Drawing.Point(220, 23)
        Me.CompanyLabel.Name = "CompanyLabel"
        Me.CompanyLabel.Size = New System.Drawing.Size(214, 23)
        Me.CompanyLabel.TabIndex = 2
        Me.CompanyLabel.Text = "Company: Default"
        Me.CompanyLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ScaleLabel
        '
        Me.ScaleLabel.Location = New System.Drawing.Point(6, 55)
        Me.ScaleLabel.Name = "ScaleLabel"
        Me.ScaleLabel.Size = New System.Drawing.Size(202, 23)
        Me.ScaleLabel.TabIndex = 1
        Me.ScaleLabel.Text = "Scale: 15000"
        Me.ScaleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PlotLabel
        '
        Me.PlotLabel.Location = New System.Drawing.Point(6, 23)
        Me.PlotLabel.Name = "PlotLabel"
        Me.PlotLabel.Size = New System.Drawing.Size(202, 23)
        Me.PlotLabel.TabIndex = 0
        Me.PlotLabel.Text = "Plot: Pressure1"
        Me.PlotLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MenuForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(455, 569)
        Me.ControlBox = False
        Me.Controls.Add(Me.GraphSettingsGroupBox)
        Me.Controls.Add(Me.Pressure2Button)
        Me.Controls.Add(Me.Pressure1Button)
        Me.Controls.Add(Me.LineSpeedLabel)
        Me.Controls.Add(Me.SpeedTextBox)
        Me.Controls.Add(Me.TensionLabel)
        Me.Controls.Add(Me.DepthLabel)
        Me.Controls.Add(Me.TensionDisplayBox)
        Me.Controls.Add(Me.DepthDisplayBox)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.ElaspedTimeBox)
        Me.Controls.Add(Me.RecordTimeBox)
        Me.Controls.Add(Me.PressureDisplayBox2)
        Me.Controls.Add(Me.PressureDisplayBox1)
        Me.Controls.Add(Me.SettingsButton)
        Me.Controls.Add(Me.ResponseLabel)
        Me.Controls.Add(Me.ElaspedtimeLabel)
        Me.Controls.Add(Me.RecordDuration)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.RecordTimeLabel)
        Me.Controls.Add(Me.ManualStopButton)
        Me.Controls.Add(Me.Pressure2Label)
        Me.Controls.Add(Me.Pressure1Label)
        Me.Controls.Add(Me.StartRecordButton)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.HelpButton1)
        Me.Controls.Add(Me.Filebutton)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "MenuForm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pressure Plotter"
        CType(Me.Timer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GraphSettingsGroupBox.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
