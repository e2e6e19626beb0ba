Imports Xunit
Imports Pressure_Plotter

''' <summary>
''' Job 1: Main opens the log, finds the ports and connects.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub CommConnectOnAMissingPortFails()
        Ui.Run(Sub()
                   ' Port 7 has no device behind it in the working folder, so CommConnect is
                   ' expected to fail and both screens to say NOT CONNECTED.
                   intCommPort = 7
                   intBaud = 38400
                   intData = 8
                   bytParity = Rs232.DataParity.Parity_None
                   bytStop = Rs232.DataStopBit.StopBit_1
                   Assert.False(CommSettings.CommConnect())
                   Assert.Equal("NOT CONNECTED", MainScreenMenu.CommConnectedBox.Text)
                   Assert.Equal("NOT CONNECTED", SetupMenu.CommConnectedBox.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub MainConnectsToThePanel()
        Ui.Run(Sub()
                   Using New Panel("E U 100.0 10.0 1200 0 0")
                       StartProgram(Sub()
                                        ' The panel's COM1 link lets Main connect with the
                                        ' settings shown.
                                        Assert.Equal("CONNECTED", MainScreenMenu.CommConnectedBox.Text)
                                        Assert.Equal("COM 1 38400", MainScreenMenu.CommSettingsBox.Text)
                                        Assert.Equal("DIFFERENTIAL", MainScreenMenu.DiffIncLabel.Text)
                                        Assert.False(MainScreenMenu.PressureDisplayBox1.Visible)
                                    End Sub)
                   End Using
                   ' mComs is indexed by port number: COM1 is found, COM2 is not, and the combo
                   ' lists only COM1.
                   Assert.True(mComs(1))
                   Assert.False(mComs(2))
                   Assert.Equal({"COM1"}, CommSettings.ComboBox1.Items.Cast(Of String)())
                   ' LogText reads the log through cat, because Main holds the file open.
                   Assert.StartsWith("Remote Hoistman And Pressure Log Begins On: ", LogText())
               End Sub)
    End Sub

End Class
