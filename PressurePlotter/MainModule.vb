' Holds the program's shared state and its start-up routine: serial-port settings, one instance of
' each form, and the string and numeric values that forms such as GraphForm read. Main fills in
' defaults, opens a log file named after the current time, sets the serial defaults and tries to
' connect. It then prepares the main screen's controls and shows that screen modally, so Main
' returns only after the dialog closes.
Imports System.Drawing.Printing

Public Module MainModule
    'Create a new Rs232 class object
    Public oCP As New Rs232

    Public intCommPort As Integer
    Public intBaud As Integer
    Public intData As Integer
    Public bytStop As Rs232.DataStopBit
    Public bytParity As Rs232.DataParity
    Public intStop As Integer
    Public SelParity As String
    Public Response As Boolean = False
    Public BytesToRead As Integer = 43


    ''' <summary>
    ''' VB array bounds give the upper index, so this array has 257 entries, indexed 0 to 256.
    ''' </summary>
    Public mComs(256) As Boolean

    Public SerialPortTimedOut As Boolean = False
    Public COMTimeOut As Boolean = False
    Public LastCOMTimeOutMessage As Boolean = False
    Public CommConnected As Boolean


    ''' <summary>
    ''' Each form is created once, when the module is first used, and these instances are shared.
    ''' For example, GraphForm reads its caption text from SetGraphMenu's boxes.
    ''' </summary>
    Public CommSettings As New CommSetupForm
    Public MainMenu As New MenuForm
    Public TestMode As Boolean = False
    Public PlotDisplay As New GraphForm
    Public FirstTime As Boolean = True
    ''' <summary>
    ''' GraphForm's Save button uses this to number successive chart files, starting at 1.
    ''' </summary>
    Public ChartNumber As Integer = 1
    Public PlotPressure1 As Boolean = True
    Public PlotPressure2 As Boolean = False
    Public SetGraphMenu As New SetGraphForm
    ''' <summary>
    ''' Kept as a string and converted with Val when GraphForm sets the PSI axis maximum.
    ''' </summary>
    Public MaxPressureScale As String = "15000"
    Public Respond As New ResponseForm
    Public AboutMenu As New AboutForm
    Public Verify As New VerifyForm
    Public MainScreenMenu As New MainScreen
    Public SetTensionScale As New ScaleForm
    Public SetupMenu As New SetupForm

    '***************DATA STRINGS***********************
    Public FirstChar As String
    Public MUnits As String
    Public LastMUnits As String
    Public MarkStatus As String
    Public ToolDirection As String
    Public CommandStatus As String
    Public Sign As String
    Public DEPTH As String
    Public LastDepth As String
    Public SPEED As String
    Public TENSION As String
    Public TempSpeed As String
    Public LastTension As String
    Public LastLogTension As String
    Public DepthUnits As String
    Public TensionUnits As String
    Public DiffTenZero As Double
    Public DiffTension As Boolean
    Public TimeOutCounter As Integer
    ''' <summary>
    ''' Stored as text and converted with Val where used; GraphForm reads RecordTime*6 log lines.
    ''' </summary>
    Public RecordTime As String
    Public RecordVal As Double
    Public DisplayPressure1 As Boolean
    Public DisplayPressure2 As Boolean
    Public FileName As String
    Public FullFileName As String
    Public DATFileHandle As Integer
    Public PLogFileHandle As Integer
    Public LineOfText As String
    Public DATFileName As String = "C:\HOISTMAN.DAT"
    ''' <summary>
    ''' A relative path, so the pressure log is found in the current directory, unlike the absolute
    ''' paths around it.
    ''' </summary>
    Public PLogFileName As String = "pressurelog.txt"
    Public FileHandle As Integer
    Public TempTimeString As String
    Public LogFileName As String = "C:\Log Files\TimeString.txt"
    Public LogCounter As Double = 1
    Public Pressure1 As String
    Public Pressure2 As String
    Public LastPressure1 As String
    Public LastPressure2 As String
    Public PressureUnits As String


    Sub Main()

        DEPTH = "0"
        LastDepth = "0"
        SPEED = "0"
        TENSION = "0"
        LastTension = "0"
        LastLogTension = "0"
        RecordTime = "2"
        ' The default RecordTime "2" gives RecordVal 120.
        RecordVal = Val(RecordTime) * 60
        MainMenu.RecordTimeBox.Text = RecordTime
        Pressure1 = "00000"
        Pressure2 = "00000"
        LastPressure1 = "00000"
        LastPressure2 = "00000"

        TimeOutCounter = 0

        SetGraphMenu.CompanyNameBox.Text = "Default Company Name"
        SetGraphMenu.WellNameBox.Text = "Default Well Name"
        SetGraphMenu.CommentsBox.Text = "Default Comment"


        ' CreateDirectory does nothing when the folder already exists, so repeated starts do not
        ' fail here.
        System.IO.Directory.CreateDirectory("C:\Log Files")

        ' The file name is TimeString with both colons removed: "14:05:09" becomes "1405:09" after
        ' the first Remove and "140509" after the second, giving "C:\Log Files\140509.txt". A run
        ' started in the same second as an earlier one opens that same name in Output mode, which
        ' replaces it.
        TempTimeString = TimeString
        TempTimeString = TempTimeString.Remove(2, 1)
        TempTimeString = TempTimeString.Remove(4, 1)
        LogFileName = TempTimeString & ".txt"
        LogFileName = "C:\Log Files\" & LogFileName

        ' Any failure to get a handle, open the file or write the header is only reported in a
        ' message box, and start-up carries on.
        Try
            FileHandle = FreeFile()
            FileOpen(FileHandle, LogFileName, OpenMode.Output)

            PrintLine(FileHandle, "Remote Hoistman And Pressure Log Begins On: " & DateString & " At: " & TimeString & vbCrLf)
        Catch
            MsgBox("Error Opening Log File")
        End Try


        '***********************SERIAL PORT SETUP COMMANDS*******************************

        intCommPort = 1
        ' The defaults are COM1, 38400 baud, 8 data bits, no parity and 1 stop bit. Parity and
        ' stop bits are kept both as Rs232 enum values and as plain values for display.
        intBaud = 38400
        bytParity = Rs232.DataParity.Parity_None
        SelParity = "None"
        intData = 8
        bytStop = Rs232.DataStopBit.StopBit_1
        intStop = 1

        '********************END OF SERIAL PORT SETUP ROUTINE***************************

        MainScreenMenu.CommSettingsBox.Text = "COM" & Str(intCommPort) & Str(intBaud)
        ' Str inserts a leading space before each positive number, which gives "COM 1 38400".
        SetupMenu.CommSettingsBox.Text = "COM" & Str(intCommPort) & Str(intBaud)

        '**********************VERIFY AND OPEN SERIAL PORT ROUTINE**********************
        CommSettings.FindCommPorts()
        ' FindCommPorts runs before CommConnect, and the Boolean result sets the status boxes on
        ' both screens.
        CommConnected = CommSettings.CommConnect
        '**********************END VERIFY AND OPEN SERIAL PORT ROUTINE******************

        If CommConnected = True Then
            MainScreenMenu.CommConnectedBox.Text = "CONNECTED"
            SetupMenu.CommConnectedBox.Text = "CONNECTED"
        Else
            MessageBox.Show("Unable To Open Comm Port! Check PC serial cable connection")
            MainScreenMenu.CommConnectedBox.Text = "NOT CONNECTED"
            SetupMenu.CommConnectedBox.Text = "NOT CONNECTED"
        End If

        MainScreenMenu.AxSlider.TicMaxNumber = 20
        MainScreenMenu.AxSlider.TicLineNum = 20
        MainScreenMenu.AxSlider.Max = 20000
        MainScreenMenu.AxSlider.TicEnd = 20000

        MainScreenMenu.AxMeter.HandValue = 0

        ' TENSION was just set to "0", so the differential zero starts at 0. Because DiffTension
        ' is forced True, the label always reads DIFFERENTIAL at this point.
        DiffTenZero = Val(TENSION)
        DiffTension = True
        If DiffTension = True Then
            MainScreenMenu.DiffIncLabel.Text = "DIFFERENTIAL"
        Else
            MainScreenMenu.DiffIncLabel.Text = "INCREMENTAL"
        End If

        ' Pressure 1 is preselected for graphing, while both pressure displays start hidden
        ' because their flags are set False just below.
        SetGraphMenu.Pressure1RadioButton.Checked = True
        DisplayPressure1 = False
        DisplayPressure2 = False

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

        ' ShowDialog blocks, so Main ends only when the main screen is closed.
        MainScreenMenu.ShowDialog()
    End Sub

End Module
