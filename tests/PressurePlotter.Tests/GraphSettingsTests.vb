Imports Xunit
Imports Pressure_Plotter

''' <summary>
''' Jobs 14 and 15: the record duration, and the graph settings of the plotter menu.
''' </summary>
Public Class GraphSettingsTests

    ''' <summary>
    ''' Accepts 5, rejects 16 with an error message, and keeps 5 when the prompt is cancelled.
    ''' </summary>
    <Fact>
    Public Sub TheRecordDurationTakesTwoToFifteenMinutes()
        Ui.Run(Sub()
                   ' RecordVal is the record time in seconds, as Main derives it with
                   ' Val(RecordTime) * 60, so "2" pairs with 120.
                   RecordTime = "2" : RecordVal = 120
                   Answer("Input Required", "OK", "5")
                   Click(MainMenu.RecordDuration)
                   ' 5 minutes times 60 gives 300 seconds, while the menu box shows the minutes.
                   Assert.Equal(300.0, RecordVal)
                   Assert.Equal("5", MainMenu.RecordTimeBox.Text)
                   ' 16 is one past the fifteen-minute top, so the prompt is followed by an error
                   ' message and nothing changes.
                   Answer("Input Required", "OK", "16")
                   Answer("Record Time Error", "OK")
                   Click(MainMenu.RecordDuration)
                   Answer("Input Required", "Cancel")
                   Click(MainMenu.RecordDuration)
                   ' The cancelled prompt leaves the time at 5 and the seconds at 300.
                   Assert.Equal("5", RecordTime)
                   Assert.Equal(300.0, RecordVal)
                   ' Only the 16 brings up the error message; the cancel ends with the prompt
                   ' alone.
                   Assert.Equal({"Input Required", "Input Required", "Record Time Error", "Input Required"}, Answered)
               End Sub)
    End Sub

    ''' <summary>
    ''' Edits the graph settings inside the settings dialog, then checks that the module variables
    ''' and the plotter menu's labels follow once it closes.
    ''' </summary>
    <Fact>
    Public Sub TheGraphSettingsReachTheMenu()
        Ui.Run(Sub()
                   ' Starts from Main's defaults, because module variables keep their values from
                   ' earlier tests.
                   MaxPressureScale = "15000"
                   SetGraphMenu.Pressure1RadioButton.Checked = True
                   WhenShown("SetGraphForm", Sub(Dialog)
                                                 ' 8000 is accepted as the new top of the pressure
                                                 ' axis.
                                                 Answer("Input Required", "OK", "8000")
                                                 Click(SetGraphMenu.PressureScaleButton)
                                                 ' 50 is refused with an error message, and the
                                                 ' assertion below shows the scale stays at 8000.
                                                 Answer("Input Required", "OK", "50")
                                                 Answer("Pressure Scale Input Error", "OK")
                                                 Click(SetGraphMenu.PressureScaleButton)
                                                 ' Choosing pressure 2 sets PlotPressure2 and clears
                                                 ' PlotPressure1, as checked after the dialog closes.
                                                 SetGraphMenu.Pressure2RadioButton.Checked = True
                                                 Answer("Edit Company Name", "OK", "Acme")
                                                 Click(SetGraphMenu.CompanyNameButton)
                                                 Answer("Edit Well Name", "OK", "Well 7")
                                                 Click(SetGraphMenu.WellNameButton)
                                                 ' Cancelling the comment prompt empties the comment,
                                                 ' as the "Comment: " label below shows, unlike a
                                                 ' cancelled record time, which keeps its value.
                                                 Answer("Edit Comment", "Cancel")
                                                 Click(SetGraphMenu.CommentsButton)
                                                 Click(SetGraphMenu.ExitButton)
                                             End Sub)
                   ' The settings button opens the dialog; the handler registered above runs while
                   ' it is shown and ends by clicking Exit.
                   Click(MainMenu.SettingsButton)
                   Assert.Equal("8000", MaxPressureScale)
                   Assert.Equal("Scale: 8000", MainMenu.ScaleLabel.Text)
                   Assert.True(PlotPressure2)
                   Assert.False(PlotPressure1)
                   Assert.Equal("Plot: Pressure2", MainMenu.PlotLabel.Text)
                   Assert.Equal("Company: Acme", MainMenu.CompanyLabel.Text)
                   Assert.Equal("Well: Well 7", MainMenu.WellLabel.Text)
                   Assert.Equal("Comment: ", MainMenu.CommentLabel.Text)
                   ' Puts back the Pressure1 choice that Main makes at startup, for the tests that
                   ' follow.
                   SetGraphMenu.Pressure1RadioButton.Checked = True
               End Sub)
    End Sub

End Class
