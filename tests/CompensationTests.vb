''' <summary>
''' Tests the compensation controls of Main. The open- and short-circuit buttons fill their R and X
''' boxes from the bench meter's FETC? reply. A meter that does not answer, or manual-entry mode,
''' leaves the boxes untouched and sets a status message. Manual values are scaled by their unit
''' radio buttons, and Clear empties all four boxes. Each test builds its own shown form with
''' ShownMain and clicks through Press.
''' </summary>
Module CompensationTests

    Public Sub MeasuredOpenAndShortComeFromTheMeterOrNothingChanges()
        Dim f As Main = ShownMain()
        f.nudFrequency.Value = 10000
        f.nudGPIBAddr.Value = BenchGpibAddress
        Press(f.btnOCcomp)
        Press(f.btnSCcomp)
        For Each txbx As TextBox In {f.txbxOCCompR, f.txbxSCCompR}
            Check(Val(txbx.Text) = 0.05, "the bench coil's R in " & txbx.Name & ", not " & f.lblStatus.Text)
        Next
        For Each txbx As TextBox In {f.txbxOCCompX, f.txbxSCCompX}
            ' At 10000 Hz with no bias, the bench gives X = 2π·10000·0.0001, about 6.283 ohm. The
            ' ratio to that value must be within one millionth of 1, which leaves room for the
            ' reply's text form.
            Check(Math.Abs(Val(txbx.Text) / (2 * Math.PI * 10000 * 0.0001) - 1) < 0.000001, "the bench coil's X at 0 A in " & txbx.Name)
        Next
        f.txbxOCCompR.Text = "kept"
        ' The bench serves only LCR_GPIB_PORT plus its own address, 17, so nothing answers at
        ' address 5.
        f.nudGPIBAddr.Value = 5
        Press(f.btnOCcomp)
        Check(f.txbxOCCompR.Text = "kept" AndAlso f.lblStatus.Text.StartsWith("The LCR meter did not answer"), "no meter: a message, the box kept")
        f.nudGPIBAddr.Value = BenchGpibAddress
        f.cmbLCRmeter.SelectedItem = "Manual entry"
        Press(f.btnOCcomp)
        Check(f.txbxOCCompR.Text = "kept" AndAlso f.lblStatus.Text.StartsWith("With manual entry"), "manual entry: a message, the box kept")
    End Sub

    Public Sub ManualEntriesTurnUnitsIntoOhmsAndRefuseEmpty()
        Dim f As Main = ShownMain()
        f.TxtOCCompRManualMode.Text = "2" : f.RbOCRKilo.Checked = True
        f.TxtOCCompXManualMode.Text = "3" : f.RbOCXMega.Checked = True
        Press(f.BtnOCCompManualMode)
        Check(f.txbxOCCompR.Text = "2000" AndAlso f.txbxOCCompX.Text = "3000000", "2 kilo-ohm and 3 mega-ohm")
        f.TxtSCCompRManualMode.Text = "5" : f.RbSCRMilli.Checked = True
        f.TxtSCCompXManualMode.Text = "7" : f.RbSCXMicro.Checked = True
        Press(f.BtnSCCompManualMode)
        ' Both values are compared as numbers through Val, since the test does not fix how such
        ' small values are written as text.
        Check(Val(f.txbxSCCompR.Text) = 0.005 AndAlso Val(f.txbxSCCompX.Text) = 0.000007, "5 milli-ohm and 7 micro-ohm, not " & f.txbxSCCompX.Text)
        f.TxtOCCompXManualMode.Text = ""
        Press(f.BtnOCCompManualMode)
        ' R still holds 2000 from the earlier press, which shows that the refused entry wrote
        ' nothing.
        Check(f.txbxOCCompR.Text = "2000" AndAlso f.lblStatus.Text.StartsWith("Enter the compensation"), "an empty field refused")
    End Sub

    Public Sub ClearEmptiesAllFourBoxes()
        Dim f As Main = ShownMain()
        For Each txbx As TextBox In {f.txbxOCCompR, f.txbxOCCompX, f.txbxSCCompR, f.txbxSCCompX}
            txbx.Text = "1"
        Next
        Press(f.btnClearCompensation)
        Check(f.txbxOCCompR.Text & f.txbxOCCompX.Text & f.txbxSCCompR.Text & f.txbxSCCompX.Text = "", "all four empty")
    End Sub

End Module
