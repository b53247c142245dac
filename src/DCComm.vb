Imports System.IO.Ports
Imports NationalInstruments
Imports System.Management
Imports System.Text.RegularExpressions


Module DCComm

    Public comm As SerialPort = New SerialPort()
    Public COMPort As SerialPort = New SerialPort()
    Public usb_session As VisaNS.UsbSession
    Public serial_session As VisaNS.SerialSession
    Public visa_type As String
    Public visa_read As String
    Public strLCRMethod As String
    Public iCommPort As Integer
    Private Response As Integer
    Public Rx_buffer As String
    Public fLfRxd As Boolean
    Public Tx_Response As New Collection

    Public RXTimeout As Integer = 5000
    '############# Constants #################
    Private Const comRTS As Integer = &H2    ' Request-to-send
    Private Const comNone As Integer = &H0   ' No handshaking

    Private Const comEvReceive As Integer = &H2  ' Received byte event.

    Public output As String
    Public UseSerialSession As Boolean  'Boolean representing if serial port communication is being used for communication, or USB

    Private Declare Function GetTickCount Lib "kernel32" () As UInt32

    ''' <summary>
    ''' Calling this toggles the port. If the port is already open, it is closed and 0 is returned,
    ''' so 1 always means a fresh open succeeded.
    ''' </summary>
    Public Function DC_Connection_Open(ByVal CommPortNum As String, ByVal BaudRate As Integer) As Integer

        If comm.IsOpen = False Then
            Call OpenPortRs232(CommPortNum, BaudRate, False)
            If comm.IsOpen = True Then
                Return (1)
            Else
                Return (0)
            End If
        Else
            ClosePortRs232()
            Return (0)
        End If

    End Function
    ''' <summary>
    ''' Returns 1 only when an open port was closed. A port that was never open gives 0.
    ''' </summary>
    Public Function DC_Connection_Close() As Integer

        If comm.IsOpen = True Then
            ClosePortRs232()
            If comm.IsOpen = False Then
                Return (1)
            Else
                Return (0)
            End If
        Else
            Return (0)
        End If

    End Function
    Public Function DC_Connection_Open_USB() As Integer

        'call to load_resources to get the default resource name
        Try
            ' An empty result means no matching device or a lookup error. This call also sets
            ' UseSerialSession, so it must run before the branch below.
            Dim default_resourceName As String = load_resources()
            ' Do a check to see if the default resource name is equal to the empty string indicating that an error was encountered in load_resources
            If default_resourceName <> "" Then
                If UseSerialSession = True Then
                    ' In serial mode the name holds only the COM number digits, so "3" opens
                    ' "COM3".
                    InitComPort(default_resourceName)
                Else
                    usb_session = DirectCast(VisaNS.ResourceManager.GetLocalManager().Open(default_resourceName),  _
                                                VisaNS.UsbSession)     'opens usb session with the address returned above
                    usb_session.SynchronizeCallbacks = True         'sets SynchronizeCallbacks true
                    usb_session.IOProtocol = VisaNS.IOProtocol.Normal   'sets the normal I/O protocol
                    usb_session.Timeout = 5000                      'sets a 5 second timeout
                    ' &HA is line feed, so each read ends at the end of one reply line.
                    usb_session.TerminationCharacter = &HA          'sets line feed as termination character
                    usb_session.TerminationCharacterEnabled = True

                End If
                Return (1)
            Else
                Return (0)
            End If

        Catch ex As Exception
            MsgBox("err:" & ex.Message)
            Return (0)
        End Try

    End Function

    ''' <summary>
    ''' Returns True only when the port ends up open. Errors from Open are handled below and are not
    ''' raised to the caller.
    ''' </summary>
    Public Function OpenPortRs232(ByVal strPort As String, ByVal sBaud As String, ByVal blnHandshaking As Boolean) As Boolean
        OpenPortRs232 = False

        comm.PortName = strPort
        If (blnHandshaking = True) Then
            comm.Handshake = Handshake.RequestToSend
            comm.RtsEnable = True
        Else
            comm.Handshake = Handshake.None
            ' RTS is raised in both modes. Only the Handshake setting differs.
            comm.RtsEnable = True
        End If

        ' ReceivedBytesThreshold keeps its default of 1: Mono does not implement setting it.
        comm.BaudRate = sBaud
        comm.DataBits = 8
        comm.Parity = Parity.None
        comm.ReadBufferSize = 8192
        comm.ReadTimeout = RXTimeout
        comm.WriteTimeout = RXTimeout
        comm.StopBits = StopBits.One
        comm.WriteBufferSize = 4096
        ' This replaces the write timeout set above. Writes give up after 500 ms, while reads keep
        ' RXTimeout.
        comm.WriteTimeout = 500
        comm.NewLine = vbLf
        comm.DtrEnable = True

        On Error GoTo Open_Tab

            comm.Open()

        On Error GoTo 0

        OpenPortRs232 = comm.IsOpen

        Exit Function
Open_Tab:

        ' On error 8002, execution resumes after the Open call and the result is comm.IsOpen. Any
        ' other error ends the function with the same result.
        If Err().Number = 8002 Then
            OpenPortRs232 = comm.IsOpen
            Resume Next
        End If

        OpenPortRs232 = comm.IsOpen
    End Function

    Public Sub ClosePortRs232()

        If comm.IsOpen Then
            comm.Close()
            comm.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Returns False when the port is closed or CTS never asserts. With fResponse, sText is queued
    ''' in Tx_Response; no reply is read here.
    ''' </summary>
    Public Function TxRs232(ByVal sCmd As String, Optional ByVal fResponse As Boolean = True, Optional ByVal sText As String = "") As Boolean
        Dim Num1 As Long
        Dim tm As Long = GetTickCount()
        Dim X As Long
        Dim Idx As Integer
        Dim Y As Long
        Dim delay_ctr As Long
        Dim Tm1 As UInt32

        For delay_ctr = 1 To 1000000
            ' This busy loop runs five million iterations before every send, so its length depends
            ' on CPU speed.
            For Y = 1 To 5
                X = 1
            Next Y
        Next delay_ctr

        TxRs232 = False
        fLfRxd = False


        If (comm.IsOpen) Then
            'Add check to CTS line
            Num1 = 0
            Idx = 0
            ' The CTS wait is bounded by 250000 iterations, not by time.
            Do While (comm.CtsHolding = False And Idx < 250000)
                Num1 = Num1 + 1
                Idx = Idx + 1
            Loop

            If Idx >= 250000 Then
                TxRs232 = False
                Exit Function
            End If
            comm.WriteLine(sCmd)

            ' The two 10 ms sleeps space sends at least 20 ms apart.
            Threading.Thread.Sleep(10)
            If (fResponse = True) Then
                Tx_Response.Add(sText)
                Tm1 = GetTickCount
            End If
            TxRs232 = True
            Threading.Thread.Sleep(10)
        End If

    End Function

    ''' <summary>
    ''' Reads the reply line to the oldest command that TxRs232 queued into Rx_buffer, setting fLfRxd
    ''' when its LF arrives within RXTimeout. True when it is the queued reply ("" takes any reply).
    ''' </summary>
    Public Function RxRs232() As Boolean
        Dim sExpected As String = Tx_Response(1)
        Tx_Response.Remove(1)
        Rx_buffer = ""
        Try
            Rx_buffer = comm.ReadLine()
            fLfRxd = True
        Catch ex As Exception
            Return False
        End Try
        Return sExpected = "" Or Rx_buffer = sExpected
    End Function

    ''' <summary>
    ''' Returns the COM number digits for a serial match, a VISA address for a listed USB ID, or ""
    ''' when nothing matches. When several match, the last one found wins, and UseSerialSession tells which.
    ''' </summary>
    Public Function load_resources() As String
        ' function returns addresses instruments if found when multiple instruments
        ' are connected via USB.
        'Too many GPIB queries send garbage (various system responses) to the display and causes it to stutter and pause when changing settings in Display Mode
        'Method updated to find the instrument as either a COM port or USB device and filter out all others.

        Dim SerialPortString As String = ""
        ' Reset on every call so that an earlier serial match does not carry over.
        UseSerialSession = False
        Dim DevicePresent As Boolean

        Dim names As List(Of String) = New List(Of String)

        names = ListOfCOMPorts()

        'do filtering for only devices found on COM ports with HIOKI in the name.
        For Each Name As String In names            'first check if the PowerSupply is in the list of found COM ports
            If Name.Contains("HIOKI") Then
                ' Only the digits of "(COMn)" are kept, so "Device 3536 (COM7)" gives "7".
                SerialPortString = Regex.Match(Name, "\(COM(\d+)\)").Groups(1).Value
                UseSerialSession = True
                Exit For
            End If
        Next

        Try

        Dim rm As VisaNS.ResourceManager = VisaNS.ResourceManager.GetLocalManager()
        ' "?*" matches every VISA resource.
        Dim FoundResources() As String = rm.FindResources("?*")

        load_resources = ""

            For Each address As String In FoundResources

                Dim type As VisaNS.HardwareInterfaceType
                Dim board As Short
                VisaNS.ResourceManager.GetLocalManager().ParseResource(address, type, board)

                If SerialPortString <> "" Then
                    ' The digits before the first ":" are compared with the COM number, so
                    ' "ASRL7::INSTR" gives "7". An address without ":" makes Substring throw,
                    ' which the general Catch below handles.
                    Dim COMMNum2 As String = Regex.Replace(address.Substring(0, address.IndexOf(":")), "[^0-9]", "")
                    If SerialPortString = COMMNum2 Then
                        ' DevicePresent stays set for the rest of the loop.
                        DevicePresent = True
                    End If
                End If

                ' The GPIB interface entry itself is skipped.
                If Not (address.Contains("GPIB0::INTFC")) Then
                    If address.Contains("ASRL") Then
                        If DevicePresent Then
                            load_resources = SerialPortString
                            UseSerialSession = True
                        End If
                    End If
                    ' Only these vendor::product ID pairs are accepted as the instrument.
                    If address.Contains("USB") AndAlso ((address.Contains("0x0957::0x0909")) Or (address.Contains("0x2A8D::0x2F01")) Or (address.Contains("0x0471::0x2827")) Or (address.Contains("0x108F::0x0001"))) Then
                        load_resources = address
                        UseSerialSession = False
                    End If
                End If
            Next

        Catch visaex As VisaNS.VisaException
            MessageBox.Show(My.Resources.IOError & " " & visaex.Message)
        Catch ex As Exception

            MessageBox.Show(My.Resources.NoResources)
        End Try

    End Function

    ''' <summary>
    ''' On a WMI error a message is shown and an empty list is returned, so no serial match is made.
    ''' </summary>
    Private Function ListOfCOMPorts() As List(Of String)
        'returns a list of strings with COM names and COMM numbers.  Checks for USB serial devices

        Dim COMPortStrings As New List(Of String)

        Try
            Using Searcher As New ManagementObjectSearcher("root\CIMV2", _
       "SELECT * FROM Win32_PnPEntity WHERE Caption like '%(COM%'")
                For Each QueryObj As ManagementObject In Searcher.[Get]()
                    COMPortStrings.Add(CStr(QueryObj("Caption")))
                Next
            End Using

            Return COMPortStrings

        Catch err As ManagementException
            MessageBox.Show("An error occurred while querying for WMI data: " & err.Message)
        End Try

        Return COMPortStrings

    End Function

    ''' <summary>
    ''' Uses fixed 9600 baud and 5 s timeouts. Open throws if the port is busy or absent, and
    ''' DC_Connection_Open_USB catches that.
    ''' </summary>
    Private Sub InitComPort(ByVal port As String)

        COMPort.PortName = "COM" & port
        COMPort.BaudRate = 9600
        COMPort.ReadTimeout = 5000
        COMPort.WriteTimeout = 5000

        COMPort.Open()

    End Sub

End Module
