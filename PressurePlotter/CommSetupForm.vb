''' <summary>
''' Comm port dialog. Each list shows the current setting when the dialog opens; OK or Cancel sets
''' bGo and closes it, and the caller reads the selections.
''' </summary>
Public Class CommSetupForm

    ''' <summary>
    ''' True when the dialog was closed with OK.
    ''' </summary>
    Public bGo As Boolean = False

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Tries ports 1 to 256 with the current settings, marks in mComs each that opened and lists
    ''' them as COMn.
    ''' </summary>
    Public Sub FindCommPorts()
        Dim Probe As New Rs232
        ComboBox1.Items.Clear()
        For PortNumber As Integer = 1 To 256
            Try
                Probe.Open(PortNumber, intBaud, intData, bytParity, bytStop)
                mComs(PortNumber) = True
                ComboBox1.Items.Add("COM" & PortNumber)
            Catch
                mComs(PortNumber) = False
            End Try
            Probe.Close()
        Next
    End Sub

    ''' <summary>
    ''' Opens oCP with the module's port settings and shows the outcome in the main screen's and
    ''' the Setup dialog's status boxes. Returns whether the port opened.
    ''' </summary>
    Public Function CommConnect() As Boolean
        Dim Opened As Boolean = True
        Try
            oCP.Open(intCommPort, intBaud, intData, bytParity, bytStop)
        Catch
            Opened = False
        End Try
        If Opened = True Then
            MainScreenMenu.CommConnectedBox.Text = "CONNECTED"
            SetupMenu.CommConnectedBox.Text = "CONNECTED"
        Else
            MainScreenMenu.CommConnectedBox.Text = "NOT CONNECTED"
            SetupMenu.CommConnectedBox.Text = "NOT CONNECTED"
        End If
        Return Opened
    End Function

    ''' <summary>
    ''' Every list starts on the current setting, and the configured port is always listed.
    ''' </summary>
    Private Sub CommSetupForm_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If Visible = True Then
            If Not ComboBox1.Items.Contains("COM" & intCommPort) Then
                ComboBox1.Items.Add("COM" & intCommPort)
            End If
            ComboBox1.SelectedItem = "COM" & intCommPort
            ComboBox2.SelectedItem = CStr(intBaud)
            ' The parity names follow "Parity_" in the enum, so Parity_Even selects "Even".
            ComboBox3.SelectedItem = Mid(bytParity.ToString(), 8)
            ComboBox4.SelectedItem = CStr(intData)
            ComboBox5.SelectedItem = CStr(intStop)
        End If
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        bGo = True
        Me.Close()
    End Sub

    Private Sub CancelCommButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelCommButton.Click
        bGo = False
        Me.Close()
    End Sub

End Class
