Imports System.IO
Imports Xunit
Imports Pressure_Plotter

''' <summary>
''' Job 4: the first good frame loads the settings that Exit wrote to C:\HOISTMAN.DAT.
''' </summary>
Public Class SettingsLoadTests

    <Fact>
    Public Sub TheFirstGoodFrameLoadsTheSettingsFile()
        Ui.Run(Sub()
                   ' The path is relative on this platform and lands in the C: folder that Run
                   ' creates. Its quoted fields give, in order: bar scale, dial scale, mode, the
                   ' two pressure flags, plot scale, port, plot choice, company, well and comment,
                   ' as the assertions below check.
                   File.WriteAllText("C:/HOISTMAN.DAT", """5000"",""500"",""Incremental"",""DisplayPressure1"",""NoDisplayPressure2"",""8000"","" 1"",""PlotPressure2"",""Acme"",""Well 7"",""Night shift"",")
                   Using New Panel("E U 100.0 10.0 1200 0 0")
                       StartProgram(Sub()
                                        ' FirstTime makes the next good frame load the file.
                                        FirstTime = True
                                        Tick(MainScreenMenu.Timer1)
                                        Assert.True(MainScreenMenu.PressureDisplayBox1.Visible)
                                    End Sub)
                   End Using
                   Assert.True(SetTensionScale.BarScale0_5000.Checked)
                   ' A bar scale of 5000 is expected as Max 5000 with five numbered and ten lined
                   ' tics. A dial scale of 500 is expected as a dial from -500 to 500.
                   Assert.Equal(5000.0, MainScreenMenu.AxSlider.Max)
                   Assert.Equal(5.0, MainScreenMenu.AxSlider.TicMaxNumber)
                   Assert.Equal(10, MainScreenMenu.AxSlider.TicLineNum)
                   Assert.Equal(500.0, MainScreenMenu.AxMeter.PanelMax)
                   Assert.Equal(-500.0, MainScreenMenu.AxMeter.TicMinNumber)
                   Assert.Equal("INCREMENTAL", MainScreenMenu.DiffIncLabel.Text)
                   ' In incremental mode, the frame's tension of 1200 becomes the zero.
                   Assert.Equal(1200.0, DiffTenZero)
                   Assert.True(DisplayPressure1)
                   Assert.False(DisplayPressure2)
                   Assert.Equal("Scale: 8000", MainMenu.ScaleLabel.Text)
                   Assert.Equal("COM 1 38400", MainScreenMenu.CommSettingsBox.Text)
                   Assert.True(PlotPressure2)
                   Assert.Equal("Plot: Pressure2", MainMenu.PlotLabel.Text)
                   Assert.Equal("Company: Acme", MainMenu.CompanyLabel.Text)
                   Assert.Equal("Well 7", SetGraphMenu.WellNameBox.Text)
                   Assert.Equal("Comment: Night shift", MainMenu.CommentLabel.Text)
                   ' Forms outlive the run on the shared UI thread, so the dialog is put back to
                   ' differential, which the start test expects.
                   SetTensionScale.DifferentialButton.Checked = True
               End Sub)
    End Sub

End Class
