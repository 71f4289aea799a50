''' <summary>
''' Rebuilds a 7 by 7 grid of futures contracts on the main form and colours each cell by a market
''' indicator picked in a combo box. The public UpdateMarketGrid always runs three steps in the same
''' order. ClearMarketGrid recreates seven empty columns. PopulateMarketGrid places each contract
''' whose display date matches the selected date into one of 49 slots, based on where its symbol
''' sits in the selected symbol list, and writes the symbol text and tooltips. ColorMarketGrid turns
''' the indicator text into an IndicatorType and passes it to the private overload, which styles
''' each cell and takes contracts in turn from the shared Symbols list, skipping cells that read
''' "N/A". Each step catches and logs its own exceptions, so a failure leaves the grid partly built
''' but does not stop the steps that follow.
''' </summary>
Module Update_MarketGrid

#Region "Update Market Grid"


    ''' <summary>
    ''' Resets, Populates and Colors the Market Grid
    ''' </summary>
    Public Sub UpdateMarketGrid()
        ' The order of these calls matters. PopulateMarketGrid adds rows of seven values, so it
        ' needs the seven columns built here. The colouring pass then reads both the cell text and
        ' the Symbols list that PopulateMarketGrid leaves behind. On an empty grid the overload's
        ' first Rows(0) lookup would throw, and that error would be logged.
        ClearMarketGrid()
        ' By the time this returns, contract 0 has its real symbol and description back, because
        ' the restore sits in a Finally. The colouring pass therefore sees the real values again.
        PopulateMarketGrid()
        ' This step can leave the grid uncoloured. It returns early when no date or no symbol
        ' entry is selected. It also does nothing when the indicator text matches none of its
        ' labels, and the cells then keep the Gainsboro column default.
        ColorMarketGrid()

        With ElmeRixForm
            ' This is called last, with the grid and 0, after the colouring pass has set every
            ' cell font.
            ResizeGridRows(.DataGrid10_Futures, 0)
        End With
    End Sub
    ''' <summary>
    ''' Resets the Grid
    ''' </summary>
    Private Sub ClearMarketGrid()
        ' Any exception here is logged and not rethrown, so UpdateMarketGrid still goes on to fill
        ' whatever columns the grid has at that moment.
        Try
            With ElmeRixForm.DataGrid10_Futures
                ' The binding is removed first because a DataGridView with a DataSource does not
                ' allow its rows to be cleared directly. If the binding stayed, Rows.Clear would
                ' throw.
                .DataSource = Nothing
                .Rows.Clear()
                ' Removing the rows and columns throws away every cell style and tooltip from the
                ' previous refresh, so each run starts from the column defaults set below.
                .Columns.Clear()

                ' Columns.Clear has just run, so ColumnCount is zero here and the seven columns
                ' are rebuilt on every call.
                If .ColumnCount = 0 Then
                    ' 0 To 6 makes seven columns. That count matches the seven values in each row
                    ' PopulateMarketGrid adds and the 0 To 6 column loop in the colouring pass, so
                    ' changing it means changing all three.
                    For ColumnIndex As Integer = 0 To 6
                        Dim textbox_Column As New DataGridViewTextBoxColumn
                        With textbox_Column
                            ' Fill mode splits the grid width across the seven columns by their
                            ' equal default fill weight rather than by their text. The cells
                            ' therefore stay the same width whatever symbols are shown.
                            .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                            ' Gainsboro is the background a cell keeps when the colouring pass
                            ' sets nothing for it. This happens when the indicator label matches
                            ' no case, or for cells after a colouring failure.
                            .DefaultCellStyle.BackColor = Color.Gainsboro
                        End With
                        .Columns.Add(textbox_Column)
                    Next
                End If
            End With
        Catch ex As Exception
            ' The error is logged and not rethrown, so the rest of the refresh still runs.
            Library.Debug.ApplicationLog.WriteException(ex, ID, "975", Nothing, False)
        End Try
    End Sub
    ''' <summary>
    ''' Sort Symbols & Populates the Grid
    ''' </summary>
    Private Sub PopulateMarketGrid()
        ' Declare Local Variables -
        Dim Index_Symbol(48) As Integer

        ' The real symbol and description of contract 0 are saved before that entry is
        ' overwritten, and the Finally at the end of this method writes them back. The scan below
        ' starts at contract 1, so a slot holding 0 always means the slot is empty.
        Dim Master_ContractSymbol As String = MarketIndicator.MarketSymbol(0, GlobalDefine.OutputStyle.Standard, True)
        Dim Master_Description As String = MarketIndicator.MarketDescription(0, GlobalDefine.OutputStyle.Standard)
        ' Symbols is rebuilt from scratch on each refresh. The colouring pass reads it by
        ' position, so entries left over from an earlier date would shift every cell onto the
        ' wrong contract.
        Symbols.Clear()

        ' While contract 0 reads as "N/A" with an empty description, every unfilled slot shows
        ' "N/A" in its cell. The colouring pass looks for that exact text to grey the cell out,
        ' and it does not use up an entry of Symbols for that cell.
        MarketIndicator.MarketSymbol(0, GlobalDefine.OutputStyle.Standard, True) = "N/A"
        MarketIndicator.MarketDescription(0, GlobalDefine.OutputStyle.Standard) = ""

        Dim DisplayDate As String = ""

        ' The list is requested with True and 49, the number of cells in the 7 by 7 grid. The
        ' position of a symbol in this array decides which cell its contract lands in.
        Dim SelectedSymbols As String() = MarketIndicator.GetSymbolList(True, 49).ToArray
        ' ReDim Preserve resizes the array to 50 elements, indexes 0 to 49, and keeps the existing
        ' entries. If the list is shorter, the new entries are Nothing, which keeps
        ' SelectedSymbols(48) in range for the comparison chain below. For example, a list of 10
        ' symbols leaves indexes 10 to 49 as Nothing. String.Compare puts Nothing before any real
        ' string, so those slots never match a symbol and stay empty.
        ReDim Preserve SelectedSymbols(49)
        ' A failure during the scan is logged, and the method continues with whatever slots were
        ' filled so far. The reordering, row building and the restore below all still run.
        Try
            ' sort columns by contract start dates
            For Index_Contract = 1 To MarketIndicator.Count - 1
                DisplayDate = MarketIndicator.DisplayDate(Index_Contract)
                ' String.Compare on two strings is case-sensitive and culture-sensitive, and 0
                ' means equal. SelectedItem is an Object that gets converted to a string for the
                ' call. If no date is selected it converts to Nothing, no contract matches, and
                ' all 49 cells come out as "N/A". A contract whose date does not match is neither
                ' placed in a slot nor added to Symbols.
                If String.Compare(ElmeRixForm.ComboBox10_Futures_Date.SelectedItem, DisplayDate) = 0 Then
                    ' The ElseIf chain tries the slots in order 0, 1, 2 and so on, and stops at
                    ' the first selected symbol that equals this contract's symbol. Index_Symbol
                    ' records which contract fills the slot. Symbols records the contract number
                    ' in scan order, and that order is rearranged after the loop.
                    If String.Compare(SelectedSymbols(0), MarketIndicator.MarketSymbol(Index_Contract, GlobalDefine.OutputStyle.Standard, True)) = 0 Then
                        ' For example, if SelectedSymbols(0) equals the symbol of contract 14 on
                        ' the chosen date, slot 0 holds 14, and the top-left cell shows that
                        ' contract's symbol and tooltip.
                        Index_Symbol(0) = Index_Contract
                        Symbols.Add(Index_Symbol(0))

                    ElseIf String.Compare(SelectedSymbols(1), MarketIndicator.MarketSymbol(Index_Contract, GlobalDefine.OutputStyle.Standard, True)) = 0 Then
                        ' Two contracts on the chosen date can share a symbol. Both then match the
                        ' same slot, and the later one in the scan overwrites the earlier one in
                        ' Index_Symbol. Both numbers stay in Symbols, and the overwritten one ends
                        ' up behind the grid entries after the reordering below.
                        Index_Symbol(1) = Index_Contract
                        Symbols.Add(Index_Symbol(1))

                    ElseIf String.Compare(SelectedSymbols(2), MarketIndicator.MarketSymbol(Index_Contract, GlobalDefine.OutputStyle.Standard, True)) = 0 Then
                        ' Each contract can be compared against up to 49 selected symbols before
                        ' it is placed, or before it falls through to the Else branch that adds it
                        ' without a cell.
                        Index_Symbol(2) = Index_Contract
                        Symbols.Add(Index_Symbol(2))

                    ElseIf String.Compare(SelectedSymbols(3), MarketIndicator.MarketSymbol(Index_Contract, GlobalDefine.OutputStyle.Standard, True)) = 0 Then
                        Index_Symbol(3) = Index_Contract
                        Symbols.Add(Index_Symbol(3))

                    ElseIf String.Compare(SelectedSymbols(4), MarketIndicator.MarketSymbol(Index_Contract, GlobalDefine.OutputStyle.Standard, True)) = 0 Then
                        Index_Symbol(4) = Index_Contract
                        Symbols.Add(Index_Symbol(4))

                    ElseIf String.Compare(SelectedSymbols(5), MarketIndicator.MarketSymbol(Index_Contract, GlobalDefine.OutputStyle.Standard, True)) = 0 Then
                        Index_Symbol(5) = Index_Contract
                        Symbols.Add(Index_Symbol(5))

                    ElseIf String.Compare(SelectedSymbols(6), MarketIndicator.MarketSymbol(Index_Contract, GlobalDefine.OutputStyle.Standard, True)) = 0 Then
                        Index_Symbol(6) = Index_Contract
                        Symbols.Add(Index_Symbol(6))

                    ElseIf String.Compare(SelectedSymbols(7), MarketIndicator.MarketSymbol(Index_Contract, GlobalDefine.OutputStyle.Standard, True)) = 0 Then
                        Index_Symbol(7) = Index_Contract
                        Symbols.Add(Index_Symbol(7))

                    ElseIf String.Compare(SelectedSymbols(8), MarketIndicator.MarketSymbol(Index_Contract, GlobalDefine.OutputStyle.Standard, True)) = 0 Then
                        ' Each row holds seven slots, so slot n goes to row n \ 7, column n Mod 7.
                        ' Slot 8 therefore lands in row 1, column 1, the second cell of the second
                        ' row.
                        Index_Symbol(8) = Index_Contract
                        Symbols.Add(Index_Symbol(8))

                    ElseIf String.Compare(SelectedSymbols(9), MarketIndicator.MarketSymbol(Index_Contract, GlobalDefine.OutputStyle.Standard, True)) = 0 Then
                        Index_Symbol(9) = Index_Contract
                        Symbols.Add(Index_Symbol(9))

                    ElseIf String.Compare(SelectedSymbols(10), MarketIndicator.MarketSymbol(Index_Contract, GlobalDefine.OutputStyle.Standard, True)) = 0 Then
                        Index_Symbol(10) = Index_Contract
                        Symbols.Add(Index_Symbol(10))

                    ElseIf String.Compare(SelectedSymbols(11), MarketIndicator.MarketSymbol(Index_Contract, GlobalDefine.OutputStyle.Standard, True)) = 0 Then
                        Index_Symbol(11) = Index_Contract
                        Symbols.Add(Index_Symbol(11))

                    ElseIf String.Compare(SelectedSymbols(12), MarketIndicator.MarketSymbol(Index_Contract, GlobalDefine.OutputStyle.Standard, True)) = 0 Then
                        Index_Symbol(12) = Index_Contract
                        Symbols.Add(Index_Symbol(12))

                    ElseIf String.Compare(SelectedSymbols(13), MarketIndicator.MarketSymbol(Index_Contract, GlobalDefine.OutputStyle.Standard, True)) = 0 Then
                        Index_Symbol(13) = Index_Contract
                        Symbols.Add(Index_Symbol(13))

                    ElseIf String.Compare(SelectedSymbols(14), MarketIndicator.MarketSymbol(Index_Contract, GlobalDefine.OutputStyle.Standard, True)) = 0 Then
                        Index_Symbol(14) = Index_Contract
                        Symbols.Add(Index_Symbol(14))

                    ElseIf String.Compare(SelectedSymbols(15), MarketIndicator.MarketSymbol(Index_Contract, GlobalDefine.OutputStyle.Standard, True)) = 0 Then
                        Index_Symbol(15) = Index_Contract
                        Symbols.Add(Index_Symbol(15))

                    ElseIf String.Compare(SelectedSymbols(16), MarketIndicator.MarketSymbol(Index_Contract, GlobalDefine.OutputStyle.Standard, True)) = 0 Then
                        Index_Symbol(16) = Index_Contract
                        Symbols.Add(Index_Symbol(16))

                    ElseIf String.Compare(SelectedSymbols(17), MarketIndicator.MarketSymbol(Index_Contract, GlobalDefine.OutputStyle.Standard, True)) = 0 Then
                        Index_Symbol(17) = Index_Contract
                        Symbols.Add(Index_Symbol(17))

                    ElseIf String.Compare(SelectedSymbols(18), MarketIndicator.MarketSymbol(Index_Contract, GlobalDefine.OutputStyle.Standard, True)) = 0 Then
                        Index_Symbol(18) = Index_Contract
                        Symbols.Add(Index_Symbol(18))

                    ElseIf String.Compare(SelectedSymbols(19), MarketIndicator.MarketSymbol(Index_Contract, GlobalDefine.OutputStyle.Standard, True)) = 0 Then
                        ' Slot 19 lands in row 2, column 5, since 19 \ 7 = 2 and 19 Mod 7 = 5.
                        Index_Symbol(19) = Index_Contract
                        Symbols.Add(Index_Symbol(19))

                    ElseIf String.Compare(SelectedSymbols(20), MarketIndicator.MarketSymbol(Index_Contract, GlobalDefine.OutputStyle.Standard, True)) = 0 Then
                        Index_Symbol(20) = Index_Contract
                        Symbols.Add(Index_Symbol(20))

                    ElseIf String.Compare(SelectedSymbols(21), MarketIndicator.MarketSymbol(Index_Contract, GlobalDefine.OutputStyle.Standard, True)) = 0 Then
                        Index_Symbol(21) = Index_Contract
                        Symbols.Add(Index_Symbol(21))

                    ElseIf String.Compare(SelectedSymbols(22), MarketIndicator.MarketSymbol(Index_Contract, GlobalDefine.OutputStyle.Standard, True)) = 0 Then
                        Index_Symbol(22) = Index_Contract
                        Symbols.Add(Index_Symbol(22))

                    ElseIf String.Compare(SelectedSymbols(23), MarketIndicator.MarketSymbol(Index_Contract, GlobalDefine.OutputStyle.Standard, True)) = 0 Then
                        Index_Symbol(23) = Index_Contract
                        Symbols.Add(Index_Symbol(23))

                    ElseIf String.Compare(SelectedSymbols(24), MarketIndicator.MarketSymbol(Index_Contract, GlobalDefine.OutputStyle.Standard, True)) = 0 Then
                        Index_Symbol(24) = Index_Contract
                        Symbols.Add(Index_Symbol(24))

                    ElseIf String.Compare(SelectedSymbols(25), MarketIndicator.MarketSymbol(Index_Contract, GlobalDefine.OutputStyle.Standard, True)) = 0 Then
                        Index_Symbol(25) = Index_Contract
                        Symbols.Add(Index_Symbol(25))

                    ElseIf String.Compare(SelectedSymbols(26), MarketIndicator.MarketSymbol(Index_Contract, GlobalDefine.OutputStyle.Standard, True)) = 0 Then
                        Index_Symbol(26) = Index_Contract
                        Symbols.Add(Index_Symbol(26))

                    ElseIf String.Compare(SelectedSymbols(27), MarketIndicator.MarketSymbol(Index_Contract, GlobalDefine.OutputStyle.Standard, True)) = 0 Then
                        Index_Symbol(27) = Index_Contract
                        Symbols.Add(Index_Symbol(27))

                    ElseIf String.Compare(SelectedSymbols(28), MarketIndicator.MarketSymbol(Index_Contract, GlobalDefine.OutputStyle.Standard, True)) = 0 Then
                        Index_Symbol(28) = Index_Contract
                        Symbols.Add(Index_Symbol(28))

                    ElseIf String.Compare(SelectedSymbols(29), MarketIndicator.MarketSymbol(Index_Contract, GlobalDefine.OutputStyle.Standard, True)) = 0 Then
                        Index_Symbol(29) = Index_Contract
                        Symbols.Add(Index_Symbol(29))

                    ElseIf String.Compare(SelectedSymbols(30), MarketIndicator.MarketSymbol(Index_Contract, GlobalDefine.OutputStyle.Standard, True)) = 0 Then
                        Index_Symbol(30) = Index_Contract
                        Symbols.Add(Index_Symbol(30))

                    ElseIf String.Compare(SelectedSymbols(31), MarketIndicator.MarketSymbol(Index_Contract, GlobalDefine.OutputStyle.Standard, True)) = 0 Then
                        Index_Symbol(31) = Index_Contract
                        Symbols.Add(Index_Symbol(31))

                    ElseIf String.Compare(SelectedSymbols(32), MarketIndicator.MarketSymbol(Index_Contract, GlobalDefine.OutputStyle.Standard, True)) = 0 Then
                        Index_Symbol(32) = Index_Contract
                        Symbols.Add(Index_Symbol(32))

                    ElseIf String.Compare(SelectedSymbols(33), MarketIndicator.MarketSymbol(Index_Contract, GlobalDefine.OutputStyle.Standard, True)) = 0 Then
                        Index_Symbol(33) = Index_Contract
                        Symbols.Add(Index_Symbol(33))

                    ElseIf String.Compare(SelectedSymbols(34), MarketIndicator.MarketSymbol(Index_Contract, GlobalDefine.OutputStyle.Standard, True)) = 0 Then
                        Index_Symbol(34) = Index_Contract
                        Symbols.Add(Index_Symbol(34))

                    ElseIf String.Compare(SelectedSymbols(35), MarketIndicator.MarketSymbol(Index_Contract, GlobalDefine.OutputStyle.Standard, True)) = 0 Then
                        Index_Symbol(35) = Index_Contract
                        Symbols.Add(Index_Symbol(35))

                    ElseIf String.Compare(SelectedSymbols(36), MarketIndicator.MarketSymbol(Index_Contract, GlobalDefine.OutputStyle.Standard, True)) = 0 Then
                        Index_Symbol(36) = Index_Contract
                        Symbols.Add(Index_Symbol(36))

                    ElseIf String.Compare(SelectedSymbols(37), MarketIndicator.MarketSymbol(Index_Contract, GlobalDefine.OutputStyle.Standard, True)) = 0 Then
                        Index_Symbol(37) = Index_Contract
                        Symbols.Add(Index_Symbol(37))

                    ElseIf String.Compare(SelectedSymbols(38), MarketIndicator.MarketSymbol(Index_Contract, GlobalDefine.OutputStyle.Standard, True)) = 0 Then
                        Index_Symbol(38) = Index_Contract
                        Symbols.Add(Index_Symbol(38))

                    ElseIf String.Compare(SelectedSymbols(39), MarketIndicator.MarketSymbol(Index_Contract, GlobalDefine.OutputStyle.Standard, True)) = 0 Then
                        Index_Symbol(39) = Index_Contract
                        Symbols.Add(Index_Symbol(39))

                    ElseIf String.Compare(SelectedSymbols(40), MarketIndicator.MarketSymbol(Index_Contract, GlobalDefine.OutputStyle.Standard, True)) = 0 Then
                        Index_Symbol(40) = Index_Contract
                        ' Slot 40 is row 5, column 5. Its tooltip is set from the same slot
                        ' further down, so the cell's text and tooltip always describe the same
                        ' contract.
                        Symbols.Add(Index_Symbol(40))

                    ElseIf String.Compare(SelectedSymbols(41), MarketIndicator.MarketSymbol(Index_Contract, GlobalDefine.OutputStyle.Standard, True)) = 0 Then
                        Index_Symbol(41) = Index_Contract
                        Symbols.Add(Index_Symbol(41))

                    ElseIf String.Compare(SelectedSymbols(42), MarketIndicator.MarketSymbol(Index_Contract, GlobalDefine.OutputStyle.Standard, True)) = 0 Then
                        Index_Symbol(42) = Index_Contract
                        Symbols.Add(Index_Symbol(42))

                    ElseIf String.Compare(SelectedSymbols(43), MarketIndicator.MarketSymbol(Index_Contract, GlobalDefine.OutputStyle.Standard, True)) = 0 Then
                        Index_Symbol(43) = Index_Contract
                        Symbols.Add(Index_Symbol(43))

                    ElseIf String.Compare(SelectedSymbols(44), MarketIndicator.MarketSymbol(Index_Contract, GlobalDefine.OutputStyle.Standard, True)) = 0 Then
                        Index_Symbol(44) = Index_Contract
                        Symbols.Add(Index_Symbol(44))

                    ElseIf String.Compare(SelectedSymbols(45), MarketIndicator.MarketSymbol(Index_Contract, GlobalDefine.OutputStyle.Standard, True)) = 0 Then
                        Index_Symbol(45) = Index_Contract
                        Symbols.Add(Index_Symbol(45))

                    ElseIf String.Compare(SelectedSymbols(46), MarketIndicator.MarketSymbol(Index_Contract, GlobalDefine.OutputStyle.Standard, True)) = 0 Then
                        Index_Symbol(46) = Index_Contract
                        Symbols.Add(Index_Symbol(46))

                    ElseIf String.Compare(SelectedSymbols(47), MarketIndicator.MarketSymbol(Index_Contract, GlobalDefine.OutputStyle.Standard, True)) = 0 Then
                        Index_Symbol(47) = Index_Contract
                        Symbols.Add(Index_Symbol(47))

                    ElseIf String.Compare(SelectedSymbols(48), MarketIndicator.MarketSymbol(Index_Contract, GlobalDefine.OutputStyle.Standard, True)) = 0 Then
                        ' Slot 48 is the last cell, row 6, column 6. SelectedSymbols(49) has no
                        ' branch, so a contract whose symbol appears only there goes to the Else
                        ' branch and gets no cell.
                        Index_Symbol(48) = Index_Contract
                        Symbols.Add(Index_Symbol(48))

                    Else
                        ' Contracts on the chosen date whose symbol is not among the 49 still
                        ' go into Symbols but get no cell. They are placed after the grid
                        ' entries once the loop has finished.
                        Symbols.Add(Index_Contract)

                    End If
                End If
            Next
        Catch ex As Exception
            Library.Debug.ApplicationLog.WriteException(ex, ID, "1173", Nothing, False)
        End Try
        ' Move the filled slots to the front of Symbols in grid order, so the colouring pass
        ' reads them in the same order as the cells.
        For Slot As Integer = 48 To 0 Step -1
            ' A slot still holding 0 was never filled and is skipped, so only real contracts move.
            ' Walking from 48 down to 0 and inserting each contract at the front leaves the filled
            ' slots at the front in ascending slot order. For example, suppose the scan leaves
            ' Symbols as [12, 5, 30], with 5 in slot 0, 30 in slot 2 and 12 unplaced. Slot 2 gives
            ' [30, 12, 5], then slot 0 gives [5, 30, 12].
            If Index_Symbol(Slot) <> 0 Then
                ' Remove takes out only the first occurrence of the contract number before it is
                ' inserted at the front, so one copy is moved and no extra entry is created.
                Symbols.Remove(Index_Symbol(Slot))
                Symbols.Insert(0, Index_Symbol(Slot))
            End If
        Next
        ' If building any row throws, the remaining rows and all tooltips are skipped. Slot 0
        ' is still restored.
        Try
            ' Add rows to the DataGrid
            Dim Row As String() = {MarketIndicator.MarketSymbol(Index_Symbol(0), GlobalDefine.OutputStyle.Standard, True), MarketIndicator.MarketSymbol(Index_Symbol(1), GlobalDefine.OutputStyle.Standard, True), MarketIndicator.MarketSymbol(Index_Symbol(2), GlobalDefine.OutputStyle.Standard, True),
                MarketIndicator.MarketSymbol(Index_Symbol(3), GlobalDefine.OutputStyle.Standard, True), MarketIndicator.MarketSymbol(Index_Symbol(4), GlobalDefine.OutputStyle.Standard, True), MarketIndicator.MarketSymbol(Index_Symbol(5), GlobalDefine.OutputStyle.Standard, True), MarketIndicator.MarketSymbol(Index_Symbol(6), GlobalDefine.OutputStyle.Standard, True)}

            ' Each Row array holds seven consecutive slots, left to right. An empty slot reads
            ' contract 0, which still shows "N/A" at this point.
            With ElmeRixForm.DataGrid10_Futures
                ' Rows.Add fills one cell per array element, in column order, so this array's
                ' seven symbols fill the seven columns built by ClearMarketGrid.
                .Rows.Add(Row)

                ' The second row takes slots 7 to 13, continuing where the first row stopped.
                Row = {MarketIndicator.MarketSymbol(Index_Symbol(7), GlobalDefine.OutputStyle.Standard, True), MarketIndicator.MarketSymbol(Index_Symbol(8), GlobalDefine.OutputStyle.Standard, True), MarketIndicator.MarketSymbol(Index_Symbol(9), GlobalDefine.OutputStyle.Standard, True),
                    MarketIndicator.MarketSymbol(Index_Symbol(10), GlobalDefine.OutputStyle.Standard, True), MarketIndicator.MarketSymbol(Index_Symbol(11), GlobalDefine.OutputStyle.Standard, True), MarketIndicator.MarketSymbol(Index_Symbol(12), GlobalDefine.OutputStyle.Standard, True), MarketIndicator.MarketSymbol(Index_Symbol(13), GlobalDefine.OutputStyle.Standard, True)}
                .Rows.Add(Row)

                Row = {MarketIndicator.MarketSymbol(Index_Symbol(14), GlobalDefine.OutputStyle.Standard, True), MarketIndicator.MarketSymbol(Index_Symbol(15), GlobalDefine.OutputStyle.Standard, True), MarketIndicator.MarketSymbol(Index_Symbol(16), GlobalDefine.OutputStyle.Standard, True),
                    MarketIndicator.MarketSymbol(Index_Symbol(17), GlobalDefine.OutputStyle.Standard, True), MarketIndicator.MarketSymbol(Index_Symbol(18), GlobalDefine.OutputStyle.Standard, True), MarketIndicator.MarketSymbol(Index_Symbol(19), GlobalDefine.OutputStyle.Standard, True), MarketIndicator.MarketSymbol(Index_Symbol(20), GlobalDefine.OutputStyle.Standard, True)}
                .Rows.Add(Row)

                Row = {MarketIndicator.MarketSymbol(Index_Symbol(21), GlobalDefine.OutputStyle.Standard, True), MarketIndicator.MarketSymbol(Index_Symbol(22), GlobalDefine.OutputStyle.Standard, True), MarketIndicator.MarketSymbol(Index_Symbol(23), GlobalDefine.OutputStyle.Standard, True),
                    MarketIndicator.MarketSymbol(Index_Symbol(24), GlobalDefine.OutputStyle.Standard, True), MarketIndicator.MarketSymbol(Index_Symbol(25), GlobalDefine.OutputStyle.Standard, True), MarketIndicator.MarketSymbol(Index_Symbol(26), GlobalDefine.OutputStyle.Standard, True), MarketIndicator.MarketSymbol(Index_Symbol(27), GlobalDefine.OutputStyle.Standard, True)}
                .Rows.Add(Row)

                Row = {MarketIndicator.MarketSymbol(Index_Symbol(28), GlobalDefine.OutputStyle.Standard, True), MarketIndicator.MarketSymbol(Index_Symbol(29), GlobalDefine.OutputStyle.Standard, True), MarketIndicator.MarketSymbol(Index_Symbol(30), GlobalDefine.OutputStyle.Standard, True),
                    MarketIndicator.MarketSymbol(Index_Symbol(31), GlobalDefine.OutputStyle.Standard, True), MarketIndicator.MarketSymbol(Index_Symbol(32), GlobalDefine.OutputStyle.Standard, True), MarketIndicator.MarketSymbol(Index_Symbol(33), GlobalDefine.OutputStyle.Standard, True), MarketIndicator.MarketSymbol(Index_Symbol(34), GlobalDefine.OutputStyle.Standard, True)}
                .Rows.Add(Row)

                Row = {MarketIndicator.MarketSymbol(Index_Symbol(35), GlobalDefine.OutputStyle.Standard, True), MarketIndicator.MarketSymbol(Index_Symbol(36), GlobalDefine.OutputStyle.Standard, True), MarketIndicator.MarketSymbol(Index_Symbol(37), GlobalDefine.OutputStyle.Standard, True),
                    MarketIndicator.MarketSymbol(Index_Symbol(38), GlobalDefine.OutputStyle.Standard, True), MarketIndicator.MarketSymbol(Index_Symbol(39), GlobalDefine.OutputStyle.Standard, True), MarketIndicator.MarketSymbol(Index_Symbol(40), GlobalDefine.OutputStyle.Standard, True), MarketIndicator.MarketSymbol(Index_Symbol(41), GlobalDefine.OutputStyle.Standard, True)}
                .Rows.Add(Row)

                Row = {MarketIndicator.MarketSymbol(Index_Symbol(42), GlobalDefine.OutputStyle.Standard, True), MarketIndicator.MarketSymbol(Index_Symbol(43), GlobalDefine.OutputStyle.Standard, True), MarketIndicator.MarketSymbol(Index_Symbol(44), GlobalDefine.OutputStyle.Standard, True),
                    MarketIndicator.MarketSymbol(Index_Symbol(45), GlobalDefine.OutputStyle.Standard, True), MarketIndicator.MarketSymbol(Index_Symbol(46), GlobalDefine.OutputStyle.Standard, True), MarketIndicator.MarketSymbol(Index_Symbol(47), GlobalDefine.OutputStyle.Standard, True), MarketIndicator.MarketSymbol(Index_Symbol(48), GlobalDefine.OutputStyle.Standard, True)}
                ' The seventh and last row takes slots 42 to 48, so all 49 slots are now shown.
                .Rows.Add(Row)

                '
                ' Add Tooltips to the Grid
                '
                .Rows(0).Cells(0).ToolTipText = GetContractToolTip(Index_Symbol(0))
                ' The tooltips are written only after all seven rows exist, because Rows(6) is
                ' valid only after the last Rows.Add has run.
                .Rows(0).Cells(1).ToolTipText = GetContractToolTip(Index_Symbol(1))
                .Rows(0).Cells(2).ToolTipText = GetContractToolTip(Index_Symbol(2))
                .Rows(0).Cells(3).ToolTipText = GetContractToolTip(Index_Symbol(3))
                .Rows(0).Cells(4).ToolTipText = GetContractToolTip(Index_Symbol(4))
                .Rows(0).Cells(5).ToolTipText = GetContractToolTip(Index_Symbol(5))
                .Rows(0).Cells(6).ToolTipText = GetContractToolTip(Index_Symbol(6))

                .Rows(1).Cells(0).ToolTipText = GetContractToolTip(Index_Symbol(7))
                .Rows(1).Cells(1).ToolTipText = GetContractToolTip(Index_Symbol(8))
                .Rows(1).Cells(2).ToolTipText = GetContractToolTip(Index_Symbol(9))
                .Rows(1).Cells(3).ToolTipText = GetContractToolTip(Index_Symbol(10))
                .Rows(1).Cells(4).ToolTipText = GetContractToolTip(Index_Symbol(11))
                .Rows(1).Cells(5).ToolTipText = GetContractToolTip(Index_Symbol(12))
                .Rows(1).Cells(6).ToolTipText = GetContractToolTip(Index_Symbol(13))

                .Rows(2).Cells(0).ToolTipText = GetContractToolTip(Index_Symbol(14))
                .Rows(2).Cells(1).ToolTipText = GetContractToolTip(Index_Symbol(15))
                .Rows(2).Cells(2).ToolTipText = GetContractToolTip(Index_Symbol(16))
                .Rows(2).Cells(3).ToolTipText = GetContractToolTip(Index_Symbol(17))
                .Rows(2).Cells(4).ToolTipText = GetContractToolTip(Index_Symbol(18))
                .Rows(2).Cells(5).ToolTipText = GetContractToolTip(Index_Symbol(19))
                .Rows(2).Cells(6).ToolTipText = GetContractToolTip(Index_Symbol(20))

                .Rows(3).Cells(0).ToolTipText = GetContractToolTip(Index_Symbol(21))
                .Rows(3).Cells(1).ToolTipText = GetContractToolTip(Index_Symbol(22))
                .Rows(3).Cells(2).ToolTipText = GetContractToolTip(Index_Symbol(23))
                .Rows(3).Cells(3).ToolTipText = GetContractToolTip(Index_Symbol(24))
                .Rows(3).Cells(4).ToolTipText = GetContractToolTip(Index_Symbol(25))
                .Rows(3).Cells(5).ToolTipText = GetContractToolTip(Index_Symbol(26))
                .Rows(3).Cells(6).ToolTipText = GetContractToolTip(Index_Symbol(27))

                .Rows(4).Cells(0).ToolTipText = GetContractToolTip(Index_Symbol(28))
                .Rows(4).Cells(1).ToolTipText = GetContractToolTip(Index_Symbol(29))
                ' Row 4, column 2 uses slot 30, which follows the rule that row r, column c reads
                ' Index_Symbol(7 * r + c).
                .Rows(4).Cells(2).ToolTipText = GetContractToolTip(Index_Symbol(30))
                .Rows(4).Cells(3).ToolTipText = GetContractToolTip(Index_Symbol(31))
                .Rows(4).Cells(4).ToolTipText = GetContractToolTip(Index_Symbol(32))
                .Rows(4).Cells(5).ToolTipText = GetContractToolTip(Index_Symbol(33))
                .Rows(4).Cells(6).ToolTipText = GetContractToolTip(Index_Symbol(34))

                .Rows(5).Cells(0).ToolTipText = GetContractToolTip(Index_Symbol(35))
                .Rows(5).Cells(1).ToolTipText = GetContractToolTip(Index_Symbol(36))
                .Rows(5).Cells(2).ToolTipText = GetContractToolTip(Index_Symbol(37))
                .Rows(5).Cells(3).ToolTipText = GetContractToolTip(Index_Symbol(38))
                .Rows(5).Cells(4).ToolTipText = GetContractToolTip(Index_Symbol(39))
                .Rows(5).Cells(5).ToolTipText = GetContractToolTip(Index_Symbol(40))
                .Rows(5).Cells(6).ToolTipText = GetContractToolTip(Index_Symbol(41))

                .Rows(6).Cells(0).ToolTipText = GetContractToolTip(Index_Symbol(42))
                .Rows(6).Cells(1).ToolTipText = GetContractToolTip(Index_Symbol(43))
                .Rows(6).Cells(2).ToolTipText = GetContractToolTip(Index_Symbol(44))
                .Rows(6).Cells(3).ToolTipText = GetContractToolTip(Index_Symbol(45))
                .Rows(6).Cells(4).ToolTipText = GetContractToolTip(Index_Symbol(46))
                .Rows(6).Cells(5).ToolTipText = GetContractToolTip(Index_Symbol(47))
                .Rows(6).Cells(6).ToolTipText = GetContractToolTip(Index_Symbol(48))
            End With

        Catch ex As Exception
            Library.Debug.ApplicationLog.WriteException(ex, ID, "1259", Nothing, False)
        Finally
            ' Slot 0 is restored only after all 49 tooltips are set, because unfilled cells
            ' asked for contract 0 while it still held the "N/A" placeholder and an empty
            ' description. This sits in the Finally, so it runs even when a row or tooltip
            ' line throws.
            MarketIndicator.MarketSymbol(0, GlobalDefine.OutputStyle.Standard, True) = Master_ContractSymbol
            MarketIndicator.MarketDescription(0, GlobalDefine.OutputStyle.Standard) = Master_Description
        End Try
    End Sub
    ''' <summary>
    ''' Colors the Grid
    ''' </summary>
    Private Sub ColorMarketGrid()
        ' Select Grid option based on User Choice
        If ElmeRixForm.ComboBox10_Futures_Date.SelectedItem Is Nothing Or ElmeRixForm.ComboBox12_Futures_Symbols.SelectedItem Is Nothing Then Exit Sub

        ' The indicator text is compared against each label as a whole string, and the first match
        ' picks one IndicatorType. Text that matches no label leaves every cell with the Gainsboro
        ' column default.
        Select Case ElmeRixForm.ComboBox11_Futures_Indicator.SelectedItem.ToString
            Case "MCS"
                ' Each label calls the private UpdateMarketGrid overload. It shares its name with
                ' the public method and is chosen because it takes an IndicatorType argument.
                UpdateMarketGrid(Data.Indicator.MarketIndicator.IndicatorType.MCS)
            Case "MCV"
                UpdateMarketGrid(Data.Indicator.MarketIndicator.IndicatorType.MCV)
            Case "MCC"
                UpdateMarketGrid(Data.Indicator.MarketIndicator.IndicatorType.MCC)

            Case "MSB"
                UpdateMarketGrid(Data.Indicator.MarketIndicator.IndicatorType.MSB)

            Case "MAC"
                UpdateMarketGrid(Data.Indicator.MarketIndicator.IndicatorType.MAC)

            Case "DMI"
                UpdateMarketGrid(Data.Indicator.MarketIndicator.IndicatorType.DMI)

            Case "ADX"
                UpdateMarketGrid(Data.Indicator.MarketIndicator.IndicatorType.ADX)

            Case "RSI"
                UpdateMarketGrid(Data.Indicator.MarketIndicator.IndicatorType.RSI)

            Case "SSTOC"
                UpdateMarketGrid(Data.Indicator.MarketIndicator.IndicatorType.SSTOC)

            Case "DC"
                UpdateMarketGrid(Data.Indicator.MarketIndicator.IndicatorType.DC)

            ' Taken in the order listed, the nine labels from R>UT1 to R<DT1 reach the cases that
            ' test for price-map columns 1 to 9 in turn.
            Case "R>UT1"
                UpdateMarketGrid(Data.Indicator.MarketIndicator.IndicatorType.UT1)

            Case "R=UT1"
                UpdateMarketGrid(Data.Indicator.MarketIndicator.IndicatorType.MSB_R_EQ_UT2)

            Case "R>UP"
                UpdateMarketGrid(Data.Indicator.MarketIndicator.IndicatorType.MSB_R_EQ_UP)

            Case "R=UP"
                UpdateMarketGrid(Data.Indicator.MarketIndicator.IndicatorType.MSB_R_EQ_DIR)

            Case "R=DIR"
                UpdateMarketGrid(Data.Indicator.MarketIndicator.IndicatorType.MSB_R_EQ_DP)

            Case "R=DP"
                UpdateMarketGrid(Data.Indicator.MarketIndicator.IndicatorType.MSB_R_EQ_UT3)

            Case "R<DP"
                UpdateMarketGrid(Data.Indicator.MarketIndicator.IndicatorType.MSB_R_EQ_DT1)

            Case "R=DT1"
                UpdateMarketGrid(Data.Indicator.MarketIndicator.IndicatorType.MSB_R_EQ_DT2)

            Case "R<DT1"
                UpdateMarketGrid(Data.Indicator.MarketIndicator.IndicatorType.MSB_R_EQ_DT3)

            Case "APMD"
                UpdateMarketGrid(Data.Indicator.MarketIndicator.IndicatorType.APMD)
        End Select
    End Sub

    ''' <summary>
    ''' Styles every cell of the 7 by 7 grid for one indicator. Cells showing "N/A" are greyed out,
    ''' and every other cell takes the next contract from Symbols. The k-th non-"N/A" cell in
    ''' row-major order therefore uses Symbols(k). This holds only because PopulateMarketGrid placed
    ''' the filled slots at the front of Symbols in slot order.
    ''' </summary>
    Private Sub UpdateMarketGrid(ByVal indicator As Data.Indicator.MarketIndicator.IndicatorType)
        ' The value 18 is passed only to the MCV and MCC font-size functions. The other cases get
        ' their size from functions that do not take it, and the fallback case uses 20.
        Dim fontsize As Integer = 18

        ' One Try covers the whole walk. An exception at any cell stops colouring there and leaves
        ' that cell and all later cells with the column default. Possible causes include a font
        ' size of zero or less, which the Font constructor rejects, and a CInt that fails.
        Try
            ' SymbolIndex is the position in Symbols of the contract behind the current cell, and
            ' it moves forward once per non-"N/A" cell.
            Dim SymbolIndex As Integer = 0
            ' Index_Symbol is a separate counter, read only by the test after the Select and by
            ' the font of the grey cells.
            Dim Index_Symbol As Integer = 0
            Dim ColumnIndex As Integer = 0

            ' mapIndex and Column_PriceMap hold the result of the price-map lookup in the UT1 and
            ' MSB_R_EQ_* cases, and they are overwritten for each cell.
            Dim mapIndex As Integer = 0
            Dim Column_PriceMap As Integer = 0

            ' colors columns across each row of the sorted grid
            For RowIndex As Integer = 0 To 6
                ' The walk is row-major, in the same order PopulateMarketGrid filled the slots.
                ' For example, a top row reading [A, N/A, B] colours A from Symbols(0), greys the
                ' second cell without moving on, and colours B from Symbols(1).
                For ColumnIndex = 0 To 6
                    ' The test looks at the displayed text, and a cell that reads exactly "N/A" is
                    ' an empty slot.
                    If ElmeRixForm.DataGrid10_Futures.Rows(RowIndex).Cells(ColumnIndex).Value.ToString <> "N/A" Then
                        Select Case indicator
                            Case Data.Indicator.MarketIndicator.IndicatorType.MCS
                                With ElmeRixForm.DataGrid10_Futures
                                    ' Each branch sets three things on the cell: a bold Arial font
                                    ' sized by the indicator, and fore and back colours based on
                                    ' that indicator's value for this contract. The indicator
                                    ' cases use OutputStyle.Alternate for their colours, while the
                                    ' price-map cases further down use Standard.
                                    .Rows(RowIndex).Cells(ColumnIndex).Style.Font = New System.Drawing.Font("Arial", MarketIndicator.MCS_FontSize(ApplicationDefine.Symbols.Item(SymbolIndex)), FontStyle.Bold)
                                    ' MCS is read with Standard style, and its result goes
                                    ' straight into the colour function without conversion.
                                    .Item(ColumnIndex, RowIndex).Style.ForeColor = MarketIndicator.MCS_ForeColor(MarketIndicator.MCS(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard), GlobalDefine.OutputStyle.Alternate)
                                    .Item(ColumnIndex, RowIndex).Style.BackColor = MarketIndicator.MCS_BackColor(MarketIndicator.MCS(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard), GlobalDefine.OutputStyle.Alternate)
                                End With

                            Case Data.Indicator.MarketIndicator.IndicatorType.MCV
                                With ElmeRixForm.DataGrid10_Futures
                                    ' Only MCV and MCC pass fontsize (18) as an extra argument to
                                    ' their font-size functions.
                                    .Rows(RowIndex).Cells(ColumnIndex).Style.Font = New System.Drawing.Font("Arial", MarketIndicator.MCV_FontSize(ApplicationDefine.Symbols.Item(SymbolIndex), fontsize), FontStyle.Bold)
                                    ' The MCV value is converted with CInt before the colours are
                                    ' chosen. CInt rounds to the nearest whole number and sends
                                    ' halves to the even neighbour, so 2.5 becomes 2 and 3.5
                                    ' becomes 4. A value outside the Int32 range, or text that is
                                    ' not a number, makes CInt throw, which ends the colouring
                                    ' pass.
                                    .Item(ColumnIndex, RowIndex).Style.ForeColor = MarketIndicator.MCV_ForeColor(CInt(MarketIndicator.MCV(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard)), GlobalDefine.OutputStyle.Alternate)
                                    .Item(ColumnIndex, RowIndex).Style.BackColor = MarketIndicator.MCV_BackColor(CInt(MarketIndicator.MCV(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard)), GlobalDefine.OutputStyle.Alternate)
                                End With

                            Case Data.Indicator.MarketIndicator.IndicatorType.MCC
                                With ElmeRixForm.DataGrid10_Futures
                                    .Rows(RowIndex).Cells(ColumnIndex).Style.Font = New System.Drawing.Font("Arial", MarketIndicator.MCC_FontSize(ApplicationDefine.Symbols.Item(SymbolIndex), fontsize), FontStyle.Bold)
                                    .Item(ColumnIndex, RowIndex).Style.ForeColor = MarketIndicator.MCC_ForeColor(CInt(MarketIndicator.MCC(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard)), GlobalDefine.OutputStyle.Alternate)
                                    .Item(ColumnIndex, RowIndex).Style.BackColor = MarketIndicator.MCC_BackColor(CInt(MarketIndicator.MCC(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard)), GlobalDefine.OutputStyle.Alternate)
                                End With

                            ' MSB uses the same MCS font-size and colour functions as the MCS
                            ' case, so cells look the same under either label.
                            Case Data.Indicator.MarketIndicator.IndicatorType.MSB
                                With ElmeRixForm.DataGrid10_Futures
                                    .Rows(RowIndex).Cells(ColumnIndex).Style.Font = New System.Drawing.Font("Arial", MarketIndicator.MCS_FontSize(ApplicationDefine.Symbols.Item(SymbolIndex)), FontStyle.Bold)
                                    .Item(ColumnIndex, RowIndex).Style.ForeColor = MarketIndicator.MCS_ForeColor(MarketIndicator.MCS(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard), GlobalDefine.OutputStyle.Alternate)
                                    .Item(ColumnIndex, RowIndex).Style.BackColor = MarketIndicator.MCS_BackColor(MarketIndicator.MCS(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard), GlobalDefine.OutputStyle.Alternate)
                                End With

                            Case Data.Indicator.MarketIndicator.IndicatorType.MAC
                                With ElmeRixForm.DataGrid10_Futures
                                    .Rows(RowIndex).Cells(ColumnIndex).Style.Font = New System.Drawing.Font("Arial", MarketIndicator.MAC_FontSize(ApplicationDefine.Symbols.Item(SymbolIndex)), FontStyle.Bold)
                                    ' MAC follows the MCV pattern, with CInt applied to the value,
                                    ' but its font-size function takes no fontsize argument.
                                    .Item(ColumnIndex, RowIndex).Style.ForeColor = MarketIndicator.MAC_ForeColor(CInt(MarketIndicator.MAC(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard)), GlobalDefine.OutputStyle.Alternate)
                                    .Item(ColumnIndex, RowIndex).Style.BackColor = MarketIndicator.MAC_BackColor(CInt(MarketIndicator.MAC(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard)), GlobalDefine.OutputStyle.Alternate)
                                End With

                            Case Data.Indicator.MarketIndicator.IndicatorType.DMI
                                With ElmeRixForm.DataGrid10_Futures
                                    .Rows(RowIndex).Cells(ColumnIndex).Style.Font = New System.Drawing.Font("Arial", MarketIndicator.DMI_FontSize(ApplicationDefine.Symbols.Item(SymbolIndex)), FontStyle.Bold)
                                    .Item(ColumnIndex, RowIndex).Style.ForeColor = MarketIndicator.DMI_ForeColor(CInt(MarketIndicator.DMI(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard)), GlobalDefine.OutputStyle.Alternate)
                                    .Item(ColumnIndex, RowIndex).Style.BackColor = MarketIndicator.DMI_BackColor(CInt(MarketIndicator.DMI(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard)), GlobalDefine.OutputStyle.Alternate)
                                End With

                            Case Data.Indicator.MarketIndicator.IndicatorType.ADX
                                With ElmeRixForm.DataGrid10_Futures
                                    .Rows(RowIndex).Cells(ColumnIndex).Style.Font = New System.Drawing.Font("Arial", MarketIndicator.ADX_FontSize(ApplicationDefine.Symbols.Item(SymbolIndex)), FontStyle.Bold)
                                    .Item(ColumnIndex, RowIndex).Style.ForeColor = MarketIndicator.ADX_ForeColor(CInt(MarketIndicator.ADX(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard)), GlobalDefine.OutputStyle.Alternate)
                                    .Item(ColumnIndex, RowIndex).Style.BackColor = MarketIndicator.ADX_BackColor(CInt(MarketIndicator.ADX(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard)), GlobalDefine.OutputStyle.Alternate)
                                End With

                            Case Data.Indicator.MarketIndicator.IndicatorType.RSI
                                With ElmeRixForm.DataGrid10_Futures
                                    .Rows(RowIndex).Cells(ColumnIndex).Style.Font = New System.Drawing.Font("Arial", MarketIndicator.RSI_FontSize(ApplicationDefine.Symbols.Item(SymbolIndex)), FontStyle.Bold)
                                    .Item(ColumnIndex, RowIndex).Style.ForeColor = MarketIndicator.RSI_ForeColor(CInt(MarketIndicator.RSI(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard)), GlobalDefine.OutputStyle.Alternate)
                                    .Item(ColumnIndex, RowIndex).Style.BackColor = MarketIndicator.RSI_BackColor(CInt(MarketIndicator.RSI(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard)), GlobalDefine.OutputStyle.Alternate)
                                End With

                            Case Data.Indicator.MarketIndicator.IndicatorType.SSTOC
                                With ElmeRixForm.DataGrid10_Futures
                                    .Rows(RowIndex).Cells(ColumnIndex).Style.Font = New System.Drawing.Font("Arial", MarketIndicator.SSTOC_FontSize(ApplicationDefine.Symbols.Item(SymbolIndex)), FontStyle.Bold)
                                    .Item(ColumnIndex, RowIndex).Style.ForeColor = MarketIndicator.SSTOC_ForeColor(CInt(MarketIndicator.SSTOC(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard)), GlobalDefine.OutputStyle.Alternate)
                                    .Item(ColumnIndex, RowIndex).Style.BackColor = MarketIndicator.SSTOC_BackColor(CInt(MarketIndicator.SSTOC(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard)), GlobalDefine.OutputStyle.Alternate)
                                End With

                            Case Data.Indicator.MarketIndicator.IndicatorType.DC
                                With ElmeRixForm.DataGrid10_Futures
                                    .Rows(RowIndex).Cells(ColumnIndex).Style.Font = New System.Drawing.Font("Arial", MarketIndicator.DC_FontSize(ApplicationDefine.Symbols.Item(SymbolIndex)), FontStyle.Bold)
                                    .Item(ColumnIndex, RowIndex).Style.ForeColor = MarketIndicator.DC_ForeColor(CInt(MarketIndicator.DC(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard)), GlobalDefine.OutputStyle.Alternate)
                                    .Item(ColumnIndex, RowIndex).Style.BackColor = MarketIndicator.DC_BackColor(CInt(MarketIndicator.DC(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard)), GlobalDefine.OutputStyle.Alternate)
                                End With

                            ' Each price-map case finds this contract in the price map. FindIndex
                            ' takes the selected date text and the contract's symbol, and
                            ' MSB_Column then reads which column of
                            ' ApplicationDefine.MarketPriceMap that entry falls in. The date
                            ' combo's SelectedItem is not Nothing here, because ColorMarketGrid
                            ' exits when it is empty.
                            Case Data.Indicator.MarketIndicator.IndicatorType.UT1
                                With ElmeRixForm.DataGrid10_Futures
                                    .Rows(RowIndex).Cells(ColumnIndex).Style.Font = New System.Drawing.Font("Arial", MarketIndicator.MCS_FontSize(ApplicationDefine.Symbols.Item(SymbolIndex)), FontStyle.Bold)
                                    mapIndex = MarketIndicator.FindIndex(ElmeRixForm.ComboBox10_Futures_Date.SelectedItem.ToString, MarketIndicator.MarketSymbol(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard, True))
                                    Column_PriceMap = MarketIndicator.MSB_Column(mapIndex, ApplicationDefine.MarketPriceMap, GlobalDefine.OutputStyle.Standard)
                                    ' A cell whose column equals this case's number, 1 for UT1,
                                    ' gets the normal MCS colours. Any other cell gets the R
                                    ' colour pair, computed from the same MCS value. For example,
                                    ' Column_PriceMap = 1 uses MCS_ForeColor and MCS_BackColor,
                                    ' while 4 uses R_ForeColor and R_BackColor.
                                    If Column_PriceMap = 1 Then
                                        .Item(ColumnIndex, RowIndex).Style.ForeColor = MarketIndicator.MCS_ForeColor(MarketIndicator.MCS(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard), GlobalDefine.OutputStyle.Standard)
                                        .Item(ColumnIndex, RowIndex).Style.BackColor = MarketIndicator.MCS_BackColor(MarketIndicator.MCS(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard), GlobalDefine.OutputStyle.Standard)

                                    Else
                                        .Item(ColumnIndex, RowIndex).Style.ForeColor = MarketIndicator.R_ForeColor(MarketIndicator.MCS(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard), GlobalDefine.OutputStyle.Standard)
                                        .Item(ColumnIndex, RowIndex).Style.BackColor = MarketIndicator.R_BackColor(MarketIndicator.MCS(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard), GlobalDefine.OutputStyle.Standard)
                                    End If

                                End With

                            Case Data.Indicator.MarketIndicator.IndicatorType.MSB_R_EQ_UT2
                                With ElmeRixForm.DataGrid10_Futures
                                    .Rows(RowIndex).Cells(ColumnIndex).Style.Font = New System.Drawing.Font("Arial", MarketIndicator.MCS_FontSize(ApplicationDefine.Symbols.Item(SymbolIndex)), FontStyle.Bold)
                                    mapIndex = MarketIndicator.FindIndex(ElmeRixForm.ComboBox10_Futures_Date.SelectedItem.ToString, MarketIndicator.MarketSymbol(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard, True))
                                    Column_PriceMap = MarketIndicator.MSB_Column(mapIndex, ApplicationDefine.MarketPriceMap, GlobalDefine.OutputStyle.Standard)
                                    ' This is the same lookup as UT1, but the MCS colours go only
                                    ' to column 2.
                                    If Column_PriceMap = 2 Then
                                        .Item(ColumnIndex, RowIndex).Style.ForeColor = MarketIndicator.MCS_ForeColor(MarketIndicator.MCS(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard), GlobalDefine.OutputStyle.Standard)
                                        .Item(ColumnIndex, RowIndex).Style.BackColor = MarketIndicator.MCS_BackColor(MarketIndicator.MCS(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard), GlobalDefine.OutputStyle.Standard)

                                    Else
                                        .Item(ColumnIndex, RowIndex).Style.ForeColor = MarketIndicator.R_ForeColor(MarketIndicator.MCS(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard), GlobalDefine.OutputStyle.Standard)
                                        .Item(ColumnIndex, RowIndex).Style.BackColor = MarketIndicator.R_BackColor(MarketIndicator.MCS(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard), GlobalDefine.OutputStyle.Standard)
                                    End If
                                End With

                            Case Data.Indicator.MarketIndicator.IndicatorType.MSB_R_EQ_UP
                                With ElmeRixForm.DataGrid10_Futures
                                    .Rows(RowIndex).Cells(ColumnIndex).Style.Font = New System.Drawing.Font("Arial", MarketIndicator.MCS_FontSize(ApplicationDefine.Symbols.Item(SymbolIndex)), FontStyle.Bold)
                                    mapIndex = MarketIndicator.FindIndex(ElmeRixForm.ComboBox10_Futures_Date.SelectedItem.ToString, MarketIndicator.MarketSymbol(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard, True))
                                    Column_PriceMap = MarketIndicator.MSB_Column(mapIndex, ApplicationDefine.MarketPriceMap, GlobalDefine.OutputStyle.Standard)
                                    If Column_PriceMap = 3 Then
                                        .Item(ColumnIndex, RowIndex).Style.ForeColor = MarketIndicator.MCS_ForeColor(MarketIndicator.MCS(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard), GlobalDefine.OutputStyle.Standard)
                                        .Item(ColumnIndex, RowIndex).Style.BackColor = MarketIndicator.MCS_BackColor(MarketIndicator.MCS(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard), GlobalDefine.OutputStyle.Standard)
                                    Else
                                        .Item(ColumnIndex, RowIndex).Style.ForeColor = MarketIndicator.R_ForeColor(MarketIndicator.MCS(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard), GlobalDefine.OutputStyle.Standard)
                                        .Item(ColumnIndex, RowIndex).Style.BackColor = MarketIndicator.R_BackColor(MarketIndicator.MCS(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard), GlobalDefine.OutputStyle.Standard)
                                    End If
                                End With

                            Case Data.Indicator.MarketIndicator.IndicatorType.MSB_R_EQ_DIR
                                With ElmeRixForm.DataGrid10_Futures
                                    .Rows(RowIndex).Cells(ColumnIndex).Style.Font = New System.Drawing.Font("Arial", MarketIndicator.MCS_FontSize(ApplicationDefine.Symbols.Item(SymbolIndex)), FontStyle.Bold)
                                    mapIndex = MarketIndicator.FindIndex(ElmeRixForm.ComboBox10_Futures_Date.SelectedItem.ToString, MarketIndicator.MarketSymbol(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard, True))
                                    Column_PriceMap = MarketIndicator.MSB_Column(mapIndex, ApplicationDefine.MarketPriceMap, GlobalDefine.OutputStyle.Standard)
                                    ' Column 4 is marked here. Cells in every other column,
                                    ' including 1 to 3, get the R colours under this indicator.
                                    If Column_PriceMap = 4 Then
                                        .Item(ColumnIndex, RowIndex).Style.ForeColor = MarketIndicator.MCS_ForeColor(MarketIndicator.MCS(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard), GlobalDefine.OutputStyle.Standard)
                                        .Item(ColumnIndex, RowIndex).Style.BackColor = MarketIndicator.MCS_BackColor(MarketIndicator.MCS(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard), GlobalDefine.OutputStyle.Standard)
                                    Else
                                        .Item(ColumnIndex, RowIndex).Style.ForeColor = MarketIndicator.R_ForeColor(MarketIndicator.MCS(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard), GlobalDefine.OutputStyle.Standard)
                                        .Item(ColumnIndex, RowIndex).Style.BackColor = MarketIndicator.R_BackColor(MarketIndicator.MCS(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard), GlobalDefine.OutputStyle.Standard)
                                    End If
                                End With

                            Case Data.Indicator.MarketIndicator.IndicatorType.MSB_R_EQ_DP
                                With ElmeRixForm.DataGrid10_Futures
                                    .Rows(RowIndex).Cells(ColumnIndex).Style.Font = New System.Drawing.Font("Arial", MarketIndicator.MCS_FontSize(ApplicationDefine.Symbols.Item(SymbolIndex)), FontStyle.Bold)
                                    mapIndex = MarketIndicator.FindIndex(ElmeRixForm.ComboBox10_Futures_Date.SelectedItem.ToString, MarketIndicator.MarketSymbol(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard, True))
                                    Column_PriceMap = MarketIndicator.MSB_Column(mapIndex, ApplicationDefine.MarketPriceMap, GlobalDefine.OutputStyle.Standard)
                                    If Column_PriceMap = 5 Then
                                        .Item(ColumnIndex, RowIndex).Style.ForeColor = MarketIndicator.MCS_ForeColor(MarketIndicator.MCS(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard), GlobalDefine.OutputStyle.Standard)
                                        .Item(ColumnIndex, RowIndex).Style.BackColor = MarketIndicator.MCS_BackColor(MarketIndicator.MCS(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard), GlobalDefine.OutputStyle.Standard)
                                    Else
                                        .Item(ColumnIndex, RowIndex).Style.ForeColor = MarketIndicator.R_ForeColor(MarketIndicator.MCS(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard), GlobalDefine.OutputStyle.Standard)
                                        .Item(ColumnIndex, RowIndex).Style.BackColor = MarketIndicator.R_BackColor(MarketIndicator.MCS(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard), GlobalDefine.OutputStyle.Standard)
                                    End If
                                End With

                            Case Data.Indicator.MarketIndicator.IndicatorType.MSB_R_EQ_UT3
                                With ElmeRixForm.DataGrid10_Futures
                                    .Rows(RowIndex).Cells(ColumnIndex).Style.Font = New System.Drawing.Font("Arial", MarketIndicator.MCS_FontSize(ApplicationDefine.Symbols.Item(SymbolIndex)), FontStyle.Bold)
                                    mapIndex = MarketIndicator.FindIndex(ElmeRixForm.ComboBox10_Futures_Date.SelectedItem.ToString, MarketIndicator.MarketSymbol(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard, True))
                                    Column_PriceMap = MarketIndicator.MSB_Column(mapIndex, ApplicationDefine.MarketPriceMap, GlobalDefine.OutputStyle.Standard)
                                    If Column_PriceMap = 6 Then
                                        .Item(ColumnIndex, RowIndex).Style.ForeColor = MarketIndicator.MCS_ForeColor(MarketIndicator.MCS(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard), GlobalDefine.OutputStyle.Standard)
                                        .Item(ColumnIndex, RowIndex).Style.BackColor = MarketIndicator.MCS_BackColor(MarketIndicator.MCS(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard), GlobalDefine.OutputStyle.Standard)
                                    Else
                                        .Item(ColumnIndex, RowIndex).Style.ForeColor = MarketIndicator.R_ForeColor(MarketIndicator.MCS(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard), GlobalDefine.OutputStyle.Standard)
                                        .Item(ColumnIndex, RowIndex).Style.BackColor = MarketIndicator.R_BackColor(MarketIndicator.MCS(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard), GlobalDefine.OutputStyle.Standard)
                                    End If
                                End With

                            Case Data.Indicator.MarketIndicator.IndicatorType.MSB_R_EQ_DT1
                                With ElmeRixForm.DataGrid10_Futures
                                    .Rows(RowIndex).Cells(ColumnIndex).Style.Font = New System.Drawing.Font("Arial", MarketIndicator.MCS_FontSize(ApplicationDefine.Symbols.Item(SymbolIndex)), FontStyle.Bold)
                                    mapIndex = MarketIndicator.FindIndex(ElmeRixForm.ComboBox10_Futures_Date.SelectedItem.ToString, MarketIndicator.MarketSymbol(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard, True))
                                    Column_PriceMap = MarketIndicator.MSB_Column(mapIndex, ApplicationDefine.MarketPriceMap, GlobalDefine.OutputStyle.Standard)
                                    If Column_PriceMap = 7 Then
                                        .Item(ColumnIndex, RowIndex).Style.ForeColor = MarketIndicator.MCS_ForeColor(MarketIndicator.MCS(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard), GlobalDefine.OutputStyle.Standard)
                                        .Item(ColumnIndex, RowIndex).Style.BackColor = MarketIndicator.MCS_BackColor(MarketIndicator.MCS(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard), GlobalDefine.OutputStyle.Standard)
                                    Else
                                        .Item(ColumnIndex, RowIndex).Style.ForeColor = MarketIndicator.R_ForeColor(MarketIndicator.MCS(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard), GlobalDefine.OutputStyle.Standard)
                                        .Item(ColumnIndex, RowIndex).Style.BackColor = MarketIndicator.R_BackColor(MarketIndicator.MCS(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard), GlobalDefine.OutputStyle.Standard)
                                    End If

                                End With

                            Case Data.Indicator.MarketIndicator.IndicatorType.MSB_R_EQ_DT2
                                With ElmeRixForm.DataGrid10_Futures
                                    .Rows(RowIndex).Cells(ColumnIndex).Style.Font = New System.Drawing.Font("Arial", MarketIndicator.MCS_FontSize(ApplicationDefine.Symbols.Item(SymbolIndex)), FontStyle.Bold)
                                    mapIndex = MarketIndicator.FindIndex(ElmeRixForm.ComboBox10_Futures_Date.SelectedItem.ToString, MarketIndicator.MarketSymbol(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard, True))
                                    Column_PriceMap = MarketIndicator.MSB_Column(mapIndex, ApplicationDefine.MarketPriceMap, GlobalDefine.OutputStyle.Standard)
                                    If Column_PriceMap = 8 Then
                                        .Item(ColumnIndex, RowIndex).Style.ForeColor = MarketIndicator.MCS_ForeColor(MarketIndicator.MCS(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard), GlobalDefine.OutputStyle.Standard)
                                        .Item(ColumnIndex, RowIndex).Style.BackColor = MarketIndicator.MCS_BackColor(MarketIndicator.MCS(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard), GlobalDefine.OutputStyle.Standard)
                                    Else
                                        .Item(ColumnIndex, RowIndex).Style.ForeColor = MarketIndicator.R_ForeColor(MarketIndicator.MCS(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard), GlobalDefine.OutputStyle.Standard)
                                        .Item(ColumnIndex, RowIndex).Style.BackColor = MarketIndicator.R_BackColor(MarketIndicator.MCS(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard), GlobalDefine.OutputStyle.Standard)
                                    End If
                                End With

                            Case Data.Indicator.MarketIndicator.IndicatorType.MSB_R_EQ_DT3
                                With ElmeRixForm.DataGrid10_Futures
                                    .Rows(RowIndex).Cells(ColumnIndex).Style.Font = New System.Drawing.Font("Arial", MarketIndicator.MCS_FontSize(ApplicationDefine.Symbols.Item(SymbolIndex)), FontStyle.Bold)
                                    mapIndex = MarketIndicator.FindIndex(ElmeRixForm.ComboBox10_Futures_Date.SelectedItem.ToString, MarketIndicator.MarketSymbol(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard, True))
                                    Column_PriceMap = MarketIndicator.MSB_Column(mapIndex, ApplicationDefine.MarketPriceMap, GlobalDefine.OutputStyle.Standard)
                                    ' This is the last price-map case, and it marks column 9. Each
                                    ' case marks only its own number from 1 to 9, so a contract
                                    ' whose column falls outside that range gets the R colours in
                                    ' all nine cases.
                                    If Column_PriceMap = 9 Then
                                        .Item(ColumnIndex, RowIndex).Style.ForeColor = MarketIndicator.MCS_ForeColor(MarketIndicator.MCS(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard), GlobalDefine.OutputStyle.Standard)
                                        .Item(ColumnIndex, RowIndex).Style.BackColor = MarketIndicator.MCS_BackColor(MarketIndicator.MCS(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard), GlobalDefine.OutputStyle.Standard)
                                    Else
                                        .Item(ColumnIndex, RowIndex).Style.ForeColor = MarketIndicator.R_ForeColor(MarketIndicator.MCS(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard), GlobalDefine.OutputStyle.Standard)
                                        .Item(ColumnIndex, RowIndex).Style.BackColor = MarketIndicator.R_BackColor(MarketIndicator.MCS(ApplicationDefine.Symbols.Item(SymbolIndex), GlobalDefine.OutputStyle.Standard), GlobalDefine.OutputStyle.Standard)
                                    End If
                                End With

                            Case Data.Indicator.MarketIndicator.IndicatorType.APMD
                                With ElmeRixForm.DataGrid10_Futures
                                    ' APMD is the only case that passes
                                    ' ApplicationDefine.MarketPriceMap into the indicator itself.
                                    ' The same APMD result sets the font size and both colours,
                                    ' all in Standard style.
                                    .Rows(RowIndex).Cells(ColumnIndex).Style.Font = New System.Drawing.Font("Arial", MarketIndicator.APMD_FontSize(MarketIndicator.APMD(ApplicationDefine.Symbols.Item(SymbolIndex), ApplicationDefine.MarketPriceMap, GlobalDefine.OutputStyle.Standard), GlobalDefine.OutputStyle.Standard), FontStyle.Bold)

                                    .Item(ColumnIndex, RowIndex).Style.ForeColor = MarketIndicator.APMD_ForeColor(MarketIndicator.APMD(ApplicationDefine.Symbols.Item(SymbolIndex), ApplicationDefine.MarketPriceMap, GlobalDefine.OutputStyle.Standard), GlobalDefine.OutputStyle.Standard)
                                    .Item(ColumnIndex, RowIndex).Style.BackColor = MarketIndicator.APMD_BackColor(MarketIndicator.APMD(ApplicationDefine.Symbols.Item(SymbolIndex), ApplicationDefine.MarketPriceMap, GlobalDefine.OutputStyle.Standard), GlobalDefine.OutputStyle.Standard)
                                End With

                            Case Else
                                With ElmeRixForm.DataGrid10_Futures
                                    ' Fallback for an IndicatorType with no case above: white,
                                    ' 20-point bold Arial on black.
                                    .Rows(RowIndex).Cells(ColumnIndex).Style.Font = New System.Drawing.Font("Arial", 20, FontStyle.Bold)
                                    .Item(ColumnIndex, RowIndex).Style.ForeColor = Color.White
                                    .Item(ColumnIndex, RowIndex).Style.BackColor = Color.Black
                                End With
                        End Select

                        ' After a coloured cell both counters move forward, so the next non-"N/A"
                        ' cell reads the next entry of Symbols.
                        If MarketIndicator.MarketSymbol(Index_Symbol, GlobalDefine.OutputStyle.Standard, True) <> "N/A" Or MarketIndicator.MarketSymbol(Index_Symbol, GlobalDefine.OutputStyle.Standard, True) <> "PIL" Then
                            Index_Symbol += 1
                            SymbolIndex += 1

                        Else
                            Index_Symbol += 1
                        End If
                    Else
                        '
                        '   SETS the Futures Data Grid COLOR to DARK GRAY
                        '
                        With ElmeRixForm.DataGrid10_Futures
                            ' An empty slot gets the same dark grey for text and background, so
                            ' its "N/A" text cannot be seen. It uses a 20-point bold font.
                            .Rows(RowIndex).Cells(ColumnIndex).Style.Font = New System.Drawing.Font(MarketIndicator.MarketSymbol(Index_Symbol, GlobalDefine.OutputStyle.Standard, True), 20, FontStyle.Bold)
                            .Item(ColumnIndex, RowIndex).Style.ForeColor = Color.DarkGray
                            .Item(ColumnIndex, RowIndex).Style.BackColor = Color.DarkGray
                        End With
                    End If

                Next
            Next
        Catch ex As Exception
            ' The error is logged and not rethrown. Cells already styled keep their styles, and
            ' the rest keep the column default.
            Library.Debug.ApplicationLog.WriteException(ex, ID, "1578", Nothing, False)
        End Try

    End Sub

#End Region


End Module
