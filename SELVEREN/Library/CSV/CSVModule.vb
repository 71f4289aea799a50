' Turns rows of market indicator and price map data into delimited text files: CreateCSVFile
' builds a file whose columns depend on the output view, and CreateTSTFile builds a fixed
' 29-column file. Both fill one StringBuilder with a header, loop over the given row indexes
' appending one line per index, and only then hand the whole text to WriteFile. For each row,
' SetPriceMapStartIndex is called on the shared MarketPriceMap before any price map values are
' read, because the price map reads take no row index and so draw on that object's state. The
' private legend and data helpers each append a run of fields with no leading or trailing
' delimiter, so the callers place delimiters between runs and end each line. Header writers, row
' writers and the 'X' placeholder writers must give the same field count for each view.
Imports SELVEREN.Data.Indicator
Imports SELVEREN.Data.PriceMap
Imports SELVEREN.Library.Debug
Imports SELVEREN.Library.Utilities
Imports System.IO
Imports System.Text
Imports System.Windows.Forms

Namespace Library.CSV
    ''' <summary>
    ''' Holds only shared functions; all output text for a run lives in the local StringBuilder
    ''' handed by reference to each helper, so two calls share nothing but the MarketIndicator and
    ''' MarketPriceMap objects they are given.
    ''' </summary>
    Public Module CSVModule

#Region "Global Members"
        ''' <summary>
        ''' Passed, with a short label string, to every ApplicationLog.WriteException call here; the
        ''' labels are not unique, since both create functions use "119" and both the color and bias
        ''' legend writers use "221".
        ''' </summary>
        Public Const ID As String = "{5B31DC90-9A2B-43FA-8DD5-302896E44EA2}"
#End Region

#Region "Create Files"
        ''' <summary>
        ''' Create A CSV File
        ''' </summary>
        ''' <param name="outputFile"></param>
        ''' <param name="outputList"></param>
        ''' <param name="outputView"></param>
        ''' <param name="outputStyle"></param>
        ''' <param name="marketIndicator"></param>
        ''' <param name="marketPriceMap"></param>
        ''' <param name="argDelimiter"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function CreateCSVFile(ByVal outputFile As String, _
                                      ByVal outputList As List(Of Integer), _
                                      ByVal outputView As GlobalDefine.OutputView, _
                                      ByVal outputStyle As GlobalDefine.OutputStyle, _
                                      ByVal marketIndicator As MarketIndicator, _
                                      ByVal marketPriceMap As MarketPriceMap, _
                                      Optional ByVal argDelimiter As String = ",", _
                                      Optional ByVal argSilent As Boolean = False, _
                                      Optional ByRef runFlag As Boolean = True, _
                                      Optional ByRef progressBar As ProgressBar = Nothing, _
                                      Optional ByRef progressPercent As TextBox = Nothing) As Boolean

            ' Holds the list value of the row being built, not its position, so the error message
            ' adds 1 to that value: for outputList {7, 3} failing on the second row the log reads
            ' "Indicator File Line: 4". If the exception comes before the first row, j is still 0
            ' and the message shows 1.
            Dim j As Integer = 0

            ' The whole file text is built here and written once in Finally; nothing reaches disk
            ' until the loop ends, so every row of a large outputList is held in memory at the
            ' same time.
            Dim sb As New System.Text.StringBuilder

            ' Header and rows must agree in width for each view: V001 gives 31 fields (2 symbol, 3
            ' color, 1 metric, 25 price map), V002 to V004 give 40 (2, 9, 4, 25), and V005, V011,
            ' V021 and V031 give 44 (2, 9, 4, 28, plus 1 bias).
            Try

                ' A view not listed in either case gets no header here, and the row loop below
                ' then writes only a line break for each row.
                Select Case outputView
                    Case GlobalDefine.OutputView.V001, GlobalDefine.OutputView.V002, GlobalDefine.OutputView.V003, GlobalDefine.OutputView.V004
                        ' Each legend writer appends its names without a leading or trailing
                        ' delimiter, so the delimiter appended after each call is the only
                        ' separator between groups; dropping one would join the last name of a
                        ' group to the first of the next, as in "SYMBOLMCS".
                        WriteMarketSymbolLegend(sb, outputView, argDelimiter)
                        sb.Append(argDelimiter)
                        WriteMarketColorLegend(sb, outputView, argDelimiter)
                        sb.Append(argDelimiter)
                        WriteMarketMetricsLegend(sb, outputView, argDelimiter)
                        sb.Append(argDelimiter)
                        ' The price map column names come from marketPriceMap.GetName, so this
                        ' part of the header depends on the map object passed in, while the other
                        ' groups are fixed strings.
                        WritePriceMapLegend(sb, outputView, marketPriceMap, argDelimiter)
                        ' Only the caller ends the header line; none of the CSV legend writers
                        ' appends vbCrLf.
                        sb.Append(vbCrLf)
                    ' These four views differ from the first group only by the extra price map
                    ' columns added inside the price map writers and by the bias column appended
                    ' last.
                    Case GlobalDefine.OutputView.V005, GlobalDefine.OutputView.V011, GlobalDefine.OutputView.V021, GlobalDefine.OutputView.V031
                        WriteMarketSymbolLegend(sb, outputView, argDelimiter)
                        sb.Append(argDelimiter)
                        WriteMarketColorLegend(sb, outputView, argDelimiter)
                        sb.Append(argDelimiter)
                        WriteMarketMetricsLegend(sb, outputView, argDelimiter)
                        sb.Append(argDelimiter)
                        WritePriceMapLegend(sb, outputView, marketPriceMap, argDelimiter)
                        sb.Append(argDelimiter)
                        ' The bias group is last, so it follows a delimiter and is followed
                        ' directly by the line break.
                        WriteMarketBiasLegend(sb, outputView, argDelimiter)
                        sb.Append(vbCrLf)
                End Select

                ' Counts rows from 1 for the progress report, apart from index, which is a row
                ' number into marketIndicator; after the third item of an eight-item list,
                ' ProgressUpdate receives 3 and 8.
                Dim i As Integer = 1

                ' An empty list leaves only the header, if the view has one, returns True and
                ' never calls ProgressUpdate. A list of Nothing makes For Each throw; the
                ' exception is logged and False is returned, and no file is written.
                For Each index As Integer In outputList

                    ' Set before anything is written for the row so the catch block can report the
                    ' row that failed.
                    j = index

                    ' Each helper catches and logs its own exceptions and returns False, which is
                    ' not checked here, so a field that fails leaves its row with fewer fields and
                    ' the loop moves on; only exceptions raised in this loop body itself, such as
                    ' from PmapStatus or SetPriceMapStartIndex, end the run and stop the file from
                    ' being written.
                    Select Case outputView
                        Case GlobalDefine.OutputView.V001, GlobalDefine.OutputView.V002, GlobalDefine.OutputView.V003, GlobalDefine.OutputView.V004
                            ' The symbol is written in the caller's outputStyle, while the color
                            ' fields that follow are always requested in S001.
                            WriteMarketSymbolData(sb, index, marketIndicator, argDelimiter, outputView, outputStyle)
                            sb.Append(argDelimiter)
                            WriteMarketColorData(sb, index, marketIndicator, marketPriceMap, argDelimiter, outputView, outputStyle)
                            sb.Append(argDelimiter)
                            ' And does not short-circuit in Visual Basic, so SetPriceMapStartIndex
                            ' runs for every row even when PmapStatus is False. The price map
                            ' writers read through marketPriceMap without a row index, so they
                            ' rely on this call, made with this row's S001 symbol and display
                            ' date, having run first. If either side is False, the 'X' writers
                            ' fill the same number of columns.
                            If (marketIndicator.PmapStatus(index) And marketPriceMap.SetPriceMapStartIndex(marketIndicator.MarketSymbol(index, GlobalDefine.OutputStyle.S001, True), marketIndicator.DisplayDate(index))) Then
                                ' Metrics come before the price map fields, matching the order of
                                ' WriteMarketMetricsLegend and WritePriceMapLegend in the header.
                                WritePriceMapMetricData(sb, index, marketIndicator, marketPriceMap, argDelimiter, outputView, outputStyle)
                                sb.Append(argDelimiter)
                                WriteMarketPriceMapData(sb, index, marketIndicator, marketPriceMap, argDelimiter, outputView, outputStyle)
                            Else
                                ' The empty writers take the same arguments as the real ones but
                                ' append only 'X' fields, keeping the row width equal; for V001
                                ' this branch writes 1 + 25 = 26 fields.
                                WriteEmptyPriceMapMetricData(sb, index, marketIndicator, marketPriceMap, argDelimiter, outputView, outputStyle)
                                sb.Append(argDelimiter)
                                WriteEmptyMarketPriceMapData(sb, index, marketIndicator, marketPriceMap, argDelimiter, outputView, outputStyle)
                            End If
                        Case GlobalDefine.OutputView.V005, GlobalDefine.OutputView.V011, GlobalDefine.OutputView.V021, GlobalDefine.OutputView.V031
                            WriteMarketSymbolData(sb, index, marketIndicator, argDelimiter, outputView, outputStyle)
                            sb.Append(argDelimiter)
                            WriteMarketColorData(sb, index, marketIndicator, marketPriceMap, argDelimiter, outputView, outputStyle)
                            sb.Append(argDelimiter)
                            ' Same gate as above; for these views the 'X' branch fills 4 + 28 = 32
                            ' fields, matching the metric and price map columns written when the
                            ' gate passes.
                            If (marketIndicator.PmapStatus(index) And marketPriceMap.SetPriceMapStartIndex(marketIndicator.MarketSymbol(index, GlobalDefine.OutputStyle.S001, True), marketIndicator.DisplayDate(index))) Then
                                WritePriceMapMetricData(sb, index, marketIndicator, marketPriceMap, argDelimiter, outputView, outputStyle)
                                sb.Append(argDelimiter)
                                WriteMarketPriceMapData(sb, index, marketIndicator, marketPriceMap, argDelimiter, outputView, outputStyle)
                            Else
                                WriteEmptyPriceMapMetricData(sb, index, marketIndicator, marketPriceMap, argDelimiter, outputView, outputStyle)
                                sb.Append(argDelimiter)
                                WriteEmptyMarketPriceMapData(sb, index, marketIndicator, marketPriceMap, argDelimiter, outputView, outputStyle)
                            End If
                            ' MSB is written whether or not the price map gate passed, and it
                            ' still receives marketPriceMap after this row's SetPriceMapStartIndex
                            ' call.
                            sb.Append(argDelimiter)
                            WriteMarketBiasData(sb, index, marketIndicator, marketPriceMap, argDelimiter, outputView, outputStyle)
                    End Select
                    ' Appended even for views outside both cases, so every list entry yields
                    ' exactly one line.
                    sb.Append(vbCrLf)

                    'provide feed back to the user
                    ConsoleWrite(".", argSilent, ConsoleColor.Gray, Nothing)
                    ' Called after the row is complete, with i counting rows finished so far and
                    ' outputList.Count as the total; runFlag is checked only afterwards, so the
                    ' current row is always kept.
                    ProgressUpdate(i, outputList.Count, argSilent, progressBar, progressPercent)

                    ' Because runFlag is ByRef, a False stored in the caller's variable while this
                    ' loop runs is seen at this check, and the loop leaves early with the rows
                    ' built so far. When the caller omits the argument, a temporary True is passed
                    ' and the run cannot be stopped this way.
                    If Not runFlag Then Exit For

                    ' Incremented only after the stop check, so on each ProgressUpdate call i
                    ' equals the number of rows already in the builder.
                    i += 1

                Next

                Return True

            Catch ex As Exception
                'log message
                ApplicationLog.WriteMessage("Indicator File Line: " & (j + 1).ToString, ApplicationLog.LogEntryType.ErrorEvent, False)

                'log exception
                ApplicationLog.WriteException(ex, ID, "119", Nothing, False)

                ' Finally then leaves the file as it was.
                Return False

            Finally

                'compose file
                ' CreateCSVFile holds the value returned above, so only a finished or stopped run
                ' is written: the header plus every row built so far.
                If CreateCSVFile Then CreateCSVFile = WriteFile(outputFile, sb)

            End Try

        End Function

        ''' <summary>
        ''' Create A TST File
        ''' </summary>
        ''' <param name="outputFile"></param>
        ''' <param name="outputList"></param>
        ''' <param name="marketIndicator"></param>
        ''' <param name="marketPriceMap"></param>
        ''' <param name="argDelimiter"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function CreateTSTFile(ByVal outputFile As String, _
                                      ByVal outputList As List(Of Integer), _
                                      ByVal marketIndicator As MarketIndicator, _
                                      ByVal marketPriceMap As MarketPriceMap, _
                                      Optional ByVal argDelimiter As String = ",", _
                                      Optional ByVal argSilent As Boolean = False, _
                                      Optional ByRef runFlag As Boolean = True, _
                                      Optional ByRef progressBar As ProgressBar = Nothing, _
                                      Optional ByRef progressPercent As TextBox = Nothing) As Boolean

            ' As in CreateCSVFile, j holds the list value of the current row so the error message
            ' can show j + 1.
            Dim j As Integer = 0
            ' One builder holds the 29-column header and every row until Finally passes it to
            ' WriteFile.
            Dim sb As New System.Text.StringBuilder
            ' numericValue holds the tick size first and is then reused for each _D value. Each
            ' value is formatted into formattedValue before it is appended.
            Dim numericValue As Double = 0.0

            ' The four plain metric values and the map columns do not pass through this variable;
            ' they are appended directly.
            Dim formattedValue As String = Nothing
            ' Unlike CreateCSVFile there is no view switch: every row has the same 29 fields, 14
            ' fixed ones, then 15 that are either price map values or mostly 'X'.
            Try
                ' WriteTestFileLegend ends its own line with vbCrLf, so no line break is appended
                ' here, unlike the CSV header.
                WriteTestFileLegend(sb, argDelimiter)

                ' Row counter for ProgressUpdate, starting at 1 as in CreateCSVFile.
                Dim i As Integer = 1

                ' An empty list gives a file with only the header; a Nothing list throws here and,
                ' as in CreateCSVFile, the error is logged and no file is written.
                For Each index As Integer In outputList


                    j = index

                    ' The first thirteen fields mirror the symbol and color groups of the wider
                    ' CSV views, but add the market ID and bring MSB forward to the fourth column.
                    sb.Append(marketIndicator.DisplayDate(index))
                    sb.Append(argDelimiter)
                    ' MarketID and MarketSymbol both use S001 here, since this function takes no
                    ' outputStyle.
                    sb.Append(marketIndicator.MarketID(index, GlobalDefine.OutputStyle.S001))
                    sb.Append(argDelimiter)
                    ' The same S001 symbol is read again below for the tick size, the gate and
                    ' each decimal length, every time through a separate MarketSymbol call.
                    sb.Append(marketIndicator.MarketSymbol(index, GlobalDefine.OutputStyle.S001, True))
                    sb.Append(argDelimiter)
                    ' MSB is handed marketPriceMap here, before this row's SetPriceMapStartIndex
                    ' call further down, whereas CreateCSVFile requests its bias column after that
                    ' call.
                    sb.Append(marketIndicator.MSB(index, marketPriceMap, GlobalDefine.OutputStyle.S001))
                    sb.Append(argDelimiter)
                    sb.Append(marketIndicator.MCS(index, GlobalDefine.OutputStyle.S001))
                    sb.Append(argDelimiter)
                    sb.Append(marketIndicator.MCV(index, GlobalDefine.OutputStyle.S001))
                    sb.Append(argDelimiter)
                    sb.Append(marketIndicator.MCC(index, GlobalDefine.OutputStyle.S001))
                    sb.Append(argDelimiter)
                    sb.Append(marketIndicator.MAC(index, GlobalDefine.OutputStyle.S001))
                    sb.Append(argDelimiter)
                    sb.Append(marketIndicator.DMI(index, GlobalDefine.OutputStyle.S001))
                    sb.Append(argDelimiter)
                    sb.Append(marketIndicator.ADX(index, GlobalDefine.OutputStyle.S001))
                    sb.Append(argDelimiter)
                    sb.Append(marketIndicator.RSI(index, GlobalDefine.OutputStyle.S001))
                    sb.Append(argDelimiter)
                    sb.Append(marketIndicator.SSTOC(index, GlobalDefine.OutputStyle.S001))
                    sb.Append(argDelimiter)
                    sb.Append(marketIndicator.DC(index, GlobalDefine.OutputStyle.S001))
                    sb.Append(argDelimiter)
                    ' The tick size is looked up by S001 symbol rather than by row index, and is
                    ' written on every row, even those whose price map gate fails.
                    numericValue = marketIndicator.MarketTickSize(marketIndicator.MarketSymbol(index, GlobalDefine.OutputStyle.S001, True))
                    ' N8 gives eight decimals with group separators in the current culture: 0.25
                    ' becomes 0.25000000, and 1234.5 becomes 1,234.50000000 where commas group
                    ' thousands.
                    formattedValue = numericValue.ToString("N8")
                    sb.Append(formattedValue)
                    sb.Append(argDelimiter)

                    ' And evaluates both sides, so SetPriceMapStartIndex runs on every row; the
                    ' marketPriceMap.Indicator calls in this branch take no row index and come
                    ' after it.
                    If (marketIndicator.PmapStatus(index) And marketPriceMap.SetPriceMapStartIndex(marketIndicator.MarketSymbol(index, GlobalDefine.OutputStyle.S001, True), marketIndicator.DisplayDate(index))) Then
                        ' Each metric appears twice: the CStr form of the plain value, then its _D
                        ' value formatted to the symbol's decimal length, matching the _T and _D
                        ' header pairs.
                        sb.Append(CStr(marketIndicator.APMD(index, marketPriceMap, GlobalDefine.OutputStyle.S001)))
                        sb.Append(argDelimiter)
                        numericValue = marketIndicator.APMD_D(index, marketPriceMap, GlobalDefine.OutputStyle.S001, True)
                        ' The format string is built per value from SymbolDecimalLength: a length
                        ' of 4 gives "F4", so 1.23456 is written as 1.2346, rounded, with the
                        ' current culture's decimal separator.
                        formattedValue = numericValue.ToString("F" & marketPriceMap.SymbolDecimalLength(marketIndicator.MarketSymbol(index, GlobalDefine.OutputStyle.S001, True)).ToString)
                        sb.Append(formattedValue)
                        sb.Append(argDelimiter)
                        ' CStr converts using the current culture, like the ToString calls beside
                        ' it.
                        sb.Append(CStr(marketIndicator.VAR(index, marketPriceMap, GlobalDefine.OutputStyle.S001)))
                        sb.Append(argDelimiter)
                        numericValue = marketIndicator.VAR_D(index, marketPriceMap, GlobalDefine.OutputStyle.S001, True)
                        formattedValue = numericValue.ToString("F" & marketPriceMap.SymbolDecimalLength(marketIndicator.MarketSymbol(index, GlobalDefine.OutputStyle.S001, True)).ToString)
                        sb.Append(formattedValue)
                        sb.Append(argDelimiter)
                        sb.Append(CStr(marketIndicator.AD(index, marketPriceMap, GlobalDefine.OutputStyle.S001)))
                        sb.Append(argDelimiter)
                        numericValue = marketIndicator.AD_D(index, marketPriceMap, GlobalDefine.OutputStyle.S001, True)
                        formattedValue = numericValue.ToString("F" & marketPriceMap.SymbolDecimalLength(marketIndicator.MarketSymbol(index, GlobalDefine.OutputStyle.S001, True)).ToString)
                        sb.Append(formattedValue)
                        sb.Append(argDelimiter)
                        sb.Append(CStr(marketIndicator.MSD(index, marketPriceMap, GlobalDefine.OutputStyle.S001)))
                        sb.Append(argDelimiter)
                        numericValue = marketIndicator.MSD_D(index, marketPriceMap, GlobalDefine.OutputStyle.S001, True)
                        formattedValue = numericValue.ToString("F" & marketPriceMap.SymbolDecimalLength(marketIndicator.MarketSymbol(index, GlobalDefine.OutputStyle.S001, True)).ToString)
                        sb.Append(formattedValue)
                        sb.Append(argDelimiter)
                        ' Three R columns follow, read through the same Indicator call with styles
                        ' S002, S003 and S004, in the order of JS_R_S, JS_R_W and JS_R_D in the
                        ' header.
                        sb.Append(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.R, GlobalDefine.OutputStyle.S002, MarketPriceMap.ArrayIndexBase.MapDir))
                        sb.Append(argDelimiter)
                        sb.Append(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.R, GlobalDefine.OutputStyle.S003, MarketPriceMap.ArrayIndexBase.MapDir))
                        sb.Append(argDelimiter)
                        sb.Append(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.R, GlobalDefine.OutputStyle.S004, MarketPriceMap.ArrayIndexBase.MapDir))
                        sb.Append(argDelimiter)
                        ' The last four columns pair a symbol in style S021, then S031, with the R
                        ' value read in that same style.
                        sb.Append(marketIndicator.MarketSymbol(index, GlobalDefine.OutputStyle.S021, True))
                        sb.Append(argDelimiter)
                        sb.Append(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.R, GlobalDefine.OutputStyle.S021, MarketPriceMap.ArrayIndexBase.MapDir))
                        sb.Append(argDelimiter)
                        sb.Append(marketIndicator.MarketSymbol(index, GlobalDefine.OutputStyle.S031, True))
                        sb.Append(argDelimiter)
                        sb.Append(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.R, GlobalDefine.OutputStyle.S031, MarketPriceMap.ArrayIndexBase.MapDir))
                    Else
                        ' Eleven 'X' fields stand in for the eight metric columns and the three R
                        ' columns; the two symbol columns are still filled because they come from
                        ' marketIndicator, so the row stays at 29 fields.
                        sb.Append("X")
                        sb.Append(argDelimiter)
                        sb.Append("X")
                        sb.Append(argDelimiter)
                        sb.Append("X")
                        sb.Append(argDelimiter)
                        sb.Append("X")
                        sb.Append(argDelimiter)
                        sb.Append("X")
                        sb.Append(argDelimiter)
                        sb.Append("X")
                        sb.Append(argDelimiter)
                        sb.Append("X")
                        sb.Append(argDelimiter)
                        sb.Append("X")
                        sb.Append(argDelimiter)
                        sb.Append("X")
                        sb.Append(argDelimiter)
                        sb.Append("X")
                        sb.Append(argDelimiter)
                        sb.Append("X")
                        sb.Append(argDelimiter)
                        sb.Append(marketIndicator.MarketSymbol(index, GlobalDefine.OutputStyle.S021, True))
                        sb.Append(argDelimiter)
                        sb.Append("X")
                        sb.Append(argDelimiter)
                        sb.Append(marketIndicator.MarketSymbol(index, GlobalDefine.OutputStyle.S031, True))
                        sb.Append(argDelimiter)
                        sb.Append("X")
                    End If

                    ' Ends the row; every path through the loop body has appended all 29 fields
                    ' before this point unless an exception has already left the loop.
                    sb.Append(vbCrLf)

                    'provide feed back to the user
                    ConsoleWrite(".", argSilent, ConsoleColor.Gray, Nothing)
                    ' Same progress and stop handling as CreateCSVFile: the row is complete before
                    ' runFlag is checked.
                    ProgressUpdate(i, outputList.Count, argSilent, progressBar, progressPercent)

                    If Not runFlag Then Exit For

                    i += 1

                Next

                Return True

            Catch ex As Exception
                'log message
                ApplicationLog.WriteMessage("Indicator File Line: " & (j + 1).ToString, ApplicationLog.LogEntryType.ErrorEvent, False)

                'log exception
                ApplicationLog.WriteException(ex, ID, "119", Nothing, False)

                ' Finally then leaves the file as it was.
                Return False

            Finally

                'compose file
                ' As in CreateCSVFile, only a finished or stopped run is written.
                If CreateTSTFile Then CreateTSTFile = WriteFile(outputFile, sb)

            End Try

        End Function

        ''' <summary>
        ''' Writes the built text to outputFile for both create functions. StreamWriter given a path
        ''' creates or overwrites the file and writes UTF-8 without a byte order mark. A file that
        ''' cannot be opened or written is logged and gives False.
        ''' </summary>
        Private Function WriteFile(ByVal outputFile As String, ByVal sb As StringBuilder) As Boolean
            ' Any exception from opening or writing is caught here, so neither create function
            ' sees it; they only get False and return it.
            Try
                ' The builder is turned into one string and written in a single call, so the whole
                ' file text exists twice in memory for a moment.
                Using sw As StreamWriter = New StreamWriter(outputFile)
                    sw.Write(sb.ToString)
                    ' Close flushes the text to the file; the Dispose calls, including the
                    ' implicit one at End Using, may repeat on a StreamWriter without error.
                    sw.Close()
                    sw.Dispose()
                End Using
                ' Reached only after the writer has been closed, so True means the text was
                ' flushed to the file.
                Return True
            Catch ex As Exception
                ' Label "120" keeps write failures apart from the "119" used for row-building
                ' failures in both create functions.
                ApplicationLog.WriteException(ex, ID, "120", Nothing, False)
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Writes the 29 fixed header names for CreateTSTFile and, unlike the CSV legend writers,
        ''' ends the line itself. The order here must match the append order in the row loop, so a
        ''' column added there needs a name inserted at the same position.
        ''' </summary>
        Private Function WriteTestFileLegend(ByRef sb As StringBuilder, Optional ByVal delimiter As String = ",") As Boolean

            Try

                sb.Append("DATE")
                sb.Append(delimiter)
                sb.Append("ID")
                sb.Append(delimiter)
                sb.Append("SYMBOL")
                sb.Append(delimiter)
                sb.Append("MSB")
                sb.Append(delimiter)
                sb.Append("MCS")
                sb.Append(delimiter)
                sb.Append("MCV")
                sb.Append(delimiter)
                sb.Append("MCC")
                sb.Append(delimiter)
                sb.Append("MAC")
                sb.Append(delimiter)
                sb.Append("DMI")
                sb.Append(delimiter)
                sb.Append("ADX")
                sb.Append(delimiter)
                sb.Append("RSI")
                sb.Append(delimiter)
                sb.Append("SSTOC")
                sb.Append(delimiter)
                sb.Append("DC")
                sb.Append(delimiter)
                ' TICK_SIZE is the fourteenth name, the last column filled on every row before the
                ' price map gate.
                sb.Append("TICK_SIZE")
                sb.Append(delimiter)
                ' Each _T and _D pair matches the plain value and the decimal-formatted value
                ' appended for that metric.
                sb.Append("APMD_T")
                sb.Append(delimiter)
                sb.Append("APMD_D")
                sb.Append(delimiter)
                sb.Append("VAR_T")
                sb.Append(delimiter)
                sb.Append("VAR_D")
                sb.Append(delimiter)
                sb.Append("AD_T")
                sb.Append(delimiter)
                sb.Append("AD_D")
                sb.Append(delimiter)
                sb.Append("MSD_T")
                sb.Append(delimiter)
                sb.Append("MSD_D")
                sb.Append(delimiter)
                sb.Append("JS_R_S")
                sb.Append(delimiter)
                sb.Append("JS_R_W")
                sb.Append(delimiter)
                sb.Append("JS_R_D")
                sb.Append(delimiter)
                sb.Append("TT_SYMBOL")
                sb.Append(delimiter)
                sb.Append("TT_R")
                sb.Append(delimiter)
                sb.Append("CQG_SYMBOL")
                sb.Append(delimiter)
                sb.Append("CQG_R")
                ' The line break is appended here, so rows start straight after the header.
                sb.Append(vbCrLf)


                ' CreateTSTFile does not check this result.
                Return True

            Catch ex As Exception

                'log exception
                ApplicationLog.WriteException(ex, ID, "384", Nothing, False)

                Return False

            End Try

        End Function

        ''' <summary>
        ''' Write Market Symbol Legend
        ''' </summary>
        ''' <param name="sb"></param>
        ''' <param name="outputView"></param>
        ''' <param name="delimiter"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Private Function WriteMarketSymbolLegend(ByRef sb As StringBuilder, _
                                                 ByVal outputView As GlobalDefine.OutputView, _
                                                 Optional ByVal delimiter As String = ",") As Boolean

            ' Writes the two names that match WriteMarketSymbolData's date and symbol fields, the
            ' same for every view.
            Try

                sb.Append("DATE")
                sb.Append(delimiter)
                sb.Append("SYMBOL")

                Return True

            Catch ex As Exception

                'log exception
                ApplicationLog.WriteException(ex, ID, "152", Nothing, False)

                Return False

            End Try

        End Function

        ''' <summary>
        ''' Write Market Color Legend
        ''' </summary>
        ''' <param name="sb"></param>
        ''' <param name="outputView"></param>
        ''' <param name="delimiter"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Private Function WriteMarketColorLegend(ByRef sb As StringBuilder, _
                                                ByVal outputView As GlobalDefine.OutputView, _
                                                Optional ByVal delimiter As String = ",") As Boolean

            Try

                ' V001 gets the three names matched by the V001 branch of WriteMarketColorData;
                ' every other view gets nine. This Select Case and the one in WriteMarketColorData
                ' must single out the same views, or header and rows will differ in width.
                Select Case outputView

                    Case GlobalDefine.OutputView.V001
                        sb.Append("MCS")
                        sb.Append(delimiter)
                        sb.Append("MCV")
                        sb.Append(delimiter)
                        sb.Append("MCC")

                    ' Case Else covers V002 to V004 and the four wider views alike.
                    Case Else
                        sb.Append("MCS")
                        sb.Append(delimiter)
                        sb.Append("MCV")
                        sb.Append(delimiter)
                        sb.Append("MCC")
                        sb.Append(delimiter)
                        sb.Append("MAC")
                        sb.Append(delimiter)
                        sb.Append("DMI")
                        sb.Append(delimiter)
                        sb.Append("ADX")
                        sb.Append(delimiter)
                        sb.Append("RSI")
                        sb.Append(delimiter)
                        sb.Append("SSTOC")
                        sb.Append(delimiter)
                        sb.Append("DC")

                End Select


                Return True

            Catch ex As Exception

                'log exception
                ApplicationLog.WriteException(ex, ID, "221", Nothing, False)

                Return False

            End Try

        End Function

        ''' <summary>
        ''' Write Market Bias Legend
        ''' </summary>
        ''' <param name="sb"></param>
        ''' <param name="outputView"></param>
        ''' <param name="delimiter"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Private Function WriteMarketBiasLegend(ByRef sb As StringBuilder, _
                                                ByVal outputView As GlobalDefine.OutputView, _
                                                Optional ByVal delimiter As String = ",") As Boolean

            Try

                ' Only Case Else exists, so "MSB" is written for every view; CreateCSVFile calls
                ' this only for V005, V011, V021 and V031.
                Select Case outputView

                    Case Else

                        sb.Append("MSB")

                End Select


                Return True

            Catch ex As Exception

                'log exception
                ApplicationLog.WriteException(ex, ID, "221", Nothing, False)

                Return False

            End Try

        End Function

        ''' <summary>
        ''' Write Price Map Metrics Legend
        ''' </summary>
        ''' <param name="sb"></param>
        ''' <param name="outputView"></param>
        ''' <param name="delimiter"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Private Function WriteMarketMetricsLegend(ByRef sb As StringBuilder, _
                                                  ByVal outputView As GlobalDefine.OutputView, _
                                                  Optional ByVal delimiter As String = ",") As Boolean

            Try


                ' V001 gets one metric name, every other view four; WritePriceMapMetricData and
                ' WriteEmptyPriceMapMetricData split on V001 the same way.
                Select Case outputView

                    Case GlobalDefine.OutputView.V001

                        sb.Append("APMD")

                    Case Else

                        sb.Append("APMD")
                        sb.Append(delimiter)
                        sb.Append("VAR")
                        sb.Append(delimiter)
                        sb.Append("AD")
                        sb.Append(delimiter)
                        sb.Append("MSD")

                End Select

                Return True

            Catch ex As Exception

                'log exception
                ApplicationLog.WriteException(ex, ID, "254", Nothing, False)

                Return False

            End Try

        End Function

        ''' <summary>
        ''' Write Price Map Legend
        ''' </summary>
        ''' <param name="sb"></param>
        ''' <param name="outputView"></param>
        ''' <param name="marketPriceMap"></param>
        ''' <param name="delimiter"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Private Function WritePriceMapLegend(ByRef sb As StringBuilder, _
                                              ByVal outputView As GlobalDefine.OutputView, _
                                              ByVal marketPriceMap As MarketPriceMap, _
                                              Optional ByVal delimiter As String = ",") As Boolean

            Try


                ' The four wider views get R and CP before the shared names and CN after them, 28
                ' in all against 25 otherwise; WriteMarketPriceMapData reads R, PlusC and MinusC
                ' in those same places.
                Select Case outputView

                    Case GlobalDefine.OutputView.V005, GlobalDefine.OutputView.V011, GlobalDefine.OutputView.V021, GlobalDefine.OutputView.V031
                        ' These two names end with a delimiter because the shared list below
                        ' starts without one.
                        sb.Append("R")
                        sb.Append(delimiter)
                        sb.Append("CP")
                        sb.Append(delimiter)


                End Select

                ' Names come from the map object rather than constants, in the order UL09 to UL01,
                ' seven entries from CRXPlus to CRXMinus, then DL01 to DL09;
                ' WriteMarketPriceMapData and WriteEmptyMarketPriceMapData must keep this same
                ' order and count.
                sb.Append(marketPriceMap.GetName(MarketPriceMap.IndicatorType.UL09, MarketPriceMap.ArrayIndexBase.MapDir))
                sb.Append(delimiter)
                sb.Append(marketPriceMap.GetName(MarketPriceMap.IndicatorType.UL08, MarketPriceMap.ArrayIndexBase.MapDir))
                sb.Append(delimiter)
                sb.Append(marketPriceMap.GetName(MarketPriceMap.IndicatorType.UL07, MarketPriceMap.ArrayIndexBase.MapDir))
                sb.Append(delimiter)
                sb.Append(marketPriceMap.GetName(MarketPriceMap.IndicatorType.UL06, MarketPriceMap.ArrayIndexBase.MapDir))
                sb.Append(delimiter)
                sb.Append(marketPriceMap.GetName(MarketPriceMap.IndicatorType.UL05, MarketPriceMap.ArrayIndexBase.MapDir))
                sb.Append(delimiter)
                sb.Append(marketPriceMap.GetName(MarketPriceMap.IndicatorType.UL04, MarketPriceMap.ArrayIndexBase.MapDir))
                sb.Append(delimiter)
                sb.Append(marketPriceMap.GetName(MarketPriceMap.IndicatorType.UL03, MarketPriceMap.ArrayIndexBase.MapDir))
                sb.Append(delimiter)
                sb.Append(marketPriceMap.GetName(MarketPriceMap.IndicatorType.UL02, MarketPriceMap.ArrayIndexBase.MapDir))
                sb.Append(delimiter)
                sb.Append(marketPriceMap.GetName(MarketPriceMap.IndicatorType.UL01, MarketPriceMap.ArrayIndexBase.MapDir))
                sb.Append(delimiter)
                sb.Append(marketPriceMap.GetName(MarketPriceMap.IndicatorType.CRXPlus, MarketPriceMap.ArrayIndexBase.MapDir))
                sb.Append(delimiter)
                sb.Append(marketPriceMap.GetName(MarketPriceMap.IndicatorType.UP, MarketPriceMap.ArrayIndexBase.MapDir))
                sb.Append(delimiter)
                sb.Append(marketPriceMap.GetName(MarketPriceMap.IndicatorType.CRPlus, MarketPriceMap.ArrayIndexBase.MapDir))
                sb.Append(delimiter)
                sb.Append(marketPriceMap.GetName(MarketPriceMap.IndicatorType.DIR, MarketPriceMap.ArrayIndexBase.MapDir))
                sb.Append(delimiter)
                sb.Append(marketPriceMap.GetName(MarketPriceMap.IndicatorType.CRMinus, MarketPriceMap.ArrayIndexBase.MapDir))
                sb.Append(delimiter)
                sb.Append(marketPriceMap.GetName(MarketPriceMap.IndicatorType.DP, MarketPriceMap.ArrayIndexBase.MapDir))
                sb.Append(delimiter)
                sb.Append(marketPriceMap.GetName(MarketPriceMap.IndicatorType.CRXMinus, MarketPriceMap.ArrayIndexBase.MapDir))
                sb.Append(delimiter)
                sb.Append(marketPriceMap.GetName(MarketPriceMap.IndicatorType.DL01, MarketPriceMap.ArrayIndexBase.MapDir))
                sb.Append(delimiter)
                sb.Append(marketPriceMap.GetName(MarketPriceMap.IndicatorType.DL02, MarketPriceMap.ArrayIndexBase.MapDir))
                sb.Append(delimiter)
                sb.Append(marketPriceMap.GetName(MarketPriceMap.IndicatorType.DL03, MarketPriceMap.ArrayIndexBase.MapDir))
                sb.Append(delimiter)
                sb.Append(marketPriceMap.GetName(MarketPriceMap.IndicatorType.DL04, MarketPriceMap.ArrayIndexBase.MapDir))
                sb.Append(delimiter)
                sb.Append(marketPriceMap.GetName(MarketPriceMap.IndicatorType.DL05, MarketPriceMap.ArrayIndexBase.MapDir))
                sb.Append(delimiter)
                sb.Append(marketPriceMap.GetName(MarketPriceMap.IndicatorType.DL06, MarketPriceMap.ArrayIndexBase.MapDir))
                sb.Append(delimiter)
                sb.Append(marketPriceMap.GetName(MarketPriceMap.IndicatorType.DL07, MarketPriceMap.ArrayIndexBase.MapDir))
                sb.Append(delimiter)
                sb.Append(marketPriceMap.GetName(MarketPriceMap.IndicatorType.DL08, MarketPriceMap.ArrayIndexBase.MapDir))
                sb.Append(delimiter)
                sb.Append(marketPriceMap.GetName(MarketPriceMap.IndicatorType.DL09, MarketPriceMap.ArrayIndexBase.MapDir))

                ' DL09 is written without a trailing delimiter, so the wider views add one before
                ' CN, matching MinusC in the data writer.
                Select Case outputView

                    Case GlobalDefine.OutputView.V005, GlobalDefine.OutputView.V011, GlobalDefine.OutputView.V021, GlobalDefine.OutputView.V031
                        sb.Append(delimiter)
                        sb.Append("CN")


                End Select


                Return True

            Catch ex As Exception

                'log exception
                ApplicationLog.WriteException(ex, ID, "340", Nothing, False)

                Return False

            End Try

        End Function

        ''' <summary>
        ''' Write Market Symbol Data
        ''' </summary>
        ''' <param name="sb"></param>
        ''' <param name="index"></param>
        ''' <param name="marketIndicator"></param>
        ''' <param name="delimiter"></param>
        ''' <param name="outputView"></param>
        ''' <param name="outputStyle"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Private Function WriteMarketSymbolData(ByRef sb As StringBuilder, _
                               ByVal index As Integer, _
                                       ByVal marketIndicator As SELVEREN.Data.Indicator.MarketIndicator, _
                                       Optional ByVal delimiter As String = ",", _
                               Optional ByVal outputView As GlobalDefine.OutputView = GlobalDefine.OutputView.V001, _
                               Optional ByVal outputStyle As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Boolean

            ' Date then symbol, with the symbol in the caller's outputStyle; DisplayDate is
            ' appended with no format applied here, as in the TST rows.
            Try

                sb.Append(marketIndicator.DisplayDate(index))
                sb.Append(delimiter)
                sb.Append(marketIndicator.MarketSymbol(index, outputStyle, True))

                Return True

            Catch ex As Exception

                'log exception
                ApplicationLog.WriteException(ex, ID, "372", Nothing, False)

                Return False

            End Try

        End Function

        ''' <summary>
        ''' Write Market Color Data
        ''' </summary>
        ''' <param name="sb"></param>
        ''' <param name="index"></param>
        ''' <param name="marketIndicator"></param>
        ''' <param name="marketPriceMap"></param>
        ''' <param name="delimiter"></param>
        ''' <param name="outputView"></param>
        ''' <param name="outputStyle"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Private Function WriteMarketColorData(ByRef sb As StringBuilder, _
                               ByVal index As Integer, _
                                       ByVal marketIndicator As SELVEREN.Data.Indicator.MarketIndicator, _
                                       ByVal marketPriceMap As MarketPriceMap, _
                                       Optional ByVal delimiter As String = ",", _
                               Optional ByVal outputView As GlobalDefine.OutputView = GlobalDefine.OutputView.V001, _
                               Optional ByVal outputStyle As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Boolean

            Try

                ' Mirrors WriteMarketColorLegend: three fields for V001, nine for any other view.
                ' Every value is requested in S001 whatever outputStyle was passed, so the
                ' caller's style changes only the symbol, metric and price map columns.
                Select Case outputView

                    Case GlobalDefine.OutputView.V001

                        sb.Append(marketIndicator.MCS(index, GlobalDefine.OutputStyle.S001))
                        sb.Append(delimiter)
                        sb.Append(marketIndicator.MCV(index, GlobalDefine.OutputStyle.S001))
                        sb.Append(delimiter)
                        sb.Append(marketIndicator.MCC(index, GlobalDefine.OutputStyle.S001))

                    Case Else

                        sb.Append(marketIndicator.MCS(index, GlobalDefine.OutputStyle.S001))
                        sb.Append(delimiter)
                        sb.Append(marketIndicator.MCV(index, GlobalDefine.OutputStyle.S001))
                        sb.Append(delimiter)
                        sb.Append(marketIndicator.MCC(index, GlobalDefine.OutputStyle.S001))
                        sb.Append(delimiter)
                        sb.Append(marketIndicator.MAC(index, GlobalDefine.OutputStyle.S001))
                        sb.Append(delimiter)
                        sb.Append(marketIndicator.DMI(index, GlobalDefine.OutputStyle.S001))
                        sb.Append(delimiter)
                        sb.Append(marketIndicator.ADX(index, GlobalDefine.OutputStyle.S001))
                        sb.Append(delimiter)
                        sb.Append(marketIndicator.RSI(index, GlobalDefine.OutputStyle.S001))
                        sb.Append(delimiter)
                        sb.Append(marketIndicator.SSTOC(index, GlobalDefine.OutputStyle.S001))
                        sb.Append(delimiter)
                        sb.Append(marketIndicator.DC(index, GlobalDefine.OutputStyle.S001))

                End Select

                Return True

            Catch ex As Exception

                'log exception
                ApplicationLog.WriteException(ex, ID, "465", Nothing, False)

                Return False

            End Try

        End Function

        ''' <summary>
        ''' Write Market Bias Data
        ''' </summary>
        ''' <param name="sb"></param>
        ''' <param name="index"></param>
        ''' <param name="marketIndicator"></param>
        ''' <param name="marketPriceMap"></param>
        ''' <param name="delimiter"></param>
        ''' <param name="outputView"></param>
        ''' <param name="outputStyle"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Private Function WriteMarketBiasData(ByRef sb As StringBuilder, _
                               ByVal index As Integer, _
                                       ByVal marketIndicator As SELVEREN.Data.Indicator.MarketIndicator, _
                                       ByVal marketPriceMap As MarketPriceMap, _
                                       Optional ByVal delimiter As String = ",", _
                               Optional ByVal outputView As GlobalDefine.OutputView = GlobalDefine.OutputView.V001, _
                               Optional ByVal outputStyle As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Boolean

            ' Always one field, MSB in S001 with marketPriceMap; CreateCSVFile calls this after
            ' the price map gate, so SetPriceMapStartIndex has already run for this row.
            Try

                sb.Append(marketIndicator.MSB(index, marketPriceMap, GlobalDefine.OutputStyle.S001))

                Return True

            Catch ex As Exception

                'log exception
                ApplicationLog.WriteException(ex, ID, "497", Nothing, False)

                Return False

            End Try

        End Function

        ''' <summary>
        ''' Write Price Map MEtric Data
        ''' </summary>
        ''' <param name="sb"></param>
        ''' <param name="index"></param>
        ''' <param name="marketIndicator"></param>
        ''' <param name="marketPriceMap"></param>
        ''' <param name="delimiter"></param>
        ''' <param name="outputView"></param>
        ''' <param name="outputStyle"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Private Function WritePriceMapMetricData(ByRef sb As StringBuilder, _
                                                 ByVal index As Integer, _
                                                 ByVal marketIndicator As MarketIndicator, _
                                                 ByVal marketPriceMap As MarketPriceMap, _
                                                 Optional ByVal delimiter As String = ",", _
                                                 Optional ByVal outputView As GlobalDefine.OutputView = GlobalDefine.OutputView.V001, _
                                                 Optional ByVal outputStyle As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Boolean

            Try

                ' For each metric, writes the plain value when outputStyle is not S005, or the _D
                ' value formatted to the symbol's decimal length when it is. V001 writes only
                ' APMD; every other view writes APMD, VAR, AD and MSD in that order, matching
                ' WriteMarketMetricsLegend.
                Select Case outputView

                    Case GlobalDefine.OutputView.V001

                        If outputStyle = GlobalDefine.OutputStyle.S005 Then
                            ' With S005 and a symbol decimal length of 2, an APMD_D of 3.14159 is
                            ' appended as 3.14; the plain form uses ToString with no format.
                            sb.Append(marketIndicator.APMD_D(index, marketPriceMap, GlobalDefine.OutputStyle.S001, True).ToString("F" & marketPriceMap.SymbolDecimalLength(marketIndicator.MarketSymbol(index, GlobalDefine.OutputStyle.S001, True)).ToString))
                        Else
                            sb.Append(marketIndicator.APMD(index, marketPriceMap, GlobalDefine.OutputStyle.S001).ToString())
                        End If

                    Case Else

                        ' The same S005 test is repeated for each metric, so all four fields in a
                        ' row share one format choice.
                        If outputStyle = GlobalDefine.OutputStyle.S005 Then
                            sb.Append(marketIndicator.APMD_D(index, marketPriceMap, GlobalDefine.OutputStyle.S001, True).ToString("F" & marketPriceMap.SymbolDecimalLength(marketIndicator.MarketSymbol(index, GlobalDefine.OutputStyle.S001, True)).ToString))
                        Else
                            sb.Append(marketIndicator.APMD(index, marketPriceMap, GlobalDefine.OutputStyle.S001).ToString())
                        End If
                        sb.Append(delimiter)
                        If outputStyle = GlobalDefine.OutputStyle.S005 Then
                            sb.Append(marketIndicator.VAR_D(index, marketPriceMap, GlobalDefine.OutputStyle.S001, True).ToString("F" & marketPriceMap.SymbolDecimalLength(marketIndicator.MarketSymbol(index, GlobalDefine.OutputStyle.S001, True)).ToString))
                        Else
                            sb.Append(marketIndicator.VAR(index, marketPriceMap, GlobalDefine.OutputStyle.S001).ToString())
                        End If
                        sb.Append(delimiter)
                        If outputStyle = GlobalDefine.OutputStyle.S005 Then
                            sb.Append(marketIndicator.AD_D(index, marketPriceMap, GlobalDefine.OutputStyle.S001, True).ToString("F" & marketPriceMap.SymbolDecimalLength(marketIndicator.MarketSymbol(index, GlobalDefine.OutputStyle.S001, True)).ToString))
                        Else
                            sb.Append(marketIndicator.AD(index, marketPriceMap, GlobalDefine.OutputStyle.S001).ToString())
                        End If
                        sb.Append(delimiter)
                        If outputStyle = GlobalDefine.OutputStyle.S005 Then
                            sb.Append(marketIndicator.MSD_D(index, marketPriceMap, GlobalDefine.OutputStyle.S001, True).ToString("F" & marketPriceMap.SymbolDecimalLength(marketIndicator.MarketSymbol(index, GlobalDefine.OutputStyle.S001, True)).ToString))
                        Else
                            sb.Append(marketIndicator.MSD(index, marketPriceMap, GlobalDefine.OutputStyle.S001).ToString())
                        End If

                End Select


                Return True

            Catch ex As Exception

                'log exception
                ApplicationLog.WriteException(ex, ID, "525", Nothing, False)

                Return False

            End Try

        End Function

        ''' <summary>
        ''' Write Empty Price Map Metric Data
        ''' </summary>
        ''' <param name="sb"></param>
        ''' <param name="index"></param>
        ''' <param name="marketIndicator"></param>
        ''' <param name="marketPriceMap"></param>
        ''' <param name="delimiter"></param>
        ''' <param name="outputView"></param>
        ''' <param name="outputStyle"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Private Function WriteEmptyPriceMapMetricData(ByRef sb As StringBuilder, _
                                                       ByVal index As Integer, _
                                                       ByVal marketIndicator As MarketIndicator, _
                                                       ByVal marketPriceMap As MarketPriceMap, _
                                                       Optional ByVal delimiter As String = ",", _
                                                       Optional ByVal outputView As GlobalDefine.OutputView = GlobalDefine.OutputView.V001, _
                                                       Optional ByVal outputStyle As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Boolean

            Try

                ' One 'X' for V001 and four otherwise, the same split as WritePriceMapMetricData,
                ' so a row whose price map gate fails keeps its width.
                Select Case outputView

                    Case GlobalDefine.OutputView.V001

                        sb.Append("X")

                    Case Else

                        sb.Append("X")
                        sb.Append(delimiter)
                        sb.Append("X")
                        sb.Append(delimiter)
                        sb.Append("X")
                        sb.Append(delimiter)
                        sb.Append("X")

                End Select


                Return True

            Catch ex As Exception

                'log exception
                ApplicationLog.WriteException(ex, ID, "566", Nothing, False)

                Return False

            End Try

        End Function

        ''' <summary>
        ''' Write Market PriceMap Data
        ''' </summary>
        ''' <param name="sb"></param>
        ''' <param name="index"></param>
        ''' <param name="marketIndicator"></param>
        ''' <param name="marketPriceMap"></param>
        ''' <param name="delimiter"></param>
        ''' <param name="outputView"></param>
        ''' <param name="outputStyle"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Private Function WriteMarketPriceMapData(ByRef sb As StringBuilder, _
                                                 ByVal index As Integer, _
                                                 ByVal marketIndicator As MarketIndicator, _
                                                 ByVal marketPriceMap As MarketPriceMap, _
                                                 Optional ByVal delimiter As String = ",", _
                                                 Optional ByVal outputView As GlobalDefine.OutputView = GlobalDefine.OutputView.V001, _
                                                 Optional ByVal outputStyle As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Boolean

            Try

                ' Appends the map's values in the same order as WritePriceMapLegend, using the
                ' caller's outputStyle for every field. For the four wider views R and PlusC come
                ' first and MinusC last, 28 fields against 25 for the other views.
                Select Case outputView

                    Case GlobalDefine.OutputView.V005, GlobalDefine.OutputView.V011, GlobalDefine.OutputView.V021, GlobalDefine.OutputView.V031

                        ' These two fields end with the delimiter because the shared run below
                        ' starts without one.
                        sb.Append(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.R, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir))
                        sb.Append(delimiter)
                        sb.Append(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.PlusC, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir))
                        sb.Append(delimiter)

                End Select

                ' None of these calls takes a row index, so the values come from whatever state
                ' marketPriceMap holds after CreateCSVFile's SetPriceMapStartIndex call for this
                ' row.
                sb.Append(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.UL09, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir))
                sb.Append(delimiter)
                sb.Append(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.UL08, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir))
                sb.Append(delimiter)
                sb.Append(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.UL07, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir))
                sb.Append(delimiter)
                sb.Append(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.UL06, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir))
                sb.Append(delimiter)
                sb.Append(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.UL05, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir))
                sb.Append(delimiter)
                sb.Append(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.UL04, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir))
                sb.Append(delimiter)
                sb.Append(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.UL03, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir))
                sb.Append(delimiter)
                sb.Append(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.UL02, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir))
                sb.Append(delimiter)
                sb.Append(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.UL01, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir))
                sb.Append(delimiter)
                sb.Append(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.CRXPlus, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir))
                sb.Append(delimiter)
                sb.Append(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.UP, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir))
                sb.Append(delimiter)
                sb.Append(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.CRPlus, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir))
                sb.Append(delimiter)
                sb.Append(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.DIR, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir))
                sb.Append(delimiter)
                sb.Append(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.CRMinus, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir))
                sb.Append(delimiter)
                sb.Append(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.DP, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir))
                sb.Append(delimiter)
                sb.Append(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.CRXMinus, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir))
                sb.Append(delimiter)
                sb.Append(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.DL01, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir))
                sb.Append(delimiter)
                sb.Append(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.DL02, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir))
                sb.Append(delimiter)
                sb.Append(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.DL03, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir))
                sb.Append(delimiter)
                sb.Append(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.DL04, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir))
                sb.Append(delimiter)
                sb.Append(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.DL05, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir))
                sb.Append(delimiter)
                sb.Append(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.DL06, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir))
                sb.Append(delimiter)
                sb.Append(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.DL07, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir))
                sb.Append(delimiter)
                sb.Append(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.DL08, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir))
                sb.Append(delimiter)
                sb.Append(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.DL09, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir))


                Select Case outputView

                    Case GlobalDefine.OutputView.V005, GlobalDefine.OutputView.V011, GlobalDefine.OutputView.V021, GlobalDefine.OutputView.V031

                        ' The delimiter comes before MinusC because DL09 is written without one.
                        sb.Append(delimiter)
                        sb.Append(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.MinusC, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir))

                End Select

                Return True

            Catch ex As Exception

                'log exception
                ApplicationLog.WriteException(ex, ID, "655", Nothing, False)

                Return False

            End Try

        End Function

        ''' <summary>
        ''' 'Write Empty Market Price Map Data
        ''' </summary>
        ''' <param name="sb"></param>
        ''' <param name="index"></param>
        ''' <param name="marketIndicator"></param>
        ''' <param name="marketPriceMap"></param>
        ''' <param name="delimiter"></param>
        ''' <param name="outputView"></param>
        ''' <param name="outputStyle"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Private Function WriteEmptyMarketPriceMapData(ByRef sb As StringBuilder, _
                                                         ByVal index As Integer, _
                                                         ByVal marketIndicator As MarketIndicator, _
                                                         ByVal marketPriceMap As MarketPriceMap, _
                                                         Optional ByVal delimiter As String = ",", _
                                                         Optional ByVal outputView As GlobalDefine.OutputView = GlobalDefine.OutputView.V001, _
                                                         Optional ByVal outputStyle As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Boolean

            Try

                ' Writes 'X' in place of each value WriteMarketPriceMapData would write: two
                ' before and one after the shared fields for the four wider views, so 28 or 25 in
                ' all.
                Select Case outputView

                    Case GlobalDefine.OutputView.V005, GlobalDefine.OutputView.V011, GlobalDefine.OutputView.V021, GlobalDefine.OutputView.V031

                        sb.Append("X")
                        sb.Append(delimiter)
                        sb.Append("X")
                        sb.Append(delimiter)

                End Select

                ' Twenty-five placeholders follow, one per map entry from UL09 to DL09; adding an
                ' entry to the map writers needs one more here.
                sb.Append("X")
                sb.Append(delimiter)
                sb.Append("X")
                sb.Append(delimiter)
                sb.Append("X")
                sb.Append(delimiter)
                sb.Append("X")
                sb.Append(delimiter)
                sb.Append("X")
                sb.Append(delimiter)
                sb.Append("X")
                sb.Append(delimiter)
                sb.Append("X")
                sb.Append(delimiter)
                sb.Append("X")
                sb.Append(delimiter)
                sb.Append("X")
                sb.Append(delimiter)
                sb.Append("X")
                sb.Append(delimiter)
                sb.Append("X")
                sb.Append(delimiter)
                sb.Append("X")
                sb.Append(delimiter)
                sb.Append("X")
                sb.Append(delimiter)
                sb.Append("X")
                sb.Append(delimiter)
                sb.Append("X")
                sb.Append(delimiter)
                sb.Append("X")
                sb.Append(delimiter)
                sb.Append("X")
                sb.Append(delimiter)
                sb.Append("X")
                sb.Append(delimiter)
                sb.Append("X")
                sb.Append(delimiter)
                sb.Append("X")
                sb.Append(delimiter)
                sb.Append("X")
                sb.Append(delimiter)
                sb.Append("X")
                sb.Append(delimiter)
                sb.Append("X")
                sb.Append(delimiter)
                sb.Append("X")
                sb.Append(delimiter)
                sb.Append("X")

                Select Case outputView

                    Case GlobalDefine.OutputView.V005, GlobalDefine.OutputView.V011, GlobalDefine.OutputView.V021, GlobalDefine.OutputView.V031

                        ' Mirrors the trailing MinusC field of the wider views.
                        sb.Append(delimiter)
                        sb.Append("X")

                End Select

                Return True

            Catch ex As Exception

                'log exception
                ApplicationLog.WriteException(ex, ID, "744", Nothing, False)

                Return False

            End Try

        End Function

#End Region

    End Module
End Namespace
