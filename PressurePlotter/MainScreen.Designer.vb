Partial Class MainScreen
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents AxMeter As AxdalvaRo.AxMeter
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents AxSlider As AxgarteTia.AxSlider
    Friend WithEvents TensionUnitsLabel As System.Windows.Forms.Label
    Friend WithEvents DepthLabel As System.Windows.Forms.Label
    Friend WithEvents LineSpeedLabel As System.Windows.Forms.Label
    Friend WithEvents downarrow As System.Windows.Forms.PictureBox
    Friend WithEvents Uparrow As System.Windows.Forms.PictureBox
    Friend WithEvents HelpButton1 As System.Windows.Forms.Button
    Friend WithEvents VerifyButton As System.Windows.Forms.Button
    Friend WithEvents BenchmarkPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Pressure1Button As System.Windows.Forms.Button
    Friend WithEvents Pressure2Button As System.Windows.Forms.Button
    Friend WithEvents PressurePlotterButton As System.Windows.Forms.Button
    Friend WithEvents PressureDisplayBox2 As System.Windows.Forms.TextBox
    Friend WithEvents PressureDisplayBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Pressure2Label As System.Windows.Forms.Label
    Friend WithEvents Pressure1Label As System.Windows.Forms.Label
    Friend WithEvents TensionDisplayBox As System.Windows.Forms.TextBox
    Friend WithEvents DepthDisplayBox As System.Windows.Forms.TextBox
    Friend WithEvents SpeedTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents COMLabel As System.Windows.Forms.Label
    Friend WithEvents DiffIncLabel As System.Windows.Forms.Label
    Friend WithEvents ResetButton As System.Windows.Forms.Button
    Friend WithEvents TensionLabel As System.Windows.Forms.Label
    Friend WithEvents SetupButton As System.Windows.Forms.Button
    Friend WithEvents BenchmarkPictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents TimeOutLabel As System.Windows.Forms.Label
    Friend WithEvents CommConnectedBox As System.Windows.Forms.TextBox
    Friend WithEvents CommSettingsBox As System.Windows.Forms.TextBox
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer 

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MainScreen))
        Me.AxMeter = New AxdalvaRo.AxMeter
        Me.ExitButton = New System.Windows.Forms.Button
        Me.AxSlider = New AxgarteTia.AxSlider
        Me.TensionUnitsLabel = New System.Windows.Forms.Label
        Me.TensionDisplayBox = New System.Windows.Forms.TextBox
        Me.DepthDisplayBox = New System.Windows.Forms.TextBox
        Me.DepthLabel = New System.Windows.Forms.Label
        Me.SpeedTextBox = New System.Windows.Forms.TextBox
        Me.LineSpeedLabel = New System.Windows.Forms.Label
        Me.downarrow = New System.Windows.Forms.PictureBox
        Me.Uparrow = New System.Windows.Forms.PictureBox
        Me.HelpButton1 = New System.Windows.Forms.Button
        Me.VerifyButton = New System.Windows.Forms.Button
        Me.BenchmarkPictureBox = New System.Windows.Forms.PictureBox
        Me.PressureDisplayBox2 = New System.Windows.Forms.TextBox
        Me.PressureDisplayBox1 = New System.Windows.Forms.TextBox
        Me.Pressure2Label = New System.Windows.Forms.Label
        Me.Pressure1Label = New System.Windows.Forms.Label
        Me.Pressure1Button = New System.Windows.Forms.Button
        Me.Pressure2Button = New System.Windows.Forms.Button
        Me.PressurePlotterButton = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.COMLabel = New System.Windows.Forms.Label
        Me.DiffIncLabel = New System.Windows.Forms.Label
        Me.ResetButton = New System.Windows.Forms.Button
        Me.TensionLabel = New System.Windows.Forms.Label
        Me.SetupButton = New System.Windows.Forms.Button
        Me.BenchmarkPictureBox2 = New System.Windows.Forms.PictureBox
        Me.TimeOutLabel = New System.Windows.Forms.Label
        Me.CommConnectedBox = New System.Windows.Forms.TextBox
        Me.CommSettingsBox = New System.Windows.Forms.TextBox
        Me.StatusLabel = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        CType(Me.AxMeter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxSlider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AxMeter
        '
        Me.AxMeter.Location = New System.Drawing.Point(192, 64)
        Me.AxMeter.Name = "AxMeter"
        Me.AxMeter.OcxState = CType(resources.GetObject("AxMeter.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxMeter.RightToLeft = False
        Me.AxMeter.Size = New System.Drawing.Size(400, 316)
        Me.AxMeter.TabIndex = 31
        Me.AxMeter.TabStop = False
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ExitButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.ForeColor = System.Drawing.Color.Red
        Me.ExitButton.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ExitButton.Location = New System.Drawing.Point(8, 8)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(100, 50)
        Me.ExitButton.TabIndex = 45
        Me.ExitButton.Text = "EXIT"
        '
        'AxSlider
        '
        Me.AxSlider.Location = New System.Drawing.Point(144, 448)
        Me.AxSlider.Name = "AxSlider"
        Me.AxSlider.OcxState = CType(resources.GetObject("AxSlider.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxSlider.RightToLeft = False
        Me.AxSlider.Size = New System.Drawing.Size(500, 56)
        Me.AxSlider.TabIndex = 46
        '
        'TensionUnitsLabel
        '
        Me.TensionUnitsLabel.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TensionUnitsLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TensionUnitsLabel.Location = New System.Drawing.Point(224, 504)
        Me.TensionUnitsLabel.Name = "TensionUnitsLabel"
        Me.TensionUnitsLabel.Size = New System.Drawing.Size(348, 20)
        Me.TensionUnitsLabel.TabIndex = 47
        Me.TensionUnitsLabel.Text = "TENSION BAR (X1000 Lbs)"
        Me.TensionUnitsLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TensionDisplayBox
        '
        Me.TensionDisplayBox.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.TensionDisplayBox.Font = New System.Drawing.Font("Arial Black", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TensionDisplayBox.ForeColor = System.Drawing.Color.Green
        Me.TensionDisplayBox.Location = New System.Drawing.Point(304, 384)
        Me.TensionDisplayBox.Name = "TensionDisplayBox"
        Me.TensionDisplayBox.Size = New System.Drawing.Size(184, 57)
        Me.TensionDisplayBox.TabIndex = 59
        Me.TensionDisplayBox.Text = "10000"
        Me.TensionDisplayBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DepthDisplayBox
        '
        Me.DepthDisplayBox.BackColor = System.Drawing.SystemColors.Menu
        Me.DepthDisplayBox.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Bold)
        Me.DepthDisplayBox.ForeColor = System.Drawing.Color.Red
        Me.DepthDisplayBox.Location = New System.Drawing.Point(600, 104)
        Me.DepthDisplayBox.MaxLength = 7
        Me.DepthDisplayBox.Name = "DepthDisplayBox"
        Me.DepthDisplayBox.ReadOnly = True
        Me.DepthDisplayBox.Size = New System.Drawing.Size(184, 48)
        Me.DepthDisplayBox.TabIndex = 60
        Me.DepthDisplayBox.Text = ""
        Me.DepthDisplayBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DepthDisplayBox.WordWrap = False
        '
        'DepthLabel
        '
        Me.DepthLabel.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold)
        Me.DepthLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.DepthLabel.Location = New System.Drawing.Point(608, 80)
        Me.DepthLabel.Name = "DepthLabel"
        Me.DepthLabel.Size = New System.Drawing.Size(176, 16)
        Me.DepthLabel.TabIndex = 61
        Me.DepthLabel.Text = "DEPTH (meters)"
        Me.DepthLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SpeedTextBox
        '
        Me.SpeedTextBox.BackColor = System.Drawing.SystemColors.Menu
        Me.SpeedTextBox.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Bold)
        Me.SpeedTextBox.ForeColor = System.Drawing.Color.Red
        Me.SpeedTextBox.Location = New System.Drawing.Point(600, 200)
        Me.SpeedTextBox.MaxLength = 7
        Me.SpeedTextBox.Name = "SpeedTextBox"
        Me.SpeedTextBox.ReadOnly = True
        Me.SpeedTextBox.Size = New System.Drawing.Size(184, 48)
        Me.SpeedTextBox.TabIndex = 62
        Me.SpeedTextBox.Text = ""
        Me.SpeedTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LineSpeedLabel
        '
        Me.LineSpeedLabel.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LineSpeedLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LineSpeedLabel.Location = New System.Drawing.Point(608, 168)
        Me.LineSpeedLabel.Name = "LineSpeedLabel"
        Me.LineSpeedLabel.Size = New System.Drawing.Size(184, 16)
        Me.LineSpeedLabel.TabIndex = 63
        Me.LineSpeedLabel.Text = "LINESPEED (m/min)"
        Me.LineSpeedLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'downarrow
        '
        Me.downarrow.Image = CType(resources.GetObject("downarrow.Image"), System.Drawing.Image)
        Me.downarrow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.downarrow.Location = New System.Drawing.Point(568, 160)
        Me.downarrow.Name = "downarrow"
        Me.downarrow.Size = New System.Drawing.Size(36, 40)
        Me.downarrow.TabIndex = 64
        Me.downarrow.TabStop = False
        Me.downarrow.Visible = False
        '
        'Uparrow
        '
        Me.Uparrow.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Uparrow.Image = CType(resources.GetObject("Uparrow.Image"), System.Drawing.Image)
        Me.Uparrow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Uparrow.Location = New System.Drawing.Point(568, 160)
        Me.Uparrow.Name = "Uparrow"
        Me.Uparrow.Size = New System.Drawing.Size(40, 40)
        Me.Uparrow.TabIndex = 65
        Me.Uparrow.TabStop = False
        Me.Uparrow.Visible = False
        '
        'HelpButton1
        '
        Me.HelpButton1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.HelpButton1.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpButton1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.HelpButton1.Location = New System.Drawing.Point(680, 8)
        Me.HelpButton1.Name = "HelpButton1"
        Me.HelpButton1.Size = New System.Drawing.Size(100, 50)
        Me.HelpButton1.TabIndex = 66
        Me.HelpButton1.Text = "Help"
        '
        'VerifyButton
        '
        Me.VerifyButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.VerifyButton.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VerifyButton.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.VerifyButton.Location = New System.Drawing.Point(568, 8)
        Me.VerifyButton.Name = "VerifyButton"
        Me.VerifyButton.Size = New System.Drawing.Size(100, 50)
        Me.VerifyButton.TabIndex = 82
        Me.VerifyButton.Text = "Panel Parameters"
        '
        'BenchmarkPictureBox
        '
        Me.BenchmarkPictureBox.Image = CType(resources.GetObject("BenchmarkPictureBox.Image"), System.Drawing.Image)
        Me.BenchmarkPictureBox.Location = New System.Drawing.Point(32, 312)
        Me.BenchmarkPictureBox.Name = "BenchmarkPictureBox"
        Me.BenchmarkPictureBox.Size = New System.Drawing.Size(136, 72)
        Me.BenchmarkPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.BenchmarkPictureBox.TabIndex = 83
        Me.BenchmarkPictureBox.TabStop = False
        '
        'PressureDisplayBox2
        '
        Me.PressureDisplayBox2.BackColor = System.Drawing.SystemColors.Menu
        Me.PressureDisplayBox2.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Bold)
        Me.PressureDisplayBox2.ForeColor = System.Drawing.Color.Red
        Me.PressureDisplayBox2.Location = New System.Drawing.Point(8, 200)
        Me.PressureDisplayBox2.MaxLength = 7
        Me.PressureDisplayBox2.Name = "PressureDisplayBox2"
        Me.PressureDisplayBox2.ReadOnly = True
        Me.PressureDisplayBox2.Size = New System.Drawing.Size(184, 48)
        Me.PressureDisplayBox2.TabIndex = 86
        Me.PressureDisplayBox2.Text = ""
        Me.PressureDisplayBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PressureDisplayBox2.WordWrap = False
        '
        'PressureDisplayBox1
        '
        Me.PressureDisplayBox1.BackColor = System.Drawing.SystemColors.Menu
        Me.PressureDisplayBox1.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Bold)
        Me.PressureDisplayBox1.ForeColor = System.Drawing.Color.Red
        Me.PressureDisplayBox1.Location = New System.Drawing.Point(8, 104)
        Me.PressureDisplayBox1.MaxLength = 7
        Me.PressureDisplayBox1.Name = "PressureDisplayBox1"
        Me.PressureDisplayBox1.ReadOnly = True
        Me.PressureDisplayBox1.Size = New System.Drawing.Size(184, 48)
        Me.PressureDisplayBox1.TabIndex = 85
        Me.PressureDisplayBox1.Text = ""
        Me.PressureDisplayBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Pressure2Label
        '
        Me.Pressure2Label.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Pressure2Label.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Pressure2Label.Location = New System.Drawing.Point(8, 176)
        Me.Pressure2Label.Name = "Pressure2Label"
        Me.Pressure2Label.Size = New System.Drawing.Size(184, 16)
        Me.Pressure2Label.TabIndex = 87
        Me.Pressure2Label.Text = "PRESSURE 2"
        Me.Pressure2Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pressure1Label
        '
        Me.Pressure1Label.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Pressure1Label.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Pressure1Label.Location = New System.Drawing.Point(8, 80)
        Me.Pressure1Label.Name = "Pressure1Label"
        Me.Pressure1Label.Size = New System.Drawing.Size(184, 16)
        Me.Pressure1Label.TabIndex = 84
        Me.Pressure1Label.Text = "PRESSURE 1"
        Me.Pressure1Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pressure1Button
        '
        Me.Pressure1Button.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Pressure1Button.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pressure1Button.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Pressure1Button.Location = New System.Drawing.Point(120, 8)
        Me.Pressure1Button.Name = "Pressure1Button"
        Me.Pressure1Button.Size = New System.Drawing.Size(100, 50)
        Me.Pressure1Button.TabIndex = 88
        Me.Pressure1Button.Text = "Dis/Enable Pressure 1"
        '
        'Pressure2Button
        '
        Me.Pressure2Button.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Pressure2Button.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pressure2Button.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Pressure2Button.Location = New System.Drawing.Point(232, 8)
        Me.Pressure2Button.Name = "Pressure2Button"
        Me.Pressure2Button.Size = New System.Drawing.Size(100, 50)
        Me.Pressure2Button.TabIndex = 89
        Me.Pressure2Button.Text = "Dis/Enable Pressure 2"
        '
        'PressurePlotterButton
        '
        Me.PressurePlotterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PressurePlotterButton.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PressurePlotterButton.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PressurePlotterButton.Location = New System.Drawing.Point(344, 8)
        Me.PressurePlotterButton.Name = "PressurePlotterButton"
        Me.PressurePlotterButton.Size = New System.Drawing.Size(100, 50)
        Me.PressurePlotterButton.TabIndex = 90
        Me.PressurePlotterButton.Text = "Pressure Plotter"
        '
        'Timer1
        '
        '
        'COMLabel
        '
        Me.COMLabel.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMLabel.ForeColor = System.Drawing.Color.Red
        Me.COMLabel.Location = New System.Drawing.Point(0, 536)
        Me.COMLabel.Name = "COMLabel"
        Me.COMLabel.Size = New System.Drawing.Size(792, 23)
        Me.COMLabel.TabIndex = 91
        Me.COMLabel.Text = "NOTE: For Proper Communication With Depth Panel - Pressure Enable/Disable Must Ma" & _
            "tch"
        Me.COMLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DiffIncLabel
        '
        Me.DiffIncLabel.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.DiffIncLabel.CausesValidation = False
        Me.DiffIncLabel.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Bold)
        Me.DiffIncLabel.ForeColor = System.Drawing.Color.Black
        Me.DiffIncLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.DiffIncLabel.Location = New System.Drawing.Point(328, 248)
        Me.DiffIncLabel.Name = "DiffIncLabel"
        Me.DiffIncLabel.Size = New System.Drawing.Size(130, 23)
        Me.DiffIncLabel.TabIndex = 92
        Me.DiffIncLabel.Text = "INCREMENTAL"
        Me.DiffIncLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.DiffIncLabel.UseMnemonic = False
        '
        'ResetButton
        '
        Me.ResetButton.BackColor = System.Drawing.Color.Green
        Me.ResetButton.Font = New System.Drawing.Font("Arial Black", 12.0!)
        Me.ResetButton.ForeColor = System.Drawing.Color.Red
        Me.ResetButton.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ResetButton.Location = New System.Drawing.Point(344, 288)
        Me.ResetButton.Name = "ResetButton"
        Me.ResetButton.Size = New System.Drawing.Size(100, 50)
        Me.ResetButton.TabIndex = 93
        Me.ResetButton.Text = "RESET"
        '
        'TensionLabel
        '
        Me.TensionLabel.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.TensionLabel.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TensionLabel.ForeColor = System.Drawing.Color.Black
        Me.TensionLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TensionLabel.Location = New System.Drawing.Point(346, 352)
        Me.TensionLabel.Name = "TensionLabel"
        Me.TensionLabel.TabIndex = 94
        Me.TensionLabel.Text = "TENSION"
        Me.TensionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SetupButton
        '
        Me.SetupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SetupButton.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SetupButton.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.SetupButton.Location = New System.Drawing.Point(456, 8)
        Me.SetupButton.Name = "SetupButton"
        Me.SetupButton.Size = New System.Drawing.Size(100, 50)
        Me.SetupButton.TabIndex = 95
        Me.SetupButton.Text = "Setup"
        '
        'BenchmarkPictureBox2
        '
        Me.BenchmarkPictureBox2.Image = CType(resources.GetObject("BenchmarkPictureBox2.Image"), System.Drawing.Image)
        Me.BenchmarkPictureBox2.Location = New System.Drawing.Point(624, 312)
        Me.BenchmarkPictureBox2.Name = "BenchmarkPictureBox2"
        Me.BenchmarkPictureBox2.Size = New System.Drawing.Size(136, 72)
        Me.BenchmarkPictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.BenchmarkPictureBox2.TabIndex = 96
        Me.BenchmarkPictureBox2.TabStop = False
        '
        'TimeOutLabel
        '
        Me.TimeOutLabel.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TimeOutLabel.ForeColor = System.Drawing.Color.Red
        Me.TimeOutLabel.Location = New System.Drawing.Point(0, 448)
        Me.TimeOutLabel.Name = "TimeOutLabel"
        Me.TimeOutLabel.Size = New System.Drawing.Size(136, 64)
        Me.TimeOutLabel.TabIndex = 97
        Me.TimeOutLabel.Text = "COM PORT TIMING OUT!"
        Me.TimeOutLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TimeOutLabel.Visible = False
        '
        'CommConnectedBox
        '
        Me.CommConnectedBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommConnectedBox.ForeColor = System.Drawing.Color.Black
        Me.CommConnectedBox.Location = New System.Drawing.Point(184, 336)
        Me.CommConnectedBox.Name = "CommConnectedBox"
        Me.CommConnectedBox.Size = New System.Drawing.Size(152, 22)
        Me.CommConnectedBox.TabIndex = 99
        Me.CommConnectedBox.Text = ""
        Me.CommConnectedBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CommSettingsBox
        '
        Me.CommSettingsBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommSettingsBox.ForeColor = System.Drawing.Color.Black
        Me.CommSettingsBox.Location = New System.Drawing.Point(464, 336)
        Me.CommSettingsBox.Name = "CommSettingsBox"
        Me.CommSettingsBox.Size = New System.Drawing.Size(120, 22)
        Me.CommSettingsBox.TabIndex = 98
        Me.CommSettingsBox.Text = ""
        Me.CommSettingsBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'StatusLabel
        '
        Me.StatusLabel.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusLabel.Location = New System.Drawing.Point(208, 312)
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(104, 23)
        Me.StatusLabel.TabIndex = 100
        Me.StatusLabel.Text = "STATUS"
        Me.StatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(472, 312)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 23)
        Me.Label1.TabIndex = 101
        Me.Label1.Text = "PORT   BAUD"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MainScreen
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.StatusLabel)
        Me.Controls.Add(Me.CommConnectedBox)
        Me.Controls.Add(Me.CommSettingsBox)
        Me.Controls.Add(Me.TimeOutLabel)
        Me.Controls.Add(Me.BenchmarkPictureBox2)
        Me.Controls.Add(Me.SetupButton)
        Me.Controls.Add(Me.TensionLabel)
        Me.Controls.Add(Me.ResetButton)
        Me.Controls.Add(Me.DiffIncLabel)
        Me.Controls.Add(Me.COMLabel)
        Me.Controls.Add(Me.PressurePlotterButton)
        Me.Controls.Add(Me.Pressure2Button)
        Me.Controls.Add(Me.Pressure1Button)
        Me.Controls.Add(Me.PressureDisplayBox2)
        Me.Controls.Add(Me.PressureDisplayBox1)
        Me.Controls.Add(Me.Pressure2Label)
        Me.Controls.Add(Me.Pressure1Label)
        Me.Controls.Add(Me.BenchmarkPictureBox)
        Me.Controls.Add(Me.VerifyButton)
        Me.Controls.Add(Me.HelpButton1)
        Me.Controls.Add(Me.Uparrow)
        Me.Controls.Add(Me.downarrow)
        Me.Controls.Add(Me.LineSpeedLabel)
        Me.Controls.Add(Me.SpeedTextBox)
        Me.Controls.Add(Me.DepthLabel)
        Me.Controls.Add(Me.DepthDisplayBox)
        Me.Controls.Add(Me.TensionDisplayBox)
        Me.Controls.Add(Me.TensionUnitsLabel)
        Me.Controls.Add(Me.AxSlider)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.AxMeter)
        Me.Name = "MainScreen"
        Me.Text = "Northgate Logging Remote Hoistman Display"
        CType(Me.AxMeter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxSlider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
