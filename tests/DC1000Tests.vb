''' <summary>
''' Exercises the DC1000 serial link through the module-level comm port. Test comm against the
''' bench's pty at BenchDC1000 must show BenchUnits. Open and close return codes toggle the port,
''' and a silent pty made by socat must give a status message. In every case the port must be closed
''' afterwards.
''' </summary>
Module DC1000Tests

    Public Sub TestCommShowsTheBenchUnitCount()
        Dim f As Main = ShownMain()
        f.cmboboxPortSelect.SelectedItem = BenchDC1000
        Press(f.btnTestComm)
        Check(f.lblNumDC1000.Text = CStr(BenchUnits), "the bench's unit count, not " & f.lblStatus.Text)
        Check(Not comm.IsOpen, "the port closed again")
    End Sub

    Public Sub PortOpenTogglesAndNothingGoesOverAClosedPort()
        Check(DC_Connection_Close() = 0, "closing a port never opened gives 0")
        Check(Not TxRs232("UNITS?"), "TxRs232 on a closed port gives False")
        Check(DC_Connection_Open(BenchDC1000, 9600) = 1, "a fresh open gives 1")
        ' A second open on an open port closes it instead, so the pair toggles.
        Check(DC_Connection_Open(BenchDC1000, 9600) = 0 AndAlso Not comm.IsOpen, "opening an open port closes it and gives 0")
    End Sub

    Public Sub ASilentDC1000GivesAStatusMessage()
        Using silent As Process = Process.Start(New ProcessStartInfo("socat", "pty,raw,echo=0,link=/tmp/silent-dc1000 pty,raw,echo=0") With {.UseShellExecute = False})
            ' This gives socat time to create the link before the form lists it.
            Threading.Thread.Sleep(500)
            Dim f As Main = ShownMain()
            f.cmboboxPortSelect.SelectedIndex = f.cmboboxPortSelect.Items.Add("/tmp/silent-dc1000")
            ' RXTimeout is shared. It is shortened so the silent port gives up quickly, and
            ' restored before the Checks, so a failure cannot leave later tests with 300 ms.
            RXTimeout = 300
            Press(f.btnTestComm)
            RXTimeout = 5000
            silent.Kill()
            Check(f.lblStatus.Text = "The DC1000 did not answer UNITS? on /tmp/silent-dc1000.", "the no-answer status, not " & f.lblStatus.Text)
            Check(Not comm.IsOpen, "the port closed again")
        End Using
    End Sub

End Module
