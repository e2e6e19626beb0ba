Imports System.Drawing
Imports System.Windows.Forms
Imports Xunit
Imports Pressure_Plotter

''' <summary>
''' Job 12: the Comm Port Settings dialog sets the port and reconnects it.
''' </summary>
Public Class CommSettingsTests

    ''' <summary>
    ''' Walks through one OK that changes the baud and parity, one Cancel, and one OK after the
    ''' panel is gone, checking the module's settings and both status boxes each time.
    ''' </summary>
    <Fact>
    Public Sub TheChosenSettingsReconnectThePort()
        Ui.Run(Sub()
                   ' The panel sends this one frame in the format the live display tests use; here
                   ' it mainly has to be present so that COM1 can open.
                   Dim Line As New Panel("E U 100.0 10.0 1200 0 0")
                   Try
                       StartProgram(Sub()
                                        WhenShown("Comm Port Settings", Sub(Dialog)
                                                                            ' FindCommPorts lists only the ports whose probe
                                                                            ' Open succeeded at startup, so COM1 has to be the
                                                                            ' only one that opened.
                                                                            Assert.Equal({"COM1"}, CommSettings.ComboBox1.Items.Cast(Of String)())
                                                                            Assert.Equal("COM1", CommSettings.ComboBox1.SelectedItem)
                                                                            ' The lists start on the current settings set in
                                                                            ' VisibleChanged: CStr(38400) gives "38400", and
                                                                            ' Mid("Parity_None", 8) skips the seven characters
                                                                            ' of "Parity_" to give "None".
                                                                            Assert.Equal("38400", CommSettings.ComboBox2.SelectedItem)
                                                                            Assert.Equal("None", CommSettings.ComboBox3.SelectedItem)
                                                                            ' Only the baud and parity lists change, so the port
                                                                            ' and the data and stop bits keep their startup
                                                                            ' values.
                                                                            CommSettings.ComboBox2.SelectedItem = "19200"
                                                                            CommSettings.ComboBox3.SelectedItem = "Even"
                                                                            Click(CommSettings.OKButton)
                                                                        End Sub)
                                        Click(SetupMenu.CommSettingsButton)
                                        ' Str puts a leading space before a positive number, so
                                        ' "COM" & Str(1) & Str(19200) reads "COM 1 19200", the
                                        ' same format Main writes at startup.
                                        Assert.Equal("COM 1 19200", MainScreenMenu.CommSettingsBox.Text)
                                        Assert.Equal("COM 1 19200", SetupMenu.CommSettingsBox.Text)
                                        ' Choosing "Even" in the parity list comes back as
                                        ' Parity_Even in bytParity.
                                        Assert.Equal(Rs232.DataParity.Parity_Even, bytParity)
                                        ' Reconnecting with the new settings succeeds, and
                                        ' CONNECTED is the text CommConnect writes when Open does
                                        ' not throw.
                                        Assert.True(CommConnected)
                                        Assert.Equal("CONNECTED", SetupMenu.CommConnectedBox.Text)

                                        ' Cancel keeps the port and its settings.
                                        WhenShown("Comm Port Settings", Sub(Dialog)
                                                                            CommSettings.ComboBox2.SelectedItem = "9600"
                                                                            ' Cancel sets bGo False, so the 9600 chosen in the
                                                                            ' list must not reach intBaud.
                                                                            Click(CommSettings.CancelCommButton)
                                                                        End Sub)
                                        Click(SetupMenu.CommSettingsButton)
                                        Assert.Equal("COM 1 19200", SetupMenu.CommSettingsBox.Text)
                                        Assert.Equal(19200, intBaud)

                                        ' The panel is unplugged; the reconnect fails.
                                        Line.Dispose()
                                        ' OK with no list changed retries the same settings, and
                                        ' this time they fail because the panel was disposed just
                                        ' above.
                                        Answer("Comm Port Settings", "OK")
                                        Click(SetupMenu.CommSettingsButton)
                                        Assert.False(CommConnected)
                                        ' CommConnect writes NOT CONNECTED to both status boxes
                                        ' when Open throws.
                                        Assert.Equal("NOT CONNECTED", MainScreenMenu.CommConnectedBox.Text)
                                        Assert.Equal(Color.Red, MainScreenMenu.CommSettingsBox.ForeColor)
                                        Assert.Equal(Color.Red, SetupMenu.CommConnectedBox.ForeColor)
                                    End Sub)
                   Finally
                       ' The Finally releases the panel however the test ends, including when an
                       ' assertion fails before the unplug step.
                       Line.Dispose()
                   End Try
               End Sub)
    End Sub

End Class
