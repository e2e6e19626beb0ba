''' <summary>
''' The serial line to the depth panel, on System.IO.Ports.SerialPort. Port n is named "COM" & n.
''' </summary>
Public Class Rs232

    ' The values are those of System.IO.Ports.Parity and StopBits.
    Public Enum DataParity
        Parity_None = 0
        Parity_Odd = 1
        Parity_Even = 2
        parity_Mark = 3
    End Enum

    Public Enum DataStopBit
        StopBit_1 = 1
        StopBit_2 = 2
    End Enum

    ''' <summary>
    ''' The longest a Read waits, in milliseconds, kept under the main screen's 100 ms poll.
    ''' </summary>
    Private Const ReadTimeOut As Integer = 60

    Private Port As System.IO.Ports.SerialPort

    ''' <summary>
    ''' What the last Read received.
    ''' </summary>
    Public InputStreamString As String = ""

    ''' <summary>
    ''' Opens the port. Throws when the port cannot be opened.
    ''' </summary>
    Public Sub Open(ByVal PortNumber As Integer, ByVal Baud As Integer, ByVal DataBits As Integer, ByVal Parity As DataParity, ByVal StopBit As DataStopBit)
        Close()
        Port = New System.IO.Ports.SerialPort("COM" & PortNumber, Baud, CType(Parity, System.IO.Ports.Parity), DataBits, CType(StopBit, System.IO.Ports.StopBits))
        Port.Open()
    End Sub

    Public Sub Close()
        If Port IsNot Nothing Then
            Port.Close()
            Port = Nothing
        End If
    End Sub

    Public Sub ClearBothBuffers()
        If Port IsNot Nothing Then
            Port.DiscardInBuffer()
            Port.DiscardOutBuffer()
        End If
    End Sub

    Public Sub WriteToPort(ByVal Bytes() As Byte)
        Port.Write(Bytes, 0, Bytes.Length)
    End Sub

    Public Sub WriteStringToPort(ByVal Text As String)
        Port.Write(Text)
    End Sub

    ''' <summary>
    ''' Waits at most ReadTimeOut for Count bytes and keeps what came in InputStreamString. Returns
    ''' the count read, or -1 when nothing came. Ending on the time-out short of Count sets
    ''' SerialPortTimedOut.
    ''' </summary>
    Public Function Read(ByVal Count As Integer) As Integer
        Dim Buffer(Count - 1) As Byte
        Dim Total As Integer = 0
        Dim Clock As Diagnostics.Stopwatch = Diagnostics.Stopwatch.StartNew()
        Do While Total < Count
            Dim Remaining As Integer = ReadTimeOut - CInt(Clock.ElapsedMilliseconds)
            If Remaining <= 0 Then Exit Do
            Port.ReadTimeout = Remaining
            Try
                Total += Port.Read(Buffer, Total, Count - Total)
            Catch ex As TimeoutException
                Exit Do
            End Try
        Loop
        If Total < Count Then SerialPortTimedOut = True
        InputStreamString = System.Text.Encoding.ASCII.GetString(Buffer, 0, Total)
        If Total = 0 Then Return -1
        Return Total
    End Function

End Class
