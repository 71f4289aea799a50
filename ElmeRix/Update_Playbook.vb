Imports SELVEREN.Library.Debug

Module Update_Playbook

    ''' <summary>
    ''' Refreshes the State, Structure and Strategy tabs for the selected date and symbol. The MCV
    ''' and MCC grids and the MCV plot read the two combo boxes themselves. Everything else is taken
    ''' from the row FindIndex gives for that pair. Errors are logged and swallowed, so a failure
    ''' leaves the controls after it showing their previous values.
    ''' </summary>
    Public Sub UpdatePlaybook()

        Dim _index As Integer
        Dim _state As Integer
        Dim _stateCode As String
        Dim _msb As String

        Try
            Update_MCVGrid.UpdateMCVGrid()
            Update_MCCGrid.UpdateMCCGrid()
            Update_MCVPlot.UpdateMCVPlot()

            _index = ApplicationDefine.MarketIndicator.FindIndex(ElmeRixForm.ComboBox10_Futures_Date.SelectedItem.ToString, ElmeRixForm.ComboBox12_Futures_Symbols.SelectedItem.ToString)

            ' The contract description is the one the market grid shows as the cell tooltip:
            ' the description, followed by " - " and the contract month when the row has one.
            ElmeRixForm.Label_State_ContractDescription.Text = Tooltips.GetContractToolTip(_index)
            ElmeRixForm.Label_Structure_ContractDescription.Text = ElmeRixForm.Label_State_ContractDescription.Text
            ElmeRixForm.Label_Strategy_ContractDescription.Text = ElmeRixForm.Label_State_ContractDescription.Text
            ElmeRixForm.StatusStrip1_ContractDescription.Text = ElmeRixForm.Label_State_ContractDescription.Text

            ' An MCS outside the 26 known states gives row -1, which has no state code, so the
            ' lookup throws and the rest of the tab keeps its previous values.
            _state = ApplicationDefine.MarketIndicator.MSB_Row(_index, GlobalDefine.OutputStyle.Desktop)
            _stateCode = ApplicationDefine.MarketIndicator.MC_StateCode(_state)
            ElmeRixForm.RichTextBox33_MaketState.Text = ApplicationDefine.MarketIndicator.MC_StateName(_state)

            ' The MSB code is the state code followed by the R-level code, for example "353", or
            ' "27X" when the R level could not be placed; such a code has no pictures below.
            _msb = ApplicationDefine.MarketIndicator.MSB(_index, ApplicationDefine.MarketPriceMap, GlobalDefine.OutputStyle.Desktop)
            ElmeRixForm.Label40_MSB.Text = _msb

            ' Resource2 holds MSB_<code> for every code, _O and _H only for R levels 1 to 9, and
            ' _M and _MA only once per state, under R level 0. A key that is missing gives Nothing
            ' and clears the picture.
            ElmeRixForm.PictureBox39_MarketIcon.Image = CType(My.Resources.Resource2.ResourceManager.GetObject("MSB_" & _msb), Image)
            ElmeRixForm.PictureBox37_MarketState.Image = CType(My.Resources.Resource2.ResourceManager.GetObject("MSB_" & _stateCode & "0_M"), Image)
            ElmeRixForm.PictureBox38_MarketAttributes.Image = CType(My.Resources.Resource2.ResourceManager.GetObject("MSB_" & _stateCode & "0_MA"), Image)
            ElmeRixForm.PictureBox31_OptimalStrategy.Image = CType(My.Resources.Resource2.ResourceManager.GetObject("MSB_" & _msb & "_O"), Image)
            ElmeRixForm.PictureBox31_HedgeStrategy.Image = CType(My.Resources.Resource2.ResourceManager.GetObject("MSB_" & _msb & "_H"), Image)

        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "2301", Nothing, False)
        End Try

    End Sub

    ''' <summary>
    ''' Gives the letter of the Technical Outlook text TEC_&lt;state&gt;0_&lt;letter&gt; for the row.
    ''' The letter is the row's signal score: its MCC reading (the grid named after it lists MAC,
    ''' DMI, ADX, RSI, SSTOC and DC under it), taken in the bands MCC_ForeColor and MCC_BackColor
    ''' colour, with the three bands from -2 to 2 read as the one neutral zone named there:
    '''
    '''    17 to 22  A      11 to 16  B      7 to 10  C      3 to 6  D      -2 to 2  E
    '''   -3 to -6   W     -7 to -10  X    -11 to -16 Y    -17 to -22 Z
    '''
    ''' The bearish letters mirror the bullish ones from the other end of the alphabet (A-Z, B-Y,
    ''' C-X, D-W) and E stays alone for neutral. Readings beyond 22 either way take the outer
    ''' letter. Resource4 holds all nine letters for each of the 26 states, so the key always
    ''' exists. A reading that is not a number is logged and gives E.
    ''' </summary>
    Public Function SignalScoreLetter(index As Integer) As String

        Dim _letter As String = "E"

        Try
            Select Case CInt(ApplicationDefine.MarketIndicator.MCC(index, GlobalDefine.OutputStyle.Value))
                Case Is >= 17
                    _letter = "A"
                Case 11 To 16
                    _letter = "B"
                Case 7 To 10
                    _letter = "C"
                Case 3 To 6
                    _letter = "D"
                Case -2 To 2
                    _letter = "E"
                Case -6 To -3
                    _letter = "W"
                Case -10 To -7
                    _letter = "X"
                Case -16 To -11
                    _letter = "Y"
                Case Else
                    _letter = "Z"
            End Select

        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "2338", Nothing, False)
        End Try

        Return _letter

    End Function

End Module
