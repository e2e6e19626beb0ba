Imports System.Reflection
Imports Xunit
Imports Pressure_Plotter

''' <summary>
''' Job 3: the dial shows tension steps (differential) or tension from a zero (incremental).
''' </summary>
Public Class DialModeTests

    ''' <summary>
    ''' The first six ticks are differential and read the first six tensions, then one incremental
    ''' tick, a reset and one more tick read the last two.
    ''' </summary>
    <Fact>
    Public Sub TheHandStepsAndDecaysOrCountsFromTheZero()
        ' Taken against LastTension 1000 and then against each other, the first six tensions step
        ' by 0, +100, +5, 0, -200 and 0; 1200 and 1250 are left for the later ticks.
        Dim Tensions() As Integer = {1000, 1100, 1105, 1105, 905, 905, 1200, 1250}
        Ui.Run(Sub()
                   Using New Panel(String.Join(vbLf, Array.ConvertAll(Tensions, Function(Tension) "E U 100.0 10.0 " & Tension & " 0 0")))
                       StartProgram(Sub()
                                        ' Setting LastTension to the first tension makes the first
                                        ' step zero, so the hand starts at 0.
                                        LastTension = "1000"
                                        Dim Hands As New List(Of Double)
                                        For Count As Integer = 1 To 6
                                            Tick(MainScreenMenu.Timer1)
                                            Hands.Add(MainScreenMenu.AxMeter.HandValue)
                                        Next
                                        ' Against steps of 0, 100, 5, 0, -200 and 0, the expected
                                        ' hand moves 10 toward zero on the ticks with a step of 5
                                        ' or 0, and -120 is 80 plus the -200 step.
                                        Assert.Equal({0.0, 100.0, 90.0, 80.0, -120.0, -110.0}, Hands)
                                        SetTensionScale.IncrementalButton.Checked = True
                                        Assert.Equal("INCREMENTAL", MainScreenMenu.DiffIncLabel.Text)
                                        Tick(MainScreenMenu.Timer1)
                                        ' 295 is 1200 less 905, the tension of the last
                                        ' differential tick, so that tension is the zero when
                                        ' incremental mode is chosen.
                                        Assert.Equal(295.0, MainScreenMenu.AxMeter.HandValue)
                                        Click(MainScreenMenu.ResetButton)
                                        Assert.Equal(0.0, MainScreenMenu.AxMeter.HandValue)
                                        Tick(MainScreenMenu.Timer1)
                                        ' 50 is 1250 less 1200, the tension read just before the
                                        ' reset, so the reset takes that tension as the new zero.
                                        Assert.Equal(50.0, MainScreenMenu.AxMeter.HandValue)
                                        SetTensionScale.DifferentialButton.Checked = True
                                        Assert.Equal("DIFFERENTIAL", MainScreenMenu.DiffIncLabel.Text)
                                    End Sub)
                   End Using
               End Sub)
    End Sub

    ''' <summary>
    ''' The dial's event provider lets a handler be removed when none is connected.
    ''' </summary>
    <Fact>
    Public Sub RemovingAHandlerWhenNoneIsConnectedDoesNothing()
        ' The provider type is looked up by name in the assembly that holds MeterClass and built
        ' through a public instance constructor, with Nothing as its only argument.
        Dim Provider As Object = Activator.CreateInstance(GetType(dalvaRo.MeterClass).Assembly.GetType("dalvaRo.__Meter_EventProvider"), BindingFlags.Instance Or BindingFlags.Public, Nothing, {Nothing}, Nothing)
        ' remove_Change is the remover Visual Basic gives the Change event; the test passes when
        ' invoking it with Nothing on a provider with no handlers throws nothing.
        Provider.GetType().GetMethod("remove_Change").Invoke(Provider, {Nothing})
    End Sub

End Class
