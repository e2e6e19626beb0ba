' Defines an about dialog whose constructor builds its controls through InitializeComponent; the
' load handler and most label click handlers are empty, one handler opens a web page, and the exit
' button dismisses the form.
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms
Public Class AboutForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

#End Region

    Private Sub CompanyNameLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompanyNameLabel.Click
    End Sub

    Private Sub ProgramName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProgramName.Click
    End Sub

    Private Sub AboutForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub RevisionNum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RevisionNum.Click
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        ' Process.Start with a web address hands it to the system's default browser instead of
        ' opening it inside the form.
        System.Diagnostics.Process.Start("http://www.softwaremaker.example")
    End Sub

    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        ' Close ends this dialog, and if it was shown with ShowDialog that call then returns to
        ' its caller.
        Close()

    End Sub

End Class
