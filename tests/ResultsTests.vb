''' <summary>
''' Tests saving, clearing and folder picking for results. DemoResults fills the grid and chart with
''' four demo steps run on bgWorker, waiting until the worker stops. The saved CSV must hold the
''' test settings, then a header, then one line per grid row. Refusals are shown as status messages,
''' with ReportOK left False.
''' </summary>
Module ResultsTests

    Private Function DemoResults() As Main
        Dim f As Main = ShownMain()
        f.nudSteps.Value = 4
        Press(f.btnDemo)
        ' WaitUntil pumps messages, so the worker's handlers can reach the form while the test
        ' waits.
        WaitUntil(Function() Not f.bgWorker.IsBusy)
        Return f
    End Function

    Public Sub SaveWritesTheSettingsAndTheGridAsCsv()
        ' The Ticks suffix gives a fresh folder, so the only CSV found is the one this test
        ' writes.
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "dc1000-report-" & Now.Ticks)
        IO.Directory.CreateDirectory(folder)
        Dim f As Main = DemoResults()
        f.txtbxReportDirectory.Text = folder
        Press(f.btnSaveResults)
        Dim files() As String = IO.Directory.GetFiles(folder, "*.csv")
        Check(DC1000_Control.Main.ReportOK AndAlso files.Length = 1 AndAlso f.lblStatus.Text.EndsWith(files(0)), "one report, and where it is")
        Dim lines() As String = IO.File.ReadAllLines(files(0))
        Check(lines.Contains("Frequency," & f._strFreq) AndAlso lines.Contains("Voltage," & f._strVolt), "the test's settings above the grid")
        ' The rows are the lines after the exact header line.
        Dim rows() As String = lines.Skip(Array.IndexOf(lines, "Step,DC Bias (A),R (ohm),X (ohm),Inductance,Q,DC1000 Error") + 1).ToArray()
        Check(rows.Length = 4, "a line a grid row")
        For i As Integer = 0 To 3
            ' Each line must be that row's cell values joined by commas, in column order.
            Check(rows(i) = String.Join(",", f.DataGrid.Rows(i).Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value)), "row " & i & " as in the grid")
        Next
    End Sub

    Public Sub SaveRefusesNoResultsOrNoFolder()
        Dim f As Main = ShownMain()
        f.txtbxReportDirectory.Text = IO.Path.GetTempPath()
        Press(f.btnSaveResults)
        ' Even with a valid folder, an empty grid is refused first.
        Check(Not DC1000_Control.Main.ReportOK AndAlso f.lblStatus.Text = "There are no results to save.", "no results: nothing saved")
        f = DemoResults()
        ' The form from DemoResults is new, so its folder box is empty.
        Press(f.btnSaveResults)
        Check(Not DC1000_Control.Main.ReportOK AndAlso f.lblStatus.Text.StartsWith("Pick the report folder"), "an empty folder box refused")
        f.txtbxReportDirectory.Text = "/no/such/folder"
        Press(f.btnSaveResults)
        Check(Not DC1000_Control.Main.ReportOK AndAlso f.lblStatus.Text.StartsWith("Cannot save"), "a folder that cannot be written")
    End Sub

    Public Sub ClearLeavesNoRowsAndNoPoints()
        Dim f As Main = DemoResults()
        Press(f.btnClearResults)
        Check(f.DataGrid.Rows.Count = 0 AndAlso f.Chart1.Series(0).Points.Count = 0, "no rows and no points")
    End Sub

    Public Sub BrowsePutsThePickedFolderInTheBox()
        Dim f As Main = ShownMain()
        f.FolderBrowserDialog1.SelectedPath = IO.Path.GetTempPath()
        ' Press does not return until the dialog closes. The timer, still ticking in the dialog's
        ' message loop, clicks the AcceptButton of any open form other than f.
        Dim picker As New Timer With {.Interval = 500}
        AddHandler picker.Tick, Sub()
                                    For Each dialog As Form In Application.OpenForms.Cast(Of Form).Where(Function(o) o IsNot f).ToArray()
                                        dialog.AcceptButton.PerformClick()
                                        picker.Stop()
                                    Next
                                End Sub
        picker.Start()
        Press(f.btnBrowse)
        ' The trailing "/" is trimmed because the picked path and GetTempPath may differ only by a
        ' final slash.
        Check(f.txtbxReportDirectory.Text.TrimEnd("/"c) = IO.Path.GetTempPath().TrimEnd("/"c), "the picked folder, not " & f.txtbxReportDirectory.Text)
    End Sub

End Module
