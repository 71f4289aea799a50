' Rebuilds the one-column price map grid on the main form from the MarketPriceMap store, for one
' symbol and one display date. UpdatePriceMap clears the grid and adds a single column. It then
' scans the store and adds one description row for each entry whose symbol and date both match.
' Each row is coloured by the first of several flags that applies. ClearPriceMap empties the same
' grid. Both routines write any exception to the application log under their own code and do not
' pass it on.
Imports Microsoft.VisualBasic
#If DESKTOP_APP = True Then
Imports System.Collections.Generic
Imports System.Linq
Imports System
Imports SELVEREN.Library.Debug
Imports SELVEREN.Data.PriceMap.MarketPriceMap

Module Update_PriceMap

    ''' <summary>
    ''' Matching entries need not be next to each other, because every entry is scanned. Rows appear
    ''' in store order, and nothing is merged or sorted.
    ''' </summary>
    Public Sub UpdatePriceMap(ByVal selectedDate As String, ByVal selectedSymbol As String)

        Try

            Dim tmpPrice As String

            With ElmeRixForm.DataGrid20_PriceMap

                ' The data source is detached first because a DataGridView refuses to clear rows
                ' while it is data-bound.
                .DataSource = Nothing
                .Rows.Clear()
                .Columns.Clear()
                .BackColor = Color.Gainsboro
                .AutoResizeColumns()

            End With

            ' The columns were just cleared, so the count is zero here and exactly one fill-width
            ' column is added. Every cell access below relies on this by using Cells(0).
            If ElmeRixForm.DataGrid20_PriceMap.ColumnCount = 0 Then
                Dim NewTextCol As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn()
                NewTextCol.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                NewTextCol.SortMode = DataGridViewColumnSortMode.NotSortable
                ElmeRixForm.DataGrid20_PriceMap.Columns.Add(NewTextCol)
            End If


            Dim MyRows() As String = New String(0) {}
            MyRows(0) = 0
            tmpPrice = "0"
            Dim tmpRowId As Integer = 0
            Dim tmpDisplayDate As String = ""

            ' Fill the PriceMap list.

            For i As Integer = 1 To MarketPriceMap.Count - 1

                ' Scanning starts at index 1, so entry 0 is never shown. If Count is 1 or less,
                ' the loop body never runs and the grid keeps only its empty column.
                Dim tmpSymbol As String = MarketPriceMap.MarketSymbol(i, True)
                tmpDisplayDate = MarketPriceMap.DisplayDate(i)

                ' String.Compare without options is case-sensitive and returns 0 only for equal
                ' text, so "abc" does not match "ABC". VB's And evaluates both comparisons every
                ' time.
                If String.Compare(MarketPriceMap.MarketSymbol(i, True), selectedSymbol) = 0 And
                        String.Compare(tmpDisplayDate, selectedDate) = 0 Then

                    ' Price Map Description = 0

                    MyRows = New String(0) {}
                    ' The description is trimmed and then given one leading space. Adding a
                    ' one-element string array fills Cells(0) of the new row.
                    MyRows(0) = " " & MarketPriceMap.Description(i).Trim
                    ElmeRixForm.DataGrid20_PriceMap.Rows.Add(MyRows)
                    ' The row count after the add serves as the new row's one-based position,
                    ' which is why the row is addressed as tmpRowId - 1.
                    tmpRowId = ElmeRixForm.DataGrid20_PriceMap.Rows.Count

                    ' The flags are tested in a fixed order and the first match wins: Rlevel "-1",
                    ' ContiLevel "-c", ContiLevel "+c", Dir "-1", UPDP "0", UPDP "-1", and
                    ' otherwise the Description style. For example, an entry with both Rlevel "-1"
                    ' and Dir "-1" gets the UtilityCode colours.
                    If MarketPriceMap.Rlevel(i) = "-1" Then

                        ElmeRixForm.DataGrid20_PriceMap.Rows(tmpRowId - 1).Cells(0).Style.ForeColor = MarketPriceMap.ForeColor(IndicatorType.UtilityCode, OutputStyle.MyColor, False, False)
                        ElmeRixForm.DataGrid20_PriceMap.Rows(tmpRowId - 1).Cells(0).Style.BackColor = MarketPriceMap.BackColor(IndicatorType.UtilityCode, OutputStyle.MyColor, False, False)
                        ' Text longer than 15 characters after trimming gets font size 7, and
                        ' shorter text gets size 9. For example, " Resistance level one" trims to
                        ' 20 characters and gets size 7. The leading space never counts toward the
                        ' length.
                        If ElmeRixForm.DataGrid20_PriceMap.Rows(tmpRowId - 1).Cells(0).Value.ToString.Trim.Length > 15 Then
                            ElmeRixForm.DataGrid20_PriceMap.Rows(tmpRowId - 1).Cells(0).Style.Font = MarketPriceMap.FontStyle(IndicatorType.UtilityCode, 7, OutputStyle.MyColor)
                        Else
                            ElmeRixForm.DataGrid20_PriceMap.Rows(tmpRowId - 1).Cells(0).Style.Font = MarketPriceMap.FontStyle(IndicatorType.UtilityCode, 9, OutputStyle.MyColor)
                        End If

                    ElseIf MarketPriceMap.ContiLevel(i) = "-c" Then

                        ElmeRixForm.DataGrid20_PriceMap.Rows(tmpRowId - 1).Cells(0).Style.ForeColor = MarketPriceMap.ForeColor(IndicatorType.TrendCode, OutputStyle.MyColor, False, False)
                        ElmeRixForm.DataGrid20_PriceMap.Rows(tmpRowId - 1).Cells(0).Style.BackColor = MarketPriceMap.BackColor(IndicatorType.TrendCode, OutputStyle.MyColor, False, False)
                        ' The "-c" and "+c" tests are exact string comparisons. Any other
                        ' ContiLevel value falls through to the Dir and UPDP checks.
                        If ElmeRixForm.DataGrid20_PriceMap.Rows(tmpRowId - 1).Cells(0).Value.ToString.Trim.Length > 15 Then
                            ElmeRixForm.DataGrid20_PriceMap.Rows(tmpRowId - 1).Cells(0).Style.Font = MarketPriceMap.FontStyle(IndicatorType.TrendCode, 7, OutputStyle.MyColor)
                        Else
                            ElmeRixForm.DataGrid20_PriceMap.Rows(tmpRowId - 1).Cells(0).Style.Font = MarketPriceMap.FontStyle(IndicatorType.TrendCode, 9, OutputStyle.MyColor)
                        End If

                    ElseIf MarketPriceMap.ContiLevel(i) = "+c" Then

                        ElmeRixForm.DataGrid20_PriceMap.Rows(tmpRowId - 1).Cells(0).Style.ForeColor = MarketPriceMap.ForeColor(IndicatorType.Symbol, OutputStyle.MyColor, False, False)
                        ElmeRixForm.DataGrid20_PriceMap.Rows(tmpRowId - 1).Cells(0).Style.BackColor = MarketPriceMap.BackColor(IndicatorType.Symbol, OutputStyle.MyColor, False, False)
                        If ElmeRixForm.DataGrid20_PriceMap.Rows(tmpRowId - 1).Cells(0).Value.ToString.Trim.Length > 15 Then
                            ElmeRixForm.DataGrid20_PriceMap.Rows(tmpRowId - 1).Cells(0).Style.Font = MarketPriceMap.FontStyle(IndicatorType.Symbol, 7, OutputStyle.MyColor)
                        Else
                            ElmeRixForm.DataGrid20_PriceMap.Rows(tmpRowId - 1).Cells(0).Style.Font = MarketPriceMap.FontStyle(IndicatorType.Symbol, 9, OutputStyle.MyColor)
                        End If
                    ElseIf MarketPriceMap.Dir(i) = "-1" Then

                        ElmeRixForm.DataGrid20_PriceMap.Rows(tmpRowId - 1).Cells(0).Style.ForeColor = MarketPriceMap.ForeColor(IndicatorType.Ddir, OutputStyle.MyColor, False, False)
                        ElmeRixForm.DataGrid20_PriceMap.Rows(tmpRowId - 1).Cells(0).Style.BackColor = MarketPriceMap.BackColor(IndicatorType.Ddir, OutputStyle.MyColor, False, False)
                        If ElmeRixForm.DataGrid20_PriceMap.Rows(tmpRowId - 1).Cells(0).Value.ToString.Trim.Length > 15 Then
                            ElmeRixForm.DataGrid20_PriceMap.Rows(tmpRowId - 1).Cells(0).Style.Font = MarketPriceMap.FontStyle(IndicatorType.Ddir, 7, OutputStyle.MyColor)
                        Else
                            ElmeRixForm.DataGrid20_PriceMap.Rows(tmpRowId - 1).Cells(0).Style.Font = MarketPriceMap.FontStyle(IndicatorType.Ddir, 9, OutputStyle.MyColor)
                        End If
                        ' The price text joins Price and Diff with a dot. For example, Price "105"
                        ' and Diff "25" give "105.25".
                        tmpPrice = MarketPriceMap.Price(i) & "." & MarketPriceMap.Diff(i)
                    ElseIf MarketPriceMap.UPDP(i) = "0" Then


                        ' A UPDP of "0" selects the LastPrice style. It is reached only when none
                        ' of the earlier flags matched.
                        ElmeRixForm.DataGrid20_PriceMap.Rows(tmpRowId - 1).Cells(0).Style.ForeColor = MarketPriceMap.ForeColor(IndicatorType.LastPrice, OutputStyle.MyColor, False, False)
                        ElmeRixForm.DataGrid20_PriceMap.Rows(tmpRowId - 1).Cells(0).Style.BackColor = MarketPriceMap.BackColor(IndicatorType.LastPrice, OutputStyle.MyColor, False, False)
                        If ElmeRixForm.DataGrid20_PriceMap.Rows(tmpRowId - 1).Cells(0).Value.ToString.Trim.Length > 15 Then
                            ElmeRixForm.DataGrid20_PriceMap.Rows(tmpRowId - 1).Cells(0).Style.Font = MarketPriceMap.FontStyle(IndicatorType.LastPrice, 7, OutputStyle.MyColor)
                        Else
                            ElmeRixForm.DataGrid20_PriceMap.Rows(tmpRowId - 1).Cells(0).Style.Font = MarketPriceMap.FontStyle(IndicatorType.LastPrice, 9, OutputStyle.MyColor)
                        End If

                    ElseIf MarketPriceMap.UPDP(i) = "-1" Then

                        ' A UPDP of "-1" selects the Change style, under the same first-match
                        ' rule.
                        ElmeRixForm.DataGrid20_PriceMap.Rows(tmpRowId - 1).Cells(0).Style.ForeColor = MarketPriceMap.ForeColor(IndicatorType.Change, OutputStyle.MyColor, False, False)
                        ElmeRixForm.DataGrid20_PriceMap.Rows(tmpRowId - 1).Cells(0).Style.BackColor = MarketPriceMap.BackColor(IndicatorType.Change, OutputStyle.MyColor, False, False)
                        If ElmeRixForm.DataGrid20_PriceMap.Rows(tmpRowId - 1).Cells(0).Value.ToString.Trim.Length > 15 Then
                            ElmeRixForm.DataGrid20_PriceMap.Rows(tmpRowId - 1).Cells(0).Style.Font = MarketPriceMap.FontStyle(IndicatorType.Change, 7, OutputStyle.MyColor)
                        Else
                            ElmeRixForm.DataGrid20_PriceMap.Rows(tmpRowId - 1).Cells(0).Style.Font = MarketPriceMap.FontStyle(IndicatorType.Change, 9, OutputStyle.MyColor)
                        End If
                    Else

                        ' Entries with no recognised flag use the Description colours and font.
                        ElmeRixForm.DataGrid20_PriceMap.Rows(tmpRowId - 1).Cells(0).Style.ForeColor = MarketPriceMap.ForeColor(IndicatorType.Description, OutputStyle.MyColor, False, False)
                        ElmeRixForm.DataGrid20_PriceMap.Rows(tmpRowId - 1).Cells(0).Style.BackColor = MarketPriceMap.BackColor(IndicatorType.Description, OutputStyle.MyColor, False, False)
                        If ElmeRixForm.DataGrid20_PriceMap.Rows(tmpRowId - 1).Cells(0).Value.ToString.Trim.Length > 15 Then
                            ElmeRixForm.DataGrid20_PriceMap.Rows(tmpRowId - 1).Cells(0).Style.Font = MarketPriceMap.FontStyle(IndicatorType.Description, 7, OutputStyle.MyColor)
                        Else
                            ElmeRixForm.DataGrid20_PriceMap.Rows(tmpRowId - 1).Cells(0).Style.Font = MarketPriceMap.FontStyle(IndicatorType.Description, 9, OutputStyle.MyColor)
                        End If

                        ' A second space is added after the font size has been chosen, so these
                        ' rows start with two spaces. This indents them relative to the flagged
                        ' rows without changing their font size.
                        ElmeRixForm.DataGrid20_PriceMap.Rows(tmpRowId - 1).Cells(0).Value = " " & CStr(ElmeRixForm.DataGrid20_PriceMap.Rows(tmpRowId - 1).Cells(0).Value)

                    End If

                End If

            Next

            ' Row heights are adjusted only when at least one entry matched.
            If ElmeRixForm.DataGrid20_PriceMap.Rows.Count > 0 Then
                ResizeGridRows(ElmeRixForm.DataGrid20_PriceMap, 0)
            End If

        Catch ex As Exception
            ' The exception is logged with code "1693" and not rethrown, so the grid can be left
            ' with only the rows added before the failure.
            ApplicationLog.WriteException(ex, ID, "1693", Nothing, False)
        End Try

    End Sub

    ''' <summary>
    ''' This removes the rows, columns and data source but leaves the background colour alone. A
    ''' later UpdatePriceMap call recreates the column.
    ''' </summary>
    Private Sub ClearPriceMap()

        Try

            With ElmeRixForm.DataGrid20_PriceMap
                .DataSource = Nothing
                .Rows.Clear()
                .Columns.Clear()
            End With

        Catch ex As Exception
            ' Failures here are logged under their own code, "1707", and then swallowed.
            ApplicationLog.WriteException(ex, ID, "1707", Nothing, False)
        End Try

    End Sub

End Module
#End If
