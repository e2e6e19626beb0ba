Imports System.IO
Imports System.Reflection
Imports Xunit
Imports Pressure_Plotter

''' <summary>
''' Job 16: recording pressure averages from the plotter menu.
''' </summary>
Public Class RecordingTests

    ''' <summary>
    ''' Opens the plotter menu from the main screen, runs Act in it and leaves it with EXIT. The
    ''' test gives the recording's seconds itself (Elapse), so the menu's clock is held back.
    ''' </summary>
    Private Shared Sub InTheMenu(ByVal Act As Action)
        ' With the largest interval, the menu's own timer never fires during a test, so seconds
        ' pass only through Elapse.
        MainMenu.Timer2.Interval = Integer.MaxValue
        ' RecordTime and RecordVal are set to agree, at two minutes and 120 seconds. The first
        ' test shows that start is refused once RecordVal is 60 while RecordTime stays 2.
        RecordTime = "2" : RecordVal = 120
        DisplayPressure1 = True : DisplayPressure2 = False : COMTimeOut = False
        WhenShown("Pressure Plotter", Sub(Menu)
                                          Act()
                                          ' A recording still running when Act ends is cancelled
                                          ' by leaving, which asks for confirmation, so YES is
                                          ' queued before EXIT is clicked.
                                          If MainMenu.Timer2.Enabled Then Answer("Response Required", "YES")
                                          Click(MainMenu.ExitButton)
                                      End Sub)
        Click(MainScreenMenu.PressurePlotterButton)
    End Sub

    ''' <summary>
    ''' One second of the recording, each with the next pressure 1 reading.
    ''' </summary>
    Private Shared Sub Elapse(ByVal ParamArray Readings() As Integer)
        For Each Reading As Integer In Readings
            Pressure1 = CStr(Reading)
            ' The private handler is called through reflection, with Timer2 as sender and no event
            ' arguments, so each call stands for one second of recording.
            GetType(MenuForm).GetMethod("Timer2_Elapsed", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(MainMenu, {MainMenu.Timer2, Nothing})
        Next
    End Sub

    Private Shared Function Averages() As Double()
        ' The second comma-separated field of each line is the average, and Val reads its leading
        ' number.
        Return Array.ConvertAll(File.ReadAllLines(PLogFileName), Function(Line) Val(Line.Split(","c)(1)))
    End Function

    <Fact>
    Public Sub StartRefusesWithoutPressuresOnATimeOutOrForABadDuration()
        Ui.Run(Sub()
                   InTheMenu(Sub()
                                 ' Each of the three refusals is answered before its click and
                                 ' changes one condition: first no pressure shown, then a
                                 ' timed-out port, then a duration of 60 against a record time of
                                 ' 2.
                                 DisplayPressure1 = False
                                 Answer("Pressure Recording Error", "OK")
                                 Click(MainMenu.StartRecordButton)
                                 DisplayPressure1 = True : COMTimeOut = True
                                 Answer("Pressure Mode Mismatch Error", "OK")
                                 Click(MainMenu.StartRecordButton)
                                 COMTimeOut = False : RecordVal = 60
                                 Answer("Recording Time Error", "OK")
                                 Click(MainMenu.StartRecordButton)
                                 Assert.False(MainMenu.Timer2.Enabled)
                             End Sub)
                   ' The main screen's title is absent because the menu is opened by Click without
                   ' Main running.
                   Assert.Equal({"Pressure Plotter", "Pressure Recording Error", "Pressure Mode Mismatch Error", "Recording Time Error"}, Answered)
                   Assert.False(File.Exists(PLogFileName))
               End Sub)
    End Sub

    ''' <summary>
    ''' Two minutes: a line averaging each ten seconds, the countdown, then the graph.
    ''' </summary>
    <Fact>
    Public Sub ARecordingAveragesEachTenSecondsAndEndsOnTheGraph()
        Ui.Run(Sub()
                   InTheMenu(Sub()
                                 Click(MainMenu.StartRecordButton)
                                 Assert.True(MainMenu.Timer2.Enabled)
                                 Assert.False(MainMenu.SettingsButton.Enabled)
                                 ' Readings 1000 to 1009 sum to 10045, so the first ten-second
                                 ' line averages 1004.5.
                                 Elapse(Enumerable.Range(1000, 10).ToArray())
                                 Assert.Equal(" 111", MainMenu.ElaspedTimeBox.Text)
                                 ' Start again carries on with the running recording.
                                 Answer("Recording Time Error", "OK")
                                 ' Start during a recording is refused with the time error, yet
                                 ' the recording keeps running.
                                 Click(MainMenu.StartRecordButton)
                                 Assert.True(MainMenu.Timer2.Enabled)
                                 Answer("Pressure Graph", "&Close")
                                 ' After these 111 more seconds, 121 in all, the recording has
                                 ' ended. Its lines are written, the countdown shows 0, and the
                                 ' graph queued above is answered with Close.
                                 Elapse(Enumerable.Repeat(2000, 111).ToArray())
                                 Assert.False(MainMenu.Timer2.Enabled)
                                 Assert.True(MainMenu.SettingsButton.Enabled)
                                 Assert.Equal(" 0", MainMenu.ElaspedTimeBox.Text)
                                 ' Ending the recording leaves the chosen duration unchanged.
                                 Assert.Equal(120.0, RecordVal)
                             End Sub)
                   Assert.Contains("Pressure Graph", Answered)
                   Dim Lines As Double() = Averages()
                   ' 120 seconds make twelve ten-second lines, and the last one is all 2000.
                   Assert.Equal(12, Lines.Length)
                   Assert.Equal(1004.5, Lines(0))
                   Assert.Equal(2000.0, Lines(11))
               End Sub)
    End Sub

    ''' <summary>
    ''' Stop/Cancel and leaving the menu keep the lines written; the next recording starts afresh.
    ''' </summary>
    <Fact>
    Public Sub StoppingOrLeavingCancelsAndKeepsTheLines()
        Ui.Run(Sub()
                   InTheMenu(Sub()
                                 Click(MainMenu.StartRecordButton)
                                 ' Fifteen seconds write one full line of 1000, and the five
                                 ' seconds after it leave no line.
                                 Elapse(Enumerable.Repeat(1000, 15).ToArray())
                                 Answer("Response Required", "YES")
                                 Click(MainMenu.ManualStopButton)
                                 Assert.False(MainMenu.Timer2.Enabled)
                                 ' Stopping with YES resets the countdown box and keeps the line
                                 ' already written.
                                 Assert.Equal("0", MainMenu.ElaspedTimeBox.Text)
                                 Assert.Equal({1000.0}, Averages())
                                 Click(MainMenu.StartRecordButton)
                                 ' The new recording starts a fresh file. After its ten seconds of
                                 ' 3000 and the cancel on leaving, only its one line remains.
                                 Elapse(Enumerable.Repeat(3000, 10).ToArray())
                             End Sub)
                   Assert.False(MainMenu.Timer2.Enabled)
                   Assert.True(MainMenu.SettingsButton.Enabled)
                   Assert.Equal({3000.0}, Averages())
               End Sub)
    End Sub

    <Fact>
    Public Sub LosingBothPressuresCancelsTheRecording()
        Ui.Run(Sub()
                   InTheMenu(Sub()
                                 Click(MainMenu.StartRecordButton)
                                 Elapse(1000, 1000)
                                 ' With pressure 2 already off, dropping pressure 1 leaves no
                                 ' pressure to record, so the next second ends the recording with
                                 ' an error.
                                 DisplayPressure1 = False
                                 Answer("Recording Error", "OK")
                                 Elapse(1000)
                                 Assert.False(MainMenu.Timer2.Enabled)
                                 Assert.True(MainMenu.SettingsButton.Enabled)
                             End Sub)
                   ' No Response Required title appears, because the recording had already stopped
                   ' when InTheMenu checks Timer2.
                   Assert.Equal({"Pressure Plotter", "Recording Error"}, Answered)
               End Sub)
    End Sub

End Class
