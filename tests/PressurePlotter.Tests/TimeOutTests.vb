Imports Xunit
Imports Pressure_Plotter

''' <summary>
''' Job 5: ticks that time out flash the warning; ten in a row switch both pressures off.
''' </summary>
Public Class TimeOutTests

    <Fact>
    Public Sub TenTimedOutTicksSwitchThePressuresOff()
        Ui.Run(Sub()
                   ' The silent panel never answers, so every tick times out.
                   Using Panel.Silent()
                       StartProgram(Sub()
                                        ' Clearing SerialPortTimedOut starts the run with no
                                        ' timeout yet seen.
                                        SerialPortTimedOut = False
                                        DisplayPressure1 = True : DisplayPressure2 = True
                                        ' Both pressures and the first box start on, so that
                                        ' switching them off can be seen.
                                        MainScreenMenu.PressureDisplayBox1.Visible = True
                                        Tick(MainScreenMenu.Timer1)
                                        Tick(MainScreenMenu.Timer1)
                                        ' The warning's visibility is sampled after two ticks and
                                        ' is expected to be flipped after the third, which shows
                                        ' it flashing.
                                        Dim Flash As Boolean = MainScreenMenu.TimeOutLabel.Visible
                                        Tick(MainScreenMenu.Timer1)
                                        Assert.NotEqual(Flash, MainScreenMenu.TimeOutLabel.Visible)
                                        For Count As Integer = 4 To 10
                                            Tick(MainScreenMenu.Timer1)
                                        Next
                                        ' After ten timed-out ticks pressure 1 is still on. The
                                        ' eleventh tick switches both pressures off and hides the
                                        ' box.
                                        Assert.True(DisplayPressure1)
                                        Tick(MainScreenMenu.Timer1)
                                        Assert.False(DisplayPressure1)
                                        Assert.False(DisplayPressure2)
                                        Assert.False(MainScreenMenu.PressureDisplayBox1.Visible)
                                        Assert.Equal(28, BytesToRead)
                                    End Sub)
                   End Using
               End Sub)
    End Sub

End Class
