Imports Xunit
Imports Pressure_Plotter

''' <summary>
''' Jobs 8 and 13: the About dialog, and the plotter menu with the panel's values.
''' </summary>
Public Class PlotterMenuTests

    <Fact>
    Public Sub TheMenuShowsTheReadings()
        Ui.Run(Sub()
                   Using New Panel("E U 1250.4 35.2 2480 1510 980")
                       StartProgram(Sub()
                                        ' Pressure 1 is switched on before the single tick reads
                                        ' the frame. Its box then shows 1510, while pressure 2,
                                        ' left off, reads Disabled.
                                        DisplayPressure1 = True
                                        Tick(MainScreenMenu.Timer1)
                                        WhenShown("Pressure Plotter", Sub(Menu)
                                                                          Assert.Equal("1250.4", MainMenu.DepthDisplayBox.Text)
                                                                          ' Each numeric box is expected padded to six
                                                                          ' characters, so tension 2480 reads "  2480" and
                                                                          ' speed 35.2 reads "  35.2".
                                                                          Assert.Equal("  2480", MainMenu.TensionDisplayBox.Text)
                                                                          Assert.Equal("  35.2", MainMenu.SpeedTextBox.Text)
                                                                          Assert.Equal("  1510", MainMenu.PressureDisplayBox1.Text)
                                                                          Assert.Equal("Disabled", MainMenu.PressureDisplayBox2.Text)
                                                                          Assert.Equal("2", MainMenu.RecordTimeBox.Text)
                                                                          Click(MainMenu.ExitButton)
                                                                      End Sub)
                                        Click(MainScreenMenu.PressurePlotterButton)
                                    End Sub)
                   End Using
                   ' StartProgram's handler adds the main screen's title when it fires, and the
                   ' plotter menu's title follows it.
                   Assert.Equal({"Northgate Logging Remote Hoistman Display", "Pressure Plotter"}, Answered)
               End Sub)
    End Sub

    <Fact>
    Public Sub HelpShowsTheAboutDialog()
        Ui.Run(Sub()
                   ' No program is started here. Click raises the help button's handler although
                   ' the main screen is not shown, and the About dialog is answered with its EXIT
                   ' button.
                   Answer("About", "EXIT")
                   Click(MainScreenMenu.HelpButton1)
                   Assert.Equal({"About"}, Answered)
               End Sub)
    End Sub

End Class
