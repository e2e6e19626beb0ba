Imports System.Drawing
Imports System.IO
Imports System.Windows.Forms
Imports Xunit
Imports Pressure_Plotter

''' <summary>
''' Jobs 17 to 19: the pressure graph of pressurelog.txt, saved and printed.
''' </summary>
Public Class GraphTests

    ''' <summary>
    ''' Twelve lines as the recording writes them: the time, pressure 1 and pressure 2, each in a
    ''' print zone and followed by a comma.
    ''' </summary>
    Private Shared Sub WritePressureLog()
        ' Line n is stamped 21:00 plus 5n seconds, with pressure 1 of 7000 + 300n and pressure 2
        ' of 1000 + 50n, so the last line reads 21:00:55, 10300 and 1550.
        File.WriteAllLines("pressurelog.txt", Enumerable.Range(0, 12).Select(Function(Line) String.Format("21:00:{0:00}      ,  {1}        ,  {2}        ,", Line * 5, 7000 + Line * 300, 1000 + Line * 50)))
    End Sub

    ''' <summary>
    ''' Shows the graph, lets its timer load the plotted column, then Act, then closes it.
    ''' </summary>
    Private Shared Sub ShowGraph(ByVal Act As Action)
        ' The handler is registered before ShowDialog because ShowDialog does not return until the
        ' graph closes.
        WhenShown("Pressure Graph", Sub(Graph)
                                        ' The loop ends only once the graph's timer is no longer
                                        ' enabled, so Act runs after the plotted column has been
                                        ' loaded.
                                        Do While PlotDisplay.Timer1.Enabled
                                            Tick(PlotDisplay.Timer1)
                                        Loop
                                        Act()
                                        ' Closing the graph is what lets ShowDialog below return.
                                        Click(PlotDisplay.cmdClose)
                                    End Sub)
        PlotDisplay.ShowDialog()
    End Sub

    ''' <summary>
    ''' Saves once plotting pressure 1 and once plotting pressure 2, and checks that two numbered
    ''' charts with different pictures result.
    ''' </summary>
    <Fact>
    Public Sub SaveWritesTheChartOfThePlottedColumn()
        Ui.Run(Sub()
                   WritePressureLog()
                   ChartNumber = 1 : RecordTime = "2" : MaxPressureScale = "15000"
                   For Each First As Boolean In {True, False}
                       ' Exactly one of the two flags is set on each pass.
                       PlotPressure1 = First : PlotPressure2 = Not First
                       ShowGraph(Sub()
                                     Answer("Pressure Chart", "OK")
                                     Click(PlotDisplay.cmdSave)
                                 End Sub)
                   Next
                   ' Each quick save raises ChartNumber by one, so two saves from 1 leave 3 and
                   ' the files are numbered 1 and 2.
                   Assert.Equal(3, ChartNumber)
                   Assert.Equal({"Pressure Graph", "Pressure Chart", "Pressure Graph", "Pressure Chart"}, Answered)
                   Using Chart As New Bitmap(Path.GetFullPath("PressureChart 1.jpg"))
                       ' The saved picture is 700 by 450 pixels.
                       Assert.Equal(New Size(700, 450), Chart.Size)
                   End Using
                   ' Different bytes show that the two passes drew different columns of the same
                   ' log.
                   Assert.NotEqual(File.ReadAllBytes("PressureChart 1.jpg"), File.ReadAllBytes("PressureChart 2.jpg"))
               End Sub)
    End Sub

    ''' <summary>
    ''' Save As writes only when the file dialog is confirmed, and Print asks before printing.
    ''' </summary>
    <Fact>
    Public Sub SaveAsAndPrintAskFirst()
        Ui.Run(Sub()
                   WritePressureLog()
                   RecordTime = "2"
                   Dim Named As String = Path.GetFullPath("Named.jpg")
                   ShowGraph(Sub()
                                 Answer("Save As", "Cancel")
                                 Click(PlotDisplay.cmdSaveAs)
                                 ' A cancelled Save As leaves no picture in the working folder.
                                 Assert.Empty(Directory.GetFiles(".", "*.jpg"))
                                 WhenShown("Save As", Sub(Dialog)
                                                          ' The file-name field is the editable combo box, the
                                                          ' one whose style is not DropDownList; the full path
                                                          ' is typed there before Save is clicked.
                                                          Dialog.Controls.OfType(Of ComboBox)().First(Function(Box) Box.DropDownStyle <> ComboBoxStyle.DropDownList).Text = Named
                                                          Click(Dialog.Controls.OfType(Of Button)().First(Function(Item) Item.Text = "Save"))
                                                      End Sub)
                                 Click(PlotDisplay.cmdSaveAs)
                                 Assert.True(File.Exists(Named))
                                 ' Deleting the file lets the next cancelled Save As show that it
                                 ' writes nothing.
                                 File.Delete(Named)
                                 Answer("Save As", "Cancel")
                                 Click(PlotDisplay.cmdSaveAs)
                                 Assert.False(File.Exists(Named))
                                 ' Print asks first; it is answered No once and Yes once.
                                 Answer("Pressure Chart", "No")
                                 Click(PlotDisplay.cmdPrint)
                                 Answer("Pressure Chart", "Yes")
                                 Click(PlotDisplay.cmdPrint)
                             End Sub)
                   ' The graph's own message comes first, then the three Save As dialogs and the
                   ' two print questions, in the order they were shown.
                   Assert.Equal({"Pressure Graph", "Save As", "Save As", "Save As", "Pressure Chart", "Pressure Chart"}, Answered)
               End Sub)
    End Sub

End Class
