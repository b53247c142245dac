' Stand-in: the line link that the NationalInstruments stand-ins use in place of a GPIB or USB bus.
' It carries text to the LCR meter stand-in over TCP on 127.0.0.1, at a port that a setting gives.
Imports System.Net.Sockets
Imports System.Text

Friend Class MeterLink
    Implements IDisposable

    Private ReadOnly Port As Integer
    Private Client As TcpClient

    ''' <summary>setting is the environment variable that holds the TCP port; offset is added to it.</summary>
    Friend Sub New(ByVal setting As String, ByVal offset As Integer)
        Port = CInt(Environment.GetEnvironmentVariable(setting)) + offset
    End Sub

    Friend Sub Write(ByVal text As String)
        If Client Is Nothing Then Client = New TcpClient("127.0.0.1", Port)
        Dim bytes() As Byte = Encoding.ASCII.GetBytes(text)
        Client.GetStream().Write(bytes, 0, bytes.Length)
    End Sub

    ''' <summary>Reads up to and with the terminator; nothing within timeoutMs fails as a bus timeout does.</summary>
    Friend Function ReadTo(ByVal terminator As Byte, ByVal timeoutMs As Integer) As String
        If Client Is Nothing Then Throw New TimeoutException("Nothing was written, so nothing answers.")
        Client.ReceiveTimeout = timeoutMs
        Dim text As New StringBuilder()
        Dim b As Integer
        Do
            Try
                b = Client.GetStream().ReadByte()
            Catch ex As IO.IOException
                Throw New TimeoutException("The read timed out.", ex)
            End Try
            If b < 0 Then Throw New TimeoutException("The meter closed the link.")
            text.Append(ChrW(b))
        Loop Until b = terminator
        Return text.ToString()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Client IsNot Nothing Then Client.Close()
        Client = Nothing
    End Sub

End Class
