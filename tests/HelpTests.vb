''' <summary>
''' Checks that two help buttons put different texts, each starting with its own heading, into the
''' shared help box.
''' </summary>
Module HelpTests

    Public Sub EachHelpButtonShowsItsOwnTopic()
        Dim f As Main = ShownMain()
        Press(f.btnFreq_Help)
        Dim frequencyHelp As String = f.txbxHelp.Text
        Press(f.btnDC1000ErrorCode_Help)
        Check(frequencyHelp.StartsWith("Frequency (Hz):") AndAlso f.txbxHelp.Text.StartsWith("DC1000 Error:"), "each button's own subject")
        Check(frequencyHelp <> f.txbxHelp.Text, "two different texts")
    End Sub

End Module
