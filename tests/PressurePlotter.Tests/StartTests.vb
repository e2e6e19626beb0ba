Imports Xunit
Imports Pressure_Plotter

Public Class StartTests
    <Fact>
    Public Sub CommConnectOnAMissingPortFails()
        Ui.Run(Sub()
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
End Class
