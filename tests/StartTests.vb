Public Class StartTests

    <Fact>
    Public Sub StartupLoadFillsDateSymbolAndIndicatorBoxes()
        Dim form As ElmeRixForm = TestData.StartedForm()

        Assert.True(form.Visible)
        Assert.Equal(10, form.ComboBox10_Futures_Date.Items.Count)
        Assert.Equal("12/15/2026", form.ComboBox10_Futures_Date.SelectedItem.ToString())
        Assert.Equal({"CL", "ES", "GC", "NQ", "SPY"}, form.ComboBox12_Futures_Symbols.Items.Cast(Of String)().OrderBy(Function(s) s).ToArray())
        Assert.Equal("MCS", form.ComboBox11_Futures_Indicator.SelectedItem.ToString())
        Assert.Equal("Ready.", form.StatusStrip1_Status.Text)
    End Sub

End Class
