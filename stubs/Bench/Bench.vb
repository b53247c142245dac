' Stand-in for the bench: one program playing the DC1000 and the LCR meter with a coil under test.
' The DC1000 answers on TCP at DC1000_PORT (socat joins it to a pty linked as /dev/ttyUSBn); the LCR
' meter answers at LCR_USB_PORT (USB, and serial through a pty linked as COM<n>) and at LCR_GPIB_PORT
' plus its GPIB address. The coil follows the bias current that the DC1000 holds:
' L = 100 uH / (1 + I^2), R = 0.05 ohm.
' Usage: Bench.exe <number of DC1000 units> <GPIB address>
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Module Bench

    Private ReadOnly Lock As New Object()
    Private Units As Integer
    Private Amps As Double
    Private LastError As Integer
    Private Hz As Double = 1000

    Sub Main(ByVal args() As String)
        Units = CInt(args(0))
        Serve(CInt(Environment.GetEnvironmentVariable("DC1000_PORT")), AddressOf DC1000)
        Serve(CInt(Environment.GetEnvironmentVariable("LCR_USB_PORT")), AddressOf Meter)
        Serve(CInt(Environment.GetEnvironmentVariable("LCR_GPIB_PORT")) + CInt(args(1)), AddressOf Meter)
        Thread.Sleep(Timeout.Infinite)
    End Sub

    ''' <summary>Answers each line that comes in on the port with reply(line); Nothing sends no reply.</summary>
    Private Sub Serve(ByVal port As Integer, ByVal reply As Func(Of String, String))
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Server.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.ReuseAddress, True)
        listener.Start()
        Dim accept As New Thread(Sub()
                                     Do
                                         Dim client As TcpClient = listener.AcceptTcpClient()
                                         Dim talk As New Thread(Sub() Answer(client, reply)) With {.IsBackground = True}
                                         talk.Start()
                                     Loop
                                 End Sub) With {.IsBackground = True}
        accept.Start()
    End Sub

    Private Sub Answer(ByVal client As TcpClient, ByVal reply As Func(Of String, String))
        Using reader As New StreamReader(client.GetStream()), writer As New StreamWriter(client.GetStream())
            writer.NewLine = vbLf
            writer.AutoFlush = True
            Dim line As String = reader.ReadLine()
            Do While line IsNot Nothing
                Dim text As String
                SyncLock Lock
                    text = reply(line.Trim())
                End SyncLock
                If text IsNot Nothing Then writer.WriteLine(text)
                line = reader.ReadLine()
            Loop
        End Using
    End Sub

    ''' <summary>ERR? gives 1 after an unknown command, 2 after a value out of range, else 0.</summary>
    Private Function DC1000(ByVal command As String) As String
        Dim words() As String = command.Split(" "c)
        Select Case words(0).ToUpper()
            Case "UNITS?"
                Return CStr(Units)
            Case "ERR?"
                DC1000 = CStr(LastError)
                LastError = 0
                Return DC1000
            Case "NODE"
                Dim nodes() As String = (words.Last() & ",").Split(","c)
                If Val(nodes(0)) < 1 OrElse Val(nodes(1)) < 1 OrElse Val(nodes(0)) = Val(nodes(1)) Then LastError = 2
            Case "CURR"
                Dim value As Double = Val(words.Last())
                If value < 0 OrElse value > 100 * Units Then LastError = 2 Else Amps = value
            Case "OFF"
                Amps = 0
            Case Else
                LastError = 1
                Return "ERR"
        End Select
        Return "OK"
    End Function

    Private Function Meter(ByVal command As String) As String
        Dim words() As String = command.Split(" "c)
        Select Case words(0).ToUpper()
            Case "*IDN?"
                Return "Bench LCR meter stand-in,0,1.0"
            Case "FREQ"
                Hz = Val(words.Last())
            Case "FETC?"
                Return Str(0.05).Trim() & "," & Str(2 * Math.PI * Hz * 0.0001 / (1 + Amps * Amps)).Trim()
        End Select
        Return Nothing
    End Function

End Module
