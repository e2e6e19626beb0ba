Imports System.IO
Imports Pressure_Plotter

''' <summary>
''' The depth panel stand-in joined by socat to COM1 in the working folder, as start.sh joins it.
''' </summary>
Public Class Panel
    Implements IDisposable

    Private Socat As Process

    ''' <summary>
    ''' A panel answering from Readings, one reading a line.
    ''' </summary>
    Public Sub New(ByVal Readings As String, Optional ByVal Options As String = "")
        Start("python3 " & Path.Combine(StubsFolder(), "depth_panel.py") & " readings.txt" & Options, Readings)
    End Sub

    Private Sub New()
        Start("dd of=/dev/null status=none", "")
    End Sub

    Private Sub Start(ByVal Command As String, ByVal Readings As String)
        File.WriteAllText("readings.txt", Readings)
        Socat = Process.Start(New ProcessStartInfo("socat", "pty,raw,echo=0,link=COM1 EXEC:""" & Command & """") With {.UseShellExecute = False})
        Do Until File.Exists("COM1")
            Threading.Thread.Sleep(20)
        Loop
        Threading.Thread.Sleep(200)
    End Sub

    ''' <summary>
    ''' A panel that never answers.
    ''' </summary>
    Public Shared Function Silent() As Panel
        Return New Panel()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        oCP.Close()
        If Not Socat.HasExited Then Socat.Kill()
        Socat.WaitForExit()
    End Sub

    Private Shared Function StubsFolder() As String
        Dim Folder As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until Directory.Exists(Path.Combine(Folder, "stubs"))
            Folder = Path.GetDirectoryName(Folder.TrimEnd(Path.DirectorySeparatorChar))
        Loop
        Return Path.Combine(Folder, "stubs")
    End Function
End Class
