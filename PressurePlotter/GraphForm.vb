' Shows a pressure-versus-time line chart read from the comma-separated pressure log, and lets the
' user save, print or close it. Loading the form builds one chart region with a caption, a grid, a
' PSI data axis and a time label axis. It then starts Timer1, whose ticks reload and redraw the
' chart from the log file a limited number of times before stopping. All settings come from
' module-level globals and the graph-setup form, so those must be filled in before the form is
' shown.
Imports RMChart
Imports System.Drawing.Printing
Imports System.ComponentModel

Public Class GraphForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        ' Stopping the timer first means no further tick reloads the chart from the log while the
        ' form closes.
        Timer1.Enabled = False
        Me.Close()

    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Timer1.Enabled = False

        ' Str puts a leading space before positive numbers, so ChartNumber 1 gives "PressureChart
        ' 1.jpg" in the current directory. The counter is raised afterwards so the next save gets
        ' a new name.
        Chart.Draw2File("PressureChart" & Str(ChartNumber) & ".jpg")
        MsgBox("Chart Was Saved As 'PressureChart" & Str(ChartNumber) + ".jpg' In The Current Directory", MsgBoxStyle.Information + MsgBoxStyle.OKOnly, Title:="Pressure Chart")
        ChartNumber = ChartNumber + 1

    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click

        If MsgBox("Send Current Chart To The Default Printer?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Title:="Pressure Chart") = vbYes Then

            PrintDocument1.DefaultPageSettings.Landscape = True
            Chart.Draw2Printer()

        End If

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Static locals keep their values between ticks. nCount counts ticks since the timer was
        ' started, and sPressureParam holds the log column used for the data series.
        Static nCount As Integer, sPressureParam As String


        ' Load calls this handler while the timer is still disabled, and that call only resets the
        ' tick count for the new run.
        If Timer1.Enabled = False Then nCount = 0 : Exit Sub

        If nCount < 1 Then
            Chart.Draw(True)
        End If

        nCount = nCount + 1

        ' With the default RecordTime "2", the first tick draws the chart in full and reloads it
        ' once, and the second tick stops the timer. A RecordTime of "1" stops on the first tick,
        ' before any reload.
        If nCount = Val(RecordTime) Then
            Timer1.Enabled = False
            Exit Sub

        End If

        ' PlotPressure1 selects log column 2 and otherwise column 3 is used; column 1 always
        ' supplies the axis labels.
        If PlotPressure1 = True Then
            sPressureParam = "2"
        Else
            sPressureParam = "3"
        End If

        With Chart.get_RMCRegion(1)

            Dim LinesToRead As String

            ' Six log lines are read per RecordTime unit, matching the label count set in Load;
            ' RecordTime "2" reads 12 lines (Str yields " 12").
            LinesToRead = Str(Val(RecordTime) * 6)

            ' A relative name, read from the current directory.
            .LineSeries(1).SetDataFile(PLogFileName, LinesToRead, sPressureParam, ",", False)
            .LabelAxis.SetLabelFile(PLogFileName, LinesToRead, "1", ",", False)

        End With


        Chart.Draw(False)

    End Sub

    Private Sub GraphForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The timer is disabled first so that the direct Timer1_Tick call at the end of Load only
        ' resets the tick counter.
        Timer1.Enabled = False

        cmdSave.Enabled = True
        cmdSaveAs.Enabled = True
        cmdPrint.Enabled = True
        nChangeData = False

        With Me.Chart

            .Reset()
            .RMCWidth = 700
            .RMCHeight = 450

            Chart.AddRegion()

            With .get_RMCRegion(1)

                .SetProperties(5, 5, -5, -5, , False)

                .AddCaption()

                .Caption.SetProperties("PRESSURE TEST" & vbCrLf & SetGraphMenu.CompanyNameBox.Text & " " & SetGraphMenu.WellNameBox.Text & vbCrLf & SetGraphMenu.CommentsBox.Text, RMC_COLOR_WHITE, RMC_COLOR_BLACK, 14, True)

                .AddGrid()
                .Grid.BackColor = RMC_COLOR_WHITE


                .AddDataAxis()

                ' The PSI axis runs from 0 to MaxPressureScale, which is 15000 by default.
                .DataAxis(1).SetProperties(RMC_DAXIS_ALIGN_LEFT, 0, Val(MaxPressureScale), 6, 10, RMC_COLOR_BLACK, RMC_COLOR_BLACK, RMC_SOLID, 0, , "PSI", , RMC_TEXT_HORIZONTAL)

                .AddLabelAxis()
                .LabelAxis.SetProperties(1, Val(RecordTime) * 6, RMC_LAXIS_ALIGN_BOTTOM, 8, RMC_COLOR_BLACK, RMC_TEXT_CENTERED, RMC_COLOR_BLACK, RMC_SOLID, "TIME" & vbCrLf & Today)

                Dim LinesToRead As String

                LinesToRead = Str(Val(RecordTime) * 6)

                .LabelAxis.SetLabelFile(PLogFileName, LinesToRead, "1", ",", False)

                .AddLineSeries()
                .LineSeries(1).SetProperties(RMC_LINE_SPLINE, RMC_LINE_WITHMARKERS, RMC_LINE_DASH, False, RMC_COLOR_BLACK, RMC_SERIES_CROSS, 1, RMC_VALUE_NONE, RMC_HATCH_NONE)

                ' The series first reads column 1, the same column as the labels; the first timer
                ' tick switches it to the chosen pressure column.
                .LineSeries(1).SetDataFile(PLogFileName, LinesToRead, "1", ",", False)

            End With

            .Draw(True)

        End With

        ' Calling the handler while the timer is disabled clears its static count. Enabling the
        ' timer afterwards starts a fresh run with a 1 ms interval.
        Timer1_Tick(sender, e)
        Timer1.Enabled = True
        Timer1.Interval = 1

    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

    End Sub

    Private Sub SaveFileDialog1_FileOk(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk

    End Sub

    Private Sub cmdSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveAs.Click
        ' Unlike cmdSave, this path writes to a user-chosen name and leaves ChartNumber unchanged.
        SaveFileDialog1.Filter = "JPG Files (*.jpg) |*.jpg"

        SaveFileDialog1.FileName = ""
        SaveFileDialog1.ShowDialog()

        ' FileName is cleared first, so a cancelled dialog leaves it empty, nothing is saved and
        ' the timer keeps running.
        If SaveFileDialog1.FileName = "" Then

        Else

            Timer1.Enabled = False
            Chart.Draw2File(SaveFileDialog1.FileName)

        End If

    End Sub

    'Form Level Variable
    Private nChangeData As Boolean

End Class
