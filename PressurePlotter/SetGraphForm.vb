' Settings dialog that edits shared plot options and copies each change onto labels of the
' MainMenu form. The radio buttons swap the PlotPressure1 and PlotPressure2 flags, setting one and
' clearing the other. The buttons prompt with InputBox for the scale, well, company and comment
' text. Each accepted value is written to this form's box and then to the matching MainMenu label.
Option Strict Off
Option Explicit On

Public Class SetGraphForm

    Private Sub Pressure1RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pressure1RadioButton.CheckedChanged
        ' Only switches when Pressure2 is the current plot; otherwise the flags and label are left
        ' as they are.
        If PlotPressure2 = True Then
            PlotPressure1 = True
            PlotPressure2 = False
            MainMenu.PlotLabel.Text = "Plot: Pressure1"
        End If
    End Sub

    Private Sub Pressure2RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pressure2RadioButton.CheckedChanged
        ' Mirror of the Pressure1 handler: acts only when Pressure1 is the current plot.
        If PlotPressure1 = True Then
            PlotPressure1 = False
            PlotPressure2 = True
            MainMenu.PlotLabel.Text = "Plot: Pressure2"
        End If
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub RecordTimeBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WellNameBox.TextChanged

    End Sub

    Private Sub PressureScaleButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PressureScaleButton.Click

        Dim Reply As String

        ' The current scale is offered as the default answer; Cancel or a blank reply returns an
        ' empty string and leaves the scale unchanged.
        Reply = InputBox("Enter Max Pressure Scale", "Input Required", MaxPressureScale)
        If Reply = "" Then Exit Sub
        ' Val gives 0 for text with no leading number, so such input fails the lower bound; for
        ' example 50 is rejected while 100 and 15000 are accepted.
        If Val(Reply) < 100 Or Val(Reply) > 15000 Then
            MsgBox("Value Is Out Of Range - Re-enter!", 16, "Pressure Scale Input Error")
            Exit Sub
        End If
        MaxPressureScale = Reply
        MaxPressureScaleBox.Text = MaxPressureScale
        MainMenu.ScaleLabel.Text = "Scale: " & MaxPressureScale

        'Show new max pressure scale on MainMenu screen

    End Sub

    Private Sub WellNameButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WellNameButton.Click

        ' Cancel returns an empty string, so the box is cleared and the label shows just "Well: ".
        WellNameBox.Text = InputBox(vbCrLf & "Enter Well Name And Click OK" & vbCrLf & vbCrLf & "Or Click Cancel To Clear", _
           "Edit Well Name", "Default Well Name")

        MainMenu.WellLabel.Text = "Well: " & WellNameBox.Text

    End Sub

    Private Sub MaxPressureScaleBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaxPressureScaleBox.TextChanged

    End Sub

    Private Sub CompanyNameButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompanyNameButton.Click

        ' As with the well name, Cancel clears both the box and the label text after "Company: ".
        CompanyNameBox.Text = InputBox(vbCrLf & "Enter Company Name And Click OK" & vbCrLf & vbCrLf & "Or Click Cancel To Clear", _
           "Edit Company Name", "Default Company Name")

        MainMenu.CompanyLabel.Text = "Company: " & CompanyNameBox.Text

    End Sub

    Private Sub CommentsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommentsButton.Click

        ' Cancel clears the comment in the same way.
        CommentsBox.Text = InputBox(vbCrLf & "Enter Comment And Click OK" & vbCrLf & vbCrLf & "Or Click Cancel To Clear", _
           "Edit Comment", "Default Comment")

        MainMenu.CommentLabel.Text = "Comment: " & CommentsBox.Text

    End Sub

    ''' <summary>
    ''' Values already written to the shared flags and MainMenu labels stay after this form closes.
    ''' </summary>
    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click

        'Close this form
        Me.Close()

    End Sub
End Class
