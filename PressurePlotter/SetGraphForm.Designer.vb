<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SetGraphForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents WellNameButton As System.Windows.Forms.Button
    Friend WithEvents WellNameBox As System.Windows.Forms.TextBox
    Friend WithEvents MaxPressureScaleBox As System.Windows.Forms.TextBox
    Friend WithEvents CompanyNameButton As System.Windows.Forms.Button
    Friend WithEvents CompanyNameBox As System.Windows.Forms.TextBox
    Friend WithEvents CommentsButton As System.Windows.Forms.Button
    Friend WithEvents CommentsBox As System.Windows.Forms.TextBox
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents Pressure2RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Pressure1RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents PressureScaleButton As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Pressure2RadioButton = New System.Windows.Forms.RadioButton
        Me.Pressure1RadioButton = New System.Windows.Forms.RadioButton
        Me.PressureScaleButton = New System.Windows.Forms.Button
        Me.WellNameBox = New System.Windows.Forms.TextBox
        Me.WellNameButton = New System.Windows.Forms.Button
        Me.MaxPressureScaleBox = New System.Windows.Forms.TextBox
        Me.CompanyNameButton = New System.Windows.Forms.Button
        Me.CompanyNameBox = New System.Windows.Forms.TextBox
        Me.CommentsButton = New System.Windows.Forms.Button
        Me.CommentsBox = New System.Windows.Forms.TextBox
        Me.ExitButton = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.Pressure2RadioButton)
        Me.GroupBox1.Controls.Add(Me.Pressure1RadioButton)
        Me.GroupBox1.Location = New System.Drawing.Point(48, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(208, 100)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        '
        'Pressure2RadioButton
        '
        Me.Pressure2RadioButton.BackColor = System.Drawing.SystemColors.Control
        Me.Pressure2RadioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pressure2RadioButton.Location = New System.Drawing.Point(24, 64)
        Me.Pressure2RadioButton.Name = "Pressure2RadioButton"
        Me.Pressure2RadioButton.Size = New System.Drawing.Size(160, 24)
        Me.Pressure2RadioButton.TabIndex = 1
        Me.Pressure2RadioButton.Text = "Plot Pressure 2"
        Me.Pressure2RadioButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pressure1RadioButton
        '
        Me.Pressure1RadioButton.BackColor = System.Drawing.SystemColors.Control
        Me.Pressure1RadioButton.Checked = True
        Me.Pressure1RadioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pressure1RadioButton.Location = New System.Drawing.Point(24, 24)
        Me.Pressure1RadioButton.Name = "Pressure1RadioButton"
        Me.Pressure1RadioButton.Size = New System.Drawing.Size(160, 24)
        Me.Pressure1RadioButton.TabIndex = 0
        Me.Pressure1RadioButton.TabStop = True
        Me.Pressure1RadioButton.Text = "Plot Pressure 1"
        Me.Pressure1RadioButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PressureScaleButton
        '
        Me.PressureScaleButton.BackColor = System.Drawing.SystemColors.Control
        Me.PressureScaleButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PressureScaleButton.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PressureScaleButton.Location = New System.Drawing.Point(72, 168)
        Me.PressureScaleButton.Name = "PressureScaleButton"
        Me.PressureScaleButton.Size = New System.Drawing.Size(160, 50)
        Me.PressureScaleButton.TabIndex = 31
        Me.PressureScaleButton.Text = "Set Pressure Scale ( Range: 100 - 15000)"
        '
        'WellNameBox
        '
        Me.WellNameBox.AutoSize = False
        Me.WellNameBox.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.WellNameBox.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WellNameBox.ForeColor = System.Drawing.Color.Red
        Me.WellNameBox.Location = New System.Drawing.Point(8, 336)
        Me.WellNameBox.Name = "WellNameBox"
        Me.WellNameBox.ReadOnly = True
        Me.WellNameBox.Size = New System.Drawing.Size(288, 24)
        Me.WellNameBox.TabIndex = 32
        Me.WellNameBox.Text = ""
        Me.WellNameBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'WellNameButton
        '
        Me.WellNameButton.BackColor = System.Drawing.SystemColors.Control
        Me.WellNameButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WellNameButton.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.WellNameButton.Location = New System.Drawing.Point(72, 368)
        Me.WellNameButton.Name = "WellNameButton"
        Me.WellNameButton.Size = New System.Drawing.Size(160, 50)
        Me.WellNameButton.TabIndex = 33
        Me.WellNameButton.Text = "Edit Well Name"
        '
        'MaxPressureScaleBox
        '
        Me.MaxPressureScaleBox.AutoSize = False
        Me.MaxPressureScaleBox.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.MaxPressureScaleBox.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaxPressureScaleBox.ForeColor = System.Drawing.Color.Red
        Me.MaxPressureScaleBox.Location = New System.Drawing.Point(72, 120)
        Me.MaxPressureScaleBox.Name = "MaxPressureScaleBox"
        Me.MaxPressureScaleBox.ReadOnly = True
        Me.MaxPressureScaleBox.Size = New System.Drawing.Size(160, 40)
        Me.MaxPressureScaleBox.TabIndex = 34
        Me.MaxPressureScaleBox.Text = "15000"
        Me.MaxPressureScaleBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CompanyNameButton
        '
        Me.CompanyNameButton.BackColor = System.Drawing.SystemColors.Control
        Me.CompanyNameButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CompanyNameButton.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CompanyNameButton.Location = New System.Drawing.Point(72, 272)
        Me.CompanyNameButton.Name = "CompanyNameButton"
        Me.CompanyNameButton.Size = New System.Drawing.Size(160, 50)
        Me.CompanyNameButton.TabIndex = 35
        Me.CompanyNameButton.Text = "Edit Company Name"
        '
        'CompanyNameBox
        '
        Me.CompanyNameBox.AutoSize = False
        Me.CompanyNameBox.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.CompanyNameBox.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CompanyNameBox.ForeColor = System.Drawing.Color.Red
        Me.CompanyNameBox.Location = New System.Drawing.Point(8, 240)
        Me.CompanyNameBox.Name = "CompanyNameBox"
        Me.CompanyNameBox.ReadOnly = True
        Me.CompanyNameBox.Size = New System.Drawing.Size(288, 24)
        Me.CompanyNameBox.TabIndex = 36
        Me.CompanyNameBox.Text = ""
        Me.CompanyNameBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CommentsButton
        '
        Me.CommentsButton.BackColor = System.Drawing.SystemColors.Control
        Me.CommentsButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommentsButton.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CommentsButton.Location = New System.Drawing.Point(72, 464)
        Me.CommentsButton.Name = "CommentsButton"
        Me.CommentsButton.Size = New System.Drawing.Size(160, 50)
        Me.CommentsButton.TabIndex = 37
        Me.CommentsButton.Text = "Edit Comment"
        '
        'CommentsBox
        '
        Me.CommentsBox.AutoSize = False
        Me.CommentsBox.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.CommentsBox.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommentsBox.ForeColor = System.Drawing.Color.Red
        Me.CommentsBox.Location = New System.Drawing.Point(8, 432)
        Me.CommentsBox.Name = "CommentsBox"
        Me.CommentsBox.ReadOnly = True
        Me.CommentsBox.Size = New System.Drawing.Size(288, 24)
        Me.CommentsBox.TabIndex = 38
        Me.CommentsBox.Text = ""
        Me.CommentsBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.SystemColors.Control
        Me.ExitButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.ForeColor = System.Drawing.Color.Red
        Me.ExitButton.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ExitButton.Location = New System.Drawing.Point(72, 544)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(160, 50)
        Me.ExitButton.TabIndex = 39
        Me.ExitButton.Text = "EXIT"
        '
        'SetGraphForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(304, 606)
        Me.ControlBox = False
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.CommentsBox)
        Me.Controls.Add(Me.CommentsButton)
        Me.Controls.Add(Me.CompanyNameBox)
        Me.Controls.Add(Me.CompanyNameButton)
        Me.Controls.Add(Me.MaxPressureScaleBox)
        Me.Controls.Add(Me.WellNameButton)
        Me.Controls.Add(Me.WellNameBox)
        Me.Controls.Add(Me.PressureScaleButton)
        Me.Controls.Add(Me.GroupBox1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SetGraphForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "SetGraphForm"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
