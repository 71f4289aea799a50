''' <summary>
''' Fills the six value cells of the MCC grid on the main form from the market indicator collection,
''' for the futures symbol and date chosen in the two combo boxes. UpdateMCCGrid scans the indicator
''' entries and, on each entry whose symbol and display date both match, writes each indicator's
''' text into column 1 of rows 0 to 5 and colours that cell from the indicator's numeric reading.
''' The grid must already hold at least six rows with a second column, because cells are only
''' written and never added.
''' </summary>
Module Update_MCCGrid

    Public Sub UpdateMCCGrid()

        Dim strTmpDate As String = ""

        Try
            ' With no symbol or date selected nothing is written and the grid is left unchanged.
            If ElmeRixForm.ComboBox12_Futures_Symbols.SelectedIndex <> -1 AndAlso _
               ElmeRixForm.ComboBox10_Futures_Date.SelectedItem IsNot Nothing Then

                ' The loop does not stop at a match, so if several entries share the symbol and
                ' date, the last one's figures stay in the grid; with no match the cells keep what
                ' they showed before.
                For i As Integer = 0 To ApplicationDefine.MarketIndicator.Count() - 1
                    ' The date is compared as a string with the date combo's text, so both must be
                    ' formatted the same way to match.
                    strTmpDate = ApplicationDefine.MarketIndicator.DisplayDate(i)
                    ' The symbol is requested in Value style with the flag set to True and
                    ' compared as text; because the operator is And rather than AndAlso, the date
                    ' comparison is evaluated even when the symbol differs.
                    If ElmeRixForm.ComboBox12_Futures_Symbols.SelectedItem.ToString() = _
                       ApplicationDefine.MarketIndicator.MarketSymbol(i, GlobalDefine.OutputStyle.Value, True) And _
                       ElmeRixForm.ComboBox10_Futures_Date.SelectedItem.ToString = strTmpDate Then

                        'MCC_MAC_#
                        ElmeRixForm.DataGrid32_MCCGrid.Rows(0).Cells(1).Value = _
                            ApplicationDefine.MarketIndicator.MAC(i, GlobalDefine.OutputStyle.Text).ToString
                        ' Display text comes from Text style, while the colours come from Value
                        ' style converted with CInt. CInt rounds halves to even, so a reading of
                        ' 2.5 selects the colours for 2 and 3.5 those for 4; every row below
                        ' follows the same pattern.
                        ElmeRixForm.DataGrid32_MCCGrid.Rows(0).Cells(1).Style.ForeColor = _
                            ApplicationDefine.MarketIndicator.MAC_ForeColor(CInt(ApplicationDefine.MarketIndicator.MAC(i, GlobalDefine.OutputStyle.Value)), GlobalDefine.OutputStyle.Text)
                        ElmeRixForm.DataGrid32_MCCGrid.Rows(0).Cells(1).Style.BackColor = _
                            ApplicationDefine.MarketIndicator.MAC_BackColor(CInt(ApplicationDefine.MarketIndicator.MAC(i, GlobalDefine.OutputStyle.Value)), GlobalDefine.OutputStyle.Text)

                        'MCC_DMI_#
                        ElmeRixForm.DataGrid32_MCCGrid.Rows(1).Cells(1).Value = _
                            ApplicationDefine.MarketIndicator.DMI(i, GlobalDefine.OutputStyle.Text).ToString
                        ' Row positions are fixed: MAC, DMI, ADX, RSI, SSTOC and DC go to rows 0
                        ' through 5, so reordering the grid's rows means changing these indices.
                        ElmeRixForm.DataGrid32_MCCGrid.Rows(1).Cells(1).Style.ForeColor = _
                            ApplicationDefine.MarketIndicator.DMI_ForeColor(CInt(ApplicationDefine.MarketIndicator.DMI(i, GlobalDefine.OutputStyle.Value)), GlobalDefine.OutputStyle.Text)
                        ElmeRixForm.DataGrid32_MCCGrid.Rows(1).Cells(1).Style.BackColor = _
                            ApplicationDefine.MarketIndicator.DMI_BackColor(CInt(ApplicationDefine.MarketIndicator.DMI(i, GlobalDefine.OutputStyle.Value)), GlobalDefine.OutputStyle.Text)

                        'MCC_ADX_#
                        ElmeRixForm.DataGrid32_MCCGrid.Rows(2).Cells(1).Value = _
                            ApplicationDefine.MarketIndicator.ADX(i, GlobalDefine.OutputStyle.Text).ToString
                        ElmeRixForm.DataGrid32_MCCGrid.Rows(2).Cells(1).Style.ForeColor = _
                            ApplicationDefine.MarketIndicator.ADX_ForeColor(CInt(ApplicationDefine.MarketIndicator.ADX(i, GlobalDefine.OutputStyle.Value)), GlobalDefine.OutputStyle.Text)
                        ElmeRixForm.DataGrid32_MCCGrid.Rows(2).Cells(1).Style.BackColor = _
                            ApplicationDefine.MarketIndicator.ADX_BackColor(CInt(ApplicationDefine.MarketIndicator.ADX(i, GlobalDefine.OutputStyle.Value)), GlobalDefine.OutputStyle.Text)

                        'MCC_RSI_#
                        ElmeRixForm.DataGrid32_MCCGrid.Rows(3).Cells(1).Value = _
                            ApplicationDefine.MarketIndicator.RSI(i, GlobalDefine.OutputStyle.Text).ToString
                        ElmeRixForm.DataGrid32_MCCGrid.Rows(3).Cells(1).Style.ForeColor = _
                            ApplicationDefine.MarketIndicator.RSI_ForeColor(CInt(ApplicationDefine.MarketIndicator.RSI(i, GlobalDefine.OutputStyle.Value)), GlobalDefine.OutputStyle.Text)
                        ElmeRixForm.DataGrid32_MCCGrid.Rows(3).Cells(1).Style.BackColor = _
                            ApplicationDefine.MarketIndicator.RSI_BackColor(CInt(ApplicationDefine.MarketIndicator.RSI(i, GlobalDefine.OutputStyle.Value)), GlobalDefine.OutputStyle.Text)

                        'MCC_SSTOC_#
                        ElmeRixForm.DataGrid32_MCCGrid.Rows(4).Cells(1).Value = _
                            ApplicationDefine.MarketIndicator.SSTOC(i, GlobalDefine.OutputStyle.Text).ToString
                        ElmeRixForm.DataGrid32_MCCGrid.Rows(4).Cells(1).Style.ForeColor = _
                            ApplicationDefine.MarketIndicator.SSTOC_ForeColor(CInt(ApplicationDefine.MarketIndicator.SSTOC(i, GlobalDefine.OutputStyle.Value)), GlobalDefine.OutputStyle.Text)
                        ElmeRixForm.DataGrid32_MCCGrid.Rows(4).Cells(1).Style.BackColor = _
                            ApplicationDefine.MarketIndicator.SSTOC_BackColor(CInt(ApplicationDefine.MarketIndicator.SSTOC(i, GlobalDefine.OutputStyle.Value)), GlobalDefine.OutputStyle.Text)

                        'MCC_DC_#
                        ElmeRixForm.DataGrid32_MCCGrid.Rows(5).Cells(1).Value = _
                            ApplicationDefine.MarketIndicator.DC(i, GlobalDefine.OutputStyle.Text).ToString
                        ElmeRixForm.DataGrid32_MCCGrid.Rows(5).Cells(1).Style.ForeColor = _
                            ApplicationDefine.MarketIndicator.DC_ForeColor(CInt(ApplicationDefine.MarketIndicator.DC(i, GlobalDefine.OutputStyle.Value)), GlobalDefine.OutputStyle.Text)
                        ElmeRixForm.DataGrid32_MCCGrid.Rows(5).Cells(1).Style.BackColor = _
                            ApplicationDefine.MarketIndicator.DC_BackColor(CInt(ApplicationDefine.MarketIndicator.DC(i, GlobalDefine.OutputStyle.Value)), GlobalDefine.OutputStyle.Text)

                    End If
                Next
            End If

        Catch ex As Exception
            ' Any failure, such as a grid with fewer than six rows or an indicator call that
            ' throws, is logged with code 904 and the method returns; cells written before the
            ' failure keep their new values.
            Library.Debug.ApplicationLog.WriteException(ex, ID, "904", Nothing, False)
        End Try
    End Sub
End Module
