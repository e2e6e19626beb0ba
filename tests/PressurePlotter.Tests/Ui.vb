Imports System.Threading
Imports System.Windows.Forms

''' <summary>
''' Runs test code on the one thread that owns every form, as the program's own thread does.
''' </summary>
Public Module Ui
    Private Invoker As Control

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
        Dim Failure As Exception = Nothing
        Invoker.Invoke(New MethodInvoker(Sub()
                                             Try
                                                 Action()
                                             Catch ex As Exception
                                                 Failure = ex
                                             End Try
                                         End Sub))
        If Failure IsNot Nothing Then
            Throw New Exception(Failure.Message, Failure)
        End If
    End Sub
End Module
