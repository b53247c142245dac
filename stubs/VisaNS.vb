' Stand-in for NationalInstruments.VisaNS, which is not served. The VISA resources are the names
' listed in the setting VISA_RESOURCES (separated by ";"); a USB session carries its text to the
' LCR meter stand-in over TCP on 127.0.0.1 at the port in LCR_USB_PORT.
Imports System.Text.RegularExpressions

Namespace NationalInstruments.VisaNS

    Public Enum HardwareInterfaceType As Short
        Gpib = 1
        Vxi = 2
        GpibVxi = 3
        Serial = 4
        Pxi = 5
        Tcpip = 6
        Usb = 7
    End Enum

    Public Enum IOProtocol
        Normal = 1
        Fdc = 2
        HS488 = 3
        Usbtmc = 4
    End Enum

    Public Class VisaException
        Inherits Exception
        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public Class ResourceManager

        Private Shared ReadOnly Local As New ResourceManager()

        Public Shared Function GetLocalManager() As ResourceManager
            Return Local
        End Function

        ''' <summary>VISA's expression: "?" is any one character, "*" repeats what stands before it.</summary>
        Public Function FindResources(ByVal expression As String) As String()
            Dim match As New Regex("^" & Regex.Escape(expression).Replace("\?", ".").Replace("\*", "*") & "$", RegexOptions.IgnoreCase)
            Dim found() As String = Array.FindAll((Environment.GetEnvironmentVariable("VISA_RESOURCES") & "").Split(";"c),
                                                  Function(name) name <> "" AndAlso match.IsMatch(name))
            If found.Length = 0 Then Throw New VisaException("VI_ERROR_RSRC_NFOUND: no resource matches " & expression)
            Return found
        End Function

        Public Sub ParseResource(ByVal resourceName As String, ByRef interfaceType As HardwareInterfaceType, ByRef interfaceNumber As Short)
            Dim parts As Match = Regex.Match(resourceName, "^(GPIB-VXI|GPIB|VXI|ASRL|PXI|TCPIP|USB)(\d*)::", RegexOptions.IgnoreCase)
            If Not parts.Success Then Throw New VisaException("VI_ERROR_INV_RSRC_NAME: " & resourceName)
            interfaceType = CType(Array.IndexOf({"GPIB", "VXI", "GPIB-VXI", "ASRL", "PXI", "TCPIP", "USB"}, parts.Groups(1).Value.ToUpper()) + 1, HardwareInterfaceType)
            interfaceNumber = CShort(Val(parts.Groups(2).Value))
        End Sub

        Public Function Open(ByVal resourceName As String) As MessageBasedSession
            Dim interfaceType As HardwareInterfaceType
            ParseResource(resourceName, interfaceType, 0)
            ' Only USB resource names open a session here, whereas the real ResourceManager.Open
            ' also returns sessions for ASRL, GPIB and other resources. Every session uses the
            ' LCR_USB_PORT link, whatever resource was named.
            If interfaceType <> HardwareInterfaceType.Usb Then Throw New VisaException("VI_ERROR_NSUP_OPER: this stand-in opens USB resources only")
            Return New UsbSession()
        End Function

    End Class

    Public MustInherit Class MessageBasedSession
        Implements IDisposable

        Private ReadOnly Link As New MeterLink("LCR_USB_PORT", 0)
        Public Property SynchronizeCallbacks As Boolean
        Public Property IOProtocol As IOProtocol = IOProtocol.Normal
        Public Property Timeout As Integer = 2000
        Public Property TerminationCharacter As Byte = 10
        Public Property TerminationCharacterEnabled As Boolean

        Public Sub Write(ByVal buffer As String)
            Link.Write(buffer)
        End Sub

        Public Function ReadString() As String
            ' Even with the termination character disabled, a read still stops at a line feed,
            ' where real VISA would not stop at that character. IOProtocol and
            ' SynchronizeCallbacks are stored but change nothing here.
            Return Link.ReadTo(If(TerminationCharacterEnabled, TerminationCharacter, CByte(10)), Timeout)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Link.Dispose()
        End Sub

    End Class

    Public Class UsbSession
        Inherits MessageBasedSession
    End Class

    Public Class SerialSession
        Inherits MessageBasedSession
    End Class

End Namespace
