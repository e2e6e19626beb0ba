Imports Xunit
Imports Pressure_Plotter

''' <summary>
''' Job 11: the Tension Scales dialog, captioned by units, sets the bar's and the dial's ranges.
''' </summary>
Public Class TensionScaleTests

    <Fact>
    Public Sub TheChosenButtonsSetTheBarAndDialRanges()
        Ui.Run(Sub()
                   ' TensionUnits is set before the click so the dialog is captioned in kilograms,
                   ' and the 0_10000 button reads 0-5000.
                   TensionUnits = "K"
                   WhenShown("Tension Scales", Sub(Dialog)
                                                   Assert.Equal("KILOGRAMS", SetTensionScale.FeetMetersBox.Text)
                                                   Assert.Equal("0-5000", SetTensionScale.BarScale0_10000.Text)
                                                   ' These choices and EXIT are expected to give a bar
                                                   ' to 5000 with five numbered and twenty lined tics,
                                                   ' a dial from -250 to 250, and incremental mode.
                                                   SetTensionScale.BarScale0_10000.Checked = True
                                                   SetTensionScale.AnalogButton0_500.Checked = True
                                                   SetTensionScale.IncrementalButton.Checked = True
                                                   Click(SetTensionScale.ExitButton)
                                               End Sub)
                   ' The dialog is modal, so the queued handler makes its choices while Click
                   ' waits.
                   Click(SetupMenu.TenScaleButton)
                   Assert.Equal(5000.0, MainScreenMenu.AxSlider.Max)
                   Assert.Equal(5000.0, MainScreenMenu.AxSlider.TicEnd)
                   Assert.Equal(5.0, MainScreenMenu.AxSlider.TicMaxNumber)
                   Assert.Equal(20, MainScreenMenu.AxSlider.TicLineNum)
                   Assert.Equal(-250.0, MainScreenMenu.AxMeter.PanelMin)
                   Assert.Equal(250.0, MainScreenMenu.AxMeter.TicMaxNumber)
                   Assert.Equal("INCREMENTAL", MainScreenMenu.DiffIncLabel.Text)

                   ' In pounds the same dialog is opened again. The 0_15000 and 0_1000 buttons are
                   ' expected to give a bar to 2000 with ten lined tics and a dial from -1000 to
                   ' 1000.
                   TensionUnits = "P"
                   WhenShown("Tension Scales", Sub(Dialog)
                                                   Assert.Equal("POUNDS", SetTensionScale.FeetMetersBox.Text)
                                                   SetTensionScale.BarScale0_15000.Checked = True
                                                   SetTensionScale.AnalogButton0_1000.Checked = True
                                                   ' Choosing differential here also leaves the dialog
                                                   ' in that mode for later runs.
                                                   SetTensionScale.DifferentialButton.Checked = True
                                                   Click(SetTensionScale.ExitButton)
                                               End Sub)
                   Click(SetupMenu.TenScaleButton)
                   Assert.Equal(2000.0, MainScreenMenu.AxSlider.Max)
                   Assert.Equal(2.0, MainScreenMenu.AxSlider.TicMaxNumber)
                   Assert.Equal(10, MainScreenMenu.AxSlider.TicLineNum)
                   Assert.Equal(1000.0, MainScreenMenu.AxMeter.PanelMax)
                   Assert.Equal(-1000.0, MainScreenMenu.AxMeter.TicMinNumber)
                   Assert.Equal("DIFFERENTIAL", MainScreenMenu.DiffIncLabel.Text)
               End Sub)
    End Sub

End Class
