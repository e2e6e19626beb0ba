Imports Xunit
Imports Pressure_Plotter

''' <summary>
''' Job 10: each pressure is switched on or off, once confirmed, from the main screen or the
''' plotter menu.
''' </summary>
Public Class PressureToggleTests

    <Fact>
    Public Sub APressureChangesOnlyWhenConfirmed()
        Ui.Run(Sub()
                   ' Ticks are left off and the panel stays silent, so only the buttons move the
                   ' pressure flags.
                   Using Panel.Silent()
                       StartProgram(Sub()
                                        Dim Question As String = Nothing
                                        ' The question is read and Yes clicked while the modal
                                        ' dialog is open. The click on the main screen's button
                                        ' returns only after the dialog closes.
                                        WhenShown("Response Required", Sub(Dialog)
                                                                           Question = Respond.ResponseLabel.Text
                                                                           Click(Respond.YesButton)
                                                                       End Sub)
                                        Click(MainScreenMenu.Pressure1Button)
                                        Assert.Equal("Are You Sure That You Want To Enable Pressure 1?", Question)
                                        Assert.True(DisplayPressure1)
                                        Assert.True(MainScreenMenu.PressureDisplayBox1.Visible)
                                        ' After acting on Yes, the program is expected to clear
                                        ' Response again.
                                        Assert.False(Response)

                                        ' Answering NO is expected to leave pressure 2 off and its
                                        ' label hidden.
                                        Answer("Response Required", "NO")
                                        Click(MainScreenMenu.Pressure2Button)
                                        Assert.False(DisplayPressure2)
                                        Assert.False(MainScreenMenu.Pressure2Label.Visible)

                                        Answer("Response Required", "YES")
                                        ' The plotter menu's button toggles the same flag as the
                                        ' main screen's button. Pressure 1, on since the first
                                        ' answer, goes off, and the main screen's box hides.
                                        Click(MainMenu.Pressure1Button)
                                        Assert.False(DisplayPressure1)
                                        Assert.False(MainScreenMenu.PressureDisplayBox1.Visible)
                                    End Sub)
                   End Using
               End Sub)
    End Sub

End Class
