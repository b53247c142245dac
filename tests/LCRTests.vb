Module LCRTests

    Private Const Identity As String = "Bench LCR meter stand-in,0,1.0"
    Private Const UsbMeter As String = "USB0::0x0957::0x0909::BENCH1::INSTR"

    Public Sub TestLCRCommShowsTheMeterAtItsGpibAddress()
        Dim f As Main = ShownMain()
        Check(f.nudGPIBAddr.Maximum = 30, "GPIB addresses end at 30")
        f.nudGPIBAddr.Value = BenchGpibAddress
        Press(f.btnTestLCRComm)
        Check(f.lblStatus.Text = "LCR meter: " & Identity, "the meter's identity, not " & f.lblStatus.Text)
    End Sub

    Public Sub TestLCRCommFindsTheMeterOnUsbAndSerialOrSaysNone()
        ' Each case gives the VISA resources, the PnP captions and the expected status. In the
        ' second case only the COM5 caption names an LCR meter, and the last case lists only a
        ' GPIB interface.
        For Each c As String() In {({UsbMeter, "", "LCR meter: " & Identity}),
                                   ({"ASRL1::INSTR;ASRL5::INSTR", "Communications Port (COM1);HIOKI LCR meter (COM5)", "LCR meter: " & Identity}),
                                   ({"ASRL5::INSTR", "HIOKI IM3536 LCR meter (COM5)", "LCR meter: " & Identity}),
                                   ({"GPIB0::INTFC", "", "No LCR meter was found on USB or serial."})}
            ' The settings are set before the form is made, because the stubs read them on each
            ' query.
            Environment.SetEnvironmentVariable("VISA_RESOURCES", c(0))
            Environment.SetEnvironmentVariable("PNP_CAPTIONS", c(1))
            Dim f As Main = ShownMain()
            f.optUSB.Checked = True
            Press(f.btnTestLCRComm)
            Check(f.lblStatus.Text = c(2), c(2) & " for " & c(0) & ", not " & f.lblStatus.Text)
            ' The form is disposed so the next case starts with a fresh one.
            f.Dispose()
        Next
    End Sub

    Public Sub GpibComRetriesUntilAnswerAndReadsOnlyWhenAsked()
        DC1000_Control.Main.GPIBaddr = "5"
        Dim started As Date = Now
        GPIBCom("*IDN?", True)
        ' The time bound shows that the tries were made, not just one failed attempt.
        Check(DC1000_Control.Main.IncomingMsg = "RX Timeout" AndAlso (Now - started).TotalMilliseconds >= 600, "RX Timeout after three tries where nothing listens")
        DC1000_Control.Main.GPIBaddr = CStr(BenchGpibAddress)
        GPIBCom("FREQ 1000", False)
        ' Without a read, IncomingMsg keeps the "RX Timeout" left by the first call.
        Check(DC1000_Control.Main.IncomingMsg = "RX Timeout", "no read leaves IncomingMsg as it was")
        GPIBCom("*IDN?", True)
        ' The bench ends its reply with a line feed, so GPIBCom is expected to strip it.
        Check(DC1000_Control.Main.IncomingMsg = Identity, "the identity with no line feed")
    End Sub

    Public Sub LoadResourcesPicksTheMeter()
        Environment.SetEnvironmentVariable("PNP_CAPTIONS", "")
        ' GPIB entries and the USB device with other IDs must be passed over, leaving only
        ' UsbMeter.
        Environment.SetEnvironmentVariable("VISA_RESOURCES", "GPIB0::INTFC;GPIB0::17::INSTR;" & UsbMeter & ";USB0::0x1234::0x0001::X::INSTR")
        Check(load_resources() = UsbMeter AndAlso Not UseSerialSession, "a listed USB meter")
        Environment.SetEnvironmentVariable("PNP_CAPTIONS", "Communications Port (COM1);HIOKI LCR meter (COM7)")
        Environment.SetEnvironmentVariable("VISA_RESOURCES", "ASRL1::INSTR;ASRL7::INSTR")
        ' The result is the digits of the COM port named in the matching caption, 7 here, along
        ' with UseSerialSession set.
        Check(load_resources() = "7" AndAlso UseSerialSession, "the COM digits of the meter's serial port")
        Environment.SetEnvironmentVariable("VISA_RESOURCES", "ASRL7::INSTR;" & UsbMeter)
        ' USB is chosen even though the serial resource is listed first.
        Check(load_resources() = UsbMeter AndAlso Not UseSerialSession, "a USB meter found after the serial one is opened as USB")
        Environment.SetEnvironmentVariable("PNP_CAPTIONS", "Communications Port (COM1)")
        Environment.SetEnvironmentVariable("VISA_RESOURCES", "ASRL1::INSTR;GPIB0::17::INSTR;USB0::0x1234::0x0001::X::INSTR")
        ' UseSerialSession must also be reset, since the previous call set it.
        Check(load_resources() = "" AndAlso Not UseSerialSession, "nothing when no meter matches")
    End Sub

End Module
