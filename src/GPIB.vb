Imports NationalInstruments.NI4882


Module GPIB
    Public GpibDevice As Device

    Public Sub CloseGPIB()
        'Close all connections to the GPIB device and the PC GPIP card
        Try
            GpibDevice.Dispose()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Makes up to three open-write-read-close attempts and retries only while the read gives
    ''' "RX Timeout". When RCVdata is False, the command is sent once and IncomingMsg keeps its previous value.
    ''' </summary>
    Public Sub GPIBCom(ByVal Txdata As String, ByVal RCVdata As Boolean)

        Dim i As Integer
        For i = 1 To 3
            OpenGPIB("0", Main.GPIBaddr)
            WriteGPIB(Txdata)
            Threading.Thread.Sleep(200)
            If RCVdata Then
                Main.IncomingMsg = Replace(ReadGPIB(), vbLf, "")
            End If
            CloseGPIB()
            If (Not RCVdata) Or (Main.IncomingMsg <> "RX Timeout") Then
                Exit For
            End If
        Next

    End Sub

    Public Sub OpenGPIB(ByVal IDNum As String, ByVal pAddr As String)
        Cursor.Current = Cursors.WaitCursor
        Dim SecAddr As String = "0"
        Try
            GpibDevice = New Device(CInt(IDNum), CByte(pAddr), CByte(SecAddr))
            ' Sets a default Timeout Value of 10 seconds

            GpibDevice.IOTimeout = TimeoutValue.T10s
            ' Reads do not stop at an end-of-string character. GPIBCom removes the line feeds
            ' afterwards.
            GpibDevice.TerminateReadOnEndOfString = False

        Catch ex As Exception
        End Try

    End Sub


    Public Function ReadGPIB() As String

        Dim sResponse As String = ""

        Try
            Cursor.Current = Cursors.WaitCursor
            sResponse = GpibDevice.ReadString()

        Catch ex As Exception
            ' Any read failure becomes this marker text, which GPIBCom checks before retrying.
            sResponse = "RX Timeout"
        End Try

        Return sResponse

    End Function

    Public Sub WriteGPIB(ByVal Txdata As String)
        Try
            GpibDevice.Write(Txdata)
        Catch ex As Exception
        End Try
    End Sub

End Module
