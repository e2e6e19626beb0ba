Partial Class CommSetupForm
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

    Friend WithEvents PortLabel As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents BaudLabel As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ParityLabel As System.Windows.Forms.Label
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents DataBitsLabel As System.Windows.Forms.Label
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents StopBitsLabel As System.Windows.Forms.Label
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents OKButton As System.Windows.Forms.Button
    Friend WithEvents CancelCommButton As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.PortLabel = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.BaudLabel = New System.Windows.Forms.Label
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.ParityLabel = New System.Windows.Forms.Label
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.DataBitsLabel = New System.Windows.Forms.Label
        Me.ComboBox4 = New System.Windows.Forms.ComboBox
        Me.StopBitsLabel = New System.Windows.Forms.Label
        Me.ComboBox5 = New System.Windows.Forms.ComboBox
        Me.OKButton = New System.Windows.Forms.Button
        Me.CancelCommButton = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'PortLabel
        '
        Me.PortLabel.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PortLabel.Location = New System.Drawing.Point(16, 16)
        Me.PortLabel.Name = "PortLabel"
        Me.PortLabel.Size = New System.Drawing.Size(96, 24)
        Me.PortLabel.TabIndex = 0
        Me.PortLabel.Text = "Port"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Location = New System.Drawing.Point(120, 16)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(120, 21)
        Me.ComboBox1.TabIndex = 1
        '
        'BaudLabel
        '
        Me.BaudLabel.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BaudLabel.Location = New System.Drawing.Point(16, 48)
        Me.BaudLabel.Name = "BaudLabel"
        Me.BaudLabel.Size = New System.Drawing.Size(96, 24)
        Me.BaudLabel.TabIndex = 2
        Me.BaudLabel.Text = "Baud"
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Items.AddRange(New Object() {"9600", "19200", "38400", "57600"})
        Me.ComboBox2.Location = New System.Drawing.Point(120, 48)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(120, 21)
        Me.ComboBox2.TabIndex = 3
        '
        'ParityLabel
        '
        Me.ParityLabel.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ParityLabel.Location = New System.Drawing.Point(16, 80)
        Me.ParityLabel.Name = "ParityLabel"
        Me.ParityLabel.Size = New System.Drawing.Size(96, 24)
        Me.ParityLabel.TabIndex = 4
        Me.ParityLabel.Text = "Parity"
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.Items.AddRange(New Object() {"Even", "Odd", "None", "Mark"})
        Me.ComboBox3.Location = New System.Drawing.Point(120, 80)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(120, 21)
        Me.ComboBox3.TabIndex = 5
        '
        'DataBitsLabel
        '
        Me.DataBitsLabel.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataBitsLabel.Location = New System.Drawing.Point(16, 112)
        Me.DataBitsLabel.Name = "DataBitsLabel"
        Me.DataBitsLabel.Size = New System.Drawing.Size(96, 24)
        Me.DataBitsLabel.TabIndex = 6
        Me.DataBitsLabel.Text = "Data Bits"
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.Items.AddRange(New Object() {"5", "6", "7", "8"})
        Me.ComboBox4.Location = New System.Drawing.Point(120, 112)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(120, 21)
        Me.ComboBox4.TabIndex = 7
        '
        'StopBitsLabel
        '
        Me.StopBitsLabel.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StopBitsLabel.Location = New System.Drawing.Point(16, 144)
        Me.StopBitsLabel.Name = "StopBitsLabel"
        Me.StopBitsLabel.Size = New System.Drawing.Size(96, 24)
        Me.StopBitsLabel.TabIndex = 8
        Me.StopBitsLabel.Text = "Stop Bits"
        '
        'ComboBox5
        '
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.Items.AddRange(New Object() {"1", "2"})
        Me.ComboBox5.Location = New System.Drawing.Point(120, 144)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(120, 21)
        Me.ComboBox5.TabIndex = 9
        '
        'OKButton
        '
        Me.OKButton.BackColor = System.Drawing.SystemColors.Control
        Me.OKButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OKButton.ForeColor = System.Drawing.Color.Green
        Me.OKButton.Location = New System.Drawing.Point(16, 184)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.Size = New System.Drawing.Size(104, 48)
        Me.OKButton.TabIndex = 10
        Me.OKButton.Text = "OK"
        '
        'CancelCommButton
        '
        Me.CancelCommButton.BackColor = System.Drawing.SystemColors.Control
        Me.CancelCommButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CancelCommButton.ForeColor = System.Drawing.Color.Red
        Me.CancelCommButton.Location = New System.Drawing.Point(136, 184)
        Me.CancelCommButton.Name = "CancelCommButton"
        Me.CancelCommButton.Size = New System.Drawing.Size(104, 48)
        Me.CancelCommButton.TabIndex = 11
        Me.CancelCommButton.Text = "Cancel"
        '
        'CommSetupForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(256, 248)
        Me.ControlBox = False
        Me.Controls.Add(Me.CancelCommButton)
        Me.Controls.Add(Me.OKButton)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.PortLabel)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.BaudLabel)
        Me.Controls.Add(Me.ComboBox3)
        Me.Controls.Add(Me.ParityLabel)
        Me.Controls.Add(Me.ComboBox4)
        Me.Controls.Add(Me.DataBitsLabel)
        Me.Controls.Add(Me.ComboBox5)
        Me.Controls.Add(Me.StopBitsLabel)
        Me.Name = "CommSetupForm"
        Me.Text = "Comm Port Settings"
        Me.ResumeLayout(False)

    End Sub

End Class
