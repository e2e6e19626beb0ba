' Runs a pressure-monitoring form. Timer1 polls the serial device for a fixed-length status reply,
' parses pressure, depth, line speed and tension from it, and copies them to the display boxes of
' MainMenu and MainScreenMenu. Timer2 runs a recording: each tick adds the current Pressure1 and
' Pressure2 to running sums, writes a time-stamped average to the log file every 10 ticks, and
' counts RecordVal down before closing the file and showing the plot. StartRecordButton opens the
' log and starts Timer2. ManualStopButton, ExitButton and Timer2 itself stop it; each stop path
' closes the file, resets RecordVal from RecordTime and re-enables the settings button. State such
' as Pressure1, RecordVal, Response and the oCP port is shared across these handlers and other
' forms.
Imports System.Text
Partial Public Class MenuForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Dim ReadPort As String = " "
    ''' <summary>
    ''' Holds the most recent complete reply read from the port, which Timer1_Tick slices into
    ''' fields by character position.
    ''' </summary>
    Dim DstringRead As String
    Dim WritePort As String = " "
    Dim Encoding As New ASCIIEncoding()
    ''' <summary>
    ''' Built once from WritePort when the form is created. Timer1_Tick rebuilds it from "d" on each
    ''' connected poll, but the bytes are not written to the port here.
    ''' </summary>
    Dim ByteArray() As [Byte] = Encoding.GetBytes(WritePort + vbCr)
    ''' <summary>
    ''' Counts samples within the current averaging group, running 1 to 10. Timer2_Elapsed resets it
    ''' to 1 after each written average, and StartRecordButton resets it at the start of each
    ''' recording.
    ''' </summary>
    Dim OneSecAvg As Integer = 1
    ''' <summary>
    ''' Running sums of Pressure1 samples for the current group of 10. They hold an average only
    ''' briefly, just before the log line is written, and are then zeroed.
    ''' </summary>
    Dim AvgPressure1 As Double = 0
    Dim AvgPressure2 As Double = 0

    Private Sub FileOpenMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub FileCloseMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub MenuItem50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Shows the about dialog modally, then closes this form once the dialog is dismissed.
        AboutMenu.ShowDialog()
        Me.Close()


    End Sub

    Private Sub FileMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Left empty, so clicks on Button1 have no effect.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

    End Sub

    Private Sub MenuForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub TextBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecordTimeLabel.Click

    End Sub

    Private Sub StartRecordButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartRecordButton.Click
        If MainMenu.Timer2.Enabled = True Then Exit Sub 'A Recording Already Running Carries On
        ' Recording needs at least one pressure channel enabled and no COM timeout flagged. The
        ' two ElseIf branches report which of these conditions failed.
        If (DisplayPressure1 Or DisplayPressure2) And (COMTimeOut = False) Then
            MainMenu.Timer2.Enabled = False                                                         'Prevent it From Running
            ' RecordVal is in seconds. RecordDuration_Click only accepts 2 to 15 minutes, which
            ' gives 120 to 900 seconds, so this check admits exactly that range.
            If (RecordVal > 119) And (RecordVal < 901) Then
                Try
                    ' FreeFile returns the next unused file number. That number is kept in
                    ' PLogFileHandle so the stop paths and Timer2_Elapsed can write to and close
                    ' the same file.
                    PLogFileHandle = FreeFile()                                                                 'open pressure LOG file
                    ' OpenMode.Output creates the log file, or replaces an existing one, so each
                    ' recording starts from an empty file.
                    FileOpen(PLogFileHandle, PLogFileName, OpenMode.Output, OpenAccess.Default, OpenShare.Default)
                    ' Each recording averages its own samples.
                    OneSecAvg = 1
                    AvgPressure1 = 0
                    AvgPressure2 = 0
                    ' The settings button stays disabled for as long as Timer2 runs. Every stop
                    ' path turns it back on.
                    MainMenu.SettingsButton.Enabled = False                                              'Disable the Setting Button
                    MainMenu.Timer2.Enabled = True                                                       'Start Recording
                Catch
                    ' On failure, Timer2 was already disabled at the start of this branch, so no
                    ' recording starts.
                    MsgBox("Error Creating Pressure Log File", MsgBoxStyle.OkOnly)
                Finally

                End Try
            Else
                MsgBox("Invalid Record Duration Time - Re-enter!", MsgBoxStyle.Critical, "Recording Time Error")
            End If
        ElseIf (COMTimeOut = True) Then
            MsgBox("Change Panel To Pressure Enable Mode!", MsgBoxStyle.Critical, "Pressure Mode Mismatch Error")
        Else
            MsgBox("Pressures Must Be Enabled First!", MsgBoxStyle.Critical, "Pressure Recording Error")
        End If
    End Sub

    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        ' A running Timer2 means a recording is in progress, so the user must confirm before it is
        ' cancelled and the form closed.
        If MainMenu.Timer2.Enabled = True Then
            Respond.ResponseLabel.Text = "Exiting Will Stop And Cancel Recording - Are You Sure?"
            Respond.ShowDialog()
            ' Response is a shared flag set by the Respond dialog. It is cleared right after use
            ' so the next confirmation starts from False. If the user declines, the form stays
            ' open and the recording continues.
            If Response = True Then
                Response = False
                MainMenu.Timer2.Enabled = False                                         'Make Sure that The Timer2 Is Off
                FileClose(PLogFileHandle)                                               'Close the Log File
                ElaspedTimeBox.Text = "0"                                               'Reset Elapsed Time Box to 0
                ' Restores the countdown to the full duration. For example, a RecordTime of "5"
                ' gives 300 seconds.
                RecordVal = Val(RecordTime) * 60                                        'Reset the Record Duration Time In Sec.
                MainMenu.SettingsButton.Enabled = True                                  'Make Sure that CommSettingsButton Is Enabled
                Me.Close()
            End If
        Else
            Me.Close()
        End If
    End Sub

    Private Sub ResponseLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResponseLabel.Click

    End Sub

    Private Sub AboutButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        AboutMenu.ShowDialog()
    End Sub

    Private Sub PressureDisplayBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PressureDisplayBox1.TextChanged

    End Sub
    Private Sub PressureDisplayBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PressureDisplayBox2.TextChanged


    End Sub

    Private Sub TextBox5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ElaspedTimeBox.TextChanged

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim BytesRead As Integer                        'the actual number of byes read from the serial port
        ' The reply length is fixed at 43 in this method, so of the layout branches below only the
        ' 43-byte one is taken.
        Dim BytesToRead As Integer = 43                   'the expected number of bytes to be read
        Dim PressureUnit As String
        Dim DepthCableStatus As String
        Dim DeviceStatus As String
        Dim DisplayMode As String
        Dim CommandStatus As String
        Dim Depth As String
        Dim LineSpeed As String
        Dim Tension As String
        Dim Mode As String
        Dim tempString As String
        ' The first tick only primes the link. It sends "D", keeps a complete reply if one
        ' arrives, then drains any leftover bytes. Nothing is parsed on this tick, so the displays
        ' get the current Pressure1 and Pressure2 and empty depth, speed and tension.
        If FirstTime = True Then
            FirstTime = False
            If (TestMode = False) And (CommConnected = True) Then
                oCP.ClearBothBuffers()
                oCP.WriteStringToPort("D")
                BytesRead = oCP.Read(BytesToRead)
                If BytesRead = BytesToRead Then
                    DstringRead = oCP.InputStreamString
                    oCP.ClearBothBuffers()
                End If
                Try
                    ' Reads one byte at a time until Read returns -1 or throws. An exception ends
                    ' the drain and is swallowed.
                    Do
                    Loop While oCP.Read(1) <> -1   'Clear out the input stream
                Catch ex As Exception

                End Try
                oCP.ClearBothBuffers()
            End If
        Else
            ' Test mode makes up values with no port. Each tick adds 100 to each pressure and
            ' wraps it. For example, Pressure1 goes 4900, 5000, 5100, and because 5100 > 5000 it
            ' is reset to "3000". Pressure2 wraps from 3100 back to "1000". Str puts a leading
            ' space before positive numbers.
            If TestMode = True Then
                Pressure1 = Str((Val(Pressure1)) + 100)
                Pressure2 = Str((Val(Pressure2)) + 100)
                If Val(Pressure1) > 5000 Then
                    Pressure1 = "3000"
                End If
                If Val(Pressure2) > 3000 Then
                    Pressure2 = "1000"
                End If
            ElseIf CommConnected = True Then
                Try                                                                'execute read command from Hoistman
                    oCP.ClearBothBuffers()
                    WritePort = "d"                                             'send command to Hoistman 
                    ByteArray = Encoding.GetBytes(WritePort & vbCr)
                    ' Drains stale input so the next read lines up with the start of a fresh
                    ' reply.
                    Do
                    Loop While oCP.Read(1) <> -1   'clear out the input stream 
                Catch ex As Exception
                End Try

                Try
                    oCP.ClearBothBuffers()
                    oCP.WriteStringToPort("D")
                    ' Sends the "D" request and waits for the full reply. A short read leaves
                    ' every value unparsed for this tick.
                    BytesRead = oCP.Read(BytesToRead)
                    If BytesRead = BytesToRead Then
                        DstringRead = oCP.InputStreamString
                        oCP.ClearBothBuffers()
                        PressureUnit = Mid(DstringRead, 1, 1)
                        ' The first character must be F, G, M or E, or the reply is ignored. Its
                        ' value only gates parsing; the conversion below is decided by the
                        ' separate PressureUnits setting.
                        If ((PressureUnit = "F") Or (PressureUnit = "G") Or (PressureUnit = "M") Or (PressureUnit = "E")) Then
                            DepthCableStatus = Mid(DstringRead, 1, 1)
                            DeviceStatus = Mid(DstringRead, 2, 1)
                            Mode = Mid(DstringRead, 3, 1)
                            DisplayMode = Mid(DstringRead, 4, 1)
                            CommandStatus = Mid(DstringRead, 5, 1)
                            ' Each branch matches one reply layout by total length. In the 43-byte
                            ' layout, characters 1 to 5 are single-character status fields, depth
                            ' is at 6 to 12, speed at 14 to 19, tension at 21 to 26, Pressure1 at
                            ' 28 to 33 and Pressure2 at 35 to 40.
                            If (BytesToRead = 29) Then
                                Depth = Mid(DstringRead, 6, 8)
                                tempString = Mid(DstringRead, 15, 6)
                                ' Speed and tension are only taken when the speed field reads
                                ' below 9999.9. Otherwise both are left unset for this tick.
                                If Val(tempString) < 9999.9 Then
                                    LineSpeed = tempString
                                    Tension = Mid(DstringRead, 22, 6)
                                End If
                            ElseIf (BytesToRead = 28) Then
                                Depth = Mid(DstringRead, 6, 7)
                                If (Val(Depth) < 10000) Then
                                    tempString = Mid(DstringRead, 14, 6)
                                    If Val(tempString) < 9999.9 Then
                                        LineSpeed = tempString
                                        Tension = Mid(DstringRead, 21, 6)
                                    End If
                                End If
                            ElseIf (BytesToRead = 44) Then
                                Depth = Mid(DstringRead, 6, 8)
                                tempString = Mid(DstringRead, 15, 6)
                                If Val(tempString) < 9999.9 Then
                                    LineSpeed = tempString
                                    Tension = Mid(DstringRead, 22, 6)
                                End If
                                Pressure1 = Mid(DstringRead, 29, 6)
                                Pressure2 = Mid(DstringRead, 36, 6)
                            ElseIf (BytesToRead = 43) Then
                                Depth = Mid(DstringRead, 6, 7)
                                ' In the 43-byte layout, speed and tension are also skipped when
                                ' depth reads 10000 or more. The pressures are taken either way.
                                If (Val(Depth) < 10000) Then
                                    tempString = Mid(DstringRead, 14, 6)
                                    If Val(tempString) < 9999.9 Then
                                        LineSpeed = tempString
                                        Tension = Mid(DstringRead, 21, 6)
                                    End If
                                End If
                                Pressure1 = Mid(DstringRead, 28, 6)
                                Pressure2 = Mid(DstringRead, 35, 6)
                            End If
                            ' Only the freshly parsed raw values are converted, and the result is
                            ' written back into Pressure1 and Pressure2. Example: 1000 becomes
                            ' 2548.08399.
                            If (PressureUnits = "M" Or PressureUnits = "G") Then                        'Meters or Grams enabled 
                                Pressure1 = Str(Val(Pressure1) * 2.54808399)                            'convert pressure to pounds
                                Pressure2 = Str(Val(Pressure2) * 2.54808399)                            'convert pressure to pounds
                            End If
                        End If
                    End If

                Catch ex As Exception
                End Try
            End If                                                                  'End test mode condition
        End If                                                                       'End first time condition


        ' Depth, Tension and LineSpeed are locals, so on any tick where they were not parsed these
        ' boxes are given Nothing and show empty text. Pressure1 and Pressure2 are not locals, so
        ' they keep their last values.
        MainMenu.PressureDisplayBox1.Text = Pressure1
        MainMenu.PressureDisplayBox2.Text = Pressure2
        MainMenu.DepthDisplayBox.Text = Depth
        MainMenu.TensionDisplayBox.Text = Tension
        MainMenu.SpeedTextBox.Text = LineSpeed

        ' The same five values are mirrored onto MainScreenMenu so both screens show identical
        ' readings.
        MainScreenMenu.PressureDisplayBox1.Text = Pressure1
        MainScreenMenu.PressureDisplayBox2.Text = Pressure2
        MainScreenMenu.DepthDisplayBox.Text = Depth
        MainScreenMenu.TensionDisplayBox.Text = Tension
        MainScreenMenu.SpeedTextBox.Text = LineSpeed

    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub SettingsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsButton.Click
        SetGraphMenu.ShowDialog()                                                               'Display Graph Set UP Menu
    End Sub

    Private Sub RecordDuration_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecordDuration.Click
        Dim Message As String
        Dim Title As String = "Input Required"
        Dim [Default] As String = RecordTime        ' Set default value.
        Dim EnteredTime As String
        ' Display message, title, and default value.
        Message = vbCrLf & "Enter Recording Time In Minutes" & vbCrLf & vbCrLf _
        & "Range: 2 -> 15 Minutes"
        EnteredTime = InputBox(Message, Title, [Default])
        ' If user has clicked OK Button.
        If EnteredTime <> "" Then
            ' Val reads the leading number and gives 0 for text that is not numeric, so such input
            ' falls below 2 and is rejected. "2.5" is accepted and gives 150 seconds.
            If (Val(EnteredTime) < 2) Or (Val(EnteredTime) > 15) Then
                MsgBox("Value Is Out Of Range - Re-enter!", MsgBoxStyle.Critical, "Record Time Error")
            Else
                RecordTime = EnteredTime
                RecordTimeBox.Text = RecordTime
                ' Kept in step with RecordTime so StartRecordButton's 120 to 900 check and the
                ' Timer2 countdown use the new duration.
                RecordVal = Val(RecordTime) * 60            'Total Seconds
            End If
        End If

    End Sub

    Private Sub Timer2_Elapsed(ByVal sender As System.Object, ByVal e As System.Timers.ElapsedEventArgs) Handles Timer2.Elapsed

        ' The Else branch runs when both pressure channels have been disabled during a recording.
        ' It tears the recording down the same way ManualStopButton does.
        If (DisplayPressure1 = True Or DisplayPressure2 = True) Then
            ' Shows RecordVal before this tick's decrement. A 120-second recording shows 120 on
            ' its first tick and 0 on its last, which is its 121st tick.
            ElaspedTimeBox.Text = Str(RecordVal)                                        'Display Number of Seconds Remaining
            AvgPressure1 = AvgPressure1 + Val(Pressure1)                                'Summation of pressure buffer
            AvgPressure2 = AvgPressure2 + Val(Pressure2)
            ' OneSecAvg starts at 1 and is incremented after each of the first nine samples. On
            ' the tenth sample it is 10, the sums hold exactly 10 values, and they are divided by
            ' 10. So there is one log line per 10 ticks.
            If (OneSecAvg > 9) Then                                                    'Average Every 10 Samples To Get Avg. Pressure
                OneSecAvg = 1                                                           'Re-initialize average timer
                AvgPressure1 = AvgPressure1 / 10.0
                AvgPressure2 = AvgPressure2 / 10.0                                      'Get Avg Pressure
                Try
                    ' Writes the time, the two averages and a trailing separator. A write failure
                    ' is swallowed, so recording continues without that line.
                    PrintLine(PLogFileHandle, TimeString, ",", Str(AvgPressure1), ",", Str(AvgPressure2), ",")
                Catch
                End Try
                AvgPressure1 = 0
                AvgPressure2 = 0
            Else
                OneSecAvg = OneSecAvg + 1                                           'increment OneSecAvg Timer & return
            End If
            ' At zero the recording finishes: the timer stops, the file is closed, the countdown
            ' is reset for the next run, and the plot window opens modally.
            If (RecordVal < 1) Then
                'Stop the Timer and exit the routine
                MainMenu.SettingsButton.Enabled = True                 'Enable Setting Button
                MainMenu.Timer2.Enabled = False                             'stop the clock
                FileClose(PLogFileHandle)                                       'Close the Log File
                RecordVal = Val(RecordTime) * 60            'Reset Tiemr Value
                PlotDisplay.ShowDialog()                                        'Display Plot Window
            Else
                RecordVal = RecordVal - 1
            End If
        Else
            MainMenu.Timer2.Enabled = False                                         'Make Sure that The Timer2 Is Off
            FileClose(PLogFileHandle)                                               'Close the Log File
            ElaspedTimeBox.Text = "0"                                               'Reset Elapsed Time Box to 0
            RecordVal = Val(RecordTime) * 60                                        'Reset the Record Duration Time In Sec.
            MainMenu.SettingsButton.Enabled = True                                  'Make Sure that CommSettingsButton Is Enabled
            MsgBox("Recording Canceled Due To COM Port Time Out!", MsgBoxStyle.Critical, "Recording Error")
        End If
    End Sub

    Private Sub ManualStopButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManualStopButton.Click
        ' Asks for confirmation through the shared Respond dialog. Only a confirmed answer stops
        ' the timer, closes the log and resets the countdown and settings button.
        Respond.ResponseLabel.Text = "Are You Sure That You Want To Stop/Cancel Recording?"
        Respond.ShowDialog()
        If Response = True Then
            Response = False
            MainMenu.Timer2.Enabled = False                                         'Make Sure that The Timer2 Is Off
            FileClose(PLogFileHandle)                                               'Close the Log File
            ElaspedTimeBox.Text = "0"                                               'Reset Elapsed Time Box to 0
            RecordVal = Val(RecordTime) * 60                                        'Reset the Record Duration Time In Sec.
            MainMenu.SettingsButton.Enabled = True                                  'Make Sure that CommSettingsButton Is Enabled
        End If
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

    End Sub

    Private Sub RecordTimeBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecordTimeBox.TextChanged

    End Sub

    Private Sub ElaspedtimeLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ElaspedtimeLabel.Click

    End Sub

    Private Sub TextBox3_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub CommSettingsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' CommSettings is shown modally. Its bGo flag tells whether the user confirmed the new
        ' settings.
        CommSettings.ShowDialog()


        ' On return get the values from the comm settings menu (CommSettings)
        '---------------------------------------------------------------------
        Dim szTest As String
        If CommSettings.bGo Then
            ' Each Select maps the selected list index to a port setting, with the last index
            ' covering all later ones. Parity and stop bits keep these mapped values; baud and
            ' data bits are replaced below.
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

            ' Parity
            Select Case CommSettings.ComboBox3.SelectedIndex
                Case 0
                    bytParity = Rs232.DataParity.Parity_Even
                    szTest = "Even"
                Case 1
                    bytParity = Rs232.DataParity.Parity_Odd
                    szTest = "Odd"
                Case 2
                    bytParity = Rs232.DataParity.Parity_None
                    szTest = "None"
                Case Else
                    bytParity = Rs232.DataParity.parity_Mark
                    szTest = "Mark"
            End Select

            ' Stop bits
            Select Case CommSettings.ComboBox5.SelectedIndex
                Case 0
                    bytStop = Rs232.DataStopBit.StopBit_1
                    intStop = 1
                Case Else
                    bytStop = Rs232.DataStopBit.StopBit_2
                    intStop = 2
            End Select

            ' Data bits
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

        ' intCommPort takes the text from the fourth character on, so COM3 gives 3. Baud and data
        ' bits are then taken from the selected items themselves.
        intCommPort = CInt(Mid(CommSettings.ComboBox1.SelectedItem, 4))
        intBaud = CommSettings.ComboBox2.SelectedItem
        intData = CommSettings.ComboBox4.SelectedItem
        ' Str puts a leading space before positive numbers, so port 3 at 9600 baud gives "COM 3
        ' 9600".
        MainScreenMenu.CommSettingsBox.Text = "COM" & Str(intCommPort) & Str(intBaud)
        SetupMenu.CommSettingsBox.Text = "COM" & Str(intCommPort) & Str(intBaud)
        ' The current port is closed before reconnecting with the new settings. If CommConnect
        ' throws, CommConnected keeps its previous value because the assignment never happens.
        oCP.Close()
        Try
            CommConnected = CommSettings.CommConnect()
        Catch
        End Try


    End Sub

    Private Sub CommSettingsBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Pressure1Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pressure1Button.Click
        Dim Event1 As String
        ' Toggles pressure channel 1 only after confirmation, and shows or hides its display box
        ' and label on MainScreenMenu to match. Disabling both channels during a recording makes
        ' Timer2_Elapsed cancel it on its next tick.
        If DisplayPressure1 = True Then
            Respond.ResponseLabel.Text = "Are You Sure That You Want To Disable Pressure 1?"
            Respond.ShowDialog()
            If Response = True Then
                DisplayPressure1 = False
                MainScreenMenu.PressureDisplayBox1.Visible = False
                MainScreenMenu.Pressure1Label.Visible = False
                Event1 = "Disable Pressure 1 Command From Hoistman"
            End If
        Else
            Respond.ResponseLabel.Text = "Are You Sure That You Want To Enable Pressure 1?"
            Respond.ShowDialog()
            If Response = True Then
                DisplayPressure1 = True
                MainScreenMenu.PressureDisplayBox1.Visible = True
                MainScreenMenu.Pressure1Label.Visible = True
                Event1 = "Enable Pressure 1 Command From Hoistman"
            End If
        End If

        ' Clears the shared Response flag so a later dialog does not see this answer.
        If Response = True Then
            Response = False
        End If

    End Sub

    Private Sub Pressure2Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pressure2Button.Click
        Dim Event1 As String
        ' Works the same way as Pressure1Button_Click, but for channel 2 and its own display box
        ' and label.
        If DisplayPressure2 = True Then
            Respond.ResponseLabel.Text = "Are You Sure That You Want To Disable Pressure 2?"
            Respond.ShowDialog()
            If Response = True Then
                DisplayPressure2 = False
                MainScreenMenu.PressureDisplayBox2.Visible = False
                MainScreenMenu.Pressure2Label.Visible = False
                Event1 = "Disable Pressure 2 Command From Hoistman"
            End If
        Else
            Respond.ResponseLabel.Text = "Are You Sure That You Want To Enable Pressure 2?"
            Respond.ShowDialog()
            If Response = True Then
                DisplayPressure2 = True
                MainScreenMenu.PressureDisplayBox2.Visible = True
                MainScreenMenu.Pressure2Label.Visible = True
                Event1 = "Enable Pressure 2 Command From Hoistman"
            End If
        End If

        If Response = True Then
            Response = False
        End If

    End Sub

End Class
