Imports System.Numerics

''' <summary>
''' Runs whole sweeps on the shown main window against the bench DC1000 and checks the grid, the
''' chart, the status text and the compensation maths.
''' </summary>
Module SweepTests

    ''' <summary>The bench coil's impedance at a bias current (stubs/Bench/Bench.vb).</summary>
    Private Function BenchCoil(ByVal amps As Double, ByVal hz As Double) As Complex
        Return New Complex(0.05, 2 * Math.PI * hz * 0.0001 / (1 + amps * amps))
    End Function

    Private Function Cell(ByVal f As Main, ByVal row As Integer, ByVal col As Integer) As Double
        ' The checks read column 1 as the bias, 2 as R, 3 as X, 4 as the inductance and 6 as the
        ' DC1000 error.
        Return CDbl(f.DataGrid.Rows(row).Cells(col).Value)
    End Function

    Private Function SweepForm(ByVal steps As Integer, ByVal minAmps As Decimal, ByVal maxAmps As Decimal) As Main
        Dim f As Main = ShownMain()
        f.nudSteps.Value = steps
        f.nudMinCurrent.Value = minAmps
        f.nudMaxCurrent.Value = maxAmps
        f.nudFrequency.Value = 10000
        ' With units index 2, the check on the inductance column expects microhenries.
        f.cmbUnits.SelectedIndex = 2
        f.cmboboxPortSelect.SelectedItem = BenchDC1000
        Return f
    End Function

    Public Sub DemoFillsEachStepWithFallingInductance()
        ' Five steps from 1 A to 3 A go up by 0.5 A, so rows 0, 2 and 4 hold 1, 2 and 3 A.
        Dim f As Main = SweepForm(5, 1, 3)
        Press(f.btnDemo)
        ' The sweep runs on bgWorker, so the checks wait until it is no longer busy.
        WaitUntil(Function() Not f.bgWorker.IsBusy)
        Check(f.DataGrid.Rows.Count = 5 AndAlso f.Chart1.Series(0).Points.Count = 5, "a row and a point a step")
        Check(Cell(f, 0, 1) = 1 AndAlso Cell(f, 2, 1) = 2 AndAlso Cell(f, 4, 1) = 3, "bias from Min to Max in even steps")
        For i As Integer = 1 To 4
            Check(Cell(f, i, 4) < Cell(f, i - 1, 4), "inductance falls as the bias rises")
        Next
        Check(f.lblStatus.Text.StartsWith("Test complete after"), "the end and the elapsed time, not " & f.lblStatus.Text)
    End Sub

    Public Sub StartMeasuresTheBenchCoilAndCompensates()
        Dim f As Main = SweepForm(3, 0, 2)
        Press(f.btnStart)
        WaitUntil(Function() Not f.bgWorker.IsBusy)
        Check(f.DataGrid.Rows.Count = 3, "three rows, not " & f.lblStatus.Text)
        For i As Integer = 0 To 2
            ' Three steps from 0 A to 2 A give 0, 1 and 2 A, so the expected inductances are 100,
            ' 50 and 20 uH, each within 0.1 percent.
            Check(Math.Abs(Cell(f, i, 4) / (100 / (1 + i * i)) - 1) < 0.001 AndAlso Cell(f, i, 2) = 0.05, "the bench coil in uH at " & i & " A")
            Check(Cell(f, i, 6) = 0, "no DC1000 error")
        Next
        f.txbxSCCompR.Text = "0.01" : f.txbxSCCompX.Text = "1"
        f.txbxOCCompR.Text = "1000" : f.txbxOCCompX.Text = "-500"
        Press(f.btnStart)
        WaitUntil(Function() Not f.bgWorker.IsBusy)
        ' The short value is subtracted first: at 2 A this gives Zm = 0.04 + j0.2566 ohm.
        Dim Zm As Complex = BenchCoil(2, 10000) - New Complex(0.01, 1)
        ' The open value is then applied as Zm / (1 - Zm / Zopen), and the grid's R and X must
        ' match this within 0.1 percent.
        Dim Zdut As Complex = Zm / (1 - Zm / New Complex(1000, -500))
        Check(Math.Abs(Cell(f, 2, 3) / Zdut.Imaginary - 1) < 0.001 AndAlso Math.Abs(Cell(f, 2, 2) / Zdut.Real - 1) < 0.001, "R and X corrected")
    End Sub

    Public Sub AbortStopsEarlyWithTheDC1000Off()
        ' Fifty steps keep the sweep running long enough to press Abort after the first row
        ' appears.
        Dim f As Main = SweepForm(50, 1, 3)
        Press(f.btnStart)
        WaitUntil(Function() f.DataGrid.Rows.Count > 0)
        Press(f.btnAbort)
        WaitUntil(Function() Not f.bgWorker.IsBusy)
        Check(f.DataGrid.Rows.Count < 50 AndAlso f.lblStatus.Text.StartsWith("Test aborted"), "stopped early")
        DC1000_Control.Main.GPIBaddr = CStr(BenchGpibAddress)
        GPIBCom("FETC?", True)
        ' The meter is read directly, and field 1 of its reply is taken as X; this must equal the
        ' coil's X at 0 A, which shows that the bias current is off.
        Check(Math.Abs(Val(DC1000_Control.Main.IncomingMsg.Split(","c)(1)) / BenchCoil(0, 10000).Imaginary - 1) < 0.000001, "the coil at 0 A, the DC1000 off, not " & DC1000_Control.Main.IncomingMsg)
        Check(Not comm.IsOpen, "the DC1000's port closed")
    End Sub

    Public Sub ManualEntryTakesUnitsRefusesEmptyAndCancels()
        Dim f As Main = SweepForm(3, 0, 2)
        f.cmbLCRmeter.SelectedItem = "Manual entry"
        Press(f.btnStart)
        WaitUntil(Function() f.PEnterRXManualMode.Visible AndAlso Not f.PSetup.Visible)
        Check(f.LblEnterRXManualMode.Text.Contains(" 0 A"), "asks for R and X at the first current")
        ' Demo is pressed while the manual test waits for input, so the status text must refuse
        ' it.
        Press(f.btnDemo)
        Check(f.lblStatus.Text.StartsWith("A test is running"), "no second test while one runs")
        Press(f.BtnEnterRXNextManualMode)
        Check(f.LblEnterRXStatus.Text <> "" AndAlso f.DataGrid.Rows.Count = 0, "an empty entry refused")
        f.TxtR.Text = "2" : f.RbKiloR.Checked = True
        f.TxtX.Text = "3" : f.RbMilliX.Checked = True
        Press(f.BtnEnterRXNextManualMode)
        WaitUntil(Function() f.DataGrid.Rows.Count = 1 AndAlso f.LblEnterRXManualMode.Text.Contains(" 1 A"))
        ' The kilo and milli buttons scale the entries, giving 2 kohm as 2000 and 3 mohm as 0.003.
        Check(Cell(f, 0, 2) = 2000 AndAlso Cell(f, 0, 3) = 0.003, "kilo and milli turned into ohms")
        Press(f.BtnEnterRXCancelManualMode)
        WaitUntil(Function() Not f.bgWorker.IsBusy)
        ' Cancel ends the test but keeps the one row that was already entered.
        Check(f.PSetup.Visible AndAlso f.DataGrid.Rows.Count = 1 AndAlso f.lblStatus.Text.StartsWith("Test aborted"), "Cancel ends the test")
    End Sub

End Module
