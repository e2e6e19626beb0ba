Partial Class SetupForm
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

    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents TenScaleButton As System.Windows.Forms.Button
    Friend WithEvents CommSettingsButton As System.Windows.Forms.Button
    Friend WithEvents CommConnectedBox As System.Windows.Forms.TextBox
    Friend WithEvents CommSettingsBox As System.Windows.Forms.TextBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.ExitButton = New System.Windows.Forms.Button
        Me.TenScaleButton = New System.Windows.Forms.Button
        Me.CommSettingsButton = New System.Windows.Forms.Button
        Me.CommConnectedBox = New System.Windows.Forms.TextBox
        Me.CommSettingsBox = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.SystemColors.Control
        Me.ExitButton.Font = New System.Drawing.Font("Arial Black", 12, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.ForeColor = System.Drawing.Color.Red
        Me.ExitButton.Location = New System.Drawing.Point(328, 104)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(120, 60)
        Me.ExitButton.TabIndex = 0
        Me.ExitButton.Text = "EXIT"
        '
        'TenScaleButton
        '
        Me.TenScaleButton.BackColor = System.Drawing.SystemColors.Control
        Me.TenScaleButton.Font = New System.Drawing.Font("Arial Black", 12, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TenScaleButton.Location = New System.Drawing.Point(16, 104)
        Me.TenScaleButton.Name = "TenScaleButton"
        Me.TenScaleButton.Size = New System.Drawing.Size(120, 60)
        Me.TenScaleButton.TabIndex = 1
        Me.TenScaleButton.Text = "Tension Scales"
        '
        'CommSettingsButton
        '
        Me.CommSettingsButton.BackColor = System.Drawing.SystemColors.Control
        Me.CommSettingsButton.Font = New System.Drawing.Font("Arial Black", 12, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommSettingsButton.Location = New System.Drawing.Point(16, 16)
        Me.CommSettingsButton.Name = "CommSettingsButton"
        Me.CommSettingsButton.Size = New System.Drawing.Size(120, 60)
        Me.CommSettingsButton.TabIndex = 42
        Me.CommSettingsButton.Text = "Comm Port Settings"
        '
        'CommConnectedBox
        '
        Me.CommConnectedBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommConnectedBox.ForeColor = System.Drawing.Color.Black
        Me.CommConnectedBox.Location = New System.Drawing.Point(160, 32)
        Me.CommConnectedBox.Name = "CommConnectedBox"
        Me.CommConnectedBox.Size = New System.Drawing.Size(152, 22)
        Me.CommConnectedBox.TabIndex = 41
        Me.CommConnectedBox.Text = ""
        Me.CommConnectedBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CommSettingsBox
        '
        Me.CommSettingsBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommSettingsBox.ForeColor = System.Drawing.Color.Black
        Me.CommSettingsBox.Location = New System.Drawing.Point(328, 32)
        Me.CommSettingsBox.Name = "CommSettingsBox"
        Me.CommSettingsBox.Size = New System.Drawing.Size(120, 22)
        Me.CommSettingsBox.TabIndex = 40
        Me.CommSettingsBox.Text = ""
        Me.CommSettingsBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SetupForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(464, 182)
        Me.ControlBox = False
        Me.Controls.Add(Me.CommSettingsButton)
        Me.Controls.Add(Me.CommConnectedBox)
        Me.Controls.Add(Me.CommSettingsBox)
        Me.Controls.Add(Me.TenScaleButton)
        Me.Controls.Add(Me.ExitButton)
        Me.Name = "SetupForm"
        Me.Text = "Setup"
        Me.ResumeLayout(False)

    End Sub

End Class
