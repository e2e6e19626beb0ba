Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms
Imports Pressure_Plotter

''' <summary>
''' Runs test code on the one thread that owns every form, as the program's own thread does, in a
''' fresh working folder, and answers the dialogs that the code shows, as a user would.
''' </summary>
Public Module Ui
    Private Invoker As Control
    Private ReadOnly Pollers As New List(Of Windows.Forms.Timer)
    Private Pending As Exception

    ''' <summary>
    ''' The titles of the dialogs answered in this run, in order.
    ''' </summary>
    Public ReadOnly Answered As New List(Of String)

    Public Sub Run(ByVal Action As Action)
        If Invoker Is Nothing Then
            Dim Started As New ManualResetEvent(False)
            Dim Owner As New Thread(Sub()
                                        Invoker = New Control()
                                        Invoker.CreateControl()
                                        Started.Set()
                                        Application.Run()
                                    End Sub)
            Owner.SetApartmentState(ApartmentState.STA)
            Owner.IsBackground = True
            Owner.Start()
            Started.WaitOne()
        End If
        Dim Folder As String = Path.Combine(Path.GetTempPath(), "PressurePlotter.Tests", Guid.NewGuid().ToString())
        Directory.CreateDirectory(Path.Combine(Folder, "C:", "Log Files"))
        Environment.CurrentDirectory = Folder
        Answered.Clear()
        Pending = Nothing
        Dim Failure As Exception = Nothing
        Invoker.Invoke(New MethodInvoker(Sub()
                                             Try
                                                 Action()
                                                 If Pending IsNot Nothing Then Throw Pending
                                             Catch ex As Exception
                                                 Failure = If(Pending, ex)
                                             Finally
                                                 For Each Poller As Windows.Forms.Timer In Pollers
                                                     Poller.Dispose()
                                                 Next
                                                 Pollers.Clear()
                                             End Try
                                         End Sub))
        If Failure IsNot Nothing Then
            Throw New Exception(Failure.ToString(), Failure)
        End If
    End Sub

    ''' <summary>
    ''' Runs Main as the program starts, then Act once the main screen shows, its polling left to
    ''' Act's ticks, and closes the screen as its window's close box does.
    ''' </summary>
    Public Sub StartProgram(ByVal Act As Action)
        WhenShown(MainScreenMenu.Text, Sub(Screen)
                                           MainScreenMenu.Timer1.Enabled = False
                                           Act()
                                           Screen.Close()
                                       End Sub)
        Main()
    End Sub

    ''' <summary>
    ''' Once a dialog titled Title shows, types Typed into its text box, if given, and clicks its
    ''' button labelled Button.
    ''' </summary>
    Public Sub Answer(ByVal Title As String, ByVal Button As String, Optional ByVal Typed As String = Nothing)
        WhenShown(Title, Sub(Dialog)
                             For Each Item As Control In Dialog.Controls
                                 If Typed IsNot Nothing AndAlso TypeOf Item Is TextBox Then Item.Text = Typed
                             Next
                             For Each Item As Control In Dialog.Controls
                                 If TypeOf Item Is Button AndAlso Item.Text = Button Then
                                     Click(Item)
                                     Return
                                 End If
                             Next
                             Throw New InvalidOperationException("No button " & Button & " on " & Title)
                         End Sub)
    End Sub

    ''' <summary>
    ''' Once a dialog titled Title shows, hands it to Act, which answers it. What Act throws closes
    ''' the dialog and is thrown by Run.
    ''' </summary>
    Public Sub WhenShown(ByVal Title As String, ByVal Act As Action(Of Form))
        Dim Poller As New Windows.Forms.Timer With {.Interval = 20}
        AddHandler Poller.Tick, Sub()
                                    For Each Dialog As Form In Application.OpenForms
                                        If Dialog.Visible AndAlso Dialog.Modal AndAlso Dialog.Text = Title Then
                                            Poller.Stop()
                                            Answered.Add(Title)
                                            Try
                                                Act(Dialog)
                                            Catch ex As Exception
                                                If Pending Is Nothing Then Pending = ex
                                                Dialog.Close()
                                            End Try
                                            Return
                                        End If
                                    Next
                                End Sub
        Pollers.Add(Poller)
        Poller.Start()
    End Sub

    ''' <summary>
    ''' The log that Main opened. The program keeps it open, so another program reads it, as a user
    ''' would.
    ''' </summary>
    Public Function LogText() As String
        Dim Reader As Process = Process.Start(New ProcessStartInfo("cat", """" & Directory.GetFiles("C:/Log Files")(0) & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Return Reader.StandardOutput.ReadToEnd()
    End Function

    ''' <summary>
    ''' Clicks a button, as the mouse does, whether or not its form is shown.
    ''' </summary>
    Public Sub Click(ByVal Button As Control)
        Raise(Button, "OnClick")
    End Sub

    ''' <summary>
    ''' One tick of a form's timer.
    ''' </summary>
    Public Sub Tick(ByVal Timer As Windows.Forms.Timer)
        Raise(Timer, "OnTick")
    End Sub

    Private Sub Raise(ByVal Source As Object, ByVal Method As String)
        Source.GetType().GetMethod(Method, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {GetType(EventArgs)}, Nothing).Invoke(Source, {EventArgs.Empty})
    End Sub
End Module
