Imports System.IO
Imports SELVEREN.Library.Registry
Imports SELVEREN.Library.Debug

Imports System.Threading

Imports System.Net.Mail
Imports System.IO.Compression

Partial Public Class ElmeRixForm
    Inherits System.Windows.Forms.Form

#Region "  PROGRAM CONFIGURATION "

#End Region

#Region "  GRID CONTROL EVENTS  "
    'Description: This method paints the cell and adds the market color data to the grid
    'Arguments:    sender 
    'Return Value: - 
    'Modified:     
    Private Sub DataGrid10_Futures_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles DataGrid10_Futures.CellPainting

        Dim _apmd As Integer = -1
        Dim _stateRow As Integer = -1
        Dim _msb As Integer = -1
        ' This brush takes the cell's own back colour, so the fill below keeps the style's
        ' background. It is released in the Finally block.
        Dim _backBrush As SolidBrush = New SolidBrush(e.CellStyle.BackColor)
        Dim _font = New Font("Arial", 7, FontStyle.Bold)
        Dim _text_color As SolidBrush = New SolidBrush(Color.Black)

        _msb = -1
        _stateRow = -1
        _apmd = -1

        Try

            ' Indicator values are computed only when the setting is on and the cell is not "N/A".
            ' Otherwise _text_color stays black and _stateRow and _msb stay -1.
            If ApplicationDefine.ShowGridIndicatorsSetting = True Then
                If e.Value Is Nothing OrElse e.Value.ToString = "N/A" Then
                Else
                    ' The wait cursor and status text are set for every painted cell and reset in
                    ' Finally. DoEvents lets the status label repaint while the indicator lookups
                    ' run.
                    Me.Cursor = Cursors.WaitCursor
                    StatusStrip1_Status.Text = "Processing. Please Wait..."
                    Application.DoEvents()

                    ' The MSB_Row result goes into _stateRow and drives the type and tab labels.
                    _stateRow = ApplicationDefine.MarketIndicator.MSB_Row(e.RowIndex, e.ColumnIndex, ComboBox10_Futures_Date.SelectedIndex, GlobalDefine.OutputStyle.TradeStationExcel)
                    ' MSB_Column also reads the price map; its result picks the text colour and
                    ' decides whether a summary is drawn.
                    _msb = ApplicationDefine.MarketIndicator.MSB_Column(e.RowIndex, e.ColumnIndex, ComboBox10_Futures_Date.SelectedIndex, ApplicationDefine.MarketPriceMap, GlobalDefine.OutputStyle.TradeStationExcel)

                    _text_color.Dispose()
                    'requires font color to be set to black or white based on state
                    Select Case ComboBox11_Futures_Indicator.SelectedItem.ToString
                        ' Cases R>UT1 through R<DT1 pair with MSB_Column codes 1 to 9. Text turns
                        ' white only when the cell's code matches the chosen indicator, so each
                        ' case and its number must stay paired.
                        Case "R>UT1"
                            If _msb = 1 Then
                                _text_color = New SolidBrush(Color.White)
                            Else
                                _text_color = New SolidBrush(Color.Black)
                            End If
                        Case "R=UT1"
                            If _msb = 2 Then
                                _text_color = New SolidBrush(Color.White)
                            Else
                                _text_color = New SolidBrush(Color.Black)
                            End If
                        Case "R>UP"
                            If _msb = 3 Then
                                _text_color = New SolidBrush(Color.White)
                            Else
                                _text_color = New SolidBrush(Color.Black)
                            End If
                        Case "R=UP"
                            If _msb = 4 Then
                                _text_color = New SolidBrush(Color.White)
                            Else
                                _text_color = New SolidBrush(Color.Black)
                            End If
                        Case "R=DIR"
                            If _msb = 5 Then
                                _text_color = New SolidBrush(Color.White)
                            Else
                                _text_color = New SolidBrush(Color.Black)
                            End If
                        Case "R=DP"
                            If _msb = 6 Then
                                _text_color = New SolidBrush(Color.White)
                            Else
                                _text_color = New SolidBrush(Color.Black)
                            End If
                        Case "R<DP"
                            If _msb = 7 Then
                                _text_color = New SolidBrush(Color.White)
                            Else
                                _text_color = New SolidBrush(Color.Black)
                            End If
                        Case "R=DT1"
                            If _msb = 8 Then
                                _text_color = New SolidBrush(Color.White)
                            Else
                                _text_color = New SolidBrush(Color.Black)
                            End If
                        Case "R<DT1"
                            If _msb = 9 Then
                                _text_color = New SolidBrush(Color.White)
                            Else
                                _text_color = New SolidBrush(Color.Black)

                            End If
                        ' APMD text is always black, whatever the cell code.
                        Case "APMD"
                            _text_color = New SolidBrush(Color.Black)
                        ' Any other indicator picks black or white text from the lightness of the
                        ' cell background so the labels stay readable.
                        Case Else
                            If UI_Functions.CellBackgroundIsLight(e.CellStyle.BackColor) = True Then
                                _text_color = New SolidBrush(Color.Black)
                            Else
                                _text_color = New SolidBrush(Color.White)
                            End If
                    End Select
                End If
            End If

            If e IsNot Nothing Then
                ' Cells with no value are filled Gainsboro and get no borders or indicator text.
                If e.Value IsNot Nothing Then
                    e.Graphics.FillRectangle(_backBrush, e.CellBounds)

                    ' Each cell draws only its own bottom and right borders. The top edge of row 0
                    ' and the left edge of column 0 therefore need their own lines; other cells
                    ' get those edges from their neighbours.
                    If e.RowIndex = 0 Then
                        'draw the top border line for row 0
                        e.Graphics.DrawLine(Pens.Black, e.CellBounds.Left, e.CellBounds.Top, e.CellBounds.Right - 1, e.CellBounds.Top)
                    End If
                    If e.ColumnIndex = 0 Then
                        'draw the left border line for col 0
                        e.Graphics.DrawLine(Pens.Black, e.CellBounds.Left, e.CellBounds.Top, e.CellBounds.Left, e.CellBounds.Bottom - 1)
                    End If
                    'draw a cell border on the bottom- and right-hand-side
                    e.Graphics.DrawLine(Pens.Black, e.CellBounds.Left, e.CellBounds.Bottom - 1, e.CellBounds.Right - 1, e.CellBounds.Bottom - 1)
                    ' Cell bounds end one pixel past the cell, so the last pixel inside is Right -
                    ' 1 and Bottom - 1. For a cell at Left 0 with width 60, the right border is
                    ' drawn at x = 59.
                    e.Graphics.DrawLine(Pens.Black, e.CellBounds.Right - 1, e.CellBounds.Top, e.CellBounds.Right - 1, e.CellBounds.Bottom - 1)

                    If ApplicationDefine.ShowGridIndicatorsSetting = True Then
                        If e.Value.ToString = "N/A" Then
                        Else
                            Select Case ComboBox11_Futures_Indicator.SelectedItem.ToString
                                Case "APMD"
                                    ' The state type goes near the top of the cell (Top + 8) and
                                    ' the second label near the bottom (Bottom - 18), both 4
                                    ' pixels in from the left.
                                    e.Graphics.DrawString(ApplicationDefine.MarketIndicator.MSB_Type(_stateRow, GlobalDefine.OutputStyle.TradeStationExcel).ToUpper, _font, _text_color, e.CellBounds.Left + 4.0F, e.CellBounds.Top + 8.0F, StringFormat.GenericDefault)

                                    ' APMD is looked up only for the APMD indicator and shown in
                                    ' place of the tab label.
                                    _apmd = ApplicationDefine.MarketIndicator.APMD(e.RowIndex, e.ColumnIndex, ComboBox10_Futures_Date.SelectedIndex, ApplicationDefine.MarketPriceMap, GlobalDefine.OutputStyle.TradeStationExcel)
                                    e.Graphics.DrawString(ApplicationDefine.MarketIndicator.APMD_Type(_apmd, GlobalDefine.OutputStyle.TradeStationExcel).ToUpper, _font, _text_color, e.CellBounds.Left + 4.0F, e.CellBounds.Bottom - 18, StringFormat.GenericDefault)
                                Case Else
                                    e.Graphics.DrawString(ApplicationDefine.MarketIndicator.MSB_Type(_stateRow, GlobalDefine.OutputStyle.TradeStationExcel).ToUpper, _font, _text_color, e.CellBounds.Left + 4.0F, e.CellBounds.Top + 8.0F, StringFormat.GenericDefault)
                                    e.Graphics.DrawString(ApplicationDefine.MarketIndicator.MSB_Tab(_stateRow, GlobalDefine.OutputStyle.TradeStationExcel).ToUpper, _font, _text_color, e.CellBounds.Left + 4.0F, e.CellBounds.Bottom - 18, StringFormat.GenericDefault)
                                    ' The summary appears only when MSB_Column gave a positive
                                    ' code. It sits 34 pixels left of the right edge on the bottom
                                    ' line.
                                    If _msb > 0 Then
                                        e.Graphics.DrawString(ApplicationDefine.MarketIndicator.MSB_Summary(_msb, GlobalDefine.OutputStyle.TradeStationExcel).ToUpper, _font, _text_color, e.CellBounds.Right - 34, e.CellBounds.Bottom - 18, StringFormat.GenericDefault)
                                    End If

                            End Select
                        End If
                    End If
                Else
                    e.Graphics.FillRectangle(Brushes.Gainsboro, e.CellBounds)
                End If
                ' Cell content is drawn last so the value sits on top of the background and the
                ' indicator labels.
                e.PaintContent(e.CellBounds)
                ' Marking the event handled stops the grid's default painting, which would
                ' otherwise draw over the custom fill, borders and indicator text.
                e.Handled = True
            End If
        Catch ex As Exception
        Finally
            ' Any error while painting is swallowed, and this block still restores the cursor and
            ' status text. If the error comes before e.Handled is set, the grid paints the cell
            ' itself.
            _backBrush.Dispose()
            _text_color.Dispose()
            _font.Dispose()
            Me.Cursor = Cursors.Default
            StatusStrip1_Status.Text = ReadyMessage()
        End Try
    End Sub

    'Description: Clears the grid after selection
    'Arguments:    -
    'Return Value: - 
    'Modified:     
    Private Sub DataGrid10_Futures_SelectionChanged(sender As Object, e As EventArgs) Handles DataGrid10_Futures.SelectionChanged
        ' Clearing on every change keeps no cell highlighted in this grid.
        DataGrid10_Futures.ClearSelection()
    End Sub

    'Description: Resize the grid within screen constraints.
    'Arguments:   sender 
    'Return Value: - 
    'Modified:     
    Private Sub DataGrid10_Futures_Resize(sender As Object, e As EventArgs) Handles DataGrid10_Futures.Resize
        ' Row heights are recomputed only once rows exist; an empty grid is left alone.
        If DataGrid10_Futures.RowCount > 0 Then
            UI_Functions.ResizeGridRows(DataGrid10_Futures, 0)
        End If
    End Sub

    'Description: Resize the grid within screen constraints.
    'Arguments:   sender 
    'Return Value: - 
    'Modified:     
    Private Sub DataGrid32_MCCGrid_Resize(sender As Object, e As EventArgs) Handles DataGrid32_MCCGrid.Resize
        Try
            If DataGrid32_MCCGrid.RowCount > 0 Then
                ' The MCC grid passes 1 here where the other grids pass 0.
                UI_Functions.ResizeGridRows(DataGrid32_MCCGrid, 1)
            End If
        Catch ex As Exception

        End Try
    End Sub

    'Description: Clears the grid after selection
    'Arguments:    -
    'Return Value: - 
    'Modified:     
    Private Sub DataGrid32_MCCGrid_SelectionChanged(sender As Object, e As EventArgs) Handles DataGrid20_PriceMap.SelectionChanged, DataGrid32_MCCGrid.SelectionChanged
        ' This handler also runs on a price map selection change, so selecting there clears the
        ' MCC grid as well.
        Try
            DataGrid32_MCCGrid.ClearSelection()
        Catch ex As Exception
        End Try
    End Sub

    'Description: Clears the grid after selection
    'Arguments:    -
    'Return Value: - 
    'Modified:     
    Private Sub DataGrid32_MCVGrid_SelectionChanged(sender As Object, e As EventArgs) Handles DataGrid20_PriceMap.SelectionChanged, DataGrid32_MCVGrid.SelectionChanged
        ' Also bound to the price map, so a selection there clears the MCV grid too.
        Try
            DataGrid32_MCVGrid.ClearSelection()
        Catch ex As Exception
        End Try
    End Sub

    'Description: Resize the grid within screen constraints.
    'Arguments:   sender 
    'Return Value: - 
    'Modified:     
    Private Sub DataGrid32_MCVGrid_Resize(sender As Object, e As EventArgs) Handles DataGrid32_MCVGrid.Resize
        Try
            If DataGrid32_MCVGrid.RowCount > 0 Then
                UI_Functions.ResizeGridRows(DataGrid32_MCVGrid, 0)
            End If
        Catch ex As Exception
        End Try
    End Sub

    'Description: Resize the grid within screen constraints.
    'Arguments:   sender 
    'Return Value: - 
    'Modified:     
    Private Sub DataGrid20_PriceMap_Resize(sender As Object, e As EventArgs) Handles DataGrid20_PriceMap.Resize
        Try
            If DataGrid20_PriceMap.RowCount > 0 Then
                UI_Functions.ResizeGridRows(DataGrid20_PriceMap, 0)
            End If
        Catch ex As Exception
        End Try
    End Sub

    'Description: Clears the grid after selection
    'Arguments:    -
    'Return Value: - 
    'Modified:     
    Private Sub DataGrid20_PriceMap_SelectionChanged(sender As Object, e As EventArgs) Handles DataGrid20_PriceMap.SelectionChanged
        Try
            DataGrid20_PriceMap.ClearSelection()
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "  PICTUREBOX CONTROL HELP CLICK EVENTS  "
    'Description: Open help file related to control. 
    '             All references to PictureBox_"tab name"_click will have the 
    '              line of code to open the respective help file
    'Arguments:   sender,e  
    'Return Value: - 
    'Modified:     
    Private Sub PictureBox11_Help_Indicator_Click(sender As Object, e As EventArgs) Handles PictureBox11_Help_Indicator.Click
        ' Any exception while opening help is swallowed so the form keeps running.
        Try
            Help.ShowHelp(Me, "ElmeRix.chm", HelpNavigator.Topic, "MarketColor1.htm")  'MarketColor1.htm - for Market Color
        Catch ex As Exception

        End Try
    End Sub

    'Description: Open help file related to pricemap control. 
    '             All references to PictureBox_"tab name"_click will have the 
    '             line of code to open the respective help file
    'Arguments:   sender,e  
    'Return Value: - 
    'Modified:     
    Private Sub PictureBox21_Help_PriceMap_Click(sender As Object, e As EventArgs) Handles PictureBox21_Help_PriceMap.Click
        Try
            Help.ShowHelp(Me, "ElmeRix.chm", HelpNavigator.Topic, "PriceMap.htm")       'PriceMap.htm - for PriceMap
        Catch ex As Exception

        End Try
    End Sub

    'Description: Open help file related to control. 
    '             All references to PictureBox_"tab name"_click will have the 
    '             line of code to open the respective help file
    'Arguments:   sender,e  
    'Return Value: - 
    'Modified:     
    Private Sub PictureBox31_Help_MarketStrategy_Click(sender As Object, e As EventArgs) Handles PictureBox31_Help_MarketStrategy.Click
        Try
            Help.ShowHelp(Me, "ElmeRix.chm", HelpNavigator.Topic, "MARKETSTRATEGYTAB.htm")
        Catch ex As Exception

        End Try
    End Sub

    'Description: Open help file related to ATSA. 
    '             All references to PictureBox_"tab name"_click will have the 
    '             line of code to open the respective help file
    'Arguments:   sender,e  
    'Return Value: - 
    'Modified:     
    Private Sub PictureBox32_Help_MarketStructure_Click(sender As Object, e As EventArgs) Handles PictureBox32_Help_MarketStructure.Click
        Try
            Help.ShowHelp(Me, "ElmeRix.chm", HelpNavigator.Topic, "MARKETSTRUCTURETAB.htm")
        Catch ex As Exception

        End Try
    End Sub

    'Description: Open help file related to market color control. This is part of ATSA. 
    '             All references to PictureBox_"tab name"_click will have the 
    '             line of code to open the respective help file
    'Arguments:   sender,e  
    'Return Value: - 
    'Modified:     
    Private Sub PictureBox32_Help_MarketColor_Click(sender As Object, e As EventArgs) Handles PictureBox32_Help_MarketColor.Click
        Try
            Help.ShowHelp(Me, "ElmeRix.chm", HelpNavigator.Topic, "MarketColor.htm")      'MarketColor.htm - for ATSA
        Catch ex As Exception

        End Try
    End Sub

    'Description: Open help file related to MCV Plot. This is part of ATSA. 
    '             All references to PictureBox_"tab name"_click will have the 
    '             line of code to open the respective help file
    'Arguments:   sender,e  
    'Return Value: - 
    'Modified:     
    Private Sub PictureBox32_Help_MCVPlot_Click(sender As Object, e As EventArgs) Handles PictureBox32_Help_MCVPlot.Click
        Try
            Help.ShowHelp(Me, "ElmeRix.chm", HelpNavigator.Topic, "MCVPlot.htm")      'MCVPlot.htm - for ATSA
        Catch ex As Exception

        End Try
    End Sub

    'Description: Open help file related to market statistics. This is part of ATSA. 
    '             All references to PictureBox_"tab name"_click will have the 
    '             line of code to open the respective help file
    'Arguments:   sender,e  
    'Return Value: - 
    'Modified:     
    Private Sub PictureBox33_Help_MarketState_Click(sender As Object, e As EventArgs) Handles PictureBox33_Help_MarketState.Click
        Try
            Help.ShowHelp(Me, "ElmeRix.chm", HelpNavigator.Topic, "MARKETSTATETAB.htm")
        Catch ex As Exception

        End Try
    End Sub

    'Description: Open help file related to market techniques. This is part of ATSA. 
    '             All references to PictureBox_"tab name"_click will have the 
    '             line of code to open the respective help file
    'Arguments:   sender,e  
    'Return Value: - 
    'Modified:     
    Private Sub PictureBox33_Help_MarketAttributes_Click(sender As Object, e As EventArgs) Handles PictureBox33_Help_MarketAttributes.Click
        Try
            Help.ShowHelp(Me, "ElmeRix.chm", HelpNavigator.Topic, "MarketStateAttributes.htm")
        Catch ex As Exception

        End Try
    End Sub

    'Description: Open help file related to market metrics. This is part of ATSA. 
    '             All references to PictureBox_"tab name"_click will have the 
    '             line of code to open the respective help file
    'Arguments:   sender,e  
    'Return Value: - 
    'Modified:     
    Private Sub PictureBox33_Help_MarketExpectations_Click(sender As Object, e As EventArgs) Handles PictureBox33_Help_MarketExpectations.Click
        Try
            Help.ShowHelp(Me, "ElmeRix.chm", HelpNavigator.Topic, "MarketStateExpectation.htm")
        Catch ex As Exception

        End Try
    End Sub

    'Description: Open help file related to hedge strategy. 
    '             All references to PictureBox_"tab name"_click will have the 
    '             line of code to open the respective help file
    'Arguments:   sender,e  
    'Return Value: - 
    'Modified:     
    Private Sub PictureBox31_Help_HedgeStrategy_Click(sender As Object, e As EventArgs) Handles PictureBox31_Help_HedgeStrategy.Click
        Try
            ' Hedge strategy and optimal strategy open the same topic.
            Help.ShowHelp(Me, "ElmeRix.chm", HelpNavigator.Topic, "StrategyOverview.htm")
        Catch ex As Exception

        End Try
    End Sub

    'Description: Open help file related to optimal strategy. 
    '             All references to PictureBox_"tab name"_click will have the 
    '             line of code to open the respective help file
    'Arguments:   sender,e  
    'Return Value: - 
    'Modified:     
    Private Sub PictureBox31_Help_OptimalStrategy_Click(sender As Object, e As EventArgs) Handles PictureBox31_Help_OptimalStrategy.Click
        Try
            Help.ShowHelp(Me, "ElmeRix.chm", HelpNavigator.Topic, "StrategyOverview.htm")
        Catch ex As Exception

        End Try
    End Sub

    'Description: Open help file related to price map structure. 
    '             All references to PictureBox_"tab name"_click will have the 
    '             line of code to open the respective help file
    'Arguments:   sender,e  
    'Return Value: - 
    'Modified:     
    Private Sub PictureBox32_Help_PriceMapStructure_Click(sender As Object, e As EventArgs) Handles PictureBox32_Help_PriceMapStructure.Click
        Try
            Help.ShowHelp(Me, "ElmeRix.chm", HelpNavigator.Topic, "MarketStructureBiasMSB.htm")
        Catch ex As Exception

        End Try
    End Sub

    'Description: Open help file related to market metrics. 
    '             All references to PictureBox_"tab name"_click will have the 
    '             line of code to open the respective help file
    'Arguments:   sender,e  
    'Return Value: - 
    'Modified:     
    Private Sub PictureBox32_Help_MarketMetrics_Click(sender As Object, e As EventArgs) Handles PictureBox32_Help_MarketMetrics.Click
        Try
            Help.ShowHelp(Me, "ElmeRix.chm", HelpNavigator.Topic, "MarketMetrics1.htm")
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "  PICTUREBOX CONTROL EVENTS  "
    'Description: Reload the data from web and file
    'Arguments:    
    'Return Value:  
    'Modified:     Handles tag is the link to pictureBox control
    Private Sub RefreshDataPictureBox_Click(sender As Object, e As EventArgs) Handles RefreshDataPictureBox.Click
        Try
            ApplicationLog.WriteMessage("** APPLICATION RELOAD (Button) **", ApplicationLog.LogEntryType.Unknown, False)

            LoadApplicationData(True)

            'run scripts
            If CBool(ApplicationSetting.Load(ApplicationSetting.RegistryPath.ElmeRix, ApplicationSetting.RegistryValue.RunBackgroundScriptsOnLoad)) = True Then
                RunScripts(True)
            End If
        Catch ex As Exception
            ' Any failure in the reload or the scripts is logged under 901, and the application
            ' closes after the message.
            ApplicationLog.WriteException(ex, ID, "901", Nothing, False)
            MessageBox.Show("Application reload error. Please restart application, if problem continues please contact technical support. The application will now close.", "ElmeRix", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Application.Exit()
        End Try
    End Sub


#End Region

#Region "   TIME CONTROL EVENTS   "

    'Description: Timer Clock for the application. This runs every 1 sec. 
    '             Feed in time related operations in here. 
    'Arguments:    
    'Return Value: - 
    'Modified:     This feeds from the timer control. Handles tag is the link to the timer control. 
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The date is pinned to 1 January 1970 so only the time of day counts.
        ' AutoRefreshTimeSetting must carry that same date, or the equality below never holds.
        ' Milliseconds are dropped, e.g. 14:30:05.8 becomes 14:30:05.
        Dim _now As DateTime = New DateTime(1970, 1, 1, TimeOfDay.Hour, TimeOfDay.Minute, TimeOfDay.Second)
        ' DoEvents on each tick lets pending window messages run before the time check.
        Application.DoEvents()

        'Perform your auto timer functions.
        If ApplicationDefine.AutoRefreshSetting = True Then
            ' This is an exact match on one second. If no tick lands in that second, the automatic
            ' reload is skipped until the time comes round again.
            If _now = ApplicationDefine.AutoRefreshTimeSetting Then

                Try
                    ApplicationLog.WriteMessage("-- APPLICATION AUTO RELOAD START --", ApplicationLog.LogEntryType.Unknown, False)

                    LoadApplicationData(True)

                    'run scripts
                    RunScripts(True)
                    ApplicationLog.WriteMessage("-- APPLICATION AUTO RELOAD END --", ApplicationLog.LogEntryType.Unknown, False)
                Catch ex As Exception
                    ' Logging under 553 tells an automatic reload failure apart from a button
                    ' reload failure (901).
                    ApplicationLog.WriteException(ex, ID, "553", Nothing, False)
                    MessageBox.Show("Application auto reload error. Please restart application, if problem continues please contact technical support. The application will now close.", "ElmeRix", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Application.Exit()
                End Try

            End If
        End If
    End Sub

#End Region

#Region "    STRUCTURE BUTTON "
    Private Sub PictureBox_StructureCommentary_Click(sender As Object, e As EventArgs) Handles PictureBox_StructureCommentary.Click
        Try
            Dim _index As Integer
            ' With no symbol or date selected, ToString fails and the error is logged under 1328.
            ' The commentary and labels then keep their previous contents.
            Dim _name As String = ComboBox12_Futures_Symbols.SelectedItem.ToString
            Dim _date As String = ComboBox10_Futures_Date.SelectedItem.ToString
            Dim _msb As Integer
            Dim _state As Integer
            Dim _resource As String = Nothing
            ' The index found for this date and symbol drives every lookup below.
            _index = ApplicationDefine.MarketIndicator.FindIndex(_date, _name)

            _msb = ApplicationDefine.MarketIndicator.MSB_Column(_index, ApplicationDefine.MarketPriceMap, GlobalDefine.OutputStyle.TradeStationExcel)
            _state = ApplicationDefine.MarketIndicator.MSB_Row(_index, GlobalDefine.OutputStyle.TradeStationExcel)

            ' The key joins "R_", the state code and the R-level code. For instance, state code A
            ' with level code 3 gives "R_A3". The key must name an entry in Resource5.
            _resource = "R_" & ApplicationDefine.MarketIndicator.MC_StateCode(_state) & ApplicationDefine.MarketIndicator.MC_RLevelCode(_msb)
            ApplicationLog.WriteMessage("Structure   = 1:" & _resource, ApplicationLog.LogEntryType.Unknown, False)
            RichTextBox_StructureCommentary.Rtf = CStr(My.Resources.Resource5.ResourceManager.GetObject(_resource))


            Label81_APMD.Font = New Font("Microsoft Sans Serif", 9)
            ' The structure view shows the values as CStr gives them; the technical view shows
            ' decimal variants formatted per symbol.
            Label81_APMD.Text = CStr(ApplicationDefine.MarketIndicator.APMD(_index, ApplicationDefine.MarketPriceMap, GlobalDefine.OutputStyle.TradeStationExcel))

            Label82_VAR.Font = New Font("Microsoft Sans Serif", 9)
            Label82_VAR.Text = CStr(ApplicationDefine.MarketIndicator.VAR(_index, ApplicationDefine.MarketPriceMap, GlobalDefine.OutputStyle.TradeStationExcel))

            Label83_AD.Font = New Font("Microsoft Sans Serif", 9)
            Label83_AD.Text = CStr(ApplicationDefine.MarketIndicator.AD(_index, ApplicationDefine.MarketPriceMap, GlobalDefine.OutputStyle.TradeStationExcel))

            Label84_MSD.Font = New Font("Microsoft Sans Serif", 9)
            Label84_MSD.Text = CStr(ApplicationDefine.MarketIndicator.MSD(_index, ApplicationDefine.MarketPriceMap, GlobalDefine.OutputStyle.TradeStationExcel))

        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "1328", Nothing, False)
        End Try
    End Sub

    Private Sub PictureBox_TechnicalOutlook_Click(sender As Object, e As EventArgs) Handles PictureBox_TechnicalOutlook.Click
        Try
            Dim _index As Integer
            ' As in the structure view, a missing selection is logged, here under 1353, and
            ' nothing on screen changes.
            Dim _name As String = ComboBox12_Futures_Symbols.SelectedItem.ToString
            Dim _date As String = ComboBox10_Futures_Date.SelectedItem.ToString
            Dim _msb As Integer
            Dim _state As Integer
            Dim _resource As String = Nothing
            _index = ApplicationDefine.MarketIndicator.FindIndex(_date, _name)

            _msb = ApplicationDefine.MarketIndicator.MSB_Column(_index, ApplicationDefine.MarketPriceMap, GlobalDefine.OutputStyle.TradeStationExcel)
            _state = ApplicationDefine.MarketIndicator.MSB_Row(_index, GlobalDefine.OutputStyle.TradeStationExcel)

            ' The key joins "TEC_", the state code, "0_" and the signal score letter for this
            ' index, and is read from Resource4.
            _resource = "TEC_" & ApplicationDefine.MarketIndicator.MC_StateCode(_state) & "0_" & Update_Playbook.SignalScoreLetter(_index)
            ApplicationLog.WriteMessage("Structure   = 1:" & _resource, ApplicationLog.LogEntryType.Unknown, False)
            RichTextBox_StructureCommentary.Rtf = CStr(My.Resources.Resource4.ResourceManager.GetObject(_resource))


            ' The technical view uses a 7-point font for the longer decimal values, where the
            ' structure view uses 9 points.
            Label81_APMD.Font = New Font("Microsoft Sans Serif", 7)
            ' The value is formatted with as many decimals as the symbol uses. A decimal length of
            ' 2 gives "N2", so 1234.5 shows as 1,234.50, with group separators from the current
            ' culture.
            Label81_APMD.Text = ApplicationDefine.MarketIndicator.APMD_D(_index, ApplicationDefine.MarketPriceMap, GlobalDefine.OutputStyle.TradeStationExcel, True).ToString("N" & ApplicationDefine.MarketPriceMap.SymbolDecimalLength(ApplicationDefine.MarketIndicator.MarketSymbol(_index, GlobalDefine.OutputStyle.TradeStationExcel, True)).ToString)

            Label82_VAR.Font = New Font("Microsoft Sans Serif", 7)
            Label82_VAR.Text = ApplicationDefine.MarketIndicator.VAR_D(_index, ApplicationDefine.MarketPriceMap, GlobalDefine.OutputStyle.TradeStationExcel, True).ToString("N" & ApplicationDefine.MarketPriceMap.SymbolDecimalLength(ApplicationDefine.MarketIndicator.MarketSymbol(_index, GlobalDefine.OutputStyle.TradeStationExcel, True)).ToString)

            Label83_AD.Font = New Font("Microsoft Sans Serif", 7)
            Label83_AD.Text = ApplicationDefine.MarketIndicator.AD_D(_index, ApplicationDefine.MarketPriceMap, GlobalDefine.OutputStyle.TradeStationExcel, True).ToString("N" & ApplicationDefine.MarketPriceMap.SymbolDecimalLength(ApplicationDefine.MarketIndicator.MarketSymbol(_index, GlobalDefine.OutputStyle.TradeStationExcel, True)).ToString)

            Label84_MSD.Font = New Font("Microsoft Sans Serif", 7)
            Label84_MSD.Text = ApplicationDefine.MarketIndicator.MSD_D(_index, ApplicationDefine.MarketPriceMap, GlobalDefine.OutputStyle.TradeStationExcel, True).ToString("N" & ApplicationDefine.MarketPriceMap.SymbolDecimalLength(ApplicationDefine.MarketIndicator.MarketSymbol(_index, GlobalDefine.OutputStyle.TradeStationExcel, True)).ToString)

        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "1353", Nothing, False)
        End Try
    End Sub

#End Region

End Class
