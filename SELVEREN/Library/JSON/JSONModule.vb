' Turns a list of market contracts into one JSON document, buffering the text in memory and
' writing it to outputFile only at the end. CreateJSONFile writes each contract's header and
' passes the same open writer to the group writers. Each group writer opens an indicator object
' and its Values object, calls a matching values method for the Value array, and closes both. The
' output view chooses which groups a contract gets and whether each is the essential, complete or
' overlay variant. The style chooses colors and, for S005, number formatting. Count properties are
' strings, and the per-group ones are literals that must match what the paired values method
' writes.
Imports Newtonsoft.Json
Imports System.IO
Imports System.Text
Imports SELVEREN.Library.Debug.ApplicationLog
Imports SELVEREN.Library.Utilities



Namespace Library.JSON


    Public Module JSONModule
        ''' <summary>
        ''' Passed as the second argument to both WriteException calls below. The codes "166" and
        ''' "167" that go with it tell the loop's catch apart from the file-write catch.
        ''' </summary>
        Public Const ID = "{A3E7FC0B-0605-4478-80AE-F1E3FEBC9DA5}"

#Region "Save File Method"
        ''' <summary>
        ''' Writes one JSON document to outputFile. Its shape is root, then JSData, then Contracts
        ''' holding Count and a Contract array, with one Contract object per entry in outputList.
        ''' Each Contract carries Type, Symbol, Date, Description and an Indicators object whose
        ''' groups depend on outputView. Returns True after a full run or an early stop through
        ''' runFlag, and False once an exception or a file that cannot be written has been logged.
        ''' </summary>
        Public Function CreateJSONFile(ByVal outputFile As String, _
                                    ByVal outputList As List(Of Integer), _
                                    ByVal outputView As GlobalDefine.OutputView, _
                                    ByVal outputStyle As GlobalDefine.OutputStyle, _
                                    ByVal marketIndicator As Data.Indicator.MarketIndicator, _
                                    ByVal marketPriceMap As Data.PriceMap.MarketPriceMap, _
                                    Optional ByVal indent As Boolean = False, _
                                    Optional ByVal argSilent As Boolean = False, _
                                    Optional ByRef runFlag As Boolean = True, _
                                    Optional ByRef progressBar As Windows.Forms.ProgressBar = Nothing, _
                                    Optional ByRef progressPercent As Windows.Forms.TextBox = Nothing) As Boolean
            ' lineIndex holds the last list entry the loop took, not the loop position, and only
            ' the error log reads it. failed is the one flag that decides both whether Finally
            ' writes the file and what the function returns.
            Dim lineIndex As Integer = 0
            Dim failed As Boolean = False
            ' The whole document is built in this StringBuilder through the StringWriter, so the
            ' file on disk is touched only once the JSON is complete. The full text sits in memory
            ' at once. Its size grows with the number of contracts times the entries per contract,
            ' for example 28 price map entries per contract in the overlay views.
            Dim stringBuilder = New StringBuilder
            Dim stringWriter = New StringWriter(stringBuilder)
            ' The Using block disposes the JsonWriter when the function leaves, including after
            ' the Return False in the Catch. The Try sits inside it so that Finally can still use
            ' the writer to close open scopes before the buffered text is read.
            Using writer As JsonWriter = New JsonTextWriter(stringWriter)
                Try
                    ' Indented puts each property on its own line, and None writes the document on
                    ' one line with no whitespace between tokens. Only the layout changes; the
                    ' content and the property order stay the same.
                    If indent Then
                        writer.Formatting = Formatting.Indented
                    Else
                        writer.Formatting = Formatting.None
                    End If

                    ' Four scopes are opened before the loop: the root object, the JSData object,
                    ' the Contracts object and the Contract array. They are not closed in this
                    ' block. The four End calls at the start of Finally close them in reverse
                    ' order, so any scope added here needs a matching End call there.
                    writer.WriteStartObject()
                    writer.WritePropertyName("JSData")

                    writer.WriteStartObject()
                    writer.WritePropertyName("Contracts")
                    writer.WriteStartObject()
                    writer.WritePropertyName("Count")
                    ' Count is written as a JSON string, not a number, for example "3" for three
                    ' entries, and it is taken from the list before any contract is written. An
                    ' empty outputList gives "0", an empty Contract array, a written file and a
                    ' True result. A run stopped through runFlag keeps the full count even though
                    ' fewer Contract objects follow it.
                    writer.WriteValue(CStr(outputList.Count))
                    writer.WritePropertyName("Contract")
                    writer.WriteStartArray()

                    ' iCount is the 1-based number of contracts finished so far and feeds only the
                    ' progress display. It is independent of i, which is a value taken from
                    ' outputList and used as the index into marketIndicator.
                    Dim iCount As Integer = 1
                    ' Contracts are written in list order. A duplicate entry is written again as a
                    ' separate Contract object with the same content lookups. Each entry is used
                    ' directly as the index for every marketIndicator call in the body.
                    For Each i As Integer In outputList
                        lineIndex = i
                        writer.WriteStartObject()
                        writer.WritePropertyName("Type")
                        ' The market type is resolved from the symbol in style S001, and the type
                        ' lookup itself also uses S001. Type therefore does not depend on
                        ' outputStyle, while the Symbol property below follows it.
                        writer.WriteValue(marketIndicator.MarketType(marketIndicator.MarketSymbol(i, GlobalDefine.OutputStyle.S001, True), GlobalDefine.OutputStyle.S001))
                        writer.WritePropertyName("Symbol")
                        ' Unlike Type, the symbol text here uses the caller's outputStyle. The
                        ' True argument is the same one used for the Type lookup and for the price
                        ' map check below.
                        writer.WriteValue(marketIndicator.MarketSymbol(i, outputStyle, True))
                        writer.WritePropertyName("Date")
                        ' The same DisplayDate value is passed to SetPriceMapStartIndex below, so
                        ' the date shown and the date handed to the price map come from one call
                        ' pattern.
                        writer.WriteValue(marketIndicator.DisplayDate(i))
                        writer.WritePropertyName("Description")
                        ' In Visual Basic, = between a String and Nothing treats Nothing as an
                        ' empty string, so an empty month and a Nothing month both take the
                        ' plain-description branch. Otherwise the month is appended after " - ":
                        ' description "X" and month "M" give "X - M". Both branches take the
                        ' description in style S001, not outputStyle.
                        If marketIndicator.MarketMonth(i) = "" Or marketIndicator.MarketMonth(i) = Nothing Then
                            writer.WriteValue(marketIndicator.MarketDescription(i, GlobalDefine.OutputStyle.S001))
                        Else
                            writer.WriteValue(marketIndicator.MarketDescription(i, GlobalDefine.OutputStyle.S001) & " - " & marketIndicator.MarketMonth(i))
                        End If


                        ' The view decides how many indicator groups the contract gets and which
                        ' group writers run. V001 to V004 give three groups; V005, V011, V021 and
                        ' V031 give four; any other view gives Count "0" and an empty array. The
                        ' view itself is written as text through GetViewString in all three cases.
                        Select Case outputView
                            ' In this case only V001 selects the essential variants of the color
                            ' and metric groups. V002, V003 and V004 fall to the Case Else of
                            ' those writers and get the complete variants. All four views here get
                            ' the C00 price map group, because the overlay variant is chosen only
                            ' for the views of the next case.
                            Case GlobalDefine.OutputView.V001, GlobalDefine.OutputView.V002, GlobalDefine.OutputView.V003, GlobalDefine.OutputView.V004
                                writer.WritePropertyName("Indicators")
                                writer.WriteStartObject()
                                writer.WritePropertyName("Count")
                                ' A literal that must equal the number of objects written into
                                ' this case's array: one color group, one metric group and one
                                ' price map group. Adding or removing a group writer here means
                                ' changing this string as well.
                                writer.WriteValue("3")
                                writer.WritePropertyName("View")
                                writer.WriteValue(Utilities.Utilities.GetViewString(outputView))
                                writer.WritePropertyName("Indicator")
                                writer.WriteStartArray()
                                ' The color group is written before the price map check and does
                                ' not depend on it. It therefore appears even when the check fails
                                ' and the empty price map writers are used.
                                WriteMarketColorData(writer, i, marketIndicator, marketPriceMap, outputView, outputStyle)
                                ' Add check for valid pricemapdate
                                If marketIndicator.PmapStatus(i) And marketPriceMap.SetPriceMapStartIndex(marketIndicator.MarketSymbol(i, GlobalDefine.OutputStyle.S001, True), marketIndicator.DisplayDate(i)) = True Then
                                    ' Metrics are written before the price map structure, so the
                                    ' array order is color, metrics, structure. A reader that
                                    ' picks groups by position depends on this order.
                                    WritePriceMapMetricData(writer, i, marketIndicator, marketPriceMap, outputView, outputStyle)
                                    WriteMarketPriceMapData(writer, i, marketIndicator, marketPriceMap, outputView, outputStyle)
                                Else
                                    ' The empty writers keep the same Id and Name as the full ones
                                    ' and still produce two objects, so the group Count of "3"
                                    ' stays true on this path. Their Values objects carry Count
                                    ' "0" and no Value array.
                                    WriteEmptyPriceMapMetricData(writer, i, marketIndicator, marketPriceMap, outputView, outputStyle)
                                    WriteEmptyMarketPriceMapData(writer, i, marketIndicator, marketPriceMap, outputView, outputStyle)
                                End If
                                writer.WriteEndArray()
                                writer.WriteEndObject()
                            ' The four overlay views. Apart from the extra bias group and the
                            ' Count of "4", this case repeats the one above. The overlay choice
                            ' itself is made inside WriteMarketPriceMapData and
                            ' WritePriceMapValues, which test for the same four views, so the
                            ' lists must be changed together.
                            Case GlobalDefine.OutputView.V005, GlobalDefine.OutputView.V011, GlobalDefine.OutputView.V021, GlobalDefine.OutputView.V031
                                writer.WritePropertyName("Indicators")
                                writer.WriteStartObject()
                                writer.WritePropertyName("Count")
                                writer.WriteValue("4")
                                writer.WritePropertyName("View")
                                writer.WriteValue(Utilities.Utilities.GetViewString(outputView))
                                writer.WritePropertyName("Indicator")
                                writer.WriteStartArray()
                                WriteMarketColorData(writer, i, marketIndicator, marketPriceMap, outputView, outputStyle)
                                ' Add check for valid pricemapdate
                                If marketIndicator.PmapStatus(i) And marketPriceMap.SetPriceMapStartIndex(marketIndicator.MarketSymbol(i, GlobalDefine.OutputStyle.S001, True), marketIndicator.DisplayDate(i)) = True Then
                                    WritePriceMapMetricData(writer, i, marketIndicator, marketPriceMap, outputView, outputStyle)
                                    WriteMarketPriceMapData(writer, i, marketIndicator, marketPriceMap, outputView, outputStyle)
                                Else
                                    WriteEmptyPriceMapMetricData(writer, i, marketIndicator, marketPriceMap, outputView, outputStyle)
                                    WriteEmptyMarketPriceMapData(writer, i, marketIndicator, marketPriceMap, outputView, outputStyle)
                                End If
                                ' The bias group is appended last and is written whether or not
                                ' the price map check above passed, unlike the metric and
                                ' structure groups, which switch to their empty forms.
                                WriteMarketBiasData(writer, i, marketIndicator, marketPriceMap, outputView, outputStyle)
                                writer.WriteEndArray()
                                writer.WriteEndObject()
                            ' Views outside both lists still get an Indicators object with Count,
                            ' View and Indicator, so every Contract has the same set of properties
                            ' whatever the view. Only the array is empty and Count is "0".
                            Case Else
                                ' Default behavior
                                writer.WritePropertyName("Indicators")
                                writer.WriteStartObject()
                                writer.WritePropertyName("Count")
                                writer.WriteValue("0")
                                writer.WritePropertyName("View")
                                writer.WriteValue(Utilities.Utilities.GetViewString(outputView))
                                writer.WritePropertyName("Indicator")
                                writer.WriteStartArray()
                                writer.WriteEndArray()
                                writer.WriteEndObject()
                        End Select


                        ' Closes this contract's object, opened at the top of the loop body. It
                        ' runs before the runFlag check, so a stop never leaves a half-written
                        ' contract for Finally to close.
                        writer.WriteEndObject()

                        ' One gray dot per finished contract, with argSilent passed along to the
                        ' utility.
                        Utilities.Utilities.ConsoleWrite(".", argSilent, ConsoleColor.Gray, Nothing)
                        ' iCount counts finished contracts. With four entries, the calls receive
                        ' 1, 2, 3 and 4 against a total of 4, and the last call comes only after
                        ' the last contract object is closed.
                        Utilities.Utilities.ProgressUpdate(iCount, outputList.Count, argSilent, progressBar, progressPercent)
                        ' runFlag is ByRef and is read after each contract. A caller that changes
                        ' that variable during the run stops it at the next contract boundary, and
                        ' the contracts written so far are kept in the output.
                        If runFlag = False Then
                            Exit For
                        End If
                        iCount += 1
                    Next
                Catch ex As Exception
                    WriteMessage("Indicator File Line: " & (lineIndex + 1).ToString, LogEntryType.ErrorEvent, False)
                    ' Any exception from a lookup or writer, for any contract, ends the whole run
                    ' here. It is logged and converted to a False result instead of being
                    ' rethrown. The Finally below then leaves outputFile as it was.
                    WriteException(ex, ID, "166", Nothing, False)
                    failed = True
                    Return False
                Finally
                    ' These four calls close the Contract array, the Contracts object, the JSData
                    ' object and the root object, in that order. They run after a full loop and
                    ' after an early stop, and they complete the buffered text before it is copied
                    ' to the file.
                    writer.WriteEndArray()
                    writer.WriteEndObject()
                    writer.WriteEndObject()
                    writer.WriteEndObject()
                    ' The file is opened only here, after the loop has ended, so until then any
                    ' existing file at outputFile is left as it was. A StreamWriter built from a
                    ' path alone creates or overwrites the file and writes UTF-8 without a byte
                    ' order mark. Finally also runs after the Catch's Return False; a failed run
                    ' writes nothing. A file that cannot be written is logged and gives False.
                    If Not failed Then
                        ' A failure to create or write the file is caught here, inside Finally, so
                        ' it does not escape the function. Setting failed makes the Return at the
                        ' end give False.
                        Try
                            Using output = New StreamWriter(outputFile)
                                output.Write(stringBuilder.ToString)
                                output.Close()
                                output.Dispose()
                            End Using
                        Catch ex As Exception
                            WriteException(ex, ID, "167", Nothing, False)
                            failed = True
                        End Try
                    End If
                    ' The writers are closed only after the text has been copied out of
                    ' stringBuilder. The Using block also disposes the JsonWriter when it exits.
                    writer.Close()
                    stringWriter.Close()
                    stringWriter.Dispose()
                End Try
            End Using
            ' Reached after a full run or after a stop through runFlag, False when the file could
            ' not be written.
            Return Not failed
        End Function
#End Region

#Region "Writer Methods"
        ''' <summary>
        ''' Writes one color indicator object into the array the caller has open and leaves the
        ''' writer at the depth it found it. It opens the indicator object and its Values object,
        ''' then writes Id, Name, Style and Count for the chosen variant. WriteMarketColorValues
        ''' then adds the Value array inside Values, and this method closes both objects. The only
        ''' Return gives True, and a failing lookup propagates as an exception to the caller's
        ''' Catch.
        ''' </summary>
        Public Function WriteMarketColorData(ByRef writer As Global.Newtonsoft.Json.JsonWriter, _
                                         ByVal index As Integer, _
                                         ByVal marketIndicator As Data.Indicator.MarketIndicator, _
                                         ByVal marketPriceMap As Data.PriceMap.MarketPriceMap, _
                                         Optional ByVal outputView As GlobalDefine.OutputView = GlobalDefine.OutputView.V001, _
                                         Optional ByVal outputStyle As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Boolean
            writer.WriteStartObject()

            Select Case outputView
                ' V001 is the essential variant: Id A01 with three values, the MCS, MCV and MCC
                ' entries written by the V001 case of WriteMarketColorValues.
                Case GlobalDefine.OutputView.V001
                    writer.WritePropertyName("Id")
                    writer.WriteValue("A01")
                    writer.WritePropertyName("Name")
                    writer.WriteValue("MarketState::Essential")
                    writer.WritePropertyName("Style")
                    writer.WriteValue(Utilities.Utilities.GetStyleString(outputStyle))
                    writer.WritePropertyName("Values")
                    writer.WriteStartObject()
                    writer.WritePropertyName("Count")
                    writer.WriteValue("3")
                ' Every other view takes the complete variant, A00. Its nine values are the
                ' entries with Ids 100 to 108 written by the Case Else of WriteMarketColorValues.
                ' The Count here and the entries there are chosen by separate Select statements on
                ' the same view, so both must change together.
                Case Else
                    writer.WritePropertyName("Id")
                    writer.WriteValue("A00")
                    writer.WritePropertyName("Name")
                    writer.WriteValue("MarketState::Complete")
                    writer.WritePropertyName("Style")
                    writer.WriteValue(Utilities.Utilities.GetStyleString(outputStyle))
                    writer.WritePropertyName("Values")
                    writer.WriteStartObject()
                    writer.WritePropertyName("Count")
                    writer.WriteValue("9")
            End Select
            ' Called while the Values object is still open, so the Value array lands inside Values
            ' next to Count. The view and the style are passed on unchanged.
            WriteMarketColorValues(writer, index, marketIndicator, marketPriceMap, outputView, outputStyle)

            ' The first call closes Values and the second closes the indicator object opened at
            ' the top.
            writer.WriteEndObject()
            writer.WriteEndObject()
            Return True
        End Function

        ''' <summary>
        ''' Writes the bias indicator object, D00, with one value. It follows the same open and
        ''' close pattern as the other group writers, but builds its single Value entry inline
        ''' instead of calling a values method. The only branch is Case Else, so the same header is
        ''' written for any view.
        ''' </summary>
        Public Function WriteMarketBiasData(ByRef writer As Global.Newtonsoft.Json.JsonWriter, _
                                         ByVal index As Integer, _
                                         ByVal marketIndicator As Data.Indicator.MarketIndicator, _
                                         ByVal marketPriceMap As Data.PriceMap.MarketPriceMap, _
                                         Optional ByVal outputView As GlobalDefine.OutputView = GlobalDefine.OutputView.V001, _
                                         Optional ByVal outputStyle As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Boolean
            writer.WriteStartObject()

            Select Case outputView
                Case Else
                    writer.WritePropertyName("Id")
                    writer.WriteValue("D00")
                    writer.WritePropertyName("Name")
                    ' Stored exactly as written. Unlike the other group names, it has a single
                    ' colon between its two parts, so code that matches group names must use this
                    ' exact text.
                    writer.WriteValue("MarketBias:Complete")
                    writer.WritePropertyName("Style")
                    writer.WriteValue(Utilities.Utilities.GetStyleString(outputStyle))
                    writer.WritePropertyName("Values")
                    writer.WriteStartObject()
                    writer.WritePropertyName("Count")
                    writer.WriteValue("1")
            End Select

            ' Write Value methods
            writer.WritePropertyName("Value")
            ' The Value array holds one object, matching the Count of "1" above. Id 400 continues
            ' the numbering used by the other groups: color values start at 100, metric values at
            ' 200, and the fixed price map entries use 300 to 302.
            writer.WriteStartArray()
            writer.WriteStartObject()
            writer.WritePropertyName("Id")
            writer.WriteValue("400")
            writer.WritePropertyName("Name")
            writer.WriteValue("MSB")
            writer.WritePropertyName("Label")
            writer.WriteValue("MSB")
            ' Both colors are looked up from the MCS value with the MCS color functions, the same
            ' pair used for the MCS entry of the color group. They are not derived from the MSB
            ' value written as Content.
            writer.WritePropertyName("ForeColor")
            writer.WriteValue(Utilities.Utilities.GetHexFromColor(marketIndicator.MCS_ForeColor(marketIndicator.MCS(index, GlobalDefine.OutputStyle.S001), outputStyle)))
            writer.WritePropertyName("BackColor")
            writer.WriteValue(Utilities.Utilities.GetHexFromColor(marketIndicator.MCS_BackColor(marketIndicator.MCS(index, GlobalDefine.OutputStyle.S001), outputStyle)))
            writer.WritePropertyName("Content")
            ' The MSB result goes into Content as it is. The value is computed with
            ' style S001 whatever outputStyle is; only the color lookups take outputStyle.
            writer.WriteValue(marketIndicator.MSB(index, marketPriceMap, GlobalDefine.OutputStyle.S001))
            ' These four calls close, in order, the value object, the Value array, the Values
            ' object and the indicator object opened at the top.
            writer.WriteEndObject()
            writer.WriteEndArray()
            writer.WriteEndObject()
            writer.WriteEndObject()
            Return True
        End Function

        ''' <summary>
        ''' Writes the metrics indicator object for a contract whose price map check passed. The
        ''' V001 variant is B01 with the APMD value only; other views get B00 with APMD, VAR, AD and
        ''' MSD. The Count literal and the values written by WritePriceMapMetricValues come from two
        ''' Select statements on the same view, so they must stay in step.
        ''' </summary>
        Public Function WritePriceMapMetricData(ByRef writer As Global.Newtonsoft.Json.JsonWriter, _
                                         ByVal index As Integer, _
                                         ByVal marketIndicator As Data.Indicator.MarketIndicator, _
                                         ByVal marketPriceMap As Data.PriceMap.MarketPriceMap, _
                                         Optional ByVal outputView As GlobalDefine.OutputView = GlobalDefine.OutputView.V001, _
                                         Optional ByVal outputStyle As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Boolean
            writer.WriteStartObject()

            Select Case outputView
                ' One value: the V001 case of WritePriceMapMetricValues writes only APMD.
                Case GlobalDefine.OutputView.V001
                    writer.WritePropertyName("Id")
                    writer.WriteValue("B01")
                    writer.WritePropertyName("Name")
                    writer.WriteValue("MarketMetrics::Essential")
                    writer.WritePropertyName("Style")
                    writer.WriteValue(Utilities.Utilities.GetStyleString(outputStyle))
                    writer.WritePropertyName("Values")
                    writer.WriteStartObject()
                    writer.WritePropertyName("Count")
                    writer.WriteValue("1")
                ' Four values, Ids 200 to 203, from the Case Else of WritePriceMapMetricValues.
                Case Else
                    writer.WritePropertyName("Id")
                    writer.WriteValue("B00")
                    writer.WritePropertyName("Name")
                    writer.WriteValue("MarketMetrics::Complete")
                    writer.WritePropertyName("Style")
                    writer.WriteValue(Utilities.Utilities.GetStyleString(outputStyle))
                    writer.WritePropertyName("Values")
                    writer.WriteStartObject()
                    writer.WritePropertyName("Count")
                    writer.WriteValue("4")
            End Select

            ' Write Value methods
            WritePriceMapMetricValues(writer, index, marketIndicator, marketPriceMap, outputView, outputStyle)


            ' Closes Values and then the indicator object. The Value array has already been closed
            ' by WritePriceMapMetricValues.
            writer.WriteEndObject()
            writer.WriteEndObject()
            Return True
        End Function

        ''' <summary>
        ''' Fallback used when a contract's price map check fails. It keeps the same Id, Name and
        ''' Style as WritePriceMapMetricData for the same view, so the group can still be found by
        ''' Id. It writes Count "0" and no Value property, so a reader must handle a Values object
        ''' that has only Count.
        ''' </summary>
        Public Function WriteEmptyPriceMapMetricData(ByRef writer As Global.Newtonsoft.Json.JsonWriter, _
                                         ByVal index As Integer, _
                                         ByVal marketIndicator As Data.Indicator.MarketIndicator, _
                                         ByVal marketPriceMap As Data.PriceMap.MarketPriceMap, _
                                         Optional ByVal outputView As GlobalDefine.OutputView = GlobalDefine.OutputView.V001, _
                                         Optional ByVal outputStyle As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Boolean
            writer.WriteStartObject()

            Select Case outputView
                Case GlobalDefine.OutputView.V001
                    writer.WritePropertyName("Id")
                    writer.WriteValue("B01")
                    writer.WritePropertyName("Name")
                    writer.WriteValue("MarketMetrics::Essential")
                    writer.WritePropertyName("Style")
                    writer.WriteValue(Utilities.Utilities.GetStyleString(outputStyle))
                    writer.WritePropertyName("Values")
                    writer.WriteStartObject()
                    writer.WritePropertyName("Count")
                    writer.WriteValue("0")
                Case Else
                    writer.WritePropertyName("Id")
                    writer.WriteValue("B00")
                    writer.WritePropertyName("Name")
                    writer.WriteValue("MarketMetrics::Complete")
                    writer.WritePropertyName("Style")
                    writer.WriteValue(Utilities.Utilities.GetStyleString(outputStyle))
                    writer.WritePropertyName("Values")
                    writer.WriteStartObject()
                    writer.WritePropertyName("Count")
                    writer.WriteValue("0")
            End Select

            writer.WriteEndObject()
            writer.WriteEndObject()
            Return True
        End Function

        ''' <summary>
        ''' Writes the price map structure indicator object. The four overlay views get C01 with 28
        ''' values; other views get C00 with 25. Both are filled by WritePriceMapValues, which tests
        ''' the same four views to decide whether the R, +c and -c entries are added.
        ''' </summary>
        Public Function WriteMarketPriceMapData(ByRef writer As Global.Newtonsoft.Json.JsonWriter, _
                                         ByVal index As Integer, _
                                         ByVal marketIndicator As Data.Indicator.MarketIndicator, _
                                         ByVal marketPriceMap As Data.PriceMap.MarketPriceMap, _
                                         Optional ByVal outputView As GlobalDefine.OutputView = GlobalDefine.OutputView.V001, _
                                         Optional ByVal outputStyle As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Boolean
            writer.WriteStartObject()
            Select Case outputView
                ' 28 is the 25 shared entries plus the three overlay entries R, CP and CN that
                ' WritePriceMapValues adds for these views.
                Case GlobalDefine.OutputView.V005, GlobalDefine.OutputView.V011, GlobalDefine.OutputView.V021, GlobalDefine.OutputView.V031
                    writer.WritePropertyName("Id")
                    writer.WriteValue("C01")
                    writer.WritePropertyName("Name")
                    writer.WriteValue("MarketStructure::Overlay")
                    writer.WritePropertyName("Style")
                    writer.WriteValue(Utilities.Utilities.GetStyleString(outputStyle))
                    writer.WritePropertyName("Values")
                    writer.WriteStartObject()
                    writer.WritePropertyName("Count")
                    writer.WriteValue("28")
                ' 25 is the shared list in WritePriceMapValues: UL09 to UL01 (9), then CRXPlus,
                ' UP, CRPlus, DIR, CRMinus, DP and CRXMinus (7), then DL01 to DL09 (9), so 9 + 7 +
                ' 9 = 25.
                Case Else
                    writer.WritePropertyName("Id")
                    writer.WriteValue("C00")
                    writer.WritePropertyName("Name")
                    writer.WriteValue("MarketStructure::Complete")
                    writer.WritePropertyName("Style")
                    writer.WriteValue(Utilities.Utilities.GetStyleString(outputStyle))
                    writer.WritePropertyName("Values")
                    writer.WriteStartObject()
                    writer.WritePropertyName("Count")
                    writer.WriteValue("25")
            End Select

            ' Write Value methods
            WritePriceMapValues(writer, index, marketIndicator, marketPriceMap, outputView, outputStyle)


            ' Closes the Values object and then the indicator object. WritePriceMapValues has
            ' already closed the Value array.
            writer.WriteEndObject()
            writer.WriteEndObject()
            Return True
        End Function

        ''' <summary>
        ''' Fallback counterpart of WriteMarketPriceMapData. It has the same Id, Name and view
        ''' split, but writes Count "0" and no Value array. It makes no marketPriceMap call, so its
        ''' output does not depend on the price map state.
        ''' </summary>
        Public Function WriteEmptyMarketPriceMapData(ByRef writer As Global.Newtonsoft.Json.JsonWriter, _
                                         ByVal index As Integer, _
                                         ByVal marketIndicator As Data.Indicator.MarketIndicator, _
                                         ByVal marketPriceMap As Data.PriceMap.MarketPriceMap, _
                                         Optional ByVal outputView As GlobalDefine.OutputView = GlobalDefine.OutputView.V001, _
                                         Optional ByVal outputStyle As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Boolean
            writer.WriteStartObject()
            Select Case outputView
                Case GlobalDefine.OutputView.V005, GlobalDefine.OutputView.V011, GlobalDefine.OutputView.V021, GlobalDefine.OutputView.V031
                    writer.WritePropertyName("Id")
                    writer.WriteValue("C01")
                    writer.WritePropertyName("Name")
                    writer.WriteValue("MarketStructure::Overlay")
                    writer.WritePropertyName("Style")
                    writer.WriteValue(Utilities.Utilities.GetStyleString(outputStyle))
                    writer.WritePropertyName("Values")
                    writer.WriteStartObject()
                    writer.WritePropertyName("Count")
                    writer.WriteValue("0")
                Case Else
                    writer.WritePropertyName("Id")
                    writer.WriteValue("C00")
                    writer.WritePropertyName("Name")
                    writer.WriteValue("MarketStructure::Complete")
                    writer.WritePropertyName("Style")
                    writer.WriteValue(Utilities.Utilities.GetStyleString(outputStyle))
                    writer.WritePropertyName("Values")
                    writer.WriteStartObject()
                    writer.WritePropertyName("Count")
                    writer.WriteValue("0")
            End Select
            writer.WriteEndObject()
            writer.WriteEndObject()
            Return True
        End Function
#End Region

#Region "Value Methods"

        ''' <summary>
        ''' Adds the Value array of the color group inside a Values object that WriteMarketColorData
        ''' has opened and will close. Each entry is an object with Id, Name, Label, ForeColor,
        ''' BackColor and Content. The indicator value is taken in style S001 and the colors are
        ''' looked up from it with outputStyle, so only the colors change with the style.
        ''' </summary>
        Public Function WriteMarketColorValues(ByRef writer As Global.Newtonsoft.Json.JsonWriter, _
                                         ByVal index As Integer, _
                                         ByVal marketIndicator As Data.Indicator.MarketIndicator, _
                                         ByVal marketPriceMap As Data.PriceMap.MarketPriceMap, _
                                         Optional ByVal outputView As GlobalDefine.OutputView = GlobalDefine.OutputView.V001, _
                                         Optional ByVal outputStyle As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Boolean
            writer.WritePropertyName("Value")
            writer.WriteStartArray()

            Select Case outputView
                ' Essential set for V001: MCS, MCV and MCC, Ids 100 to 102, matching the Count of
                ' "3" written by WriteMarketColorData.
                Case GlobalDefine.OutputView.V001
                    writer.WriteStartObject()
                    writer.WritePropertyName("Id")
                    writer.WriteValue("100")
                    writer.WritePropertyName("Name")
                    writer.WriteValue("MCS")
                    writer.WritePropertyName("Label")
                    writer.WriteValue("MCS")
                    writer.WritePropertyName("ForeColor")
                    ' MCS is evaluated separately for ForeColor, BackColor and Content, three
                    ' calls with the same arguments. Its result goes to the color functions
                    ' without the CInt conversion used for the other indicators.
                    writer.WriteValue(Utilities.Utilities.GetHexFromColor(marketIndicator.MCS_ForeColor(marketIndicator.MCS(index, GlobalDefine.OutputStyle.S001), outputStyle)))
                    writer.WritePropertyName("BackColor")
                    writer.WriteValue(Utilities.Utilities.GetHexFromColor(marketIndicator.MCS_BackColor(marketIndicator.MCS(index, GlobalDefine.OutputStyle.S001), outputStyle)))
                    writer.WritePropertyName("Content")
                    writer.WriteValue(marketIndicator.MCS(index, GlobalDefine.OutputStyle.S001))
                    writer.WriteEndObject()

                    writer.WriteStartObject()
                    writer.WritePropertyName("Id")
                    writer.WriteValue("101")
                    writer.WritePropertyName("Name")
                    writer.WriteValue("MCV")
                    writer.WritePropertyName("Label")
                    writer.WriteValue("MCV")
                    writer.WritePropertyName("ForeColor")
                    ' The color functions receive CInt of the value, while Content gets the value
                    ' itself. For a fractional value, CInt rounds to the nearest integer with ties
                    ' going to the even one. So 2.5 looks up the colors of 2 and 3.5 those of 4,
                    ' while Content still shows 2.5 or 3.5.
                    writer.WriteValue(Utilities.Utilities.GetHexFromColor(marketIndicator.MCV_ForeColor(CInt(marketIndicator.MCV(index, GlobalDefine.OutputStyle.S001)), outputStyle)))
                    writer.WritePropertyName("BackColor")
                    writer.WriteValue(Utilities.Utilities.GetHexFromColor(marketIndicator.MCV_BackColor(CInt(marketIndicator.MCV(index, GlobalDefine.OutputStyle.S001)), outputStyle)))
                    writer.WritePropertyName("Content")
                    ' WriteValue picks its overload from the type of the MCV result, so Content
                    ' here is written as whatever JSON type that overload produces. The metric
                    ' group, by contrast, passes Content as a String.
                    writer.WriteValue(marketIndicator.MCV(index, GlobalDefine.OutputStyle.S001))
                    writer.WriteEndObject()

                    writer.WriteStartObject()
                    writer.WritePropertyName("Id")
                    writer.WriteValue("102")
                    writer.WritePropertyName("Name")
                    writer.WriteValue("MCC")
                    writer.WritePropertyName("Label")
                    writer.WriteValue("MCC")
                    writer.WritePropertyName("ForeColor")
                    writer.WriteValue(Utilities.Utilities.GetHexFromColor(marketIndicator.MCC_ForeColor(CInt(marketIndicator.MCC(index, GlobalDefine.OutputStyle.S001)), outputStyle)))
                    writer.WritePropertyName("BackColor")
                    writer.WriteValue(Utilities.Utilities.GetHexFromColor(marketIndicator.MCC_BackColor(CInt(marketIndicator.MCC(index, GlobalDefine.OutputStyle.S001)), outputStyle)))
                    writer.WritePropertyName("Content")
                    writer.WriteValue(marketIndicator.MCC(index, GlobalDefine.OutputStyle.S001))
                    writer.WriteEndObject()

                ' Complete set for every other view: the same three entries as above, then MAC,
                ' DMI, ADX, RSI, SSTOC and DC, for Ids 100 to 108 and nine entries matching the
                ' Count of "9". The first three blocks repeat the V001 case line for line, so a
                ' change to one of them has to be made in both places.
                Case Else
                    writer.WriteStartObject()
                    writer.WritePropertyName("Id")
                    writer.WriteValue("100")
                    writer.WritePropertyName("Name")
                    writer.WriteValue("MCS")
                    writer.WritePropertyName("Label")
                    writer.WriteValue("MCS")
                    writer.WritePropertyName("ForeColor")
                    writer.WriteValue(Utilities.Utilities.GetHexFromColor(marketIndicator.MCS_ForeColor(marketIndicator.MCS(index, GlobalDefine.OutputStyle.S001), outputStyle)))
                    writer.WritePropertyName("BackColor")
                    writer.WriteValue(Utilities.Utilities.GetHexFromColor(marketIndicator.MCS_BackColor(marketIndicator.MCS(index, GlobalDefine.OutputStyle.S001), outputStyle)))
                    writer.WritePropertyName("Content")
                    writer.WriteValue(marketIndicator.MCS(index, GlobalDefine.OutputStyle.S001))
                    writer.WriteEndObject()

                    writer.WriteStartObject()
                    writer.WritePropertyName("Id")
                    writer.WriteValue("101")
                    writer.WritePropertyName("Name")
                    writer.WriteValue("MCV")
                    writer.WritePropertyName("Label")
                    writer.WriteValue("MCV")
                    writer.WritePropertyName("ForeColor")
                    writer.WriteValue(Utilities.Utilities.GetHexFromColor(marketIndicator.MCV_ForeColor(CInt(marketIndicator.MCV(index, GlobalDefine.OutputStyle.S001)), outputStyle)))
                    writer.WritePropertyName("BackColor")
                    writer.WriteValue(Utilities.Utilities.GetHexFromColor(marketIndicator.MCV_BackColor(CInt(marketIndicator.MCV(index, GlobalDefine.OutputStyle.S001)), outputStyle)))
                    writer.WritePropertyName("Content")
                    writer.WriteValue(marketIndicator.MCV(index, GlobalDefine.OutputStyle.S001))
                    writer.WriteEndObject()

                    writer.WriteStartObject()
                    writer.WritePropertyName("Id")
                    writer.WriteValue("102")
                    writer.WritePropertyName("Name")
                    writer.WriteValue("MCC")
                    writer.WritePropertyName("Label")
                    writer.WriteValue("MCC")
                    writer.WritePropertyName("ForeColor")
                    writer.WriteValue(Utilities.Utilities.GetHexFromColor(marketIndicator.MCC_ForeColor(CInt(marketIndicator.MCC(index, GlobalDefine.OutputStyle.S001)), outputStyle)))
                    writer.WritePropertyName("BackColor")
                    writer.WriteValue(Utilities.Utilities.GetHexFromColor(marketIndicator.MCC_BackColor(CInt(marketIndicator.MCC(index, GlobalDefine.OutputStyle.S001)), outputStyle)))
                    writer.WritePropertyName("Content")
                    writer.WriteValue(marketIndicator.MCC(index, GlobalDefine.OutputStyle.S001))
                    writer.WriteEndObject()

                    ' The entries from here on exist only in the complete set. Each follows the
                    ' same pattern: a CInt value for the two color lookups and the unconverted
                    ' S001 value for Content.
                    writer.WriteStartObject()
                    writer.WritePropertyName("Id")
                    writer.WriteValue("103")
                    writer.WritePropertyName("Name")
                    writer.WriteValue("MAC")
                    writer.WritePropertyName("Label")
                    writer.WriteValue("MAC")
                    writer.WritePropertyName("ForeColor")
                    writer.WriteValue(Utilities.Utilities.GetHexFromColor(marketIndicator.MAC_ForeColor(CInt(marketIndicator.MAC(index, GlobalDefine.OutputStyle.S001)), outputStyle)))
                    writer.WritePropertyName("BackColor")
                    writer.WriteValue(Utilities.Utilities.GetHexFromColor(marketIndicator.MAC_BackColor(CInt(marketIndicator.MAC(index, GlobalDefine.OutputStyle.S001)), outputStyle)))
                    writer.WritePropertyName("Content")
                    writer.WriteValue(marketIndicator.MAC(index, GlobalDefine.OutputStyle.S001))
                    writer.WriteEndObject()

                    writer.WriteStartObject()
                    writer.WritePropertyName("Id")
                    writer.WriteValue("104")
                    writer.WritePropertyName("Name")
                    writer.WriteValue("DMI")
                    writer.WritePropertyName("Label")
                    writer.WriteValue("DMI")
                    writer.WritePropertyName("ForeColor")
                    writer.WriteValue(Utilities.Utilities.GetHexFromColor(marketIndicator.DMI_ForeColor(CInt(marketIndicator.DMI(index, GlobalDefine.OutputStyle.S001)), outputStyle)))
                    writer.WritePropertyName("BackColor")
                    writer.WriteValue(Utilities.Utilities.GetHexFromColor(marketIndicator.DMI_BackColor(CInt(marketIndicator.DMI(index, GlobalDefine.OutputStyle.S001)), outputStyle)))
                    writer.WritePropertyName("Content")
                    writer.WriteValue(marketIndicator.DMI(index, GlobalDefine.OutputStyle.S001))
                    writer.WriteEndObject()

                    writer.WriteStartObject()
                    writer.WritePropertyName("Id")
                    writer.WriteValue("105")
                    writer.WritePropertyName("Name")
                    writer.WriteValue("ADX")
                    writer.WritePropertyName("Label")
                    writer.WriteValue("ADX")
                    writer.WritePropertyName("ForeColor")
                    writer.WriteValue(Utilities.Utilities.GetHexFromColor(marketIndicator.ADX_ForeColor(CInt(marketIndicator.ADX(index, GlobalDefine.OutputStyle.S001)), outputStyle)))
                    writer.WritePropertyName("BackColor")
                    writer.WriteValue(Utilities.Utilities.GetHexFromColor(marketIndicator.ADX_BackColor(CInt(marketIndicator.ADX(index, GlobalDefine.OutputStyle.S001)), outputStyle)))
                    writer.WritePropertyName("Content")
                    writer.WriteValue(marketIndicator.ADX(index, GlobalDefine.OutputStyle.S001))
                    writer.WriteEndObject()

                    writer.WriteStartObject()
                    writer.WritePropertyName("Id")
                    writer.WriteValue("106")
                    writer.WritePropertyName("Name")
                    writer.WriteValue("RSI")
                    writer.WritePropertyName("Label")
                    writer.WriteValue("RSI")
                    writer.WritePropertyName("ForeColor")
                    writer.WriteValue(Utilities.Utilities.GetHexFromColor(marketIndicator.RSI_ForeColor(CInt(marketIndicator.RSI(index, GlobalDefine.OutputStyle.S001)), outputStyle)))
                    writer.WritePropertyName("BackColor")
                    writer.WriteValue(Utilities.Utilities.GetHexFromColor(marketIndicator.RSI_BackColor(CInt(marketIndicator.RSI(index, GlobalDefine.OutputStyle.S001)), outputStyle)))
                    writer.WritePropertyName("Content")
                    writer.WriteValue(marketIndicator.RSI(index, GlobalDefine.OutputStyle.S001))
                    writer.WriteEndObject()

                    writer.WriteStartObject()
                    writer.WritePropertyName("Id")
                    writer.WriteValue("107")
                    writer.WritePropertyName("Name")
                    writer.WriteValue("SSTOC")
                    writer.WritePropertyName("Label")
                    writer.WriteValue("SSTOC")
                    writer.WritePropertyName("ForeColor")
                    writer.WriteValue(Utilities.Utilities.GetHexFromColor(marketIndicator.SSTOC_ForeColor(CInt(marketIndicator.SSTOC(index, GlobalDefine.OutputStyle.S001)), outputStyle)))
                    writer.WritePropertyName("BackColor")
                    writer.WriteValue(Utilities.Utilities.GetHexFromColor(marketIndicator.SSTOC_BackColor(CInt(marketIndicator.SSTOC(index, GlobalDefine.OutputStyle.S001)), outputStyle)))
                    writer.WritePropertyName("Content")
                    writer.WriteValue(marketIndicator.SSTOC(index, GlobalDefine.OutputStyle.S001))
                    writer.WriteEndObject()

                    writer.WriteStartObject()
                    writer.WritePropertyName("Id")
                    writer.WriteValue("108")
                    writer.WritePropertyName("Name")
                    writer.WriteValue("DC")
                    writer.WritePropertyName("Label")
                    writer.WriteValue("DC")
                    writer.WritePropertyName("ForeColor")
                    writer.WriteValue(Utilities.Utilities.GetHexFromColor(marketIndicator.DC_ForeColor(CInt(marketIndicator.DC(index, GlobalDefine.OutputStyle.S001)), outputStyle)))
                    writer.WritePropertyName("BackColor")
                    writer.WriteValue(Utilities.Utilities.GetHexFromColor(marketIndicator.DC_BackColor(CInt(marketIndicator.DC(index, GlobalDefine.OutputStyle.S001)), outputStyle)))
                    writer.WritePropertyName("Content")
                    writer.WriteValue(marketIndicator.DC(index, GlobalDefine.OutputStyle.S001))
                    writer.WriteEndObject()

            End Select

            ' Closes the Value array only. The enclosing Values object is left open for
            ' WriteMarketColorData to close.
            writer.WriteEndArray()
            Return True
        End Function

        ''' <summary>
        ''' Adds the Value array of the metrics group inside the Values object opened by
        ''' WritePriceMapMetricData. Colors come from the indicator value computed in style S001 and
        ''' are looked up with outputStyle. Content depends on the style: with S005 it is the _D
        ''' variant formatted to the symbol's decimal length, otherwise the ToString of the S001
        ''' value. Either way Content is a String and is written as a JSON string.
        ''' </summary>
        Public Function WritePriceMapMetricValues(ByRef writer As Global.Newtonsoft.Json.JsonWriter, _
                                         ByVal index As Integer, _
                                         ByVal marketIndicator As Data.Indicator.MarketIndicator, _
                                         ByVal marketPriceMap As Data.PriceMap.MarketPriceMap, _
                                         Optional ByVal outputView As GlobalDefine.OutputView = GlobalDefine.OutputView.V001, _
                                         Optional ByVal outputStyle As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Boolean
            writer.WritePropertyName("Value")
            writer.WriteStartArray()
            Select Case outputView
                Case GlobalDefine.OutputView.V001
                    writer.WriteStartObject()
                    writer.WritePropertyName("Id")
                    writer.WriteValue("200")
                    writer.WritePropertyName("Name")
                    writer.WriteValue("APMD")
                    writer.WritePropertyName("Label")
                    writer.WriteValue("APMD")
                    writer.WritePropertyName("ForeColor")
                    writer.WriteValue(Utilities.Utilities.GetHexFromColor(marketIndicator.APMD_ForeColor(marketIndicator.APMD(index, marketPriceMap, GlobalDefine.OutputStyle.S001), outputStyle)))
                    writer.WritePropertyName("BackColor")
                    writer.WriteValue(Utilities.Utilities.GetHexFromColor(marketIndicator.APMD_BackColor(marketIndicator.APMD(index, marketPriceMap, GlobalDefine.OutputStyle.S001), outputStyle)))
                    writer.WritePropertyName("Content")
                    ' For S005, the format is "N" followed by the decimal length of the symbol in
                    ' S001 style. With a length of 2 the format is "N2", and 1234.5 prints as
                    ' 1,234.50. The group separator and decimal mark come from the current
                    ' culture, because no culture is passed.
                    If outputStyle = GlobalDefine.OutputStyle.S005 Then
                        writer.WriteValue(marketIndicator.APMD_D(index, marketPriceMap, GlobalDefine.OutputStyle.S001, True).ToString("N" & marketPriceMap.SymbolDecimalLength(marketIndicator.MarketSymbol(index, GlobalDefine.OutputStyle.S001, True)).ToString))
                    Else
                        ' Any other style writes the default ToString of the S001 value. Neither
                        ' the _D variant nor the decimal length lookup is used on this path.
                        writer.WriteValue(marketIndicator.APMD(index, marketPriceMap, GlobalDefine.OutputStyle.S001).ToString)
                    End If
                    writer.WriteEndObject()
                ' Every other view gets four metrics, Ids 200 to 203. The APMD block repeats the
                ' V001 case. VAR, AD and MSD follow the same pattern: color lookups from the S001
                ' value, and Content from either the formatted _D value under S005 or the plain
                ' ToString.
                Case Else
                    writer.WriteStartObject()
                    writer.WritePropertyName("Id")
                    writer.WriteValue("200")
                    writer.WritePropertyName("Name")
                    writer.WriteValue("APMD")
                    writer.WritePropertyName("Label")
                    writer.WriteValue("APMD")
                    writer.WritePropertyName("ForeColor")
                    writer.WriteValue(Utilities.Utilities.GetHexFromColor(marketIndicator.APMD_ForeColor(marketIndicator.APMD(index, marketPriceMap, GlobalDefine.OutputStyle.S001), outputStyle)))
                    writer.WritePropertyName("BackColor")
                    writer.WriteValue(Utilities.Utilities.GetHexFromColor(marketIndicator.APMD_BackColor(marketIndicator.APMD(index, marketPriceMap, GlobalDefine.OutputStyle.S001), outputStyle)))
                    writer.WritePropertyName("Content")
                    If outputStyle = GlobalDefine.OutputStyle.S005 Then
                        writer.WriteValue(marketIndicator.APMD_D(index, marketPriceMap, GlobalDefine.OutputStyle.S001, True).ToString("N" & marketPriceMap.SymbolDecimalLength(marketIndicator.MarketSymbol(index, GlobalDefine.OutputStyle.S001, True)).ToString))
                    Else
                        writer.WriteValue(marketIndicator.APMD(index, marketPriceMap, GlobalDefine.OutputStyle.S001).ToString)
                    End If
                    writer.WriteEndObject()

                    writer.WriteStartObject()
                    writer.WritePropertyName("Id")
                    writer.WriteValue("201")
                    writer.WritePropertyName("Name")
                    writer.WriteValue("VAR")
                    writer.WritePropertyName("Label")
                    writer.WriteValue("VAR")
                    writer.WritePropertyName("ForeColor")
                    writer.WriteValue(Utilities.Utilities.GetHexFromColor(marketIndicator.VAR_ForeColor(marketIndicator.VAR(index, marketPriceMap, GlobalDefine.OutputStyle.S001), outputStyle)))
                    writer.WritePropertyName("BackColor")
                    writer.WriteValue(Utilities.Utilities.GetHexFromColor(marketIndicator.VAR_BackColor(marketIndicator.VAR(index, marketPriceMap, GlobalDefine.OutputStyle.S001), outputStyle)))
                    writer.WritePropertyName("Content")
                    If outputStyle = GlobalDefine.OutputStyle.S005 Then
                        writer.WriteValue(marketIndicator.VAR_D(index, marketPriceMap, GlobalDefine.OutputStyle.S001, True).ToString("N" & marketPriceMap.SymbolDecimalLength(marketIndicator.MarketSymbol(index, GlobalDefine.OutputStyle.S001, True)).ToString))
                    Else
                        writer.WriteValue(marketIndicator.VAR(index, marketPriceMap, GlobalDefine.OutputStyle.S001).ToString)
                    End If
                    writer.WriteEndObject()

                    writer.WriteStartObject()
                    writer.WritePropertyName("Id")
                    writer.WriteValue("202")
                    writer.WritePropertyName("Name")
                    writer.WriteValue("AD")
                    writer.WritePropertyName("Label")
                    writer.WriteValue("AD")
                    writer.WritePropertyName("ForeColor")
                    writer.WriteValue(Utilities.Utilities.GetHexFromColor(marketIndicator.AD_ForeColor(marketIndicator.AD(index, marketPriceMap, GlobalDefine.OutputStyle.S001), outputStyle)))
                    writer.WritePropertyName("BackColor")
                    writer.WriteValue(Utilities.Utilities.GetHexFromColor(marketIndicator.AD_BackColor(marketIndicator.AD(index, marketPriceMap, GlobalDefine.OutputStyle.S001), outputStyle)))
                    writer.WritePropertyName("Content")
                    If outputStyle = GlobalDefine.OutputStyle.S005 Then
                        writer.WriteValue(marketIndicator.AD_D(index, marketPriceMap, GlobalDefine.OutputStyle.S001, True).ToString("N" & marketPriceMap.SymbolDecimalLength(marketIndicator.MarketSymbol(index, GlobalDefine.OutputStyle.S001, True)).ToString))
                    Else
                        writer.WriteValue(marketIndicator.AD(index, marketPriceMap, GlobalDefine.OutputStyle.S001).ToString)
                    End If
                    writer.WriteEndObject()

                    writer.WriteStartObject()
                    writer.WritePropertyName("Id")
                    writer.WriteValue("203")
                    writer.WritePropertyName("Name")
                    writer.WriteValue("MSD")
                    writer.WritePropertyName("Label")
                    writer.WriteValue("MSD")
                    writer.WritePropertyName("ForeColor")
                    writer.WriteValue(Utilities.Utilities.GetHexFromColor(marketIndicator.MSD_ForeColor(marketIndicator.MSD(index, marketPriceMap, GlobalDefine.OutputStyle.S001), outputStyle)))
                    writer.WritePropertyName("BackColor")
                    writer.WriteValue(Utilities.Utilities.GetHexFromColor(marketIndicator.MSD_BackColor(marketIndicator.MSD(index, marketPriceMap, GlobalDefine.OutputStyle.S001), outputStyle)))
                    writer.WritePropertyName("Content")
                    If outputStyle = GlobalDefine.OutputStyle.S005 Then
                        writer.WriteValue(marketIndicator.MSD_D(index, marketPriceMap, GlobalDefine.OutputStyle.S001, True).ToString("N" & marketPriceMap.SymbolDecimalLength(marketIndicator.MarketSymbol(index, GlobalDefine.OutputStyle.S001, True)).ToString))
                    Else
                        writer.WriteValue(marketIndicator.MSD(index, marketPriceMap, GlobalDefine.OutputStyle.S001).ToString)
                    End If
                    writer.WriteEndObject()
            End Select

            ' Closes the Value array only. WritePriceMapMetricData closes Values and the indicator
            ' object.
            writer.WriteEndArray()
            Return True
        End Function

        ''' <summary>
        ''' Adds the Value array of the price map structure group inside the Values object opened by
        ''' WriteMarketPriceMapData. No entry uses index or marketIndicator; each is read from
        ''' marketPriceMap by indicator type with ArrayIndexBase.MapDir. Which contract the values
        ''' describe therefore depends on marketPriceMap's own state. CreateJSONFile calls
        ''' SetPriceMapStartIndex for the contract just before this group is written.
        ''' </summary>
        Public Function WritePriceMapValues(ByRef writer As Global.Newtonsoft.Json.JsonWriter, _
                                         ByVal index As Integer, _
                                         ByVal marketIndicator As Data.Indicator.MarketIndicator, _
                                         ByVal marketPriceMap As Data.PriceMap.MarketPriceMap, _
                                         Optional ByVal outputView As GlobalDefine.OutputView = GlobalDefine.OutputView.V001, _
                                         Optional ByVal outputStyle As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Boolean
            writer.WritePropertyName("Value")
            writer.WriteStartArray()

            Select Case outputView
                ' The overlay views put R and CP at the head of the array and CN at its tail,
                ' around the 25 shared entries, for 28 in all. Other views skip both Select blocks
                ' and get only the 25.
                Case GlobalDefine.OutputView.V005, GlobalDefine.OutputView.V011, GlobalDefine.OutputView.V021, GlobalDefine.OutputView.V031
                    ' The fixed entries use literal Id, Name and Label (300, R and R here) instead
                    ' of GetId, GetName and GetLabel. Each sets its own flag to the literal
                    ' "True": R's R flag here, CP's CP flag on the next line, and CN's CN flag in
                    ' the closing block. The other two flags of each entry are asked from
                    ' marketPriceMap.
                    WritePriceMapObject(writer, "300", "R", "R", Utilities.Utilities.GetHexFromColor(marketPriceMap.ForeColor(Data.PriceMap.MarketPriceMap.IndicatorType.R, outputStyle, True, False)), Utilities.Utilities.GetHexFromColor(marketPriceMap.BackColor(Data.PriceMap.MarketPriceMap.IndicatorType.R, outputStyle, True, False)), "True", Utilities.Utilities.GetBooleanString(marketPriceMap.IsPlusC(Data.PriceMap.MarketPriceMap.IndicatorType.R, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsMinusC(Data.PriceMap.MarketPriceMap.IndicatorType.R, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), marketPriceMap.Indicator(Data.PriceMap.MarketPriceMap.IndicatorType.R, outputStyle, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir))
                    WritePriceMapObject(writer, "301", "CP", "+c", Utilities.Utilities.GetHexFromColor(marketPriceMap.ForeColor(Data.PriceMap.MarketPriceMap.IndicatorType.PlusC, outputStyle, True, False)), Utilities.Utilities.GetHexFromColor(marketPriceMap.BackColor(Data.PriceMap.MarketPriceMap.IndicatorType.PlusC, outputStyle, True, False)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsR(Data.PriceMap.MarketPriceMap.IndicatorType.PlusC, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), "True", Utilities.Utilities.GetBooleanString(marketPriceMap.IsMinusC(Data.PriceMap.MarketPriceMap.IndicatorType.PlusC, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), marketPriceMap.Indicator(Data.PriceMap.MarketPriceMap.IndicatorType.PlusC, outputStyle, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir))
            End Select
            ' The shared entries run from UL09 down to UL01, then CRXPlus, UP, CRPlus, DIR,
            ' CRMinus, DP and CRXMinus, then DL01 up to DL09. The array keeps this order, so a
            ' reader that takes entries by position depends on it. Id and Name are looked up with
            ' MapDir, while Label is looked up by type alone.
            WritePriceMapObject(writer, marketPriceMap.GetId(Data.PriceMap.MarketPriceMap.IndicatorType.UL09, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir), marketPriceMap.GetName(Data.PriceMap.MarketPriceMap.IndicatorType.UL09, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir), marketPriceMap.GetLabel(Data.PriceMap.MarketPriceMap.IndicatorType.UL09), Utilities.Utilities.GetHexFromColor(marketPriceMap.ForeColor(Data.PriceMap.MarketPriceMap.IndicatorType.UL09, outputStyle, True, False)), Utilities.Utilities.GetHexFromColor(marketPriceMap.BackColor(Data.PriceMap.MarketPriceMap.IndicatorType.UL09, outputStyle, True, False)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsR(Data.PriceMap.MarketPriceMap.IndicatorType.UL09, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsPlusC(Data.PriceMap.MarketPriceMap.IndicatorType.UL09, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsMinusC(Data.PriceMap.MarketPriceMap.IndicatorType.UL09, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), marketPriceMap.Indicator(Data.PriceMap.MarketPriceMap.IndicatorType.UL09, outputStyle, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir))
            WritePriceMapObject(writer, marketPriceMap.GetId(Data.PriceMap.MarketPriceMap.IndicatorType.UL08, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir), marketPriceMap.GetName(Data.PriceMap.MarketPriceMap.IndicatorType.UL08, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir), marketPriceMap.GetLabel(Data.PriceMap.MarketPriceMap.IndicatorType.UL08), Utilities.Utilities.GetHexFromColor(marketPriceMap.ForeColor(Data.PriceMap.MarketPriceMap.IndicatorType.UL08, outputStyle, True, False)), Utilities.Utilities.GetHexFromColor(marketPriceMap.BackColor(Data.PriceMap.MarketPriceMap.IndicatorType.UL08, outputStyle, True, False)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsR(Data.PriceMap.MarketPriceMap.IndicatorType.UL08, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsPlusC(Data.PriceMap.MarketPriceMap.IndicatorType.UL08, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsMinusC(Data.PriceMap.MarketPriceMap.IndicatorType.UL08, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), marketPriceMap.Indicator(Data.PriceMap.MarketPriceMap.IndicatorType.UL08, outputStyle, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir))
            WritePriceMapObject(writer, marketPriceMap.GetId(Data.PriceMap.MarketPriceMap.IndicatorType.UL07, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir), marketPriceMap.GetName(Data.PriceMap.MarketPriceMap.IndicatorType.UL07, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir), marketPriceMap.GetLabel(Data.PriceMap.MarketPriceMap.IndicatorType.UL07), Utilities.Utilities.GetHexFromColor(marketPriceMap.ForeColor(Data.PriceMap.MarketPriceMap.IndicatorType.UL07, outputStyle, True, False)), Utilities.Utilities.GetHexFromColor(marketPriceMap.BackColor(Data.PriceMap.MarketPriceMap.IndicatorType.UL07, outputStyle, True, False)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsR(Data.PriceMap.MarketPriceMap.IndicatorType.UL07, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsPlusC(Data.PriceMap.MarketPriceMap.IndicatorType.UL07, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsMinusC(Data.PriceMap.MarketPriceMap.IndicatorType.UL07, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), marketPriceMap.Indicator(Data.PriceMap.MarketPriceMap.IndicatorType.UL07, outputStyle, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir))
            WritePriceMapObject(writer, marketPriceMap.GetId(Data.PriceMap.MarketPriceMap.IndicatorType.UL06, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir), marketPriceMap.GetName(Data.PriceMap.MarketPriceMap.IndicatorType.UL06, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir), marketPriceMap.GetLabel(Data.PriceMap.MarketPriceMap.IndicatorType.UL06), Utilities.Utilities.GetHexFromColor(marketPriceMap.ForeColor(Data.PriceMap.MarketPriceMap.IndicatorType.UL06, outputStyle, True, False)), Utilities.Utilities.GetHexFromColor(marketPriceMap.BackColor(Data.PriceMap.MarketPriceMap.IndicatorType.UL06, outputStyle, True, False)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsR(Data.PriceMap.MarketPriceMap.IndicatorType.UL06, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsPlusC(Data.PriceMap.MarketPriceMap.IndicatorType.UL06, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsMinusC(Data.PriceMap.MarketPriceMap.IndicatorType.UL06, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), marketPriceMap.Indicator(Data.PriceMap.MarketPriceMap.IndicatorType.UL06, outputStyle, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir))
            WritePriceMapObject(writer, marketPriceMap.GetId(Data.PriceMap.MarketPriceMap.IndicatorType.UL05, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir), marketPriceMap.GetName(Data.PriceMap.MarketPriceMap.IndicatorType.UL05, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir), marketPriceMap.GetLabel(Data.PriceMap.MarketPriceMap.IndicatorType.UL05), Utilities.Utilities.GetHexFromColor(marketPriceMap.ForeColor(Data.PriceMap.MarketPriceMap.IndicatorType.UL05, outputStyle, True, False)), Utilities.Utilities.GetHexFromColor(marketPriceMap.BackColor(Data.PriceMap.MarketPriceMap.IndicatorType.UL05, outputStyle, True, False)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsR(Data.PriceMap.MarketPriceMap.IndicatorType.UL05, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsPlusC(Data.PriceMap.MarketPriceMap.IndicatorType.UL05, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsMinusC(Data.PriceMap.MarketPriceMap.IndicatorType.UL05, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), marketPriceMap.Indicator(Data.PriceMap.MarketPriceMap.IndicatorType.UL05, outputStyle, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir))
            WritePriceMapObject(writer, marketPriceMap.GetId(Data.PriceMap.MarketPriceMap.IndicatorType.UL04, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir), marketPriceMap.GetName(Data.PriceMap.MarketPriceMap.IndicatorType.UL04, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir), marketPriceMap.GetLabel(Data.PriceMap.MarketPriceMap.IndicatorType.UL04), Utilities.Utilities.GetHexFromColor(marketPriceMap.ForeColor(Data.PriceMap.MarketPriceMap.IndicatorType.UL04, outputStyle, True, False)), Utilities.Utilities.GetHexFromColor(marketPriceMap.BackColor(Data.PriceMap.MarketPriceMap.IndicatorType.UL04, outputStyle, True, False)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsR(Data.PriceMap.MarketPriceMap.IndicatorType.UL04, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsPlusC(Data.PriceMap.MarketPriceMap.IndicatorType.UL04, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsMinusC(Data.PriceMap.MarketPriceMap.IndicatorType.UL04, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), marketPriceMap.Indicator(Data.PriceMap.MarketPriceMap.IndicatorType.UL04, outputStyle, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir))
            WritePriceMapObject(writer, marketPriceMap.GetId(Data.PriceMap.MarketPriceMap.IndicatorType.UL03, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir), marketPriceMap.GetName(Data.PriceMap.MarketPriceMap.IndicatorType.UL03, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir), marketPriceMap.GetLabel(Data.PriceMap.MarketPriceMap.IndicatorType.UL03), Utilities.Utilities.GetHexFromColor(marketPriceMap.ForeColor(Data.PriceMap.MarketPriceMap.IndicatorType.UL03, outputStyle, True, False)), Utilities.Utilities.GetHexFromColor(marketPriceMap.BackColor(Data.PriceMap.MarketPriceMap.IndicatorType.UL03, outputStyle, True, False)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsR(Data.PriceMap.MarketPriceMap.IndicatorType.UL03, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsPlusC(Data.PriceMap.MarketPriceMap.IndicatorType.UL03, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsMinusC(Data.PriceMap.MarketPriceMap.IndicatorType.UL03, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), marketPriceMap.Indicator(Data.PriceMap.MarketPriceMap.IndicatorType.UL03, outputStyle, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir))
            WritePriceMapObject(writer, marketPriceMap.GetId(Data.PriceMap.MarketPriceMap.IndicatorType.UL02, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir), marketPriceMap.GetName(Data.PriceMap.MarketPriceMap.IndicatorType.UL02, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir), marketPriceMap.GetLabel(Data.PriceMap.MarketPriceMap.IndicatorType.UL02), Utilities.Utilities.GetHexFromColor(marketPriceMap.ForeColor(Data.PriceMap.MarketPriceMap.IndicatorType.UL02, outputStyle, True, False)), Utilities.Utilities.GetHexFromColor(marketPriceMap.BackColor(Data.PriceMap.MarketPriceMap.IndicatorType.UL02, outputStyle, True, False)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsR(Data.PriceMap.MarketPriceMap.IndicatorType.UL02, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsPlusC(Data.PriceMap.MarketPriceMap.IndicatorType.UL02, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsMinusC(Data.PriceMap.MarketPriceMap.IndicatorType.UL02, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), marketPriceMap.Indicator(Data.PriceMap.MarketPriceMap.IndicatorType.UL02, outputStyle, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir))
            WritePriceMapObject(writer, marketPriceMap.GetId(Data.PriceMap.MarketPriceMap.IndicatorType.UL01, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir), marketPriceMap.GetName(Data.PriceMap.MarketPriceMap.IndicatorType.UL01, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir), marketPriceMap.GetLabel(Data.PriceMap.MarketPriceMap.IndicatorType.UL01), Utilities.Utilities.GetHexFromColor(marketPriceMap.ForeColor(Data.PriceMap.MarketPriceMap.IndicatorType.UL01, outputStyle, True, False)), Utilities.Utilities.GetHexFromColor(marketPriceMap.BackColor(Data.PriceMap.MarketPriceMap.IndicatorType.UL01, outputStyle, True, False)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsR(Data.PriceMap.MarketPriceMap.IndicatorType.UL01, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsPlusC(Data.PriceMap.MarketPriceMap.IndicatorType.UL01, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsMinusC(Data.PriceMap.MarketPriceMap.IndicatorType.UL01, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), marketPriceMap.Indicator(Data.PriceMap.MarketPriceMap.IndicatorType.UL01, outputStyle, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir))
            WritePriceMapObject(writer, marketPriceMap.GetId(Data.PriceMap.MarketPriceMap.IndicatorType.CRXPlus, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir), marketPriceMap.GetName(Data.PriceMap.MarketPriceMap.IndicatorType.CRXPlus, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir), marketPriceMap.GetLabel(Data.PriceMap.MarketPriceMap.IndicatorType.CRXPlus), Utilities.Utilities.GetHexFromColor(marketPriceMap.ForeColor(Data.PriceMap.MarketPriceMap.IndicatorType.CRXPlus, outputStyle, True, False)), Utilities.Utilities.GetHexFromColor(marketPriceMap.BackColor(Data.PriceMap.MarketPriceMap.IndicatorType.CRXPlus, outputStyle, True, False)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsR(Data.PriceMap.MarketPriceMap.IndicatorType.CRXPlus, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsPlusC(Data.PriceMap.MarketPriceMap.IndicatorType.CRXPlus, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsMinusC(Data.PriceMap.MarketPriceMap.IndicatorType.CRXPlus, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), marketPriceMap.Indicator(Data.PriceMap.MarketPriceMap.IndicatorType.CRXPlus, outputStyle, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir))
            WritePriceMapObject(writer, marketPriceMap.GetId(Data.PriceMap.MarketPriceMap.IndicatorType.UP, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir), marketPriceMap.GetName(Data.PriceMap.MarketPriceMap.IndicatorType.UP, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir), marketPriceMap.GetLabel(Data.PriceMap.MarketPriceMap.IndicatorType.UP), Utilities.Utilities.GetHexFromColor(marketPriceMap.ForeColor(Data.PriceMap.MarketPriceMap.IndicatorType.UP, outputStyle, True, False)), Utilities.Utilities.GetHexFromColor(marketPriceMap.BackColor(Data.PriceMap.MarketPriceMap.IndicatorType.UP, outputStyle, True, False)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsR(Data.PriceMap.MarketPriceMap.IndicatorType.UP, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsPlusC(Data.PriceMap.MarketPriceMap.IndicatorType.UP, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsMinusC(Data.PriceMap.MarketPriceMap.IndicatorType.UP, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), marketPriceMap.Indicator(Data.PriceMap.MarketPriceMap.IndicatorType.UP, outputStyle, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir))
            WritePriceMapObject(writer, marketPriceMap.GetId(Data.PriceMap.MarketPriceMap.IndicatorType.CRPlus, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir), marketPriceMap.GetName(Data.PriceMap.MarketPriceMap.IndicatorType.CRPlus, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir), marketPriceMap.GetLabel(Data.PriceMap.MarketPriceMap.IndicatorType.CRPlus), Utilities.Utilities.GetHexFromColor(marketPriceMap.ForeColor(Data.PriceMap.MarketPriceMap.IndicatorType.CRPlus, outputStyle, True, False)), Utilities.Utilities.GetHexFromColor(marketPriceMap.BackColor(Data.PriceMap.MarketPriceMap.IndicatorType.CRPlus, outputStyle, True, False)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsR(Data.PriceMap.MarketPriceMap.IndicatorType.CRPlus, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsPlusC(Data.PriceMap.MarketPriceMap.IndicatorType.CRPlus, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsMinusC(Data.PriceMap.MarketPriceMap.IndicatorType.CRPlus, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), marketPriceMap.Indicator(Data.PriceMap.MarketPriceMap.IndicatorType.CRPlus, outputStyle, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir))
            WritePriceMapObject(writer, marketPriceMap.GetId(Data.PriceMap.MarketPriceMap.IndicatorType.DIR, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir), marketPriceMap.GetName(Data.PriceMap.MarketPriceMap.IndicatorType.DIR, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir), marketPriceMap.GetLabel(Data.PriceMap.MarketPriceMap.IndicatorType.DIR), Utilities.Utilities.GetHexFromColor(marketPriceMap.ForeColor(Data.PriceMap.MarketPriceMap.IndicatorType.DIR, outputStyle, True, False)), Utilities.Utilities.GetHexFromColor(marketPriceMap.BackColor(Data.PriceMap.MarketPriceMap.IndicatorType.DIR, outputStyle, True, False)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsR(Data.PriceMap.MarketPriceMap.IndicatorType.DIR, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsPlusC(Data.PriceMap.MarketPriceMap.IndicatorType.DIR, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsMinusC(Data.PriceMap.MarketPriceMap.IndicatorType.DIR, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), marketPriceMap.Indicator(Data.PriceMap.MarketPriceMap.IndicatorType.DIR, outputStyle, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir))
            WritePriceMapObject(writer, marketPriceMap.GetId(Data.PriceMap.MarketPriceMap.IndicatorType.CRMinus, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir), marketPriceMap.GetName(Data.PriceMap.MarketPriceMap.IndicatorType.CRMinus, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir), marketPriceMap.GetLabel(Data.PriceMap.MarketPriceMap.IndicatorType.CRMinus), Utilities.Utilities.GetHexFromColor(marketPriceMap.ForeColor(Data.PriceMap.MarketPriceMap.IndicatorType.CRMinus, outputStyle, True, False)), Utilities.Utilities.GetHexFromColor(marketPriceMap.BackColor(Data.PriceMap.MarketPriceMap.IndicatorType.CRMinus, outputStyle, True, False)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsR(Data.PriceMap.MarketPriceMap.IndicatorType.CRMinus, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsPlusC(Data.PriceMap.MarketPriceMap.IndicatorType.CRMinus, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsMinusC(Data.PriceMap.MarketPriceMap.IndicatorType.CRMinus, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), marketPriceMap.Indicator(Data.PriceMap.MarketPriceMap.IndicatorType.CRMinus, outputStyle, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir))
            WritePriceMapObject(writer, marketPriceMap.GetId(Data.PriceMap.MarketPriceMap.IndicatorType.DP, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir), marketPriceMap.GetName(Data.PriceMap.MarketPriceMap.IndicatorType.DP, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir), marketPriceMap.GetLabel(Data.PriceMap.MarketPriceMap.IndicatorType.DP), Utilities.Utilities.GetHexFromColor(marketPriceMap.ForeColor(Data.PriceMap.MarketPriceMap.IndicatorType.DP, outputStyle, True, False)), Utilities.Utilities.GetHexFromColor(marketPriceMap.BackColor(Data.PriceMap.MarketPriceMap.IndicatorType.DP, outputStyle, True, False)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsR(Data.PriceMap.MarketPriceMap.IndicatorType.DP, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsPlusC(Data.PriceMap.MarketPriceMap.IndicatorType.DP, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsMinusC(Data.PriceMap.MarketPriceMap.IndicatorType.DP, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), marketPriceMap.Indicator(Data.PriceMap.MarketPriceMap.IndicatorType.DP, outputStyle, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir))
            WritePriceMapObject(writer, marketPriceMap.GetId(Data.PriceMap.MarketPriceMap.IndicatorType.CRXMinus, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir), marketPriceMap.GetName(Data.PriceMap.MarketPriceMap.IndicatorType.CRXMinus, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir), marketPriceMap.GetLabel(Data.PriceMap.MarketPriceMap.IndicatorType.CRXMinus), Utilities.Utilities.GetHexFromColor(marketPriceMap.ForeColor(Data.PriceMap.MarketPriceMap.IndicatorType.CRXMinus, outputStyle, True, False)), Utilities.Utilities.GetHexFromColor(marketPriceMap.BackColor(Data.PriceMap.MarketPriceMap.IndicatorType.CRXMinus, outputStyle, True, False)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsR(Data.PriceMap.MarketPriceMap.IndicatorType.CRXMinus, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsPlusC(Data.PriceMap.MarketPriceMap.IndicatorType.CRXMinus, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsMinusC(Data.PriceMap.MarketPriceMap.IndicatorType.CRXMinus, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), marketPriceMap.Indicator(Data.PriceMap.MarketPriceMap.IndicatorType.CRXMinus, outputStyle, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir))
            ' The DL entries run upward from DL01 to DL09, mirroring the UL entries above. Adding
            ' a level means inserting a line at the right place here and raising both Count
            ' literals in WriteMarketPriceMapData.
            WritePriceMapObject(writer, marketPriceMap.GetId(Data.PriceMap.MarketPriceMap.IndicatorType.DL01, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir), marketPriceMap.GetName(Data.PriceMap.MarketPriceMap.IndicatorType.DL01, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir), marketPriceMap.GetLabel(Data.PriceMap.MarketPriceMap.IndicatorType.DL01), Utilities.Utilities.GetHexFromColor(marketPriceMap.ForeColor(Data.PriceMap.MarketPriceMap.IndicatorType.DL01, outputStyle, True, False)), Utilities.Utilities.GetHexFromColor(marketPriceMap.BackColor(Data.PriceMap.MarketPriceMap.IndicatorType.DL01, outputStyle, True, False)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsR(Data.PriceMap.MarketPriceMap.IndicatorType.DL01, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsPlusC(Data.PriceMap.MarketPriceMap.IndicatorType.DL01, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsMinusC(Data.PriceMap.MarketPriceMap.IndicatorType.DL01, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), marketPriceMap.Indicator(Data.PriceMap.MarketPriceMap.IndicatorType.DL01, outputStyle, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir))
            WritePriceMapObject(writer, marketPriceMap.GetId(Data.PriceMap.MarketPriceMap.IndicatorType.DL02, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir), marketPriceMap.GetName(Data.PriceMap.MarketPriceMap.IndicatorType.DL02, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir), marketPriceMap.GetLabel(Data.PriceMap.MarketPriceMap.IndicatorType.DL02), Utilities.Utilities.GetHexFromColor(marketPriceMap.ForeColor(Data.PriceMap.MarketPriceMap.IndicatorType.DL02, outputStyle, True, False)), Utilities.Utilities.GetHexFromColor(marketPriceMap.BackColor(Data.PriceMap.MarketPriceMap.IndicatorType.DL02, outputStyle, True, False)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsR(Data.PriceMap.MarketPriceMap.IndicatorType.DL02, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsPlusC(Data.PriceMap.MarketPriceMap.IndicatorType.DL02, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsMinusC(Data.PriceMap.MarketPriceMap.IndicatorType.DL02, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), marketPriceMap.Indicator(Data.PriceMap.MarketPriceMap.IndicatorType.DL02, outputStyle, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir))
            WritePriceMapObject(writer, marketPriceMap.GetId(Data.PriceMap.MarketPriceMap.IndicatorType.DL03, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir), marketPriceMap.GetName(Data.PriceMap.MarketPriceMap.IndicatorType.DL03, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir), marketPriceMap.GetLabel(Data.PriceMap.MarketPriceMap.IndicatorType.DL03), Utilities.Utilities.GetHexFromColor(marketPriceMap.ForeColor(Data.PriceMap.MarketPriceMap.IndicatorType.DL03, outputStyle, True, False)), Utilities.Utilities.GetHexFromColor(marketPriceMap.BackColor(Data.PriceMap.MarketPriceMap.IndicatorType.DL03, outputStyle, True, False)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsR(Data.PriceMap.MarketPriceMap.IndicatorType.DL03, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsPlusC(Data.PriceMap.MarketPriceMap.IndicatorType.DL03, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsMinusC(Data.PriceMap.MarketPriceMap.IndicatorType.DL03, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), marketPriceMap.Indicator(Data.PriceMap.MarketPriceMap.IndicatorType.DL03, outputStyle, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir))
            WritePriceMapObject(writer, marketPriceMap.GetId(Data.PriceMap.MarketPriceMap.IndicatorType.DL04, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir), marketPriceMap.GetName(Data.PriceMap.MarketPriceMap.IndicatorType.DL04, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir), marketPriceMap.GetLabel(Data.PriceMap.MarketPriceMap.IndicatorType.DL04), Utilities.Utilities.GetHexFromColor(marketPriceMap.ForeColor(Data.PriceMap.MarketPriceMap.IndicatorType.DL04, outputStyle, True, False)), Utilities.Utilities.GetHexFromColor(marketPriceMap.BackColor(Data.PriceMap.MarketPriceMap.IndicatorType.DL04, outputStyle, True, False)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsR(Data.PriceMap.MarketPriceMap.IndicatorType.DL04, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsPlusC(Data.PriceMap.MarketPriceMap.IndicatorType.DL04, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsMinusC(Data.PriceMap.MarketPriceMap.IndicatorType.DL04, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), marketPriceMap.Indicator(Data.PriceMap.MarketPriceMap.IndicatorType.DL04, outputStyle, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir))
            WritePriceMapObject(writer, marketPriceMap.GetId(Data.PriceMap.MarketPriceMap.IndicatorType.DL05, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir), marketPriceMap.GetName(Data.PriceMap.MarketPriceMap.IndicatorType.DL05, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir), marketPriceMap.GetLabel(Data.PriceMap.MarketPriceMap.IndicatorType.DL05), Utilities.Utilities.GetHexFromColor(marketPriceMap.ForeColor(Data.PriceMap.MarketPriceMap.IndicatorType.DL05, outputStyle, True, False)), Utilities.Utilities.GetHexFromColor(marketPriceMap.BackColor(Data.PriceMap.MarketPriceMap.IndicatorType.DL05, outputStyle, True, False)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsR(Data.PriceMap.MarketPriceMap.IndicatorType.DL05, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsPlusC(Data.PriceMap.MarketPriceMap.IndicatorType.DL05, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsMinusC(Data.PriceMap.MarketPriceMap.IndicatorType.DL05, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), marketPriceMap.Indicator(Data.PriceMap.MarketPriceMap.IndicatorType.DL05, outputStyle, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir))
            WritePriceMapObject(writer, marketPriceMap.GetId(Data.PriceMap.MarketPriceMap.IndicatorType.DL06, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir), marketPriceMap.GetName(Data.PriceMap.MarketPriceMap.IndicatorType.DL06, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir), marketPriceMap.GetLabel(Data.PriceMap.MarketPriceMap.IndicatorType.DL06), Utilities.Utilities.GetHexFromColor(marketPriceMap.ForeColor(Data.PriceMap.MarketPriceMap.IndicatorType.DL06, outputStyle, True, False)), Utilities.Utilities.GetHexFromColor(marketPriceMap.BackColor(Data.PriceMap.MarketPriceMap.IndicatorType.DL06, outputStyle, True, False)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsR(Data.PriceMap.MarketPriceMap.IndicatorType.DL06, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsPlusC(Data.PriceMap.MarketPriceMap.IndicatorType.DL06, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsMinusC(Data.PriceMap.MarketPriceMap.IndicatorType.DL06, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), marketPriceMap.Indicator(Data.PriceMap.MarketPriceMap.IndicatorType.DL06, outputStyle, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir))
            WritePriceMapObject(writer, marketPriceMap.GetId(Data.PriceMap.MarketPriceMap.IndicatorType.DL07, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir), marketPriceMap.GetName(Data.PriceMap.MarketPriceMap.IndicatorType.DL07, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir), marketPriceMap.GetLabel(Data.PriceMap.MarketPriceMap.IndicatorType.DL07), Utilities.Utilities.GetHexFromColor(marketPriceMap.ForeColor(Data.PriceMap.MarketPriceMap.IndicatorType.DL07, outputStyle, True, False)), Utilities.Utilities.GetHexFromColor(marketPriceMap.BackColor(Data.PriceMap.MarketPriceMap.IndicatorType.DL07, outputStyle, True, False)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsR(Data.PriceMap.MarketPriceMap.IndicatorType.DL07, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsPlusC(Data.PriceMap.MarketPriceMap.IndicatorType.DL07, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsMinusC(Data.PriceMap.MarketPriceMap.IndicatorType.DL07, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), marketPriceMap.Indicator(Data.PriceMap.MarketPriceMap.IndicatorType.DL07, outputStyle, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir))
            WritePriceMapObject(writer, marketPriceMap.GetId(Data.PriceMap.MarketPriceMap.IndicatorType.DL08, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir), marketPriceMap.GetName(Data.PriceMap.MarketPriceMap.IndicatorType.DL08, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir), marketPriceMap.GetLabel(Data.PriceMap.MarketPriceMap.IndicatorType.DL08), Utilities.Utilities.GetHexFromColor(marketPriceMap.ForeColor(Data.PriceMap.MarketPriceMap.IndicatorType.DL08, outputStyle, True, False)), Utilities.Utilities.GetHexFromColor(marketPriceMap.BackColor(Data.PriceMap.MarketPriceMap.IndicatorType.DL08, outputStyle, True, False)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsR(Data.PriceMap.MarketPriceMap.IndicatorType.DL08, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsPlusC(Data.PriceMap.MarketPriceMap.IndicatorType.DL08, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsMinusC(Data.PriceMap.MarketPriceMap.IndicatorType.DL08, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), marketPriceMap.Indicator(Data.PriceMap.MarketPriceMap.IndicatorType.DL08, outputStyle, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir))
            WritePriceMapObject(writer, marketPriceMap.GetId(Data.PriceMap.MarketPriceMap.IndicatorType.DL09, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir), marketPriceMap.GetName(Data.PriceMap.MarketPriceMap.IndicatorType.DL09, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir), marketPriceMap.GetLabel(Data.PriceMap.MarketPriceMap.IndicatorType.DL09), Utilities.Utilities.GetHexFromColor(marketPriceMap.ForeColor(Data.PriceMap.MarketPriceMap.IndicatorType.DL09, outputStyle, True, False)), Utilities.Utilities.GetHexFromColor(marketPriceMap.BackColor(Data.PriceMap.MarketPriceMap.IndicatorType.DL09, outputStyle, True, False)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsR(Data.PriceMap.MarketPriceMap.IndicatorType.DL09, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsPlusC(Data.PriceMap.MarketPriceMap.IndicatorType.DL09, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsMinusC(Data.PriceMap.MarketPriceMap.IndicatorType.DL09, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), marketPriceMap.Indicator(Data.PriceMap.MarketPriceMap.IndicatorType.DL09, outputStyle, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir))
            Select Case outputView
                Case GlobalDefine.OutputView.V005, GlobalDefine.OutputView.V011, GlobalDefine.OutputView.V021, GlobalDefine.OutputView.V031
                    ' CN, Id 302, closes the overlay array. Its CN flag is the literal "True",
                    ' while its R and CP flags come from marketPriceMap, mirroring the R and CP
                    ' entries at the head.
                    WritePriceMapObject(writer, "302", "CN", "-c", Utilities.Utilities.GetHexFromColor(marketPriceMap.ForeColor(Data.PriceMap.MarketPriceMap.IndicatorType.MinusC, outputStyle, True, False)), Utilities.Utilities.GetHexFromColor(marketPriceMap.BackColor(Data.PriceMap.MarketPriceMap.IndicatorType.MinusC, outputStyle, True, False)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsR(Data.PriceMap.MarketPriceMap.IndicatorType.MinusC, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), Utilities.Utilities.GetBooleanString(marketPriceMap.IsPlusC(Data.PriceMap.MarketPriceMap.IndicatorType.MinusC, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir)), "True", marketPriceMap.Indicator(Data.PriceMap.MarketPriceMap.IndicatorType.MinusC, outputStyle, Data.PriceMap.MarketPriceMap.ArrayIndexBase.MapDir))
            End Select

            ' Closes the Value array only. WriteMarketPriceMapData closes Values and the indicator
            ' object.
            writer.WriteEndArray()
            Return True
        End Function

        ''' <summary>
        ''' Writes one price map entry as an object with nine properties in a fixed order: Id, Name,
        ''' Label, ForeColor, BackColor, R, CP, CN and Content. It does no conversion itself, so the
        ''' caller decides how colors and flags are turned into text. Being Private, it is called
        ''' only from WritePriceMapValues.
        ''' </summary>
        Private Function WritePriceMapObject(ByRef writer As Global.Newtonsoft.Json.JsonWriter, _
                                          ByVal id As String, _
                                          ByVal name As String, _
                                          ByVal label As String, _
                                          ByVal foreColor As String, _
                                          ByVal backColor As String, _
                                          ByVal r As String, _
                                          ByVal cp As String, _
                                          ByVal cn As String, _
                                          ByVal content As String) As Boolean
            writer.WriteStartObject()
            writer.WritePropertyName("Id")
            writer.WriteValue(id)
            writer.WritePropertyName("Name")
            writer.WriteValue(name)
            writer.WritePropertyName("Label")
            writer.WriteValue(label)
            writer.WritePropertyName("ForeColor")
            writer.WriteValue(foreColor)
            writer.WritePropertyName("BackColor")
            writer.WriteValue(backColor)
            ' The flag parameters are Strings, so R, CP and CN reach the JSON as text. The literal
            ' "True" passed by the overlay entries becomes the string "True", not a JSON boolean,
            ' and a reader has to compare text.
            writer.WritePropertyName("R")
            writer.WriteValue(r)
            writer.WritePropertyName("CP")
            writer.WriteValue(cp)
            writer.WritePropertyName("CN")
            writer.WriteValue(cn)
            ' Content is the Indicator result for the entry as converted to the String parameter,
            ' passed through unchanged.
            writer.WritePropertyName("Content")
            writer.WriteValue(content)
            ' Closes only this entry's object. The Value array stays open for the next entry until
            ' WritePriceMapValues closes it.
            writer.WriteEndObject()
            Return True
        End Function

#End Region


    End Module
End Namespace
