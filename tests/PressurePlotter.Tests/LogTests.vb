Imports Xunit
Imports Pressure_Plotter

''' <summary>
''' Job 6: every tenth tick logs the raw frame when depth, tension or a shown pressure moved.
''' </summary>
Public Class LogTests

    <Fact>
    Public Sub EveryTenthTickLogsAChange()
        ' One reading is used per tick: readings 1 to 20 carry tension 2480, 21 to 40 carry 2600,
        ' and 41 moves pressure 1 from 500 to 560. The tenth-tick checks at ticks 10, 20, 30, 40
        ' and 50 therefore meet 2480, 2480, 2600, 2600 and the 560 frame.
        Dim Readings As New List(Of String)
        Readings.AddRange(Enumerable.Repeat("E U 1000.0 10.0 2480 500 500", 20))
        Readings.AddRange(Enumerable.Repeat("E U 1000.0 10.0 2600 500 500", 20))
        Readings.Add("E U 1000.0 10.0 2600 560 500")
        Dim Logged() As String = Nothing
        Ui.Run(Sub()
                   Using New Panel(String.Join(vbLf, Readings))
                       StartProgram(Sub()
                                        ' Zeroing the counter fixes which ticks are tenth ticks.
                                        ' Matching LastPressure1 to the readings' 500 keeps
                                        ' pressure 1 from counting as moved before tick 41.
                                        LogCounter = 0 : LastPressure1 = "500"
                                        For Count As Integer = 1 To 40
                                            Tick(MainScreenMenu.Timer1)
                                        Next
                                        ' Pressure 1 is shown only from tick 41 on, so its move to
                                        ' 560 is expected in the log at tick 50.
                                        DisplayPressure1 = True
                                        For Count As Integer = 1 To 10
                                            Tick(MainScreenMenu.Timer1)
                                        Next
                                    End Sub)
                   End Using
                   ' Only frame lines carry E0U0, so the log's opening line is dropped. Three logs
                   ' are expected, from ticks 10, 30 and 50.
                   Logged = Array.FindAll(LogText().Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries), Function(Line) Line.Contains("E0U0"))
               End Sub)
        Assert.Equal(3, Logged.Length)
        Assert.Matches("^\d\d:\d\d:\d\d E0U0  1000.0   10.0   2480", Logged(0))
        Assert.EndsWith("   2600", Logged(1).TrimEnd())
        Assert.EndsWith("   2600    560    500", Logged(2).TrimEnd())
    End Sub

End Class
