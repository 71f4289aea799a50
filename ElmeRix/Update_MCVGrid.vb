''' <summary>
''' Fills the three value cells of the MCV grid from the market indicator entry that matches the
''' selected futures symbol and date, using the same selection, scan and colouring scheme as the MCC
''' grid update. Row 0 gets the state, row 1 the MCV figure and row 2 the MCC figure, each coloured
''' from its Value-style reading. Nothing is written when no symbol or date is selected or when no
''' entry matches, and failures are logged with code 941.
''' </summary>
Module Update_MCVGrid

    Public Sub UpdateMCVGrid()

        Dim strTmpDate As String = ""

        Try
            If ElmeRixForm.ComboBox12_Futures_Symbols.SelectedIndex <> -1 AndAlso _
               ElmeRixForm.ComboBox10_Futures_Date.SelectedItem IsNot Nothing Then

                ' Every entry is visited, so the last entry that matches both symbol and date
                ' decides what the grid shows.
                For i As Integer = 0 To ApplicationDefine.MarketIndicator.Count() - 1
                    strTmpDate = ApplicationDefine.MarketIndicator.DisplayDate(i)
                    If ElmeRixForm.ComboBox12_Futures_Symbols.SelectedItem.ToString() = _
                       ApplicationDefine.MarketIndicator.MarketSymbol(i, GlobalDefine.OutputStyle.Value, True) And _
                       ElmeRixForm.ComboBox10_Futures_Date.SelectedItem.ToString = strTmpDate Then

                        'MCV State
                        ElmeRixForm.DataGrid32_MCVGrid.Rows(0).Cells(1).Value = _
                            ApplicationDefine.MarketIndicator.MCS(i, GlobalDefine.OutputStyle.Text)
                        ' The state is stored in the cell without ToString, and its Value reading
                        ' goes to the colour functions without CInt, unlike the two numeric rows
                        ' below. Those functions therefore receive it in whatever type the state
                        ' accessor returns.
                        ElmeRixForm.DataGrid32_MCVGrid.Rows(0).Cells(1).Style.ForeColor = _
                            ApplicationDefine.MarketIndicator.MCS_ForeColor(ApplicationDefine.MarketIndicator.MCS(i, GlobalDefine.OutputStyle.Value), GlobalDefine.OutputStyle.Text)
                        ElmeRixForm.DataGrid32_MCVGrid.Rows(0).Cells(1).Style.BackColor = _
                            ApplicationDefine.MarketIndicator.MCS_BackColor(ApplicationDefine.MarketIndicator.MCS(i, GlobalDefine.OutputStyle.Value), GlobalDefine.OutputStyle.Text)

                        'MCV
                        ElmeRixForm.DataGrid32_MCVGrid.Rows(1).Cells(1).Value = _
                            ApplicationDefine.MarketIndicator.MCV(i, GlobalDefine.OutputStyle.Text).ToString
                        ' CInt rounds halves to even before the colour lookup, so an MCV of 4.5 is
                        ' coloured as 4.
                        ElmeRixForm.DataGrid32_MCVGrid.Rows(1).Cells(1).Style.ForeColor = _
                            ApplicationDefine.MarketIndicator.MCV_ForeColor(CInt(ApplicationDefine.MarketIndicator.MCV(i, GlobalDefine.OutputStyle.Value)), GlobalDefine.OutputStyle.Text)
                        ElmeRixForm.DataGrid32_MCVGrid.Rows(1).Cells(1).Style.BackColor = _
                            ApplicationDefine.MarketIndicator.MCV_BackColor(CInt(ApplicationDefine.MarketIndicator.MCV(i, GlobalDefine.OutputStyle.Value)), GlobalDefine.OutputStyle.Text)

                        'MCC
                        ElmeRixForm.DataGrid32_MCVGrid.Rows(2).Cells(1).Value = _
                            ApplicationDefine.MarketIndicator.MCC(i, GlobalDefine.OutputStyle.Text).ToString
                        ElmeRixForm.DataGrid32_MCVGrid.Rows(2).Cells(1).Style.ForeColor = _
                            ApplicationDefine.MarketIndicator.MCC_ForeColor(CInt(ApplicationDefine.MarketIndicator.MCC(i, GlobalDefine.OutputStyle.Value)), GlobalDefine.OutputStyle.Text)
                        ElmeRixForm.DataGrid32_MCVGrid.Rows(2).Cells(1).Style.BackColor = _
                            ApplicationDefine.MarketIndicator.MCC_BackColor(CInt(ApplicationDefine.MarketIndicator.MCC(i, GlobalDefine.OutputStyle.Value)), GlobalDefine.OutputStyle.Text)

                    End If
                Next
            End If

        Catch ex As Exception
            Library.Debug.ApplicationLog.WriteException(ex, ID, "941", Nothing, False)
        End Try
    End Sub
End Module
