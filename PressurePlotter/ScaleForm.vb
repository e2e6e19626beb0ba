''' <summary>
''' Sets the pressure display mode that is shared with MainScreenMenu. Choosing differential or
''' incremental writes the DiffTension flag and relabels DiffIncLabel on that form. Choosing
''' incremental also stores the current TENSION reading in DiffTenZero and zeroes the main meter's
''' hand. The scale, unit and load handlers have empty bodies, so those controls change nothing
''' here.
''' </summary>
Public Class ScaleForm

    Private Sub BarScale0_5000_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BarScale0_5000.CheckedChanged

    End Sub

    Private Sub BarScale0_15000_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BarScale0_15000.CheckedChanged

    End Sub

    Private Sub BarMeterGroupBox_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BarMeterGroupBox.Enter

    End Sub

    Private Sub ScaleForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        ' Closing keeps whatever mode the handlers have already written to shared state.
        Me.Close()
    End Sub

    Private Sub FeetMetersBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FeetMetersBox.TextChanged

    End Sub

    Private Sub BarScale0_10000_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BarScale0_10000.CheckedChanged

    End Sub

    Private Sub BarScale0_20000_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BarScale0_20000.CheckedChanged

    End Sub


    Private Sub AnalogButton0_1000_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnalogButton0_1000.CheckedChanged

    End Sub

    Private Sub AnalogButton0_500_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnalogButton0_500.CheckedChanged

    End Sub

    Private Sub DifferentialButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DifferentialButton.CheckedChanged
        ' CheckedChanged also fires when the button is cleared, so this test lets only the newly
        ' checked choice set the mode and label.
        If DifferentialButton.Checked Then
            DiffTension = True
            MainScreenMenu.DiffIncLabel.Text = "DIFFERENTIAL"
        End If
    End Sub

    Private Sub IncrementalButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IncrementalButton.CheckedChanged
        If IncrementalButton.Checked Then
            DiffTension = False
            MainScreenMenu.DiffIncLabel.Text = "INCREMENTAL"
            ' Val takes the leading number of TENSION, so "250" stores 250, and text with no
            ' leading number stores 0.
            DiffTenZero = Val(TENSION)
            MainScreenMenu.AxMeter.HandValue = 0
        End If
    End Sub
End Class
