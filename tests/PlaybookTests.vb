Imports System.Reflection

Public Class PlaybookTests

    ''' <summary>
    ''' Changing the two combo boxes runs the form's selection handlers, which refill the state and
    ''' strategy tabs for that row; the date is set first.
    ''' </summary>
    Private Shared Function SelectRow(symbol As String, dateText As String) As ElmeRixForm
        Dim form As ElmeRixForm = TestData.StartedForm()
        form.ComboBox10_Futures_Date.SelectedItem = dateText
        form.ComboBox12_Futures_Symbols.SelectedItem = symbol
        Return form
    End Function

    Private Shared Function Column1(grid As DataGridView) As String()
        ' Reads the second cell of every grid row as text, in row order.
        Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(1).Value)).ToArray
    End Function

    ' ADX shows only its codes 4 and 9; any other reading shows as 4.
    <Fact>
    Public Sub SelectingSymbolAndDateFillsStateTabFromThatRow()
        Dim form As ElmeRixForm = SelectRow("ES", "12/15/2026")
        Assert.Equal("109", form.Label40_MSB.Text)
        Assert.Equal({"NEU", "-1", "-13"}, Column1(form.DataGrid32_MCVGrid))
        Assert.Equal({"6", "0", "4", "8", "1", "5"}, Column1(form.DataGrid32_MCCGrid))
        ' Each reading stays readable: its text colour is not its cell colour.
        For Each row As DataGridViewRow In form.DataGrid32_MCCGrid.Rows
            ' Foreground and background colours are compared as the cell styles set them.
            Assert.NotEqual(row.Cells(1).Style.BackColor, row.Cells(1).Style.ForeColor)
        Next
        ' The Y values of the ten points in the first series of the MCV chart, in order.
        Assert.Equal({3.0, 5.0, 8.0, -3.0, -1.0, 1.0, 3.0, 2.0, -8.0, -1.0}, form.Chart32_MCVPlot.Series(0).Points.Select(Function(p) p.YValues(0)).ToArray)
        Assert.Equal("E-mini S&P 500 - Z26", form.Label_State_ContractDescription.Text)
        Assert.Equal("E-mini S&P 500 - Z26", form.StatusStrip1_ContractDescription.Text)
        Assert.NotNull(form.PictureBox38_MarketAttributes.Image)
        ' ES's state text is kept so that CL's can be shown to differ from it.
        Dim neutral As String = form.RichTextBox33_MaketState.Text

        form = SelectRow("CL", "12/08/2026")
        Assert.Equal("361", form.Label40_MSB.Text)
        Assert.Equal({"DNAE", "-11", "-19"}, Column1(form.DataGrid32_MCVGrid))
        Assert.Equal({"8", "5", "9", "9", "7", "9"}, Column1(form.DataGrid32_MCCGrid))
        Assert.Equal("Crude Oil - F27", form.Label_Strategy_ContractDescription.Text)
        Assert.NotEqual(neutral, form.RichTextBox33_MaketState.Text)
    End Sub

    <Fact>
    Public Sub SignalScoreLetterFollowsTheMccBandAndNamesAnExistingKey()
        TestData.StartedForm()
        Dim indicator = ApplicationDefine.MarketIndicator
        ' MCC -13 (ES), 9 (GC), 19 (SPY) and -1 (NQ), each in its own band.
        For Each row In {({"ES", "Y"}), ({"GC", "C"}), ({"SPY", "A"}), ({"NQ", "E"})}
            Dim index As Integer = indicator.FindIndex("12/15/2026", row(0))
            Dim letter As String = Update_Playbook.SignalScoreLetter(index)
            Assert.Equal(row(1), letter)
            ' The key joins "TEC_", the state code of the row's MSB row, "0_" and the letter; the
            ' resource properties are static and non-public, so GetProperty needs those flags and
            ' returns Nothing for a key that does not exist.
            Dim key As String = "TEC_" & indicator.MC_StateCode(indicator.MSB_Row(index)) & "0_" & letter
            Assert.NotNull(GetType(SELVEREN.My.Resources.Resource4).GetProperty(key, BindingFlags.Static Or BindingFlags.NonPublic))
        Next
    End Sub

End Class
