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
