' Polls a tool panel over a serial port on each timer tick and shows the parsed depth, line speed,
' tension and optional pressures on the MainScreenMenu and MainMenu forms. Each tick sends "D",
' reads a fixed-width frame whose length depends on depth size and pressure display, and slices
' the frame by column into shared variables such as DEPTH, TENSION, Pressure1 and Pressure2. On
' the first accepted frame, settings are restored from the file at DATFileName. The exit handler
' writes those same fields back in the same order, so the read sequence and the write sequence
' must stay aligned. Confirmation dialogs work through the Respond form, which leaves its answer
' in Response.
Imports System
Imports System.Windows.Forms
Imports Microsoft.VisualBasic

Public Class MainScreen
    Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Asks for confirmation through Respond and acts only when Response is True afterwards. It
    ''' then ends the log, closes the port and saves settings, and the End statement then stops the
    ''' program. Each stage has its own Try, so a failure in one stage shows a message but does not
    ''' skip the later stages.
    ''' </summary>
    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Respond.ResponseLabel.Text = "Are You Sure That You Want To Quit?"
        Respond.ShowDialog()
        If Response = True Then
            Try 'End Of Remote Hoistman And Pressure Log
                PrintLine(FileHandle, vbCrLf & "Remote Hoistman And Pressure Log Ends On: " & DateString() & " At: " & TimeString())

            Catch
                MsgBox("Error Writing End Of Log File")
            Finally
                ' The Finally closes the log handle even when writing the end line failed, so the
                ' handle is never left open before End.
                FileClose(FileHandle)
            End Try
            Try
                oCP.Close()
            Catch eX As Exception
                MsgBox("Error Closing COM Ports!")
            End Try
            Try
                ' FreeFile gives an unused handle number, and OpenMode.Output replaces any earlier
                ' contents of the settings file.
                DATFileHandle = FreeFile()
                FileOpen(DATFileHandle, DATFileName, OpenMode.Output)
                'addd tension bar max range to .dat file
                If SetTensionScale.BarScale0_15000.Checked = True Then
                    ' The field order here must match the Input calls in Timer1_Tick: bar scale,
                    ' analog range, mode, the two display flags, max pressure scale, comm port,
                    ' plot choice, company, well, comments. The 0-15000 button is saved as "2000",
                    ' and the reader maps "2000" back to that same button, so the pair
                    ' round-trips.
                    Write(DATFileHandle, "2000")
                ElseIf SetTensionScale.BarScale0_5000.Checked = True Then
                    Write(DATFileHandle, "5000")
                ElseIf SetTensionScale.BarScale0_10000.Checked = True Then
                    Write(DATFileHandle, "10000")
                Else
                    ' When none of the three buttons is checked, "20000" is written. The reader
                    ' also treats any unrecognized first field as the 20000 scale.
                    Write(DATFileHandle, "20000")
                End If
                If SetTensionScale.AnalogButton0_500.Checked = True Then
                    Write(DATFileHandle, "500")
                Else
                    Write(DATFileHandle, "1000")
                End If

                If SetTensionScale.IncrementalButton.Checked = True Then
                    Write(DATFileHandle, "Incremental")
                Else
                    Write(DATFileHandle, "Differential")
                End If
                If DisplayPressure1 = True Then
                    Write(DATFileHandle, "DisplayPressure1")
                Else
                    Write(DATFileHandle, "NoDisplayPressure1")
                End If
                If DisplayPressure2 = True Then
                    Write(DATFileHandle, "DisplayPressure2")
                Else
                    Write(DATFileHandle, "NoDisplayPressure2")
                End If
                Write(DATFileHandle, MaxPressureScale)
                ' Str puts a leading space before a positive number, so port 3 is stored as " 3".
                ' Write encloses strings in quotes and separates fields with commas, which is the
                ' layout Input reads back.
                Write(DATFileHandle, Str(intCommPort))
                If PlotPressure1 = True Then
                    Write(DATFileHandle, "PlotPressure1")
                Else
                    ' Any state other than PlotPressure1 is saved as PlotPressure2, so exactly one
                    ' plot choice is stored.
                    Write(DATFileHandle, "PlotPressure2")
                End If
                Write(DATFileHandle, SetGraphMenu.CompanyNameBox.Text)
                Write(DATFileHandle, SetGraphMenu.WellNameBox.Text)
                Write(DATFileHandle, SetGraphMenu.CommentsBox.Text)

            Catch
                MsgBox("Error Creating Hoistman Data File")
            Finally
                FileClose(DATFileHandle)
            End Try
            End
        End If
    End Sub

    Private Sub HelpButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpButton1.Click
        AboutMenu.ShowDialog()
    End Sub

    ''' <summary>
    ''' Sends "V" to the panel and shows whatever text the port object then holds in the Verify
    ''' summary. It then closes the port and reconnects twice, first with intCommPort set to 256 and
    ''' then with the saved port. Errors from the read and from both connects are swallowed, so the
    ''' summary dialog always opens.
    ''' </summary>
    Private Sub VerifyButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerifyButton.Click

        Dim Status As Integer
        Dim Bytes() As Byte
        ' This local Encoding hides the class field of the same name inside this method.
        Dim Encoding As New System.Text.ASCIIEncoding
        'Create Summary Of Panel Parameters To Display
        oCP.ClearBothBuffers()

        WritePort = "V"

        ' The ASCII encoding turns the one-character string "V" into a single byte.
        Bytes = Encoding.GetBytes(WritePort)
        Try
            oCP.WriteToPort(Bytes)
        Catch eX As Exception
            MessageBox.Show("Unable To Send V To Comm Port!")
        End Try
        Try
            ' Status is not inspected, so a short or failed read still fills the summary with any
            ' partial text.
            Status = oCP.Read(1000)
        Catch
        End Try
        Verify.SummaryTextBox.Text = oCP.InputStreamString
        oCP.ClearBothBuffers()

        oCP.Close()
        ' The port number is saved and restored around the first connect, so intCommPort ends with
        ' its starting value before the second connect.
        Dim SaveCommPort As Integer = intCommPort
        intCommPort = 256
        Try
            CommConnected = CommSettings.CommConnect()
        Catch
        End Try
        oCP.Close()

        intCommPort = SaveCommPort
        Try
            CommConnected = CommSettings.CommConnect()
        Catch
        End Try
        'Show Summary Results
        Verify.ShowDialog()
    End Sub

    ''' <summary>
    ''' Toggles DisplayPressure1 only after the user confirms, and shows or hides the matching box
    ''' and label to match. If the user declines, nothing changes.
    ''' </summary>
    Private Sub Pressure1Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pressure1Button.Click
        Dim CommandText As String
        If DisplayPressure1 = True Then
            Respond.ResponseLabel.Text = "Are You Sure That You Want To Disable Pressure 1?"
            Respond.ShowDialog()
            If Response = True Then
                DisplayPressure1 = False
                MainScreenMenu.PressureDisplayBox1.Visible = False
                MainScreenMenu.Pressure1Label.Visible = False
                CommandText = "Disable Pressure 1 Command From Hoistman"
            End If
        Else
            Respond.ResponseLabel.Text = "Are You Sure That You Want To Enable Pressure 1?"
            Respond.ShowDialog()
            If Response = True Then
                DisplayPressure1 = True
                MainScreenMenu.PressureDisplayBox1.Visible = True
                MainScreenMenu.Pressure1Label.Visible = True
                CommandText = "Enable Pressure 1 Command From Hoistman"
            End If
        End If
        ' Response is cleared after a confirmed change, so a later dialog that is closed without
        ' an answer cannot be read as yes.
        If Response = True Then
            Response = False
        End If
    End Sub

    ''' <summary>
    ''' Same confirm-and-toggle flow as Pressure1Button_Click, applied to DisplayPressure2 and its
    ''' box and label.
    ''' </summary>
    Private Sub Pressure2Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pressure2Button.Click
        Dim CommandText As String
        If DisplayPressure2 = True Then
            Respond.ResponseLabel.Text = "Are You Sure That You Want To Disable Pressure 2?"
            Respond.ShowDialog()
            If Response = True Then
                DisplayPressure2 = False
                MainScreenMenu.PressureDisplayBox2.Visible = False
                MainScreenMenu.Pressure2Label.Visible = False
                CommandText = "Disable Pressure 2 Command From Hoistman"
            End If
        Else
            Respond.ResponseLabel.Text = "Are You Sure That You Want To Enable Pressure 2?"
            Respond.ShowDialog()
            If Response = True Then
                DisplayPressure2 = True
                MainScreenMenu.PressureDisplayBox2.Visible = True
                MainScreenMenu.Pressure2Label.Visible = True
                CommandText = "Enable Pressure 2 Command From Hoistman"
            End If
        End If
        If Response = True Then
            Response = False
        End If
    End Sub

    Private Sub PressurePlotterButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PressurePlotterButton.Click
        MainMenu.ShowDialog()
    End Sub


    ''' <summary>
    ''' Runs the poll only while CommConnected is True. Inside the Try it chooses the frame length,
    ''' sends "D", reads the frame, parses it only when its length is exact, updates the unit
    ''' labels, and on the first good frame restores settings. Outside the Try it updates the
    ''' tension meter, direction arrows, signed depth, every display, the timeout blink and the log.
    ''' Those later steps run even when no new frame arrived, so they reuse the previous values.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If CommConnected = True Then
            Try
                'Adjust Bytes To Read Based On Whether Depth Has Reached 10000
                If SerialPortTimedOut = True Then
                    ' TimeOutCounter counts ticks in a row that start with SerialPortTimedOut set,
                    ' because any tick without the flag resets the counter to zero.
                    TimeOutCounter += 1
                    SerialPortTimedOut = False
                    If DisplayPressure1 = True Or DisplayPressure2 = True Then 'Pressure Added
                        BytesToRead = 43
                    Else
                        BytesToRead = 28
                    End If
                    COMTimeOut = True
                    MainScreenMenu.TimeOutLabel.Visible = True
                    ' After 10 timed-out ticks in a row, both pressures are turned off and the
                    ' short 28-byte frame is requested, in case the panel is not sending pressure
                    ' data.
                    If TimeOutCounter = 10 Then
                        TimeOutCounter = 0
                        BytesToRead = 28
                        DisplayPressure1 = False
                        MainScreenMenu.PressureDisplayBox1.Visible = False
                        MainScreenMenu.Pressure1Label.Visible = False
                        DisplayPressure2 = False
                        MainScreenMenu.PressureDisplayBox2.Visible = False
                        MainScreenMenu.Pressure2Label.Visible = False
                    End If
                Else
                    ' DEPTH here is the previous tick's value, already signed and formatted below,
                    ' so its size is compared. The tick on which depth first reaches 10000 is still
                    ' read with the old length.
                    If Math.Abs(Val(DEPTH)) >= 10000 Then   'm-0017
                        ' A 7-character depth field adds one byte, so the lengths are 29 without
                        ' pressure and 44 with it, against 28 and 43 for a 6-character depth.
                        If DisplayPressure1 = True Or DisplayPressure2 = True Then 'Pressure Added
                            BytesToRead = 44
                        Else
                            BytesToRead = 29
                        End If
                    Else
                        If DisplayPressure1 = True Or DisplayPressure2 = True Then 'Pressure Added
                            BytesToRead = 43
                        Else
                            BytesToRead = 28
                        End If
                    End If
                    ' A tick without the timeout flag clears every timeout indicator, including
                    ' the blink state used further down.
                    TimeOutCounter = 0
                    COMTimeOut = False
                    LastCOMTimeOutMessage = False
                    MainScreenMenu.TimeOutLabel.Visible = False
                End If
                ' Both buffers are cleared before the request, so stale bytes cannot shift the
                ' column positions of the new frame.
                oCP.ClearBothBuffers()
                oCP.WriteStringToPort("D")

                ' Status is compared with BytesToRead next, so only a frame of exactly the
                ' requested length is parsed.
                Dim Status As Integer = oCP.Read(BytesToRead) 'Get Data String From Tool Panel
                'Don't Process The Line If Fewer Bytes Are Read
                If Status = BytesToRead Then
                    ' When the read is short, DEPTH, SPEED and TENSION keep their last values, and
                    ' the display code below still shows them.
                    DstringRead = oCP.InputStreamString
                    oCP.ClearBothBuffers()
                    'Get First Character To Detect Units
                    FirstChar = Mid(DstringRead, 1, 1)
                    'Check If Measurement Unit Changed
                    If FirstChar = "F" Or FirstChar = "G" Or FirstChar = "M" Or FirstChar = "E" Then
                        ' Mid is 1-based. Column 1 holds the unit code, 3 the direction and 5 the
                        ' sign, and the depth field starts at column 7. A frame whose first
                        ' character is not F, G, M or E is ignored entirely.
                        MUnits = Mid(DstringRead, 1, 1) 'M, F, K, E
                        ToolDirection = Mid(DstringRead, 3, 1)
                        Sign = Mid(DstringRead, 5, 1)

                        'Set Variables Based On Depth Data String Length
                        If BytesToRead = 29 Then 'd-0017
                            ' With a 7-character depth in columns 7-13, speed sits in columns
                            ' 15-20 and tension in columns 22-27.
                            DEPTH = Mid(DstringRead, 7, 7)
                            TempSpeed = Mid(DstringRead, 15, 6)
                            ' A speed of 9999.9 or more causes this frame's speed and tension to
                            ' be dropped, and the previous values stay on display.
                            If Val(TempSpeed) < 9999.9 Then
                                SPEED = TempSpeed
                                TENSION = Mid(DstringRead, 22, 6)
                            End If
                        ElseIf BytesToRead = 28 Then
                            ' With a 6-character depth in columns 7-12, speed sits in columns
                            ' 14-19 and tension in columns 21-26.
                            DEPTH = Mid(DstringRead, 7, 6)
                            ' A depth of 10000 or more in the short layout still replaces DEPTH,
                            ' but speed and tension from this frame are skipped.
                            If Val(DEPTH) < 10000 Then   'm-002002
                                TempSpeed = Mid(DstringRead, 14, 6)
                                If Val(TempSpeed) < 9999.9 Then
                                    SPEED = TempSpeed
                                    TENSION = Mid(DstringRead, 21, 6)
                                End If
                            End If
                        ElseIf BytesToRead = 44 Then
                            DEPTH = Mid(DstringRead, 7, 7)
                            TempSpeed = Mid(DstringRead, 15, 6)
                            If Val(TempSpeed) < 9999.9 Then
                                SPEED = TempSpeed
                                TENSION = Mid(DstringRead, 22, 6)
                            End If
                            ' The pressures are taken from columns 29-34 and 36-41 whatever the
                            ' outcome of the speed check. The 43-byte layout below uses columns
                            ' 28-33 and 35-40.
                            Pressure1 = Mid(DstringRead, 29, 6)
                            Pressure2 = Mid(DstringRead, 36, 6)
                        ElseIf BytesToRead = 43 Then
                            DEPTH = Mid(DstringRead, 7, 6)      'm-002002
                            If Val(DEPTH) < 10000 Then   'm-002002
                                TempSpeed = Mid(DstringRead, 14, 6)
                                If Val(TempSpeed) < 9999.9 Then
                                    SPEED = TempSpeed
                                    TENSION = Mid(DstringRead, 21, 6)
                                End If
                            End If
                            Pressure1 = Mid(DstringRead, 28, 6)
                            Pressure2 = Mid(DstringRead, 35, 6)
                        End If

                        ' The labels are rewritten only when the unit code changes. F gives meters
                        ' and pounds, G feet and kilograms, M meters and kilograms, and E feet and
                        ' pounds. TensionUnits "P" or "K" later picks the meter and slider ranges.
                        If MUnits <> LastMUnits Then
                            Select Case MUnits
                                Case "F"
                                    DepthUnits = "M"
                                    TensionUnits = "P"
                                    MainScreenMenu.DepthLabel.Text = "DEPTH (meters)"
                                    MainScreenMenu.LineSpeedLabel.Text = "LINESPEED (m/min)"
                                    MainScreenMenu.TensionUnitsLabel.Text = "TENSION BAR (X 1000 LBs)"
                                    MainMenu.DepthLabel.Text = "DEPTH (meters)"
                                    MainMenu.LineSpeedLabel.Text = "LINESPEED (m/min)"
                                    MainMenu.TensionLabel.Text = "TENSION (LBs)"
                                Case "G" 'Feet And Kilo-Grams
                                    DepthUnits = "F"
                                    TensionUnits = "K"
                                    MainScreenMenu.DepthLabel.Text = "DEPTH (feet)"
                                    MainScreenMenu.LineSpeedLabel.Text = "LINESPEED (ft/min)"
                                    MainScreenMenu.TensionUnitsLabel.Text = "TENSION BAR (KiloGrams)"
                                    MainMenu.DepthLabel.Text = "DEPTH (feet)"
                                    MainMenu.LineSpeedLabel.Text = "LINESPEED (ft/min)"
                                    MainMenu.TensionLabel.Text = "TENSION (KGs)"
                                Case "M"
                                    DepthUnits = "M"
                                    TensionUnits = "K"
                                    MainScreenMenu.DepthLabel.Text = "DEPTH (meters)"
                                    MainScreenMenu.LineSpeedLabel.Text = "LINESPEED (m/min)"
                                    MainScreenMenu.TensionUnitsLabel.Text = "TENSION BAR (KiloGrams)"
                                    MainMenu.DepthLabel.Text = "DEPTH (meters)"
                                    MainMenu.LineSpeedLabel.Text = "LINESPEED (m/min)"
                                    MainMenu.TensionLabel.Text = "TENSION (KGs)"
                                Case "E"
                                    DepthUnits = "F"
                                    TensionUnits = "P"
                                    MainScreenMenu.DepthLabel.Text = "DEPTH (feet)"
                                    MainScreenMenu.LineSpeedLabel.Text = "LINESPEED (ft/min)"
                                    MainScreenMenu.TensionUnitsLabel.Text = "TENSION BAR (X 1000 LBs)"
                                    MainMenu.DepthLabel.Text = "DEPTH (feet)"
                                    MainMenu.LineSpeedLabel.Text = "LINESPEED (ft/min)"
                                    MainMenu.TensionLabel.Text = "TENSION (LBs)"
                            End Select
                        End If
                        ' The code is stored on every accepted frame, so the label rewrite above
                        ' happens once per change rather than once per tick.
                        LastMUnits = MUnits
                        ' For the M and G unit codes, pressures read from this frame are scaled by
                        ' this factor and stored back as text. For example, 100 becomes
                        ' " 254.808399", with the leading space that Str adds.
                        If (MUnits = "M" Or MUnits = "G") And (BytesToRead = 43 Or BytesToRead = 44) Then
                            Pressure1 = Str(Val(Pressure1) * 2.54808399)
                            Pressure2 = Str(Val(Pressure2) * 2.54808399)
                        End If
                        ' Settings are restored only once, on the first accepted frame. That point
                        ' comes after TensionUnits has been set from the frame, so the slider and
                        ' meter can choose their pound or kilogram ranges.
                        If FirstTime = True Then
                            FirstTime = False

                            ' Dir gives only the file name, so the comparison succeeds only when
                            ' the file exists and DATFileName names a file directly under C:\.
                            ' Otherwise the current settings stay as they are.
                            FileName = Dir(DATFileName)
                            FullFileName = "C:\" & FileName
                            If FullFileName = DATFileName Then
                                Try
                                    DATFileHandle = FreeFile()
                                    FileOpen(DATFileHandle, DATFileName, OpenMode.Input)
                                    Input(DATFileHandle, LineOfText)
                                    ' In pounds the slider maximum equals the stored scale. In
                                    ' kilograms it is half of that, for example 5000 becomes 2500.
                                    ' TicMaxNumber is the maximum divided by 1000 in every case.
                                    If LineOfText = "2000" Then
                                        SetTensionScale.BarScale0_15000.Checked = True
                                        If TensionUnits = "P" Then
                                            'm-0017
                                            MainScreenMenu.AxSlider.TicMaxNumber = 2
                                            MainScreenMenu.AxSlider.TicLineNum = 10
                                            MainScreenMenu.AxSlider.Max = 2000
                                            MainScreenMenu.AxSlider.TicEnd = 2000
                                        Else
                                            MainScreenMenu.AxSlider.TicMaxNumber = 1
                                            MainScreenMenu.AxSlider.TicLineNum = 10
                                            MainScreenMenu.AxSlider.Max = 1000
                                            MainScreenMenu.AxSlider.TicEnd = 1000
                                        End If
                                    ElseIf LineOfText = "5000" Then
                                        SetTensionScale.BarScale0_5000.Checked = True
                                        If TensionUnits = "P" Then
                                            MainScreenMenu.AxSlider.TicMaxNumber = 5
                                            MainScreenMenu.AxSlider.TicLineNum = 10
                                            MainScreenMenu.AxSlider.Max = 5000
                                            MainScreenMenu.AxSlider.TicEnd = 5000
                                        Else
                                            MainScreenMenu.AxSlider.TicMaxNumber = 2.5
                                            MainScreenMenu.AxSlider.TicLineNum = 20
                                            MainScreenMenu.AxSlider.Max = 2500
                                            MainScreenMenu.AxSlider.TicEnd = 2500
                                        End If
                                    ElseIf LineOfText = "10000" Then
                                        SetTensionScale.BarScale0_10000.Checked = True
                                        If TensionUnits = "P" Then
                                            MainScreenMenu.AxSlider.TicMaxNumber = 10
                                            MainScreenMenu.AxSlider.TicLineNum = 20
                                            MainScreenMenu.AxSlider.Max = 10000
                                            MainScreenMenu.AxSlider.TicEnd = 10000
                                        Else
                                            MainScreenMenu.AxSlider.TicMaxNumber = 5
                                            MainScreenMenu.AxSlider.TicLineNum = 20
                                            MainScreenMenu.AxSlider.Max = 5000
                                            MainScreenMenu.AxSlider.TicEnd = 5000
                                        End If
                                    Else
                                        SetTensionScale.BarScale0_20000.Checked = True
                                        'm-002002
                                        If TensionUnits = "P" Then
                                            MainScreenMenu.AxSlider.TicMaxNumber = 20
                                            MainScreenMenu.AxSlider.TicLineNum = 20
                                            MainScreenMenu.AxSlider.Max = 20000
                                            MainScreenMenu.AxSlider.TicEnd = 20000
                                        Else
                                            MainScreenMenu.AxSlider.TicMaxNumber = 10
                                            MainScreenMenu.AxSlider.TicLineNum = 20
                                            MainScreenMenu.AxSlider.Max = 10000
                                            MainScreenMenu.AxSlider.TicEnd = 10000
                                        End If
                                    End If
                                    Input(DATFileHandle, LineOfText)
                                    ' The analog meter is symmetric about zero: plus or minus 500
                                    ' or 1000 in pounds, halved in kilograms, for example plus or
                                    ' minus 250 for the 500 setting.
                                    If LineOfText = "500" Then
                                        SetTensionScale.AnalogButton0_500.Checked = True
                                        If TensionUnits = "P" Then
                                            MainScreenMenu.AxMeter.TicMaxNumber = 500
                                            MainScreenMenu.AxMeter.TicMinNumber = -500
                                            MainScreenMenu.AxMeter.PanelMax = 500
                                            MainScreenMenu.AxMeter.PanelMin = -500
                                        Else
                                            MainScreenMenu.AxMeter.TicMaxNumber = 250
                                            MainScreenMenu.AxMeter.TicMinNumber = -250
                                            MainScreenMenu.AxMeter.PanelMax = 250
                                            MainScreenMenu.AxMeter.PanelMin = -250
                                        End If
                                    Else
                                        SetTensionScale.AnalogButton0_1000.Checked = True
                                        If TensionUnits = "P" Then
                                            MainScreenMenu.AxMeter.TicMaxNumber = 1000
                                            MainScreenMenu.AxMeter.TicMinNumber = -1000
                                            MainScreenMenu.AxMeter.PanelMax = 1000
                                            MainScreenMenu.AxMeter.PanelMin = -1000
                                        Else
                                            MainScreenMenu.AxMeter.TicMaxNumber = 500
                                            MainScreenMenu.AxMeter.TicMinNumber = -500
                                            MainScreenMenu.AxMeter.PanelMax = 500
                                            MainScreenMenu.AxMeter.PanelMin = -500
                                        End If
                                    End If
                                    Input(DATFileHandle, LineOfText)
                                    ' In incremental mode the current tension becomes the zero
                                    ' point, so the meter shows the change from this moment.
                                    ' Differential mode instead builds the hand up step by step in
                                    ' the tension code further down.
                                    If LineOfText = "Incremental" Then
                                        SetTensionScale.IncrementalButton.Checked = True
                                        DiffTension = False
                                        MainScreenMenu.DiffIncLabel.Text = "INCREMENTAL"
                                        DiffTenZero = Val(TENSION)
                                        'Reset AxMeter In Incremental Mode
                                        MainScreenMenu.AxMeter.HandValue = 0
                                    Else
                                        SetTensionScale.DifferentialButton.Checked = True
                                        DiffTension = True
                                        MainScreenMenu.DiffIncLabel.Text = "DIFFERENTIAL"
                                    End If

                                    Input(DATFileHandle, LineOfText)
                                    If LineOfText = "DisplayPressure1" Then
                                        DisplayPressure1 = True
                                        MainScreenMenu.PressureDisplayBox1.Visible = True
                                        MainScreenMenu.Pressure1Label.Visible = True
                                    Else
                                        DisplayPressure1 = False
                                        MainScreenMenu.PressureDisplayBox1.Visible = False
                                        MainScreenMenu.Pressure1Label.Visible = False
                                    End If
                                    Input(DATFileHandle, LineOfText)
                                    If LineOfText = "DisplayPressure2" Then
                                        DisplayPressure2 = True
                                        MainScreenMenu.PressureDisplayBox2.Visible = True
                                        MainScreenMenu.Pressure2Label.Visible = True
                                    Else
                                        DisplayPressure2 = False
                                        MainScreenMenu.PressureDisplayBox2.Visible = False
                                        MainScreenMenu.Pressure2Label.Visible = False
                                    End If

                                    ' The max pressure scale is kept as the text read from the
                                    ' file and is shown as it is on both forms.
                                    Input(DATFileHandle, LineOfText)
                                    MaxPressureScale = LineOfText
                                    SetGraphMenu.MaxPressureScaleBox.Text = MaxPressureScale
                                    MainMenu.ScaleLabel.Text = "Scale: " & MaxPressureScale

                                    Input(DATFileHandle, LineOfText)
                                    ' CInt raises an error on a non-numeric field. The Catch then
                                    ' shows the message, and the remaining fields are not read,
                                    ' while fields already read stay applied.
                                    intCommPort = CInt(LineOfText)
                                    ' Str adds leading spaces, so port 3 at 9600 baud appears as
                                    ' "COM 3 9600".
                                    MainScreenMenu.CommSettingsBox.Text = "COM" & Str(intCommPort) & Str(intBaud)
                                    SetupMenu.CommSettingsBox.Text = "COM" & Str(intCommPort) & Str(intBaud)

                                    Input(DATFileHandle, LineOfText)
                                    If LineOfText = "PlotPressure1" Then
                                        PlotPressure1 = True
                                        PlotPressure2 = False
                                        MainMenu.PlotLabel.Text = "Plot: Pressure 1"
                                        SetGraphMenu.Pressure1RadioButton.Checked = True
                                    Else
                                        PlotPressure2 = True
                                        PlotPressure1 = False
                                        MainMenu.PlotLabel.Text = "Plot: Pressure 2"
                                        SetGraphMenu.Pressure2RadioButton.Checked = True
                                    End If

                                    Input(DATFileHandle, LineOfText)
                                    SetGraphMenu.CompanyNameBox.Text = LineOfText
                                    MainMenu.CompanyLabel.Text = "Company: " & SetGraphMenu.CompanyNameBox.Text

                                    Input(DATFileHandle, LineOfText)
                                    SetGraphMenu.WellNameBox.Text = LineOfText
                                    MainMenu.WellLabel.Text = "Well: " & SetGraphMenu.WellNameBox.Text

                                    Input(DATFileHandle, LineOfText)
                                    SetGraphMenu.CommentsBox.Text = LineOfText
                                    MainMenu.CommentLabel.Text = "Comment: " & SetGraphMenu.CommentsBox.Text

                                Catch
                                    MsgBox("Error Opening Hoistman Data File")
                                Finally
                                    FileClose(DATFileHandle)
                                End Try
                            End If

                            ' Visibility is applied again after the file block, so the pressure
                            ' boxes match the flags even when the file was absent or reading
                            ' stopped partway.
                            If DisplayPressure1 = True Then
                                MainScreenMenu.PressureDisplayBox1.Visible = True
                                MainScreenMenu.Pressure1Label.Visible = True
                            Else
                                MainScreenMenu.PressureDisplayBox1.Visible = False
                                MainScreenMenu.Pressure1Label.Visible = False
                            End If
                            If DisplayPressure2 = True Then
                                MainScreenMenu.PressureDisplayBox2.Visible = True
                                MainScreenMenu.Pressure2Label.Visible = True
                            Else
                                MainScreenMenu.PressureDisplayBox2.Visible = False
                                MainScreenMenu.Pressure2Label.Visible = False
                            End If
                        End If
                    End If
                End If
            Catch ex As Exception
                ' Any error during the poll marks both forms NOT CONNECTED. CommConnected is left
                ' unchanged, so polling is tried again on the next tick.
                MainScreenMenu.CommConnectedBox.Text = "NOT CONNECTED"
                SetupMenu.CommConnectedBox.Text = "NOT CONNECTED"
            End Try

            ' Differential mode adds each tension step larger than Hysteresis to the hand.
            ' Otherwise the hand decays toward zero by DecayStep per tick. For example, with steady
            ' tension a hand at 35 goes to 25, 15, 5, then 0.
            If DiffTension = True Then
                ' LastTension holds the previous tick's tension. For example, tension moving from
                ' 1000 to 1025 gives a Difference of 25, which is above Hysteresis, so the hand
                ' moves up by 25.
                Difference = Val(TENSION) - Val(LastTension)
                If Math.Abs(Difference) > Hysteresis Then
                    MainScreenMenu.AxMeter.HandValue += Difference
                Else
                    If MainScreenMenu.AxMeter.HandValue > DecayStep Then
                        MainScreenMenu.AxMeter.HandValue -= DecayStep
                    ElseIf MainScreenMenu.AxMeter.HandValue < -DecayStep Then
                        MainScreenMenu.AxMeter.HandValue += DecayStep
                    Else
                        MainScreenMenu.AxMeter.HandValue = 0
                    End If
                End If
            Else
                ' In incremental mode the hand is the absolute offset from the zero point, for
                ' example 1200 - 1000 = 200.
                MainScreenMenu.AxMeter.HandValue = Val(TENSION) - DiffTenZero
            End If

            ' This is updated on every tick, even without a new frame, so an unchanged TENSION
            ' gives a zero difference on the next tick and the hand decays.
            LastTension = TENSION

            ' "U" shows the up arrow and "D" the down arrow. Any other direction character hides
            ' both.
            If ToolDirection = "U" Then
                downarrow.Visible = False
                Uparrow.Visible = True
            ElseIf ToolDirection = "D" Then
                downarrow.Visible = True
                Uparrow.Visible = False
            Else
                downarrow.Visible = False
                Uparrow.Visible = False
            End If
            If Sign = "-" Then
                ' The depth is negated when the frame carried "-", for example 523.4 becomes
                ' -523.4.
                DEPTH = Str(Val(DEPTH) * (-1))
                Sign = ""   'Applied Once, So A Tick Without A Good Frame Keeps The Signed Depth
            End If
            ' The ".0" format always shows one decimal and has no leading digit placeholder, so
            ' 523 becomes "523.0" and 0.5 becomes ".5".
            DEPTH = Format(Val(DEPTH), ".0")

            'Display Most Current Meter Value
            If DisplayPressure1 = True Then
                MainMenu.PressureDisplayBox1.Text = Pressure1
            Else
                MainMenu.PressureDisplayBox1.Text = "Disabled"
            End If
            If DisplayPressure2 = True Then
                MainMenu.PressureDisplayBox2.Text = Pressure2
            Else
                MainMenu.PressureDisplayBox2.Text = "Disabled"
            End If
            MainMenu.DepthDisplayBox.Text = DEPTH
            MainMenu.TensionDisplayBox.Text = TENSION
            MainMenu.SpeedTextBox.Text = SPEED
            ' The MainScreenMenu pressure boxes get the values even when a pressure is disabled.
            ' They are hidden in that case, while MainMenu shows "Disabled" instead.
            MainScreenMenu.PressureDisplayBox1.Text = Pressure1
            MainScreenMenu.PressureDisplayBox2.Text = Pressure2
            MainScreenMenu.DepthDisplayBox.Text = DEPTH
            MainScreenMenu.TensionDisplayBox.Text = TENSION
            MainScreenMenu.SpeedTextBox.Text = SPEED
            ' The slider follows absolute tension, separate from the incremental or differential
            ' meter.
            MainScreenMenu.AxSlider.Value = Val(TENSION)

            ' While timed out, the label is toggled on every tick, which makes the timeout notice
            ' blink.
            If COMTimeOut = True Then
                If LastCOMTimeOutMessage = True Then
                    MainScreenMenu.TimeOutLabel.Visible = False
                    LastCOMTimeOutMessage = False
                Else
                    MainScreenMenu.TimeOutLabel.Visible = True
                    LastCOMTimeOutMessage = True
                End If
            Else
                MainScreenMenu.TimeOutLabel.Visible = False
            End If

            ' The log check runs on every tenth tick. It writes the time and the last good raw
            ' frame when depth moved more than 0.1 or tension more than 10. Otherwise it writes
            ' when a pressure is shown and either pressure moved more than 10.
            LogCounter += 1
            If LogCounter > 9 Then
                If Math.Abs(Val(DEPTH) - Val(LastDepth)) > 0.1 Or Math.Abs(Val(TENSION) - Val(LastLogTension)) > 10 Then
                    Try
                        PrintLine(FileHandle, TimeString() & " " & DstringRead)
                    Catch
                    End Try

                ElseIf ((DisplayPressure1 = True Or DisplayPressure2 = True) AndAlso ((Math.Abs(Val(Pressure1) - Val(LastPressure1)) > 10) Or (Math.Abs(Val(Pressure2) - Val(LastPressure2)) > 10))) Then
                    'Only Update Logfile If Depth And Tension Don't Log:

                    Try
                        PrintLine(FileHandle, TimeString() & " " & DstringRead)
                    Catch
                    End Try
                End If
                ' The baselines are updated on every check, logged or not. A slow drift, such as
                ' tension rising by 8 every ten ticks, is therefore never logged.
                LastDepth = DEPTH
                LastPressure1 = Pressure1
                LastPressure2 = Pressure2
                LastLogTension = TENSION
                LogCounter = 0
            End If

        End If
    End Sub

    ''' <summary>
    ''' Enabling the timer here starts the polling loop once the form loads.
    ''' </summary>
    Private Sub MainScreen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
    End Sub

    Private Sub ResetButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetButton.Click
        ' Takes the current tension as the new incremental zero and centres the hand. In
        ' differential mode only the hand reset shows, because DiffTenZero is read only in
        ' incremental mode.
        DiffTenZero = Val(TENSION)
        'Reset The AxMeter.HandValue To Zero
        MainScreenMenu.AxMeter.HandValue = 0
    End Sub

    Private Sub SetupButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetupButton.Click
        SetupMenu.ShowDialog()
    End Sub

    'The Following Sub Will Automatically Update The Colors Of The Text In The CommSettingsBox
    'And The CommConnectedBox To Reflect The State Of The Connection
    Private Sub CommConnectedBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommConnectedBox.TextChanged
        ' Only the exact text "NOT CONNECTED" turns both boxes red. Any other text makes them
        ' black.
        If MainScreenMenu.CommConnectedBox.Text = "NOT CONNECTED" Then
            MainScreenMenu.CommConnectedBox.ForeColor = System.Drawing.Color.Red
            MainScreenMenu.CommSettingsBox.ForeColor = System.Drawing.Color.Red
        Else
            MainScreenMenu.CommConnectedBox.ForeColor = System.Drawing.Color.Black
            MainScreenMenu.CommSettingsBox.ForeColor = System.Drawing.Color.Black
        End If
    End Sub

#End Region

#Region "Declarations"
    ''' <summary>
    ''' Encoding must stay declared before ByteArray, because field initializers run in order and
    ''' ByteArray uses it. ByteArray is built once from WritePort's starting value plus a carriage
    ''' return, and later changes to WritePort do not alter it.
    ''' </summary>
    Dim ReadPort As String = " "
    Dim DstringRead As String
    Dim WritePort As String = " "
    Dim Encoding As New System.Text.ASCIIEncoding
    Dim ByteArray() As Byte = Encoding.GetBytes(WritePort & vbCr)
    Private Difference As Double = 0
    ''' <summary>
    ''' Hysteresis is the smallest tension step per tick that moves the differential hand, and
    ''' DecayStep is how far the hand returns toward zero on each quieter tick.
    ''' </summary>
    Private Hysteresis As Double = 10
    Private DecayStep As Double = 10

#End Region

End Class
