Imports NationalInstruments.VisaNS
Imports DC1000_Control.Local_Resources
Imports System.ComponentModel
Imports System.Numerics


Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    Private Sub Main_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        cmboboxPortSelect.Items.AddRange(IO.Ports.SerialPort.GetPortNames())
        For Each cmb As ComboBox In {cmbLCRmeter, cmbUnits, cmbIntegration, cbLanguage, cmboboxPortSelect}
            If cmb.Items.Count > 0 Then cmb.SelectedIndex = 0
        Next
    End Sub

    Private Sub btnTestComm_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTestComm.Click
        If cmboboxPortSelect.Text = "" Then
            lblStatus.Text = "No serial port was found for the DC1000."
        ElseIf DC_Connection_Open(cmboboxPortSelect.Text, 9600) = 0 Then
            lblStatus.Text = "Cannot open " & cmboboxPortSelect.Text & " for the DC1000."
        Else
            Try
                intDC1000 = CInt(AskDC1000("UNITS?"))
                lblNumDC1000.Text = intDC1000
                lblStatus.Text = "DC1000 on " & cmboboxPortSelect.Text & ": " & intDC1000 & " unit(s) answering."
            Catch ex As Exception
                lblStatus.Text = ex.Message
            End Try
            DC_Connection_Close()
        End If
    End Sub

    Private Sub nudGPIBAddr_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles nudGPIBAddr.ValueChanged, MyBase.Load
        GPIBaddr = nudGPIBAddr.Value
    End Sub

    Private Sub btnTestLCRComm_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTestLCRComm.Click
        If optUSB.Checked AndAlso DC_Connection_Open_USB() = 0 Then
            lblStatus.Text = "No LCR meter was found on USB or serial."
            Return
        End If
        Try
            lblStatus.Text = "LCR meter: " & AskLCR("*IDN?")
        Catch ex As Exception
            lblStatus.Text = "The LCR meter did not answer: " & ex.Message
        End Try
        CloseLCR()
    End Sub

    ''' <summary>
    ''' Sends sCmd to the LCR meter over the link picked on the Comms tab: GPIB at GPIBaddr, or the USB
    ''' or serial link that DC_Connection_Open_USB opened. With bReply, returns the meter's reply line.
    ''' </summary>
    Private Function AskLCR(ByVal sCmd As String, Optional ByVal bReply As Boolean = True) As String
        AskLCR = ""
        If optGPIB.Checked Then
            GPIBCom(sCmd, bReply)
            If bReply AndAlso IncomingMsg = "RX Timeout" Then Throw New TimeoutException(IncomingMsg)
            If bReply Then AskLCR = IncomingMsg
        ElseIf UseSerialSession Then
            COMPort.WriteLine(sCmd)
            If bReply Then AskLCR = COMPort.ReadLine()
        Else
            usb_session.Write(sCmd & vbLf)
            If bReply Then AskLCR = usb_session.ReadString().TrimEnd(vbLf)
        End If
    End Function

    ''' <summary>Closes the USB or serial link to the LCR meter; GPIBCom closes its own.</summary>
    Private Sub CloseLCR()
        If optGPIB.Checked Then Return
        If UseSerialSession Then COMPort.Close() Else usb_session.Dispose()
    End Sub

    ''' <summary>
    ''' Sends sCmd to the DC1000 on the open port and returns its reply line. Throws when it does not
    ''' answer within RXTimeout, or answers other than sReply ("" takes any reply).
    ''' </summary>
    Private Function AskDC1000(ByVal sCmd As String, Optional ByVal sReply As String = "") As String
        If Not (TxRs232(sCmd, True, sReply) AndAlso RxRs232()) Then
            Throw New IO.IOException("The DC1000 did not answer " & sCmd & " on " & comm.PortName & ".")
        End If
        Return Rx_buffer
    End Function

End Class
