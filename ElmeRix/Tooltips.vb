' Adds hover text to the ElmeRixForm controls and builds contract description strings. AddToolTips
' registers fixed captions for the futures combo boxes and the help and commentary picture boxes,
' all through one ToolTip instance. GetContractToolTip reads the description and month of one
' MarketIndicator entry by index and joins them into a single label.
Imports System.Windows.Forms
Imports SELVEREN.Library.Debug

Module Tooltips
    'Purpose:   To Create ToolTip values for controls.
    Public Sub AddToolTips()
        'SUMMARY PAGE-------------------------------------------------------------
        Dim Tips As ToolTip = New ToolTip
        ' Each SetToolTip call runs in order, so an exception stops the assignments that follow
        ' it. The error is logged with the code "247".
        Try
            With Tips
                '                                       'Control                               'Tooltip display
                .SetToolTip(ElmeRixForm.ComboBox10_Futures_Date, "Market Date")                          'Market Date
                .SetToolTip(ElmeRixForm.ComboBox11_Futures_Indicator, "Market Indicator")                'Market Id
                .SetToolTip(ElmeRixForm.ComboBox12_Futures_Symbols, "Market Symbol")                     'Market Symbol

                .SetToolTip(ElmeRixForm.RefreshDataPictureBox, "Press to Refresh Data...")
                .SetToolTip(ElmeRixForm.PictureBox11_Help_Indicator, "Press for MarketColor Help...")
                .SetToolTip(ElmeRixForm.PictureBox21_Help_PriceMap, "Press for PriceMap Map Help...")
                .SetToolTip(ElmeRixForm.PictureBox31_Help_MarketStrategy, "Press for Market Strategy Help...")
                .SetToolTip(ElmeRixForm.PictureBox31_Help_OptimalStrategy, "Press for Optimal Strategy Help...")
                .SetToolTip(ElmeRixForm.PictureBox31_Help_HedgeStrategy, "Press for Hedge Strategy Help...")
                .SetToolTip(ElmeRixForm.PictureBox32_Help_MarketStructure, "Press for Market Structure Help...")
                .SetToolTip(ElmeRixForm.PictureBox32_Help_MarketMetrics, "Press for Market Metrics Help...")
                .SetToolTip(ElmeRixForm.PictureBox32_Help_MarketColor, "Press for MarketColor Help...")
                .SetToolTip(ElmeRixForm.PictureBox32_Help_MCVPlot, "Press for MCV Plot Help...")
                .SetToolTip(ElmeRixForm.PictureBox32_Help_PriceMapStructure, "Press for Market Structure Bias Help...")
                .SetToolTip(ElmeRixForm.PictureBox33_Help_MarketState, "Press for Market State Help...")
                .SetToolTip(ElmeRixForm.PictureBox33_Help_MarketExpectations, "Press for Market Expectations Help...")
                .SetToolTip(ElmeRixForm.PictureBox33_Help_MarketAttributes, "Press for Market Attributes Help...")
                .SetToolTip(ElmeRixForm.PictureBox_StructureCommentary, "Press to for Market Structure View...")
                .SetToolTip(ElmeRixForm.PictureBox_TechnicalOutlook, "Press to for Technical Outlook View...")
                .SetToolTip(ElmeRixForm.PictureBox_TradeCommentary, "Press to for Market Strategy View...")
                .SetToolTip(ElmeRixForm.PictureBox_HedgeCommentary, "Press to for Option Analysis View...")
            End With
        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "247", Nothing, False)
        End Try
    End Sub

    'Function to display Symbol indicator and Market Date
    Public Function GetContractToolTip(index As Integer) As String
        Try
            'Market ToolTip
            If ApplicationDefine.MarketIndicator.MarketMonth(index) = "" Or ApplicationDefine.MarketIndicator.MarketMonth(index) Is Nothing Then
                Return ApplicationDefine.MarketIndicator.MarketDescription(index)
            Else
                Return ApplicationDefine.MarketIndicator.MarketDescription(index) & " - " & ApplicationDefine.MarketIndicator.MarketMonth(index)
            End If

        Catch ex As Exception
            ' An invalid index or any other error is logged, and an empty string is returned so
            ' that callers get a blank tooltip instead of an exception.
            ApplicationLog.WriteException(ex, ID)
            Return ""
        End Try
    End Function
End Module
