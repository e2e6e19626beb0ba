Partial Class AboutForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents RevisionNum As System.Windows.Forms.Label


    Friend WithEvents ProgramName As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(AboutForm))
        Me.ProgramName = New System.Windows.Forms.Label
        Me.RevisionNum = New System.Windows.Forms.Label
        Me.CompanyNameLabel = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.ExitButton = New System.Windows.Forms.Button
        Me.BenchmarkPictureBox2 = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'ProgramName
        '
        Me.ProgramName.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProgramName.Location = New System.Drawing.Point(20, 112)
        Me.ProgramName.Name = "ProgramName"
        Me.ProgramName.Size = New System.Drawing.Size(380, 23)
        Me.ProgramName.TabIndex = 0
        Me.ProgramName.Text = "Remote Display And Pressure Graph Program"
        Me.ProgramName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RevisionNum
        '
        Me.RevisionNum.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RevisionNum.Location = New System.Drawing.Point(22, 160)
        Me.RevisionNum.Name = "RevisionNum"
        Me.RevisionNum.Size = New System.Drawing.Size(378, 16)
        Me.RevisionNum.TabIndex = 1
        Me.RevisionNum.Text = "Revision 2.1  Sept - 2010"
        Me.RevisionNum.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CompanyNameLabel
        '
        Me.CompanyNameLabel.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CompanyNameLabel.Location = New System.Drawing.Point(16, 16)
        Me.CompanyNameLabel.Name = "CompanyNameLabel"
        Me.CompanyNameLabel.Size = New System.Drawing.Size(384, 32)
        Me.CompanyNameLabel.TabIndex = 2
        Me.CompanyNameLabel.Text = "Sample Downhole Tools Ltd."
        Me.CompanyNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(384, 23)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "www.sampledownholetools.example"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.SystemColors.Control
        Me.ExitButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.ForeColor = System.Drawing.Color.Red
        Me.ExitButton.Location = New System.Drawing.Point(160, 288)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(96, 48)
        Me.ExitButton.TabIndex = 4
        Me.ExitButton.Text = "EXIT"
        '
        'BenchmarkPictureBox2
        '
        Me.BenchmarkPictureBox2.Image = CType(resources.GetObject("BenchmarkPictureBox2.Image"), System.Drawing.Image)
        Me.BenchmarkPictureBox2.Location = New System.Drawing.Point(144, 192)
        Me.BenchmarkPictureBox2.Name = "BenchmarkPictureBox2"
        Me.BenchmarkPictureBox2.Size = New System.Drawing.Size(136, 72)
        Me.BenchmarkPictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.BenchmarkPictureBox2.TabIndex = 97
        Me.BenchmarkPictureBox2.TabStop = False
        '
        'AboutForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(424, 350)
        Me.ControlBox = False
        Me.Controls.Add(Me.BenchmarkPictureBox2)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CompanyNameLabel)
        Me.Controls.Add(Me.RevisionNum)
        Me.Controls.Add(Me.ProgramName)
        Me.ForeColor = System.Drawing.Color.Black
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AboutForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "About"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CompanyNameLabel As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents BenchmarkPictureBox2 As System.Windows.Forms.PictureBox
End Class
