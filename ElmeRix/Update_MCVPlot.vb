''' <summary>
''' Redraws the first series of the MCV chart with one point for each indicator entry of the
''' selected futures symbol, ignoring the date selection.
''' </summary>
Module Update_MCVPlot

    Public Sub UpdateMCVPlot()

        Try
            ElmeRixForm.Chart32_MCVPlot.Series(0).Points.Clear()

            If ElmeRixForm.ComboBox12_Futures_Symbols.SelectedIndex <> -1 Then

                ' Walking from the last index to the first adds points in reverse entry order, so
                ' matches at 0, 4 and 7 plot as 7, 4, 0.
                For i As Integer = ApplicationDefine.MarketIndicator.Count() - 1 To 0 Step -1
                    If ElmeRixForm.ComboBox12_Futures_Symbols.SelectedItem.ToString() = _
                    ApplicationDefine.MarketIndicator.MarketSymbol(i, GlobalDefine.OutputStyle.Value, True) Then
                        ElmeRixForm.Chart32_MCVPlot.Series(0).Points.Add(CDbl(ApplicationDefine.MarketIndicator.MCV(i, GlobalDefine.OutputStyle.Value)))
                    End If
                Next
            End If

        Catch ex As Exception
            Library.Debug.ApplicationLog.WriteException(ex, ID, "938", Nothing, False)
        End Try
    End Sub
End Module
