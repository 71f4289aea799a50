Imports SELVEREN.Data.Indicator
Imports SELVEREN.Data.PriceMap
Imports SELVEREN.Library.Debug
Imports SELVEREN.Library.Utilities

Namespace Library.Excel
    ''' <summary>
    ''' Writes the CSV export's columns to one worksheet, each value cell coloured as the XML
    ''' export's ForeColor/BackColor attributes colour it. Row 1 holds the title, row 2 the view and
    ''' style ID, row 3 the column names and each later row one record.
    ''' </summary>
    Public Module ExcelModule

        ''' <summary>
        ''' This value is passed with every exception this module logs.
        ''' </summary>
        Public Const ID As String = "{B593D145-2086-4E89-B802-9187D824D55B}"

        ''' <summary>
        ''' Create An Excel File. sheetName Nothing gives "Sheet1" and sheetTitle Nothing the view's
        ''' default title. An empty list writes no file and returns False; otherwise True means the
        ''' file was saved, also after an early stop through runFlag.
        ''' </summary>
        Public Function CreateExcelFile(ByVal outputFile As String,
                                        ByVal outputList As List(Of Integer),
                                        ByVal outputView As GlobalDefine.OutputView,
                                        ByVal outputStyle As GlobalDefine.OutputStyle,
                                        ByVal marketIndicator As MarketIndicator,
                                        ByVal marketPriceMap As MarketPriceMap,
                                        Optional ByVal sheetName As String = Nothing,
                                        Optional ByVal sheetTitle As String = Nothing,
                                        Optional ByVal dateLatest As String = Nothing,
                                        Optional ByVal dateOldest As String = Nothing,
                                        Optional ByVal argSilent As Boolean = False,
                                        Optional ByRef runFlag As Boolean = True,
                                        Optional ByRef progressBar As ProgressBar = Nothing,
                                        Optional ByRef progressPercent As TextBox = Nothing) As Boolean

            If outputList Is Nothing OrElse outputList.Count = 0 Then Return False

            ' The record index for the error log, which writes it plus one, as in CreateCSVFile.
            Dim j As Integer = 0

            ' The two view groups of CreateCSVFile: V001 has the short colour and metric blocks,
            ' and the overlay views add R, CP, CN and MSB. Any other view gets empty rows.
            Dim essential As Boolean = (outputView = GlobalDefine.OutputView.V001)
            Dim overlay As Boolean = {GlobalDefine.OutputView.V005, GlobalDefine.OutputView.V011, GlobalDefine.OutputView.V021, GlobalDefine.OutputView.V031}.Contains(outputView)
            Dim known As Boolean = overlay OrElse {GlobalDefine.OutputView.V001, GlobalDefine.OutputView.V002, GlobalDefine.OutputView.V003, GlobalDefine.OutputView.V004}.Contains(outputView)
            Dim levels As New List(Of MarketPriceMap.IndicatorType)
            For level As MarketPriceMap.IndicatorType = MarketPriceMap.IndicatorType.UL09 To MarketPriceMap.IndicatorType.DL09
                levels.Add(level)
            Next
            Dim mapTypes As New List(Of MarketPriceMap.IndicatorType)(levels)
            If overlay Then
                mapTypes.InsertRange(0, {MarketPriceMap.IndicatorType.R, MarketPriceMap.IndicatorType.PlusC})
                mapTypes.Add(MarketPriceMap.IndicatorType.MinusC)
            End If

            Using workbook As New XLWorkbook
                Dim sheet As IXLWorksheet = Nothing
                Dim row As Integer = 1
                Dim column As Integer = 0
                ' Values go in as text, exactly as the CSV writes them, so prices such as "110-255"
                ' and the S005 "N" formats are kept. Color.Empty leaves a colour unset.
                Dim put = Sub(value As String, foreColor As Color, backColor As Color)
                              column += 1
                              Dim cell As IXLCell = sheet.Cell(row, column)
                              cell.SetValue(Of String)(value)
                              If Not foreColor.IsEmpty Then cell.Style.Font.FontColor = XLColor.FromColor(foreColor)
                              If Not backColor.IsEmpty Then cell.Style.Fill.BackgroundColor = XLColor.FromColor(backColor)
                          End Sub
                Dim text = Sub(value As String) put(value, Color.Empty, Color.Empty)

                Try

                    ' A name Excel refuses (over 31 characters, or one of : \ / ? * [ ]) throws here.
                    sheet = workbook.Worksheets.Add(If(String.IsNullOrEmpty(sheetName), "Sheet1", sheetName))
                    text(If(sheetTitle, GetDefaultTitle(GetViewString(outputView))))
                    row = 2 : column = 0
                    text(GetExcelViewStyleID(outputView, outputStyle))
                    row = 3 : column = 0

                    If known Then
                        text("DATE")
                        text("SYMBOL")
                        For Each name As String In If(essential, {"MCS", "MCV", "MCC"}, {"MCS", "MCV", "MCC", "MAC", "DMI", "ADX", "RSI", "SSTOC", "DC"})
                            text(name)
                        Next
                        For Each name As String In If(essential, {"APMD"}, {"APMD", "VAR", "AD", "MSD"})
                            text(name)
                        Next
                        If overlay Then
                            text("R")
                            text("CP")
                        End If
                        For Each level As MarketPriceMap.IndicatorType In levels
                            text(marketPriceMap.GetName(level, MarketPriceMap.ArrayIndexBase.MapDir))
                        Next
                        If overlay Then
                            text("CN")
                            text("MSB")
                        End If
                    End If

                    Dim i As Integer = 1

                    For Each index As Integer In outputList

                        j = index
                        row += 1
                        column = 0

                        If known Then
                            text(marketIndicator.DisplayDate(index))
                            text(marketIndicator.MarketSymbol(index, outputStyle, True))

                            ' Values in S001 as the CSV writes them; colours by outputStyle as the XML
                            ' writer gives them.
                            Dim mcs As String = marketIndicator.MCS(index, GlobalDefine.OutputStyle.S001)
                            put(mcs, marketIndicator.MCS_ForeColor(mcs, outputStyle), marketIndicator.MCS_BackColor(mcs, outputStyle))
                            put(marketIndicator.MCV(index, GlobalDefine.OutputStyle.S001), marketIndicator.MCV_ForeColor(marketIndicator.MCV(index), outputStyle), marketIndicator.MCV_BackColor(marketIndicator.MCV(index), outputStyle))
                            put(marketIndicator.MCC(index, GlobalDefine.OutputStyle.S001), marketIndicator.MCC_ForeColor(marketIndicator.MCC(index), outputStyle), marketIndicator.MCC_BackColor(marketIndicator.MCC(index), outputStyle))
                            If Not essential Then
                                put(marketIndicator.MAC(index, GlobalDefine.OutputStyle.S001), marketIndicator.MAC_ForeColor(marketIndicator.MAC(index), outputStyle), marketIndicator.MAC_BackColor(marketIndicator.MAC(index), outputStyle))
                                put(marketIndicator.DMI(index, GlobalDefine.OutputStyle.S001), marketIndicator.DMI_ForeColor(marketIndicator.DMI(index), outputStyle), marketIndicator.DMI_BackColor(marketIndicator.DMI(index), outputStyle))
                                put(marketIndicator.ADX(index, GlobalDefine.OutputStyle.S001), marketIndicator.ADX_ForeColor(marketIndicator.ADX(index), outputStyle), marketIndicator.ADX_BackColor(marketIndicator.ADX(index), outputStyle))
                                put(marketIndicator.RSI(index, GlobalDefine.OutputStyle.S001), marketIndicator.RSI_ForeColor(marketIndicator.RSI(index), outputStyle), marketIndicator.RSI_BackColor(marketIndicator.RSI(index), outputStyle))
                                put(marketIndicator.SSTOC(index, GlobalDefine.OutputStyle.S001), marketIndicator.SSTOC_ForeColor(marketIndicator.SSTOC(index), outputStyle), marketIndicator.SSTOC_BackColor(marketIndicator.SSTOC(index), outputStyle))
                                put(marketIndicator.DC(index, GlobalDefine.OutputStyle.S001), marketIndicator.DC_ForeColor(marketIndicator.DC(index), outputStyle), marketIndicator.DC_BackColor(marketIndicator.DC(index), outputStyle))
                            End If

                            ' And, not AndAlso: SetPriceMapStartIndex runs for every record, as in
                            ' CreateCSVFile, and positions the map that the reads below use.
                            If (marketIndicator.PmapStatus(index) And marketPriceMap.SetPriceMapStartIndex(marketIndicator.MarketSymbol(index, GlobalDefine.OutputStyle.S001, True), marketIndicator.DisplayDate(index))) Then
                                Dim decimals As String = "N" & marketPriceMap.SymbolDecimalLength(marketIndicator.MarketSymbol(index, GlobalDefine.OutputStyle.S001, True)).ToString
                                Dim s005 As Boolean = (outputStyle = GlobalDefine.OutputStyle.S005)
                                Dim apmd As Integer = marketIndicator.APMD(index, marketPriceMap, GlobalDefine.OutputStyle.S001)
                                put(If(s005, marketIndicator.APMD_D(index, marketPriceMap, GlobalDefine.OutputStyle.S001, True).ToString(decimals), apmd.ToString()), marketIndicator.APMD_ForeColor(apmd, outputStyle), marketIndicator.APMD_BackColor(apmd, outputStyle))
                                If Not essential Then
                                    Dim var As Integer = marketIndicator.VAR(index, marketPriceMap, GlobalDefine.OutputStyle.S001)
                                    put(If(s005, marketIndicator.VAR_D(index, marketPriceMap, GlobalDefine.OutputStyle.S001, True).ToString(decimals), var.ToString()), marketIndicator.VAR_ForeColor(var, outputStyle), marketIndicator.VAR_BackColor(var, outputStyle))
                                    Dim ad As Integer = marketIndicator.AD(index, marketPriceMap, GlobalDefine.OutputStyle.S001)
                                    put(If(s005, marketIndicator.AD_D(index, marketPriceMap, GlobalDefine.OutputStyle.S001, True).ToString(decimals), ad.ToString()), marketIndicator.AD_ForeColor(ad, outputStyle), marketIndicator.AD_BackColor(ad, outputStyle))
                                    Dim msd As Integer = marketIndicator.MSD(index, marketPriceMap, GlobalDefine.OutputStyle.S001)
                                    put(If(s005, marketIndicator.MSD_D(index, marketPriceMap, GlobalDefine.OutputStyle.S001, True).ToString(decimals), msd.ToString()), marketIndicator.MSD_ForeColor(msd, outputStyle), marketIndicator.MSD_BackColor(msd, outputStyle))
                                End If
                                For Each mapType As MarketPriceMap.IndicatorType In mapTypes
                                    put(marketPriceMap.Indicator(mapType, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir), marketPriceMap.ForeColor(mapType, outputStyle, True, False), marketPriceMap.BackColor(mapType, outputStyle, True, False))
                                Next
                            Else
                                ' Placeholders keep the row as wide as the header.
                                For k As Integer = 1 To If(essential, 1, 4) + mapTypes.Count
                                    text("X")
                                Next
                            End If

                            ' The bias column is coloured by the record's MCS, as in the XML writer.
                            If overlay Then put(marketIndicator.MSB(index, marketPriceMap, GlobalDefine.OutputStyle.S001), marketIndicator.MCS_ForeColor(mcs, outputStyle), marketIndicator.MCS_BackColor(mcs, outputStyle))
                        End If

                        'provide feed back to the user
                        ConsoleWrite(".", argSilent, ConsoleColor.Gray, Nothing)
                        ProgressUpdate(i, outputList.Count, argSilent, progressBar, progressPercent)

                        ' Checked after each complete row, as in CreateCSVFile.
                        If Not runFlag Then Exit For

                        i += 1

                    Next

                    ' Widths from the column names and values down; the title rows overflow.
                    sheet.Columns().AdjustToContents(3)
                    workbook.SaveAs(outputFile)

                    Return True

                Catch ex As Exception
                    'log message
                    ApplicationLog.WriteMessage("Indicator File Line: " & (j + 1).ToString, ApplicationLog.LogEntryType.ErrorEvent, False)

                    'log exception
                    ApplicationLog.WriteException(ex, ID, "140", Nothing, False)

                    Return False

                End Try
            End Using

        End Function

    End Module
End Namespace
