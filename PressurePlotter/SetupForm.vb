''' <summary>
''' Lets the user change the tension display scale and the serial port settings through two modal
''' dialogs, then copies the choices into shared variables and onto the main screen's controls. The
''' tension handler relabels the SetTensionScale options for pounds or kilograms based on
''' TensionUnits before showing the dialog. After the dialog closes, it reads which options are
''' checked and sets the ranges of AxSlider and AxMeter on MainScreenMenu. The port handler reads
''' the CommSettings dialog only when its bGo flag is True, stores baud, parity, stop and data bits
''' in shared variables, updates both settings boxes, and reconnects. A text change in the
''' connection box recolours the status boxes.
''' </summary>
Public Class SetupForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Me.Close()

    End Sub


    ''' <summary>
    ''' The labels are set before ShowDialog because the dialog is modal and its checked state is
    ''' read back only after it closes. Any unit other than "P" is treated as kilograms, and each
    ''' kilogram label is half the matching pound label.
    ''' </summary>
    Private Sub TenScaleButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TenScaleButton.Click
        If TensionUnits = "P" Then
            SetTensionScale.FeetMetersBox.Text = "POUNDS"
            SetTensionScale.BarScale0_5000.Text = "0-5000"
            SetTensionScale.BarScale0_10000.Text = "0-10000"
            SetTensionScale.BarScale0_15000.Text = "0-2000"
            SetTensionScale.BarScale0_20000.Text = "0-20000"
            SetTensionScale.AnalogButton0_1000.Text = "0-1000"
            SetTensionScale.AnalogButton0_500.Text = "0-500"
        Else
            SetTensionScale.FeetMetersBox.Text = "KILOGRAMS"
            SetTensionScale.BarScale0_5000.Text = "0-2500"
            SetTensionScale.BarScale0_10000.Text = "0-5000"
            SetTensionScale.BarScale0_15000.Text = "0-1000"
            SetTensionScale.BarScale0_20000.Text = "0-10000"
            SetTensionScale.AnalogButton0_1000.Text = "0-500"
            SetTensionScale.AnalogButton0_500.Text = "0-250"

        End If
        SetTensionScale.ShowDialog()

        ' TicMaxNumber is the slider maximum in thousands: for kilograms with the first option
        ' checked, Max is 2500 and TicMaxNumber is 2.5.
        If TensionUnits = "P" Then
            If SetTensionScale.BarScale0_5000.Checked = True Then
                With MainScreenMenu
                    .AxSlider.TicMaxNumber = 5
                    .AxSlider.TicLineNum = 10
                    .AxSlider.Max = 5000
                    .AxSlider.TicEnd = 5000
                End With
            ElseIf SetTensionScale.BarScale0_10000.Checked = True Then
                With MainScreenMenu
                    .AxSlider.TicMaxNumber = 10
                    .AxSlider.TicLineNum = 20
                    .AxSlider.Max = 10000
                    .AxSlider.TicEnd = 10000
                End With
            ElseIf SetTensionScale.BarScale0_15000.Checked = True Then
                With MainScreenMenu
                    .AxSlider.TicMaxNumber = 2
                    .AxSlider.TicLineNum = 10
                    .AxSlider.Max = 2000
                    .AxSlider.TicEnd = 2000
                End With
            Else
                With MainScreenMenu
                    .AxSlider.TicMaxNumber = 20
                    .AxSlider.TicLineNum = 20
                    .AxSlider.Max = 20000
                    .AxSlider.TicEnd = 20000
                End With
            End If
        Else
            If SetTensionScale.BarScale0_5000.Checked = True Then
                With MainScreenMenu
                    .AxSlider.TicMaxNumber = 2.5
                    .AxSlider.TicLineNum = 20
                    .AxSlider.Max = 2500
                    .AxSlider.TicEnd = 2500
                End With
            ElseIf SetTensionScale.BarScale0_10000.Checked = True Then
                With MainScreenMenu
                    .AxSlider.TicMaxNumber = 5
                    .AxSlider.TicLineNum = 20
                    .AxSlider.Max = 5000
                    .AxSlider.TicEnd = 5000
                End With
            ElseIf SetTensionScale.BarScale0_15000.Checked = True Then
                With MainScreenMenu
                    .AxSlider.TicMaxNumber = 1
                    .AxSlider.TicLineNum = 10
                    .AxSlider.Max = 1000
                    .AxSlider.TicEnd = 1000
                End With
            Else
                With MainScreenMenu
                    .AxSlider.TicMaxNumber = 10
                    .AxSlider.TicLineNum = 20
                    .AxSlider.Max = 10000
                    .AxSlider.TicEnd = 10000
                End With
            End If
        End If

        ' The meter range is always symmetric around zero, and each pound range is twice the
        ' kilogram one. For example, checking AnalogButton0_1000 (labelled 0-500) in kilograms
        ' gives -500 to 500. The Else covers AnalogButton0_500 and the case where neither button
        ' is checked.
        If SetTensionScale.AnalogButton0_1000.Checked = True Then
            If TensionUnits = "P" Then
                With MainScreenMenu
                    .AxMeter.TicMaxNumber = 1000
                    .AxMeter.TicMinNumber = -1000
                    .AxMeter.PanelMax = 1000
                    .AxMeter.PanelMin = -1000
                End With
            Else
                With MainScreenMenu
                    .AxMeter.TicMaxNumber = 500
                    .AxMeter.TicMinNumber = -500
                    .AxMeter.PanelMax = 500
                    .AxMeter.PanelMin = -500
                End With
            End If
        Else
            If TensionUnits = "P" Then
                With MainScreenMenu
                    .AxMeter.TicMaxNumber = 500
                    .AxMeter.TicMinNumber = -500
                    .AxMeter.PanelMax = 500
                    .AxMeter.PanelMin = -500
                End With
            Else
                With MainScreenMenu
                    .AxMeter.TicMaxNumber = 250
                    .AxMeter.TicMinNumber = -250
                    .AxMeter.PanelMax = 250
                    .AxMeter.PanelMin = -250
                End With
            End If

        End If

    End Sub
    Private Sub CommSettingsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommSettingsButton.Click
        Dim strParity As String

        ' ShowDialog blocks until CommSettings closes, and bGo then tells whether the user
        ' confirmed. Any combo index past the listed cases, including -1 when nothing is selected,
        ' falls into Case Else, so an empty baud box maps to 57600.
        CommSettings.ShowDialog()
        If CommSettings.bGo = True Then
            Select Case CommSettings.ComboBox2.SelectedIndex
                Case 0
                    intBaud = 9600
                Case 1
                    intBaud = 19200
                Case 2
                    intBaud = 38400
                Case Else
                    intBaud = 57600
            End Select

            ' Each case sets both the Rs232 enum value and a text name for the parity, and index 3
            ' or any unlisted index gives Mark.
            Select Case CommSettings.ComboBox3.SelectedIndex
                Case 0
                    bytParity = Rs232.DataParity.Parity_Even
                    strParity = "Even"
                Case 1
                    bytParity = Rs232.DataParity.Parity_Odd
                    strParity = "Odd"
                Case 2
                    bytParity = Rs232.DataParity.Parity_None
                    strParity = "None"
                Case Else
                    bytParity = Rs232.DataParity.parity_Mark
                    strParity = "Mark"
            End Select

            ' Get the stop bits information
            Select Case CommSettings.ComboBox5.SelectedIndex
                Case 0
                    bytStop = Rs232.DataStopBit.StopBit_1
                    intStop = 1
                Case Else
                    bytStop = Rs232.DataStopBit.StopBit_2
                    intStop = 2
            End Select

            ' Get the data bits information
            Select Case CommSettings.ComboBox4.SelectedIndex
                Case 0
                    intData = 5
                Case 1
                    intData = 6
                Case 2
                    intData = 7
                Case Else
                    intData = 8
            End Select
        End If
        If CommSettings.bGo = False Then Exit Sub 'Cancel Keeps The Port And Its Settings

        ' Mid from position 4 drops the first three characters, so an item "COM3" yields port 3.
        ' The next two lines then replace the index-mapped baud and data bits with the numeric
        ' text of the selected items, so those items must be plain numbers or CInt throws.
        intCommPort = CInt(Mid(CommSettings.ComboBox1.SelectedItem, 4))
        intBaud = CInt(CommSettings.ComboBox2.SelectedItem)
        intData = CInt(CommSettings.ComboBox4.SelectedItem)

        ' Str puts a leading space before a non-negative number, so port 3 at 9600 baud shows as
        ' "COM 3 9600".
        MainScreenMenu.CommSettingsBox.Text = "COM" & Str(intCommPort) & Str(intBaud)
        SetupMenu.CommSettingsBox.Text = "COM" & Str(intCommPort) & Str(intBaud)

        ' The current port is closed before reconnecting. If CommConnect throws, the empty Catch
        ' swallows the exception and CommConnected keeps its previous value.
        oCP.Close()
        Try
            CommConnected = CommSettings.CommConnect
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The check compares the exact text, so any other wording, including an empty box, paints both
    ''' status boxes black.
    ''' </summary>
    Private Sub CommConnectedBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommConnectedBox.TextChanged
        If SetupMenu.CommConnectedBox.Text = "NOT CONNECTED" Then
            SetupMenu.CommConnectedBox.ForeColor = Color.Red
            SetupMenu.CommSettingsBox.ForeColor = Color.Red
        Else
            SetupMenu.CommConnectedBox.ForeColor = Color.Black
            SetupMenu.CommSettingsBox.ForeColor = Color.Black
        End If


    End Sub
End Class
