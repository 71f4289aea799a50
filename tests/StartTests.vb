''' <summary>
''' Starts the main form once on the sample data and checks that startup filled the date, symbol and
''' indicator boxes and left the status bar at "Ready.". Symbols are sorted before the comparison,
''' so their order in the box does not matter; the date box must hold ten items with 12/15/2026
''' first.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartupLoadFillsDateSymbolAndIndicatorBoxes()
        Dim form As ElmeRixForm = TestData.StartedForm()

        Assert.True(form.Visible)
        Assert.Equal(10, form.ComboBox10_Futures_Date.Items.Count)
        Assert.Equal("12/15/2026", form.ComboBox10_Futures_Date.Items(0).ToString())
        Assert.NotNull(form.ComboBox10_Futures_Date.SelectedItem)
        Assert.Equal({"CL", "ES", "GC", "NQ", "SPY"}, form.ComboBox12_Futures_Symbols.Items.Cast(Of String)().OrderBy(Function(s) s).ToArray())
        Assert.True(form.ComboBox11_Futures_Indicator.Items.Contains("MCS"))
        Assert.Equal("Ready.", form.StatusStrip1_Status.Text)
    End Sub

End Class
