Partial Public Class ResponseForm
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents NoButton As System.Windows.Forms.Button
    Friend WithEvents YesButton As System.Windows.Forms.Button
    Friend WithEvents ResponseLabel As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.NoButton = New System.Windows.Forms.Button()
        Me.YesButton = New System.Windows.Forms.Button()
        Me.ResponseLabel = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'NoButton
        '
        Me.NoButton.BackColor = System.Drawing.SystemColors.Control
        Me.NoButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoButton.ForeColor = System.Drawing.Color.Red
        Me.NoButton.Location = New System.Drawing.Point(368, 128)
        Me.NoButton.Name = "NoButton"
        Me.NoButton.Size = New System.Drawing.Size(88, 56)
        Me.NoButton.TabIndex = 8
        Me.NoButton.Text = "NO"
        '
        'YesButton
        '
        Me.YesButton.BackColor = System.Drawing.SystemColors.Control
        Me.YesButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.YesButton.ForeColor = System.Drawing.Color.Green
        Me.YesButton.Location = New System.Drawing.Point(36, 128)
        Me.YesButton.Name = "YesButton"
        Me.YesButton.Size = New System.Drawing.Size(88, 56)
        Me.YesButton.TabIndex = 7
        Me.YesButton.Text = "YES"
        '
        'ResponseLabel
        '
        Me.ResponseLabel.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResponseLabel.Location = New System.Drawing.Point(16, 24)
        Me.ResponseLabel.Name = "ResponseLabel"
        Me.ResponseLabel.Size = New System.Drawing.Size(468, 80)
        Me.ResponseLabel.TabIndex = 6
        Me.ResponseLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ResponseForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(496, 214)
        Me.ControlBox = False
        Me.Controls.Add(Me.NoButton)
        Me.Controls.Add(Me.YesButton)
        Me.Controls.Add(Me.ResponseLabel)
        Me.Name = "ResponseForm"
        Me.Text = "Response Required"
        Me.ResumeLayout(False)

    End Sub
End Class
