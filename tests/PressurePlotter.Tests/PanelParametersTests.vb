Imports Xunit
Imports Pressure_Plotter

''' <summary>
''' Job 9: Panel Parameters sends "V", shows the reply and reconnects the port.
''' </summary>
Public Class PanelParametersTests

    <Fact>
    Public Sub TheSummaryShowsAndThePortReconnects()
        Ui.Run(Sub()
                   Dim Summary As String = Nothing
                   Using New Panel("E U 100.0 10.0 1200 0 0")
                       StartProgram(Sub()
                                        ' The handler is registered before the click because the
                                        ' dialog is modal. Click does not return until the dialog
                                        ' closes, and the handler's polling timer finds it in the
                                        ' meantime.
                                        WhenShown("Panel Parameters Display", Sub(Dialog)
                                                                                  ' The text is copied here, while the dialog is still
                                                                                  ' open, before EXIT closes it.
                                                                                  Summary = Verify.SummaryTextBox.Text
                                                                                  Click(Verify.ExitButton)
                                                                              End Sub)
                                        Click(MainScreenMenu.VerifyButton)
                                        ' Once the dialog is gone, the port is expected to be
                                        ' connected again, on port 1, which is the COM1 link that
                                        ' the panel makes.
                                        Assert.True(CommConnected)
                                        Assert.Equal("CONNECTED", MainScreenMenu.CommConnectedBox.Text)
                                    End Sub)
                   End Using
                   Assert.Contains("DEPTH PANEL PARAMETERS", Summary)
                   Assert.Contains("Pressures: ENABLED", Summary)
                   Assert.Equal(1, intCommPort)
               End Sub)
    End Sub

End Class
