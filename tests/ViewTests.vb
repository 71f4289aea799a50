Imports System.Reflection

''' <summary>
''' The main window's views on the sample set (stubs/MarketData), driven through the form's own
''' controls. Display date 12/10/2026 shows the rows dated 12/09/2026, 12/15/2026 those of 12/14/2026.
''' </summary>
Public Class ViewTests

    ''' <summary>
    ''' Selects an item by its exact text. FindStringExact returns -1 for unknown text, which clears
    ''' the selection, so a misspelt item shows up only as a later assertion failure. DoEvents pumps
    ''' pending messages so that work the form queues in response finishes before the test reads the
    ''' grids.
    ''' </summary>
    Private Shared Sub Choose(box As ComboBox, item As String)
        box.SelectedIndex = box.FindStringExact(item)
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub DateAndIndicatorFillTheGridWithTheSymbolsColouredByTheIndicator()
        Dim form As ElmeRixForm = TestData.StartedForm()
        Choose(form.ComboBox10_Futures_Date, "12/10/2026")
        Choose(form.ComboBox11_Futures_Indicator, "R<DT1")

        ' Reads the first row's seven cells as strings. The sample has five symbols, so the last
        ' two cells hold "N/A".
        Dim row0 = Enumerable.Range(0, 7).Select(Function(c) CStr(form.DataGrid10_Futures.Rows(0).Cells(c).Value)).ToArray()
        Assert.Equal({"ES", "NQ", "GC", "CL", "SPY", "N/A", "N/A"}, row0)
        ' NQ's R (DL07) lies below DT1 on 12/09: it keeps its MCS colour (DNAE = Orange).
        Assert.Equal(Color.Orange, form.DataGrid10_Futures.Rows(0).Cells(1).Style.BackColor)
        ' Column 2 is GC, following the order asserted just above.
        Assert.Equal("Gold - G27", form.DataGrid10_Futures.Rows(0).Cells(2).ToolTipText)
    End Sub

    <Fact>
    Public Sub ASeparatorIsRefusedAndThePreviousIndicatorStays()
        Dim form As ElmeRixForm = TestData.StartedForm()
        Choose(form.ComboBox11_Futures_Indicator, "MCV")

        ' Index 3 is a separator in the indicator list. Selecting it is refused, and the previous
        ' choice "MCV" is put back.
        form.ComboBox11_Futures_Indicator.SelectedIndex = 3
        Application.DoEvents()

        Assert.Equal("MCV", form.ComboBox11_Futures_Indicator.SelectedItem.ToString())
    End Sub

    <Fact>
    Public Sub ChoosingASymbolFillsThePriceMapWithItsRowsColouredByKind()
        Dim form As ElmeRixForm = TestData.StartedForm()
        Choose(form.ComboBox10_Futures_Date, "12/15/2026")
        Choose(form.ComboBox12_Futures_Symbols, "GC")

        Dim rows = form.DataGrid20_PriceMap.Rows.Cast(Of DataGridViewRow)().ToList()
        ' The price map runs from UL09 in the first row down to DL09 in the last, 25 rows in all.
        Assert.Equal(25, rows.Count)
        Assert.Equal("UL09", CStr(rows(0).Cells(0).Value).Trim())
        Assert.Equal("DL09", CStr(rows(24).Cells(0).Value).Trim())
        ' GC's R row on 12/14 is DP: the R colour (Lime) wins over the DP colour (Blue).
        Dim dp = rows.Single(Function(r) CStr(r.Cells(0).Value).Trim() = "DP")
        Assert.Equal(Color.Lime, dp.Cells(0).Style.BackColor)
    End Sub

    <Fact>
    Public Sub ClickingAGridCellSelectsItsSymbolAndShowsItsPriceMap()
        Dim form As ElmeRixForm = TestData.StartedForm()
        Choose(form.ComboBox10_Futures_Date, "12/15/2026")
        Choose(form.ComboBox12_Futures_Symbols, "ES")

        ' OnCellClick is protected, so reflection raises CellClick for column 3 of row 0, the CL
        ' cell. The click must move the symbol box from ES to CL.
        GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form.DataGrid10_Futures, {New DataGridViewCellEventArgs(3, 0)})
        Application.DoEvents()

        Assert.Equal("CL", form.ComboBox12_Futures_Symbols.SelectedItem.ToString())
        ' CL's R row on 12/14 is DL06.
        Dim r = form.DataGrid20_PriceMap.Rows.Cast(Of DataGridViewRow)().Single(Function(x) x.Cells(0).Style.BackColor = Color.Lime)
        Assert.Equal("DL06", CStr(r.Cells(0).Value).Trim())
    End Sub

    <Fact>
    Public Sub TheOverlayDrawsTheStateTypeTabAndSummaryInACell()
        Dim form As ElmeRixForm = TestData.StartedForm()
        ' Turns the grid overlay on; without it the cell holds no overlay text to compare.
        ApplicationDefine.ShowGridIndicatorsSetting = True
        Choose(form.ComboBox10_Futures_Date, "12/15/2026")
        Choose(form.ComboBox11_Futures_Indicator, "MCS")

        ' GC on 12/14: DNNE (an EXTREME state), R at DP.
        Dim grid = form.DataGrid10_Futures
        ' Renders the whole grid to a bitmap, then takes the GC cell's rectangle and back colour
        ' to rebuild the expected text.
        Dim shot As New Bitmap(grid.Width, grid.Height)
        grid.DrawToBitmap(shot, New Rectangle(0, 0, shot.Width, shot.Height))
        Dim cell As Rectangle = grid.GetCellDisplayRectangle(2, 0, False)
        Dim back As Color = grid.Rows(0).Cells(2).Style.BackColor
        ' Chooses the text colour the overlay uses: black on a light background and white on a
        ' dark one.
        Dim fore As Color = If(UI_Functions.CellBackgroundIsLight(back), Color.Black, Color.White)

        ' The state label is drawn at (4, 8) from the cell's corner. The tab label sits 18 px
        ' above the bottom edge at the left, and the summary sits 34 px from the right edge. The
        ' NON TREND check confirms that only one state label was drawn.
        Assert.True(Drawn(shot, cell, "EXTREME", 4, 8, back, fore))
        Assert.False(Drawn(shot, cell, "NON TREND", 4, 8, back, fore))
        Assert.True(Drawn(shot, cell, "DNNE", 4, cell.Height - 18, back, fore))
        Assert.True(Drawn(shot, cell, "=DP", cell.Width - 34, cell.Height - 18, back, fore))
    End Sub

    ''' <summary>True when the text, drawn as the overlay draws it, matches the cell's pixels there.</summary>
    Private Shared Function Drawn(shot As Bitmap, cell As Rectangle, text As String, x As Single, y As Single, back As Color, fore As Color) As Boolean
        ' The measured size limits the compared area. The expected image is the text drawn in
        ' Arial 7 bold on a cell-sized bitmap cleared to the cell's colour.
        Dim size = TextRenderer.MeasureText(text, New Font("Arial", 7, FontStyle.Bold))
        Using expected As New Bitmap(cell.Width, cell.Height)
            Using g = Graphics.FromImage(expected)
                g.Clear(back)
                g.DrawString(text, New Font("Arial", 7, FontStyle.Bold), New SolidBrush(fore), x, y, StringFormat.GenericDefault)
            End Using
            ' The grid's own bitmap may sit a pixel off the display rectangle.
            For dx As Integer = -1 To 1
                ' Tries all nine offsets from -1 to 1 on each axis against the grid image.
                For dy As Integer = -1 To 1
                    Dim same As Boolean = True
                    ' Columns stop at cell.Width - 2 to stay off the cell border. Rows skip the
                    ' first and last line of the measured box; for example, at y 8 with height 12
                    ' the loop compares py 9 through 18.
                    For px As Integer = CInt(x) To Math.Min(CInt(x) + size.Width, cell.Width - 2)
                        For py As Integer = CInt(y) + 1 To CInt(y) + size.Height - 2
                            ' The comparison uses exact ARGB values, so any one differing pixel
                            ' rejects the offset.
                            If expected.GetPixel(px, py).ToArgb() <> shot.GetPixel(cell.X + px + dx, cell.Y + py + dy).ToArgb() Then same = False
                        Next
                    Next
                    ' The first offset where every compared pixel matches ends the search.
                    If same Then Return True
                Next
            Next
        End Using
        ' No offset matched, so the text is not drawn there.
        Return False
    End Function

End Class
