Partial Class VerifyForm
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
    Friend WithEvents SummaryTextBox As System.Windows.Forms.TextBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.ExitButton = New System.Windows.Forms.Button
        Me.SummaryTextBox = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.SystemColors.Control
        Me.ExitButton.Font = New System.Drawing.Font("Arial Black", 12, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.ForeColor = System.Drawing.Color.Red
        Me.ExitButton.Location = New System.Drawing.Point(248, 464)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(104, 56)
        Me.ExitButton.TabIndex = 2
        Me.ExitButton.Text = "EXIT"
        '
        'SummaryTextBox
        '
        Me.SummaryTextBox.BackColor = System.Drawing.SystemColors.HighlightText
        Me.SummaryTextBox.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SummaryTextBox.Location = New System.Drawing.Point(24, 8)
        Me.SummaryTextBox.Multiline = True
        Me.SummaryTextBox.Name = "SummaryTextBox"
        Me.SummaryTextBox.ReadOnly = True
        Me.SummaryTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.SummaryTextBox.Size = New System.Drawing.Size(552, 440)
        Me.SummaryTextBox.TabIndex = 3
        Me.SummaryTextBox.Text = ""
        '
        'VerifyForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(600, 534)
        Me.ControlBox = False
        Me.Controls.Add(Me.SummaryTextBox)
        Me.Controls.Add(Me.ExitButton)
        Me.Name = "VerifyForm"
        Me.Text = "Panel Parameters Display"
        Me.ResumeLayout(False)

    End Sub

End Class
