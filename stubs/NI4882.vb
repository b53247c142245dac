' Stand-in for NationalInstruments.NI4882, which is not served: a GPIB Device whose bus is a TCP link
' to the LCR meter stand-in, at the port in LCR_GPIB_PORT plus the device's primary address.
Namespace NationalInstruments.NI4882

    Public Enum TimeoutValue
        T1s = 11
        T3s = 12
        T10s = 13
    End Enum

    Public Class Device
        Implements IDisposable

        Private ReadOnly Link As MeterLink
        Public Property IOTimeout As TimeoutValue = TimeoutValue.T10s
        Public Property TerminateReadOnEndOfString As Boolean = True

        Public Sub New(ByVal boardNumber As Integer, ByVal primaryAddress As Byte, ByVal secondaryAddress As Byte)
            Link = New MeterLink("LCR_GPIB_PORT", primaryAddress)
        End Sub

        Public Sub Write(ByVal data As String)
            Link.Write(data & vbLf)
        End Sub

        ''' <summary>The meter ends each reply with a line feed, as EOI would end it on the bus.</summary>
        Public Function ReadString() As String
            Return Link.ReadTo(10, CInt(Choose(IOTimeout - 10, 1000, 3000, 10000)))
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Link.Dispose()
        End Sub

    End Class

End Namespace
