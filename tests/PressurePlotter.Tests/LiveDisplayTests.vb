Imports Xunit
Imports Pressure_Plotter

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Job 2: each tick of the main screen's timer asks the panel for a frame and shows it.
''' </summary>
Public Class LiveDisplayTests

    ''' <summary>
    ''' One English frame with both pressures fills the main screen's boxes, its slider and its
    ''' units labels.
    ''' </summary>
    <Fact>
    Public Sub AFrameWithPressuresFillsBothScreens()
        Ui.Run(Sub()
                   ' As the assertions below read it, a frame holds a units letter, a direction
                   ' letter, depth, speed, tension, pressure 1 and pressure 2.
                   Using New Panel("E U 1250.44 35.2 2480 1510 980")
                       StartProgram(Sub()
                                        ' Cleared so the first tick starts with no units left over
                                        ' from an earlier test.
                                        LastMUnits = ""
                                        ' Main starts with both pressure displays off, so pressure
                                        ' 1 is switched on here to have its box filled.
                                        DisplayPressure1 = True
                                        Tick(MainScreenMenu.Timer1)
                                        Assert.Equal("DEPTH (feet)", MainScreenMenu.DepthLabel.Text)
                                        Assert.Equal("TENSION BAR (X 1000 LBs)", MainScreenMenu.TensionUnitsLabel.Text)
                                        Assert.Equal("TENSION (LBs)", MainMenu.TensionLabel.Text)
                                        ' U shows the up arrow and hides the down arrow.
                                        Assert.True(MainScreenMenu.Uparrow.Visible)
                                        Assert.False(MainScreenMenu.downarrow.Visible)
                                        ' Depth 1250.44 shows with one decimal as 1250.4, while
                                        ' speed and tension are padded on the left to six
                                        ' characters.
                                        Assert.Equal("1250.4", MainScreenMenu.DepthDisplayBox.Text)
                                        Assert.Equal("  35.2", MainScreenMenu.SpeedTextBox.Text)
                                        Assert.Equal("  2480", MainScreenMenu.TensionDisplayBox.Text)
                                        ' The tension bar takes the tension as a number, 2480.
                                        Assert.Equal(2480.0, MainScreenMenu.AxSlider.Value)
                                        Assert.Equal("  1510", MainScreenMenu.PressureDisplayBox1.Text)
                                    End Sub)
                   End Using
               End Sub)
    End Sub

    ''' <summary>
    ''' A metric frame going down, then a garbled one.
    ''' </summary>
    <Fact>
    Public Sub MetricFramesSignTheDepthAndScaleThePressures()
        Ui.Run(Sub()
                   ' The second frame repeats the first but starts with X where a units letter
                   ' belongs.
                   Using New Panel("M D -1250.4 12.0 800 1000 500" & vbLf & "X D -1250.4 12.0 800 1000 500")
                       StartProgram(Sub()
                                        LastMUnits = ""
                                        ' Both displays are switched on so that both scaled
                                        ' pressures can be read.
                                        DisplayPressure1 = True : DisplayPressure2 = True
                                        Tick(MainScreenMenu.Timer1)
                                        Assert.Equal("DEPTH (meters)", MainScreenMenu.DepthLabel.Text)
                                        Assert.Equal("TENSION BAR (KiloGrams)", MainScreenMenu.TensionUnitsLabel.Text)
                                        ' D shows the down arrow, and the depth keeps its minus
                                        ' sign.
                                        Assert.True(MainScreenMenu.downarrow.Visible)
                                        Assert.False(MainScreenMenu.Uparrow.Visible)
                                        Assert.Equal("-1250.4", MainScreenMenu.DepthDisplayBox.Text)
                                        ' Pressure 2 is half of pressure 1 in the frame, 500
                                        ' against 1000, and the shown values keep that ratio, so
                                        ' one factor converts both.
                                        Assert.Equal(" 2548.08399", MainScreenMenu.PressureDisplayBox1.Text)
                                        Assert.Equal(" 1274.041995", MainScreenMenu.PressureDisplayBox2.Text)
                                        ' A garbled frame keeps the last depth, sign and all.
                                        Tick(MainScreenMenu.Timer1)
                                        Assert.Equal("-1250.4", MainScreenMenu.DepthDisplayBox.Text)
                                    End Sub)
                   End Using
               End Sub)
    End Sub

    ''' <summary>
    ''' Without pressures the frame is 28 bytes, 29 once depth has seven characters; the tick on
    ''' which depth first reaches 10000 still reads 28 and keeps speed and tension.
    ''' </summary>
    <Fact>
    Public Sub FramesWithoutPressuresFollowTheDepthLength()
        ' The extra argument makes the panel leave out the pressures; depths 9999.0, 10000.0 and
        ' 10001.0 are six, seven and seven characters long.
        Ui.Run(Sub()
                   Using New Panel("G U 9999.0 10.0 1500 0 0" & vbLf & "G U 10000.0 20.0 1600 0 0" & vbLf & "G U 10001.0 30.0 1700 0 0", " --no-pressures")
                       StartProgram(Sub()
                                        ' Set before the first tick, so the last assertion can
                                        ' show that no frame overwrote it.
                                        Pressure1 = "1000"
                                        ' 9999.0 fits the 28-byte frame, so depth and tension both
                                        ' come through.
                                        Tick(MainScreenMenu.Timer1)
                                        Assert.Equal("9999.0", MainScreenMenu.DepthDisplayBox.Text)
                                        Assert.Equal("  1500", MainScreenMenu.TensionDisplayBox.Text)
                                        Tick(MainScreenMenu.Timer1)
                                        Assert.Equal("10000.0", MainScreenMenu.DepthDisplayBox.Text)
                                        ' The frame's 1600 is not shown: this tick still read 28
                                        ' bytes of a 29-byte frame, so the tension stays at 1500.
                                        Assert.Equal("  1500", MainScreenMenu.TensionDisplayBox.Text)
                                        Tick(MainScreenMenu.Timer1)
                                        ' BytesToRead starts at 43 in the module; once depth has
                                        ' seven characters it is 29, one more than 28, and the
                                        ' third frame is read whole.
                                        Assert.Equal(29, BytesToRead)
                                        Assert.Equal("10001.0", MainScreenMenu.DepthDisplayBox.Text)
                                        Assert.Equal("  30.0", MainScreenMenu.SpeedTextBox.Text)
                                        Assert.Equal("  1700", MainScreenMenu.TensionDisplayBox.Text)
                                        ' Frames without pressures leave the last pressure as it was.
                                        Assert.Equal("1000", Pressure1)
                                    End Sub)
                   End Using
               End Sub)
    End Sub

End Class
