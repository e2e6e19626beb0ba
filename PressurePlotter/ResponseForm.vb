Public Class ResponseForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' Set Response before Close so code reading it after the dialog closes sees this answer.
    ''' </summary>
    Private Sub YesButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YesButton.Click
        Response = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' No stores False in the same order.
    ''' </summary>
    Private Sub NoButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NoButton.Click
        Response = False
        Me.Close()
    End Sub

    Private Sub ResponseLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResponseLabel.Click

    End Sub
End Class
