''' <summary>
''' Opens the main window through ShownMain and checks how it starts: the title, the three setup tab
''' names in order, a seven-column grid whose last header is the DC1000 error, the chart's first
''' series placed in its first area, the counts of the meter, units, integration and language lists,
''' and every list showing its first item.
''' </summary>
Module StartTests

    Public Sub MainWindowShowsItsTabsGridChartAndCombos()
        Dim f As Main = ShownMain()
        Check(f.Text = "DC1000 Control", "the title")
        Check(String.Join(",", f.TabControl.TabPages.Cast(Of TabPage).Select(Function(p) p.Text)) = "Test Setup,Compensation,Comms", "three setup tabs")
        Check(f.DataGrid.Columns.Count = 7 AndAlso f.DataGrid.Columns(6).HeaderText = "DC1000 Error", "seven grid columns")
        Check(f.Chart1.Series(0).ChartArea = f.Chart1.ChartAreas(0).Name, "the chart's series in its area")
        Check(f.cmbLCRmeter.Items.Count = 13 AndAlso f.cmbLCRmeter.Items(12).ToString() = "Manual entry", "13 meters, the last manual")
        Check(f.cmbUnits.Items.Count = 5 AndAlso f.cmbIntegration.Items.Count = 3 AndAlso f.cbLanguage.Items.Count = 2, "units, integration, language items")
        For Each cmb As ComboBox In {f.cmbLCRmeter, f.cmbUnits, f.cmbIntegration, f.cbLanguage}
            Check(cmb.SelectedIndex = 0, cmb.Name & " shows its first item")
        Next
    End Sub

End Module
