Imports NationalInstruments.VisaNS
Imports System.ComponentModel
Imports System.Numerics


Partial Public Class Main
    Inherits System.Windows.Forms.Form

    Private Sub Main_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        cmboboxPortSelect.Items.AddRange(IO.Ports.SerialPort.GetPortNames())
        For Each cmb As ComboBox In {cmbLCRmeter, cmbUnits, cmbIntegration, cbLanguage, cmboboxPortSelect}
            If cmb.Items.Count > 0 Then cmb.SelectedIndex = 0
        Next
    End Sub

    ''' <summary>Shows the topic of the help button pressed in the help box; its Tag numbers the topic.</summary>
    Private Sub Help_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles btnTestSetUp_Help.Click, btnLCRselect_Help.Click, btnFreq_Help.Click, btnVolts_Help.Click,
                btnUOM_Help.Click, btnIntegration_Help.Click, btnHiNode_Help.Click, btnLoNode_Help.Click,
                btnMinCurrent_Help.Click, btnMaxCurrent_Help.Click, btnSteps_Help.Click, btnStart_Help.Click,
                btnAbort_Help.Click, btnDemo_Help.Click, btnOCcomp_Help.Click, btnSCcomp_Help.Click,
                BtnOCComp_Help_Click_ManualMode.Click, BtnSCComp_Help_Click_ManualMode.Click,
                btnDC_RS232_Help.Click, btnTestCommHelp.Click, btnLCR_IEEE_Help.Click,
                btnTestLCRCommHelp.Click, btnDC1000ErrorCode_Help.Click
        intHelp = sender.Tag
        txbxHelp.Text = My.Resources.ResourceManager.GetString(sender.Name)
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
        If UseSerialSession Then
            COMPort.Close()
        ElseIf usb_session IsNot Nothing Then
            usb_session.Dispose()
        End If
    End Sub

    ''' <summary>Opens the LCR meter's link and sets its frequency, voltage and integration as for a test.</summary>
    Private Sub SetUpLCR()
        If optUSB.Checked AndAlso DC_Connection_Open_USB() = 0 Then Throw New IO.IOException("no LCR meter was found on USB or serial.")
        AskLCR("FREQ " & nudFrequency.Value, False)
        AskLCR("VOLT " & nudVoltage.Value, False)
        AskLCR("APER " & Split("SHORT MED LONG")(cmbIntegration.SelectedIndex), False)
    End Sub

    ''' <summary>Reads R and X in ohms (FETC?) from the LCR meter into Rvalue and Xvalue.</summary>
    Private Sub ReadRX()
        Dim sRX() As String = AskLCR("FETC?").Split(","c)
        Rvalue = Val(sRX(0))
        Xvalue = Val(sRX(1))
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

    Private ReadOnly RXEntered As New Threading.AutoResetEvent(False)  ' Next or Cancel in manual entry.

    Private Sub btnStart_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnStart.Click
        StartTest(False)
    End Sub

    Private Sub btnDemo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDemo.Click
        StartTest(True)
    End Sub

    Private Sub btnAbort_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAbort.Click
        Aborting = True
    End Sub

    ''' <summary>
    ''' Starts the sweep in bgWorker: with bDemo on the program's own coil, else with the DC1000 on the
    ''' port picked on the Comms tab and the LCR meter, or R and X entered by hand.
    ''' </summary>
    Private Sub StartTest(ByVal bDemo As Boolean)
        If bgWorker.IsBusy Then
            lblStatus.Text = "A test is running: wait for its end or abort it."
            Return
        End If
        _strSelectedItem = cmbLCRmeter.Text
        _strFreq = nudFrequency.Value & " Hz"
        _strVolt = nudVoltage.Value & " V"
        Try
            If Not bDemo Then
                If DC_Connection_Open(cmboboxPortSelect.Text, 9600) = 0 Then Throw New IO.IOException("cannot open " & cmboboxPortSelect.Text & " for the DC1000.")
                AskDC1000("NODE " & nudHiNode.Value & "," & nudLoNode.Value, "OK")
                If _strSelectedItem <> "Manual entry" Then SetUpLCR()
            End If
        Catch ex As Exception
            DC_Connection_Close()
            CloseLCR()
            lblStatus.Text = "Test not started: " & ex.Message
            Return
        End Try
        btnClearResults_Click(Nothing, Nothing)
        Aborting = False
        StartTime = Now
        lblStatus.Text = "Test running."
        bgWorker.RunWorkerAsync(bDemo)
    End Sub

    ''' <summary>Steps the bias from nudMinCurrent to nudMaxCurrent in nudSteps steps; at the end the DC1000 is off.</summary>
    Private Sub bgWorker_DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs) Handles bgWorker.DoWork
        Dim bDemo As Boolean = e.Argument
        Try
            For iStep As Integer = 1 To nudSteps.Value
                If Aborting Then Exit For
                Dim dblBias As Double = nudMinCurrent.Value + (nudMaxCurrent.Value - nudMinCurrent.Value) * (iStep - 1) / (nudSteps.Value - 1)
                If bDemo Then
                    DemoCoil(dblBias)
                Else
                    AskDC1000("CURR " & dblBias, "OK")
                    ErrorCode = CInt(AskDC1000("ERR?"))
                    If _strSelectedItem = "Manual entry" Then EnterRX(dblBias) Else ReadRX()
                End If
                If Not Aborting Then Invoke(Sub() AddResult(iStep, dblBias))
            Next
        Finally
            If Not bDemo Then
                If TxRs232("OFF", True, "OK") Then RxRs232()
                DC_Connection_Close()
                CloseLCR()
            End If
        End Try
    End Sub

    Private Sub bgWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs) Handles bgWorker.RunWorkerCompleted
        EndTime = Now - StartTime
        PEnterRXManualMode.Visible = False
        PSetup.Visible = True
        If e.Error IsNot Nothing Then
            lblStatus.Text = "Test ended: " & e.Error.Message
        Else
            lblStatus.Text = If(Aborting, "Test aborted", "Test complete") & " after " & EndTime.TotalSeconds.ToString("0.0") & " s."
        End If
    End Sub

    ''' <summary>The demo's coil: 47 uH falling as the bias current saturates its core, 0.1 ohm of winding.</summary>
    Private Sub DemoCoil(ByVal dblBias As Double)
        Rvalue = 0.1
        Xvalue = 2 * Math.PI * nudFrequency.Value * 0.000047 / (1 + dblBias / 2)
        ErrorCode = 0
    End Sub

    ''' <summary>Shows the manual entry panel in place of PSetup and waits for Next or Cancel.</summary>
    Private Sub EnterRX(ByVal dblBias As Double)
        Invoke(Sub()
                   LblEnterRXManualMode.Text = "Enter R and X that the LCR meter shows at " & dblBias & " A."
                   LblEnterRXStatus.Text = ""
                   PSetup.Visible = False
                   PEnterRXManualMode.Visible = True
               End Sub)
        RXEntered.WaitOne()
    End Sub

    Private Sub BtnEnterRXNextManualMode_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnEnterRXNextManualMode.Click
        If ParseOhms(TxtR.Text, If(RbKiloR.Checked, 1000, If(RbMilliR.Checked, 0.001, 1)), Rvalue) AndAlso
           ParseOhms(TxtX.Text, If(RbKiloX.Checked, 1000, If(RbMilliX.Checked, 0.001, 1)), Xvalue) Then
            RXEntered.Set()
        Else
            LblEnterRXStatus.Text = "Enter R and X as numbers."
        End If
    End Sub

    Private Sub BtnEnterRXCancelManualMode_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnEnterRXCancelManualMode.Click
        Aborting = True
        RXEntered.Set()
    End Sub

    ''' <summary>Reads sText times dblUnit into dblOhms; False, changing nothing, when it is empty or no number.</summary>
    Private Function ParseOhms(ByVal sText As String, ByVal dblUnit As Double, ByRef dblOhms As Double) As Boolean
        Dim dblValue As Double
        If Not Double.TryParse(sText, dblValue) Then Return False
        dblOhms = dblValue * dblUnit
        Return True
    End Function

    ''' <summary>
    ''' Corrects Rvalue and Xvalue with the compensation that is filled in, works out Inductance and
    ''' Qvalue, and adds the step to the grid and the chart in the unit picked in cmbUnits.
    ''' </summary>
    Private Sub AddResult(ByVal iStep As Integer, ByVal dblBias As Double)
        Dim Z As New Complex(Rvalue, Xvalue)
        If txbxSCCompR.Text & txbxSCCompX.Text <> "" Then Z -= New Complex(Val(txbxSCCompR.Text), Val(txbxSCCompX.Text))
        If txbxOCCompR.Text & txbxOCCompX.Text <> "" Then Z /= 1 - Z / New Complex(Val(txbxOCCompR.Text), Val(txbxOCCompX.Text))
        Rvalue = Z.Real
        Xvalue = Z.Imaginary
        Inductance = Xvalue / (2 * Math.PI * nudFrequency.Value)
        Qvalue = Xvalue / Rvalue
        Dim dblL As Double = Inductance * 1000 ^ cmbUnits.SelectedIndex
        DataGrid.Rows.Add(iStep, Format(dblBias, "0.000"), Format(Rvalue, "G5"), Format(Xvalue, "G5"), Format(dblL, "G5"), Format(Qvalue, "G4"), ErrorCode)
        Chart1.Series(0).Points.AddXY(dblBias, dblL)
        lblStatus.Text = "Step " & iStep & " of " & nudSteps.Value & " done."
    End Sub

    Private Sub btnOCcomp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOCcomp.Click
        MeasureCompensation(txbxOCCompR, txbxOCCompX)
    End Sub

    Private Sub btnSCcomp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSCcomp.Click
        MeasureCompensation(txbxSCCompR, txbxSCCompX)
    End Sub

    ''' <summary>Reads R and X once from the LCR meter, set as for a test, into txbxR and txbxX in ohms.</summary>
    Private Sub MeasureCompensation(ByVal txbxR As TextBox, ByVal txbxX As TextBox)
        If cmbLCRmeter.Text = "Manual entry" Then
            lblStatus.Text = "With manual entry, enter the compensation by hand."
            Return
        End If
        Try
            SetUpLCR()
            ReadRX()
            txbxR.Text = Str(Rvalue).Trim()
            txbxX.Text = Str(Xvalue).Trim()
            lblStatus.Text = "Compensation measured."
        Catch ex As Exception
            lblStatus.Text = "The LCR meter did not answer: " & ex.Message
        End Try
        CloseLCR()
    End Sub

    Private Sub BtnOCCompManualMode_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnOCCompManualMode.Click
        EnterCompensation(TxtOCCompRManualMode.Text, If(RbOCRMega.Checked, 1000000.0, 1000), txbxOCCompR,
                          TxtOCCompXManualMode.Text, If(RbOCXMega.Checked, 1000000.0, 1000), txbxOCCompX)
    End Sub

    Private Sub BtnSCCompManualMode_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnSCCompManualMode.Click
        EnterCompensation(TxtSCCompRManualMode.Text, If(RbSCRMicro.Checked, 0.000001, 0.001), txbxSCCompR,
                          TxtSCCompXManualMode.Text, If(RbSCXMicro.Checked, 0.000001, 0.001), txbxSCCompX)
    End Sub

    ''' <summary>Puts R and X, times their units, into txbxR and txbxX in ohms, or changes nothing when one is no number.</summary>
    Private Sub EnterCompensation(ByVal sR As String, ByVal dblRUnit As Double, ByVal txbxR As TextBox,
                                  ByVal sX As String, ByVal dblXUnit As Double, ByVal txbxX As TextBox)
        Dim dblR, dblX As Double
        If ParseOhms(sR, dblRUnit, dblR) AndAlso ParseOhms(sX, dblXUnit, dblX) Then
            txbxR.Text = Str(dblR).Trim()
            txbxX.Text = Str(dblX).Trim()
            lblStatus.Text = "Compensation entered."
        Else
            lblStatus.Text = "Enter the compensation's R and X as numbers."
        End If
    End Sub

    Private Sub btnClearCompensation_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClearCompensation.Click
        For Each txbx As TextBox In {txbxOCCompR, txbxOCCompX, txbxSCCompR, txbxSCCompX}
            txbx.Text = ""
        Next
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBrowse.Click
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then txtbxReportDirectory.Text = FolderBrowserDialog1.SelectedPath
    End Sub

    ''' <summary>Writes the test's settings and the results grid as a CSV file in the report folder.</summary>
    Private Sub btnSaveResults_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSaveResults.Click
        ReportOK = False
        If DataGrid.Rows.Count = 0 Then
            lblStatus.Text = "There are no results to save."
            Return
        ElseIf txtbxReportDirectory.Text = "" Then
            lblStatus.Text = "Pick the report folder first (Browse)."
            Return
        End If
        Dim sFile As String = IO.Path.Combine(txtbxReportDirectory.Text, "DC1000 " & StartTime.ToString("yyyy-MM-dd HHmmss") & ".csv")
        Dim sLines As New List(Of String) From {
            "LCR meter," & _strSelectedItem, "Frequency," & _strFreq, "Voltage," & _strVolt, "Inductance unit," & cmbUnits.Text,
            "Hi node," & nudHiNode.Value, "Lo node," & nudLoNode.Value, "Start," & StartTime.ToString("yyyy-MM-dd HH:mm:ss"),
            "Duration (s)," & EndTime.TotalSeconds.ToString("0.0"), "",
            String.Join(",", DataGrid.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.HeaderText))}
        For Each row As DataGridViewRow In DataGrid.Rows
            sLines.Add(String.Join(",", row.Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value)))
        Next
        Try
            IO.File.WriteAllLines(sFile, sLines)
            ReportOK = True
            lblStatus.Text = "Results saved to " & sFile
        Catch ex As Exception
            lblStatus.Text = "Cannot save the results: " & ex.Message
        End Try
    End Sub

    Private Sub btnClearResults_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClearResults.Click
        DataGrid.Rows.Clear()
        Chart1.Series(0).Points.Clear()
    End Sub

End Class
