' Serialises market contract records into XML, one Contract element per record index in a
' caller-supplied list. CreateXMLFile writes the JSData root and a Contracts wrapper. For each
' index it then writes the contract's header fields and an Indicators element whose children
' depend on the output view. Each Write*Data helper opens an Indicator and its Values element,
' writes the Value elements itself or through a Write*Values helper, and closes both, leaving the
' writer inside Indicators. The price-map Indicators carry values only when PMAPstatus is True and
' SetPriceMapStartIndex succeeds; otherwise the WriteEmpty* helpers write the same headers with no
' values. Every helper returns True and leaves exceptions to CreateXMLFile's logging.
Imports System.Xml
Imports SELVEREN.Library.Utilities.Utilities
Imports SELVEREN.Library.Utilities.GlobalDefine
Imports SELVEREN.Library.Debug
Imports SELVEREN.Data.PriceMap
Imports SELVEREN.Data.Indicator

#Region " Namespace Definition"
Namespace Library.XML
    Public Module XMLModule
        ''' <summary>
        ''' Passed to each ApplicationLog.WriteException call in this module, with a per-site code
        ''' ("138" when opening the file, "137" when writing it), to mark where a logged exception
        ''' came from.
        ''' </summary>
        Public Const ID As String = "{428B7855-13F1-4597-A197-38F6B50FBD85}"

#Region " CreateXMLFile()"
        ''' <summary>
        ''' Writes one Contract element per value in outputList, using each value as an index into
        ''' marketIndicator. Returns True when the loop finishes or is stopped through runFlag.
        ''' Returns False when the file cannot be opened or writing throws: the exception is logged,
        ''' and an opened file is still closed with whatever was written.
        ''' </summary>
        Function CreateXMLFile(outputFile As String, ByVal outputList As List(Of Integer), ByVal outputView As OutputView,
                               ByVal outputStyle As OutputStyle,
                               ByVal marketIndicator As MarketIndicator, ByVal marketPriceMap As MarketPriceMap,
                               Optional ByVal indent As Boolean = False,
                               Optional ByVal argSilent As Boolean = False,
                               Optional ByRef runFlag As Boolean = True,
                               Optional ByRef progressBar As Windows.Forms.ProgressBar = Nothing,
                               Optional ByRef progressPercent As Windows.Forms.TextBox = Nothing) As Boolean

            Dim currentIndex As Integer = 0
            Dim xmlSettings As XmlWriterSettings
            ' Bound to the JS prefix on the root and passed explicitly to every helper. The
            ' helpers' Optional xmlNS defaults repeat the same string, so a direct caller that
            ' omits the argument gets that default, not this variable.
            Dim XMLNamespace As String = "http://market-data.example/xml/1"

            ' Only Indent is set; every other writer setting keeps its XmlWriterSettings default.
            ' Indent changes only the whitespace between elements, not which elements are written.
            xmlSettings = New XmlWriterSettings()
            If indent Then
                xmlSettings.Indent = True
            Else
                xmlSettings.Indent = False
            End If

            ' A path that cannot be opened is logged and gives False, as a failure while writing
            ' does. End Using runs after the Finally below, so on failure a partial file holding
            ' the contracts written so far is left at outputFile.
            Dim openedWriter As XmlWriter
            Try
                ' XmlWriter.Create throws for a path it cannot open. Keeping this call outside the
                ' Using means the closing writes in the Finally below never run against a writer
                ' that was not created.
                openedWriter = XmlWriter.Create(outputFile, xmlSettings)
            Catch ex As Exception
                ApplicationLog.WriteException(ex, ID, "138", Nothing, False)
                Return False
            End Try
            ' Disposing at End Using flushes the writer and closes outputFile. The file then holds
            ' every write made up to that point, including the closing tags written by the
            ' Finally.
            Using xmlWriter As XmlWriter = openedWriter
                Try
                    ' Writes the XML declaration. It must precede any element, so this stays the
                    ' first write.
                    xmlWriter.WriteStartDocument()

                    ' The root element is written without a prefix or namespace, while every
                    ' element under it uses the JS prefix.
                    xmlWriter.WriteStartElement("JSData")
                    ' A prefix of xmlns with a local name declares a namespace binding on the
                    ' root; here JS is bound to XMLNamespace. Later elements written with prefix
                    ' JS and that namespace reuse this in-scope declaration instead of repeating
                    ' it on each element.
                    xmlWriter.WriteAttributeString("xmlns", "JS", Nothing, XMLNamespace)
                    ' Declares the standard XML Schema instance prefix xsi on the root, in the
                    ' same way as the line above.
                    xmlWriter.WriteAttributeString("xmlns", "xsi", Nothing, "http://www.w3.org/2001/XMLSchema-instance")

                    ' Contracts is closed only by the first WriteEndElement in the Finally, so it
                    ' stays open for the whole loop.
                    xmlWriter.WriteStartElement("JS", "Contracts", XMLNamespace)
                    ' Count is the full list size, written before any contract. A list with
                    ' duplicates counts each occurrence. A run cut short by runFlag or by an
                    ' exception leaves fewer Contract elements than this value. The Integer is
                    ' converted to a string implicitly.
                    xmlWriter.WriteAttributeString("Count", outputList.Count)

                    ' n is the 1-based count of contracts written, used for progress. With four
                    ' indices the updates are 1 of 4, 2 of 4, 3 of 4, then 4 of 4.
                    Dim n As Integer = 1

                    ' Each value is a record index into marketIndicator, not a position in
                    ' outputList. A duplicate index writes one Contract per occurrence. An empty
                    ' list writes no Contract, leaves Contracts empty with Count 0, and still
                    ' returns True.
                    For Each s As Integer In outputList
                        ' currentIndex holds the list value, the record index, of the contract
                        ' being written. The Catch uses it to report where writing stopped.
                        currentIndex = s
                        ' Each Contract holds a Type attribute, then the Symbol, Date and
                        ' Description elements, then one Indicators element.
                        xmlWriter.WriteStartElement("JS", "Contract", XMLNamespace)
                        ' Type is derived from the symbol rendered in style S001, and MarketType
                        ' is also asked in S001. This attribute therefore does not change with
                        ' outputStyle, unlike Symbol on the next line.
                        xmlWriter.WriteAttributeString("Type", marketIndicator.MarketType(marketIndicator.MarketSymbol(s, OutputStyle.S001, True), OutputStyle.S001))
                        ' Symbol uses the caller's outputStyle, so the same record can carry
                        ' different Symbol text in different styles while its Type stays the same.
                        xmlWriter.WriteElementString("JS", "Symbol", XMLNamespace, marketIndicator.MarketSymbol(s, outputStyle, True))
                        ' DisplayDate(s) is also passed, together with the S001 symbol, as the key
                        ' to SetPriceMapStartIndex further down.
                        xmlWriter.WriteElementString("JS", "Date", XMLNamespace, marketIndicator.DisplayDate(s))
                        ' In Visual Basic a string compared with = to Nothing also matches an
                        ' empty string. A null month and an empty month therefore both take this
                        ' branch and write the bare description.
                        If marketIndicator.MarketMonth(s) = "" Or marketIndicator.MarketMonth(s) = Nothing Then
                            xmlWriter.WriteElementString("JS", "Description", XMLNamespace, marketIndicator.MarketDescription(s, OutputStyle.S001))
                        Else
                            ' With a month, the text is the S001 description, a space-hyphen-space
                            ' separator, then the month. For example, description D and month M
                            ' give "D - M".
                            xmlWriter.WriteElementString("JS", "Description", XMLNamespace, marketIndicator.MarketDescription(s, OutputStyle.S001) & " - " & marketIndicator.MarketMonth(s))
                        End If

                        ' Three groups. The first four listed views get three Indicator children,
                        ' the next four get four, and any other view gets an empty Indicators
                        ' element.
                        Select Case outputView
                            Case OutputView.V001, OutputView.V002, OutputView.V003, OutputView.V004
                                xmlWriter.WriteStartElement("JS", "Indicators", XMLNamespace)
                                ' This Count must equal the number of Indicator children written
                                ' below. Here they are color, metrics and price map, which makes
                                ' three.
                                xmlWriter.WriteAttributeString("Count", "3")
                                xmlWriter.WriteAttributeString("View", GetViewString(outputView))

                                ' Each helper closes exactly the elements it opens. After it
                                ' returns the writer is back inside Indicators, so the next
                                ' helper's Indicator becomes a sibling.
                                WriteMarketColorData(xmlWriter, s, marketIndicator, marketPriceMap, outputView, outputStyle, XMLNamespace)

                                ' Both operands are evaluated because And does not short-circuit,
                                ' so SetPriceMapStartIndex is called for every contract even when
                                ' PMAPstatus is False. The price-map Value writers pass no record
                                ' index into marketPriceMap, so this call is the only step here
                                ' that ties marketPriceMap to record s before them.
                                If marketIndicator.PMAPstatus(s) And
                                    marketPriceMap.SetPriceMapStartIndex(marketIndicator.MarketSymbol(s, OutputStyle.S001, True), marketIndicator.DisplayDate(s)) Then

                                    ' Metrics are written before the structure values. Together
                                    ' they form the second and third Indicator children of this
                                    ' contract.
                                    WritePriceMapMetricData(xmlWriter, s, marketIndicator, marketPriceMap, outputView, outputStyle, XMLNamespace)
                                    WritePriceMapData(xmlWriter, s, marketIndicator, marketPriceMap, outputView, outputStyle, XMLNamespace)
                                Else
                                    ' The empty writers emit the same Indicator Id, Name and Style
                                    ' with a Values Count of 0. A contract without price-map data
                                    ' still has the three Indicator children that this group's
                                    ' Count states.
                                    WriteEmptyPriceMapMetricData(xmlWriter, s, marketIndicator, marketPriceMap, outputView, outputStyle, XMLNamespace)
                                    WriteEmptyPriceMapData(xmlWriter, s, marketIndicator, marketPriceMap, outputView, outputStyle, XMLNamespace)
                                End If
                                ' Closes Indicators. The enclosing Contract is closed after the
                                ' Select.
                                xmlWriter.WriteEndElement()

                            ' This is the same set of four views that WritePriceMapData and
                            ' WritePriceMapValues treat as the overlay layout, which gives the
                            ' 28-value structure Indicator.
                            Case OutputView.V005, OutputView.V011, OutputView.V021, OutputView.V031
                                xmlWriter.WriteStartElement("JS", "Indicators", XMLNamespace)
                                ' Four children here: the three of the first group plus the bias
                                ' Indicator written after the price-map pair.
                                xmlWriter.WriteAttributeString("Count", "4")
                                xmlWriter.WriteAttributeString("View", GetViewString(outputView))

                                ' These views always take the nine-value A00 form, because
                                ' WriteMarketColorData gives every view except V001 that form.
                                WriteMarketColorData(xmlWriter, s, marketIndicator, marketPriceMap, outputView, outputStyle, XMLNamespace)

                                ' The same non-short-circuit test as in the first group, so
                                ' SetPriceMapStartIndex runs for every contract in these views
                                ' too.
                                If marketIndicator.PMAPstatus(s) And
                                   marketPriceMap.SetPriceMapStartIndex(marketIndicator.MarketSymbol(s, OutputStyle.S001, True), marketIndicator.DisplayDate(s)) Then

                                    ' None of these views is V001, so the metrics Indicator
                                    ' carries four values and the structure Indicator 28.
                                    WritePriceMapMetricData(xmlWriter, s, marketIndicator, marketPriceMap, outputView, outputStyle, XMLNamespace)
                                    WritePriceMapData(xmlWriter, s, marketIndicator, marketPriceMap, outputView, outputStyle, XMLNamespace)
                                Else
                                    ' As in the first group, the empty writers keep the same
                                    ' Indicator list for every contract when no price-map data is
                                    ' available.
                                    WriteEmptyPriceMapMetricData(xmlWriter, s, marketIndicator, marketPriceMap, outputView, outputStyle, XMLNamespace)
                                    WriteEmptyPriceMapData(xmlWriter, s, marketIndicator, marketPriceMap, outputView, outputStyle, XMLNamespace)
                                End If

                                ' Written after the price-map pair whether or not price-map data
                                ' was found, so bias is always the fourth child in these views.
                                ' Its value comes from marketIndicator.MSB with marketPriceMap
                                ' passed in.
                                WriteMarketBiasData(xmlWriter, s, marketIndicator, marketPriceMap, outputView, outputStyle, XMLNamespace)

                                xmlWriter.WriteEndElement()

                            Case Else
                                ' Any other view, including one in neither list, gets an
                                ' Indicators element with Count 0 and no children. It still keeps
                                ' the Type, Symbol, Date and Description written above.
                                xmlWriter.WriteStartElement("JS", "Indicators", XMLNamespace)
                                xmlWriter.WriteAttributeString("Count", "0")
                                ' View is written here as well, so every Indicators element
                                ' records its view, whichever group it fell into.
                                xmlWriter.WriteAttributeString("View", GetViewString(outputView))
                                xmlWriter.WriteEndElement()
                        End Select

                        ' Closes the Contract opened at the start of this iteration. It runs
                        ' before the runFlag check, so stopping never leaves a contract
                        ' half-written.
                        xmlWriter.WriteEndElement()

                        ' Writes one dot per finished contract. argSilent is passed on to both
                        ' ConsoleWrite and ProgressUpdate.
                        ConsoleWrite(".", argSilent, System.ConsoleColor.Gray, Nothing)
                        ' Reports n, the number of contracts written so far, against the full list
                        ' size. For example, the third of eight contracts reports 3 of 8.
                        ProgressUpdate(n, outputList.Count, argSilent, progressBar, progressPercent)
                        ' runFlag is read only here, after a contract is complete and progress is
                        ' shown. When it is False, the current contract is kept, the rest are
                        ' skipped, and the function still returns True; only the caller's runFlag
                        ' shows that the run was cut short.
                        If Not runFlag Then Exit For
                        n += 1
                    Next
                    ' The Finally still runs before this value reaches the caller, so Contracts,
                    ' JSData and the document are closed first.
                    Return True

                Catch ex As Exception
                    ApplicationLog.WriteMessage("Indicator File Line: " & (currentIndex + 1).ToString, ApplicationLog.LogEntryType.ErrorEvent, False)
                    ' Code "137" marks a failure while writing, as distinct from "138" for a path
                    ' that could not be opened.
                    ApplicationLog.WriteException(ex, ID, "137", Nothing, False)
                    Return False
                Finally
                    ' Each WriteEndElement closes the innermost open element: on the normal path
                    ' that is Contracts, then JSData. After an exception in the middle of a
                    ' contract these two calls close inner elements instead, and WriteEndDocument
                    ' then ends every element still open.
                    xmlWriter.WriteEndElement()
                    xmlWriter.WriteEndElement()
                    xmlWriter.WriteEndDocument()
                End Try
            End Using
        End Function

#End Region

#Region " XML Indicator Data "

#Region " WriteMarketColorData() "
        ''' <summary>
        ''' Writes the market-state Indicator. V001 gets the A01 essential form with 3 values; every
        ''' other view gets the A00 complete form with 9. The Values Count written here must equal
        ''' what WriteMarketColorValues writes, and it branches on the same V001 test. CreateXMLFile
        ''' reaches this only for its eight listed views, so the Else branch serves V002 to V004 and
        ''' the four overlay views.
        ''' </summary>
        Function WriteMarketColorData(ByRef writer As XmlWriter, ByVal index As Integer,
                                        ByVal marketIndicator As MarketIndicator, ByVal marketPriceMap As MarketPriceMap,
                                        Optional ByVal outputView As OutputView = OutputView.V001,
                                        Optional ByVal outputStyle As OutputStyle = OutputStyle.S001,
                                        Optional ByVal xmlNS As String = "http://market-data.example/xml/1") As Boolean

            Select Case outputView
                Case OutputView.V001
                    writer.WriteStartElement("JS", "Indicator", xmlNS)
                    writer.WriteAttributeString("Id", "A01")
                    writer.WriteAttributeString("Name", "MarketState::Essential")
                    ' Style records the caller's outputStyle. The same style is handed to
                    ' WriteMarketColorValues, which uses it to choose each Value's colors.
                    writer.WriteAttributeString("Style", GetStyleString(outputStyle))
                    writer.WriteStartElement("JS", "Values", xmlNS)
                    writer.WriteAttributeString("Count", "3")

                Case Else
                    writer.WriteStartElement("JS", "Indicator", xmlNS)
                    writer.WriteAttributeString("Id", "A00")
                    writer.WriteAttributeString("Name", "MarketState::Complete")
                    writer.WriteAttributeString("Style", GetStyleString(outputStyle))
                    writer.WriteStartElement("JS", "Values", xmlNS)
                    writer.WriteAttributeString("Count", "9")
            End Select

            ' outputView is passed on so the values branch on the same view as the Count above.
            ' Passing a different view would make Count disagree with the number of Value
            ' elements.
            WriteMarketColorValues(writer, index, marketIndicator, marketPriceMap, outputView, outputStyle, xmlNS)
            ' The first End closes Values and the second closes Indicator, matching the two Start
            ' calls in either branch.
            writer.WriteEndElement()
            writer.WriteEndElement()

            Return True
        End Function
#End Region

#Region " WriteMarketBiasData() "
        ''' <summary>
        ''' Writes the bias Indicator D00 with a single Value, Id 400. The Select has only Case
        ''' Else, so every view produces the same output. MCS and MSB are read in style S001
        ''' whatever outputStyle is, while the colors chosen from that MCS reading use outputStyle.
        ''' CreateXMLFile calls this only for the four views whose Indicators Count is 4.
        ''' </summary>
        Function WriteMarketBiasData(ByRef writer As XmlWriter, ByVal index As Integer,
                                        ByVal marketIndicator As MarketIndicator, ByVal marketPriceMap As MarketPriceMap,
                                        Optional ByVal outputView As OutputView = OutputView.V001,
                                        Optional ByVal outputStyle As OutputStyle = OutputStyle.S001,
                                        Optional ByVal xmlNS As String = "http://market-data.example/xml/1") As Boolean

            Select Case outputView
                Case Else
                    writer.WriteStartElement("JS", "Indicator", xmlNS)
                    writer.WriteAttributeString("Id", "D00")
                    writer.WriteAttributeString("Name", "MarketBias::Complete")
                    writer.WriteAttributeString("Style", GetStyleString(outputStyle))
                    writer.WriteStartElement("JS", "Values", xmlNS)
                    writer.WriteAttributeString("Count", "1")

                    ' This Value's colors come from the record's MCS reading, not from the bias
                    ' value, so the bias colors follow the market-state reading.
                    writer.WriteStartElement("JS", "Value", xmlNS)
                    writer.WriteAttributeString("Id", "400")
                    writer.WriteAttributeString("Name", "MSB")
                    writer.WriteAttributeString("Label", "MSB")
                    writer.WriteAttributeString("ForeColor", GetHexFromColor(marketIndicator.MCS_ForeColor(marketIndicator.MCS(index, OutputStyle.S001), outputStyle)))
                    writer.WriteAttributeString("BackColor", GetHexFromColor(marketIndicator.MCS_BackColor(marketIndicator.MCS(index, OutputStyle.S001), outputStyle)))
                    ' The text is the MSB result for this record, computed with marketPriceMap in
                    ' S001. It is written even when CreateXMLFile found no price-map data for the
                    ' record.
                    writer.WriteString(marketIndicator.MSB(index, marketPriceMap, OutputStyle.S001))
                    ' These three End calls close Value, Values and Indicator, matching the three
                    ' Start calls above.
                    writer.WriteEndElement()
                    writer.WriteEndElement()
                    writer.WriteEndElement()
            End Select

            Return True
        End Function
#End Region

#Region " WritePriceMapMetricData() "
        ''' <summary>
        ''' Writes the market-metrics Indicator: V001 gets B01 with 1 value, other views get B00
        ''' with 4. WritePriceMapMetricValues makes the same V001 split, writing APMD alone or APMD,
        ''' VAR, AD and MSD. CreateXMLFile calls this only when PMAPstatus is True and
        ''' SetPriceMapStartIndex succeeded; otherwise WriteEmptyPriceMapMetricData takes its place.
        ''' </summary>
        Function WritePriceMapMetricData(
                ByRef writer As XmlWriter, ByVal index As Integer,
                ByVal marketIndicator As MarketIndicator, ByVal marketPriceMap As MarketPriceMap,
                Optional ByVal outputView As OutputView = OutputView.V001,
                Optional ByVal outputStyle As OutputStyle = OutputStyle.S001,
                Optional ByVal xmlNS As String = "http://market-data.example/xml/1") As Boolean

            Select Case outputView
                Case OutputView.V001
                    writer.WriteStartElement("JS", "Indicator", xmlNS)
                    writer.WriteAttributeString("Id", "B01")
                    writer.WriteAttributeString("Name", "MarketMetrics::Essential")
                    writer.WriteAttributeString("Style", GetStyleString(outputStyle))
                    writer.WriteStartElement("JS", "Values", xmlNS)
                    writer.WriteAttributeString("Count", "1")

                Case Else
                    writer.WriteStartElement("JS", "Indicator", xmlNS)
                    writer.WriteAttributeString("Id", "B00")
                    writer.WriteAttributeString("Name", "MarketMetrics::Complete")
                    writer.WriteAttributeString("Style", GetStyleString(outputStyle))
                    writer.WriteStartElement("JS", "Values", xmlNS)
                    writer.WriteAttributeString("Count", "4")

            End Select

            ' Passes outputView and outputStyle on unchanged, so the number of values and their
            ' formatting match the header just written.
            WritePriceMapMetricValues(writer, index, marketIndicator, marketPriceMap, outputView, outputStyle, xmlNS)

            ' Closes Values, then Indicator, matching the two Start calls in either branch.
            writer.WriteEndElement()
            writer.WriteEndElement()

            Return True
        End Function
#End Region

#Region " WriteEmptyPriceMapMetricData() "
        ''' <summary>
        ''' Writes the same B01 or B00 header that WritePriceMapMetricData writes for the same view,
        ''' but with Values Count 0 and no Value children. The metrics Indicator therefore appears
        ''' in every contract of a view, whether or not price-map data exists.
        ''' </summary>
        Function WriteEmptyPriceMapMetricData(
                ByRef writer As XmlWriter, ByVal index As Integer,
                ByVal marketIndicator As MarketIndicator, ByVal marketPriceMap As MarketPriceMap,
                Optional ByVal outputView As OutputView = OutputView.V001,
                Optional ByVal outputStyle As OutputStyle = OutputStyle.S001,
                Optional ByVal xmlNS As String = "http://market-data.example/xml/1") As Boolean

            Select Case outputView
                Case OutputView.V001
                    writer.WriteStartElement("JS", "Indicator", xmlNS)
                    writer.WriteAttributeString("Id", "B01")
                    writer.WriteAttributeString("Name", "MarketMetrics::Essential")
                    writer.WriteAttributeString("Style", GetStyleString(outputStyle))
                    writer.WriteStartElement("JS", "Values", xmlNS)
                    ' Count is 0 in both branches; the branches differ only in Id and Name.
                    writer.WriteAttributeString("Count", "0")

                Case Else
                    writer.WriteStartElement("JS", "Indicator", xmlNS)
                    writer.WriteAttributeString("Id", "B00")
                    writer.WriteAttributeString("Name", "MarketMetrics::Complete")
                    writer.WriteAttributeString("Style", GetStyleString(outputStyle))
                    writer.WriteStartElement("JS", "Values", xmlNS)
                    writer.WriteAttributeString("Count", "0")

            End Select

            ' Closes the empty Values element, then the Indicator.
            writer.WriteEndElement()
            writer.WriteEndElement()

            Return True
        End Function
#End Region

#Region " WritePriceMapData() "
        ''' <summary>
        ''' Writes the market-structure Indicator. The four overlay views get C01 with 28 values;
        ''' any other view gets C00 with 25. WritePriceMapValues writes 25 fixed values for every
        ''' view: 9 UL, 7 middle and 9 DL. For the overlay views it also writes R and +c before them
        ''' and -c after, so 25 + 3 = 28. V001 falls into the 25-value branch here, although it gets
        ''' the essential forms of the other Indicators.
        ''' </summary>
        Function WritePriceMapData(
                ByRef writer As XmlWriter, ByVal index As Integer, ByVal marketIndicator As MarketIndicator, ByVal marketPriceMap As MarketPriceMap,
                Optional ByVal outputView As OutputView = OutputView.V001,
                Optional ByVal outputStyle As OutputStyle = OutputStyle.S001,
                Optional ByVal xmlNS As String = "http://market-data.example/xml/1") As Boolean

            Select Case outputView
                Case OutputView.V005, OutputView.V011, OutputView.V021, OutputView.V031
                    writer.WriteStartElement("JS", "Indicator", xmlNS)
                    writer.WriteAttributeString("Id", "C01")
                    writer.WriteAttributeString("Name", "MarketStructure::Overlay")
                    writer.WriteAttributeString("Style", GetStyleString(outputStyle))
                    writer.WriteStartElement("JS", "Values", xmlNS)
                    ' 28 is the 25 fixed values plus the R, +c and -c values that
                    ' WritePriceMapValues adds only for these four views. Adding or removing a
                    ' Value there means changing this number.
                    writer.WriteAttributeString("Count", "28")

                Case Else
                    writer.WriteStartElement("JS", "Indicator", xmlNS)
                    writer.WriteAttributeString("Id", "C00")
                    writer.WriteAttributeString("Name", "MarketStructure::Complete")
                    writer.WriteAttributeString("Style", GetStyleString(outputStyle))
                    writer.WriteStartElement("JS", "Values", xmlNS)
                    ' 25 is the fixed run from UL09 through DL09, which every view gets.
                    writer.WriteAttributeString("Count", "25")

            End Select

            ' Reached only after SetPriceMapStartIndex succeeded for the contract, because the
            ' values are read from marketPriceMap without a record index.
            WritePriceMapValues(writer, index, marketIndicator, marketPriceMap, outputView, outputStyle, xmlNS)
            writer.WriteEndElement()
            writer.WriteEndElement()

            Return True
        End Function
#End Region

#Region " WriteEmptyPriceMapData() "
        ''' <summary>
        ''' Counterpart of WritePriceMapData for contracts without usable price-map data. It writes
        ''' the same C01 or C00 header for the same views, with Values Count 0 and no Value
        ''' children, so each contract in a view keeps the same set of Indicator Ids.
        ''' </summary>
        Function WriteEmptyPriceMapData(
                ByRef writer As XmlWriter, ByVal index As Integer, ByVal marketIndicator As MarketIndicator, ByVal marketPriceMap As MarketPriceMap,
                Optional ByVal outputView As OutputView = OutputView.V001,
                Optional ByVal outputStyle As OutputStyle = OutputStyle.S001,
                Optional ByVal xmlNS As String = "http://market-data.example/xml/1") As Boolean

            Select Case outputView
                Case OutputView.V005, OutputView.V011, OutputView.V021, OutputView.V031
                    writer.WriteStartElement("JS", "Indicator", xmlNS)
                    writer.WriteAttributeString("Id", "C01")
                    writer.WriteAttributeString("Name", "MarketStructure::Overlay")
                    writer.WriteAttributeString("Style", GetStyleString(outputStyle))
                    writer.WriteStartElement("JS", "Values", xmlNS)
                    writer.WriteAttributeString("Count", "0")

                Case Else
                    writer.WriteStartElement("JS", "Indicator", xmlNS)
                    writer.WriteAttributeString("Id", "C00")
                    writer.WriteAttributeString("Name", "MarketStructure::Complete")
                    writer.WriteAttributeString("Style", GetStyleString(outputStyle))
                    writer.WriteStartElement("JS", "Values", xmlNS)
                    writer.WriteAttributeString("Count", "0")

            End Select

            ' Closes the empty Values element, then the Indicator, matching the two Start calls in
            ' either branch.
            writer.WriteEndElement()
            writer.WriteEndElement()

            Return True
        End Function
#End Region

#End Region

#Region " XML Indicator Values "

#Region " WritePriceMapValues "
        ''' <summary>
        ''' Writes the price-map Value elements inside the Values element that WritePriceMapData
        ''' opened. Every value is read from marketPriceMap with ArrayIndexBase.MapDir and no record
        ''' index. Which record the values belong to is therefore set by the state marketPriceMap
        ''' holds when this runs, which CreateXMLFile sets through SetPriceMapStartIndex. The order
        ''' of the blocks below is the order of the Value elements in the file.
        ''' </summary>
        Private Function WritePriceMapValues(
                ByRef writer As XmlWriter, ByVal index As Integer, ByVal marketIndicator As MarketIndicator, ByVal marketPriceMap As MarketPriceMap,
                Optional ByVal outputView As OutputView = OutputView.V001,
                Optional ByVal outputStyle As OutputStyle = OutputStyle.S001,
                Optional ByVal xmlNS As String = "http://market-data.example/xml/1") As Boolean

            ' Overlay views only: R and +c come first, with the literal Ids 300 and 301 instead of
            ' the GetId lookups used for the fixed run.
            Select Case outputView
                Case OutputView.V005, OutputView.V011, OutputView.V021, OutputView.V031
                    ' R
                    writer.WriteStartElement("JS", "Value", xmlNS)
                    writer.WriteAttributeString("Id", "300")
                    writer.WriteAttributeString("Name", "R")
                    writer.WriteAttributeString("Label", "R")
                    writer.WriteAttributeString("ForeColor", GetHexFromColor(marketPriceMap.ForeColor(MarketPriceMap.IndicatorType.R, outputStyle, True, False)))
                    writer.WriteAttributeString("BackColor", GetHexFromColor(marketPriceMap.BackColor(MarketPriceMap.IndicatorType.R, outputStyle, True, False)))
                    ' Each overlay value marks its own flag with a literal "True" and looks up the
                    ' other two: R here, CP for +c, CN for -c.
                    writer.WriteAttributeString("R", "True")
                    writer.WriteAttributeString("CP", GetBooleanString(marketPriceMap.IsPlusC(MarketPriceMap.IndicatorType.R, MarketPriceMap.ArrayIndexBase.MapDir)))
                    writer.WriteAttributeString("CN", GetBooleanString(marketPriceMap.IsMinusC(MarketPriceMap.IndicatorType.R, MarketPriceMap.ArrayIndexBase.MapDir)))
                    ' The text is the R indicator rendered in the caller's outputStyle with
                    ' MapDir, the same arguments the fixed run uses.
                    writer.WriteString(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.R, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir))
                    writer.WriteEndElement()

                    ' +C
                    writer.WriteStartElement("JS", "Value", xmlNS)
                    writer.WriteAttributeString("Id", "301")
                    writer.WriteAttributeString("Name", "CP")
                    writer.WriteAttributeString("Label", "+c")
                    writer.WriteAttributeString("ForeColor", GetHexFromColor(marketPriceMap.ForeColor(MarketPriceMap.IndicatorType.PlusC, outputStyle, True, False)))
                    writer.WriteAttributeString("BackColor", GetHexFromColor(marketPriceMap.BackColor(MarketPriceMap.IndicatorType.PlusC, outputStyle, True, False)))
                    writer.WriteAttributeString("R", GetBooleanString(marketPriceMap.IsR(MarketPriceMap.IndicatorType.PlusC, MarketPriceMap.ArrayIndexBase.MapDir)))
                    ' CP is the literal flag for +c; R and CN are queried for the PlusC type.
                    writer.WriteAttributeString("CP", "True")
                    writer.WriteAttributeString("CN", GetBooleanString(marketPriceMap.IsMinusC(MarketPriceMap.IndicatorType.PlusC, MarketPriceMap.ArrayIndexBase.MapDir)))
                    writer.WriteString(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.PlusC, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir))
                    writer.WriteEndElement()
            End Select

            'UL09
            writer.WriteStartElement("JS", "Value", xmlNS)
            ' From here to DL09 the Id, Name and Label come from marketPriceMap lookups, not
            ' literals, so what these attributes say is decided in MarketPriceMap. GetId and
            ' GetName take MapDir; GetLabel takes only the type.
            writer.WriteAttributeString("Id", marketPriceMap.GetId(MarketPriceMap.IndicatorType.UL09, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteAttributeString("Name", marketPriceMap.GetName(MarketPriceMap.IndicatorType.UL09, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteAttributeString("Label", marketPriceMap.GetLabel(MarketPriceMap.IndicatorType.UL09))
            ' ForeColor and BackColor both pass outputStyle and the same pair of flags, True and
            ' False, for every value in this method.
            writer.WriteAttributeString("ForeColor", GetHexFromColor(marketPriceMap.ForeColor(MarketPriceMap.IndicatorType.UL09, outputStyle, True, False)))
            writer.WriteAttributeString("BackColor", GetHexFromColor(marketPriceMap.BackColor(MarketPriceMap.IndicatorType.UL09, outputStyle, True, False)))
            ' R, CP and CN are each looked up for this type, unlike the overlay values, where one
            ' of the three is a literal.
            writer.WriteAttributeString("R", GetBooleanString(marketPriceMap.IsR(MarketPriceMap.IndicatorType.UL09, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteAttributeString("CP", GetBooleanString(marketPriceMap.IsPlusC(MarketPriceMap.IndicatorType.UL09, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteAttributeString("CN", GetBooleanString(marketPriceMap.IsMinusC(MarketPriceMap.IndicatorType.UL09, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteString(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.UL09, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteEndElement()

            'UL08
            writer.WriteStartElement("JS", "Value", xmlNS)
            ' UL09 down to UL01 are written in descending order, nine blocks in all. Each has the
            ' same shape as the UL09 block; only the IndicatorType changes.
            writer.WriteAttributeString("Id", marketPriceMap.GetId(MarketPriceMap.IndicatorType.UL08, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteAttributeString("Name", marketPriceMap.GetName(MarketPriceMap.IndicatorType.UL08, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteAttributeString("Label", marketPriceMap.GetLabel(MarketPriceMap.IndicatorType.UL08))
            writer.WriteAttributeString("ForeColor", GetHexFromColor(marketPriceMap.ForeColor(MarketPriceMap.IndicatorType.UL08, outputStyle, True, False)))
            writer.WriteAttributeString("BackColor", GetHexFromColor(marketPriceMap.BackColor(MarketPriceMap.IndicatorType.UL08, outputStyle, True, False)))
            writer.WriteAttributeString("R", GetBooleanString(marketPriceMap.IsR(MarketPriceMap.IndicatorType.UL08, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteAttributeString("CP", GetBooleanString(marketPriceMap.IsPlusC(MarketPriceMap.IndicatorType.UL08, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteAttributeString("CN", GetBooleanString(marketPriceMap.IsMinusC(MarketPriceMap.IndicatorType.UL08, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteString(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.UL08, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteEndElement()

            'UL07
            writer.WriteStartElement("JS", "Value", xmlNS)
            writer.WriteAttributeString("Id", marketPriceMap.GetId(MarketPriceMap.IndicatorType.UL07, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteAttributeString("Name", marketPriceMap.GetName(MarketPriceMap.IndicatorType.UL07, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteAttributeString("Label", marketPriceMap.GetLabel(MarketPriceMap.IndicatorType.UL07))
            writer.WriteAttributeString("ForeColor", GetHexFromColor(marketPriceMap.ForeColor(MarketPriceMap.IndicatorType.UL07, outputStyle, True, False)))
            writer.WriteAttributeString("BackColor", GetHexFromColor(marketPriceMap.BackColor(MarketPriceMap.IndicatorType.UL07, outputStyle, True, False)))
            writer.WriteAttributeString("R", GetBooleanString(marketPriceMap.IsR(MarketPriceMap.IndicatorType.UL07, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteAttributeString("CP", GetBooleanString(marketPriceMap.IsPlusC(MarketPriceMap.IndicatorType.UL07, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteAttributeString("CN", GetBooleanString(marketPriceMap.IsMinusC(MarketPriceMap.IndicatorType.UL07, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteString(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.UL07, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteEndElement()

            'UL06
            writer.WriteStartElement("JS", "Value", xmlNS)
            writer.WriteAttributeString("Id", marketPriceMap.GetId(MarketPriceMap.IndicatorType.UL06, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteAttributeString("Name", marketPriceMap.GetName(MarketPriceMap.IndicatorType.UL06, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteAttributeString("Label", marketPriceMap.GetLabel(MarketPriceMap.IndicatorType.UL06))
            writer.WriteAttributeString("ForeColor", GetHexFromColor(marketPriceMap.ForeColor(MarketPriceMap.IndicatorType.UL06, outputStyle, True, False)))
            writer.WriteAttributeString("BackColor", GetHexFromColor(marketPriceMap.BackColor(MarketPriceMap.IndicatorType.UL06, outputStyle, True, False)))
            writer.WriteAttributeString("R", GetBooleanString(marketPriceMap.IsR(MarketPriceMap.IndicatorType.UL06, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteAttributeString("CP", GetBooleanString(marketPriceMap.IsPlusC(MarketPriceMap.IndicatorType.UL06, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteAttributeString("CN", GetBooleanString(marketPriceMap.IsMinusC(MarketPriceMap.IndicatorType.UL06, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteString(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.UL06, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteEndElement()

            'UL05
            writer.WriteStartElement("JS", "Value", xmlNS)
            writer.WriteAttributeString("Id", marketPriceMap.GetId(MarketPriceMap.IndicatorType.UL05, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteAttributeString("Name", marketPriceMap.GetName(MarketPriceMap.IndicatorType.UL05, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteAttributeString("Label", marketPriceMap.GetLabel(MarketPriceMap.IndicatorType.UL05))
            writer.WriteAttributeString("ForeColor", GetHexFromColor(marketPriceMap.ForeColor(MarketPriceMap.IndicatorType.UL05, outputStyle, True, False)))
            writer.WriteAttributeString("BackColor", GetHexFromColor(marketPriceMap.BackColor(MarketPriceMap.IndicatorType.UL05, outputStyle, True, False)))
            writer.WriteAttributeString("R", GetBooleanString(marketPriceMap.IsR(MarketPriceMap.IndicatorType.UL05, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteAttributeString("CP", GetBooleanString(marketPriceMap.IsPlusC(MarketPriceMap.IndicatorType.UL05, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteAttributeString("CN", GetBooleanString(marketPriceMap.IsMinusC(MarketPriceMap.IndicatorType.UL05, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteString(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.UL05, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteEndElement()

            'UL04
            writer.WriteStartElement("JS", "Value", xmlNS)
            ' UL04 is the sixth fixed value, counting down from UL09 as the first.
            writer.WriteAttributeString("Id", marketPriceMap.GetId(MarketPriceMap.IndicatorType.UL04, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteAttributeString("Name", marketPriceMap.GetName(MarketPriceMap.IndicatorType.UL04, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteAttributeString("Label", marketPriceMap.GetLabel(MarketPriceMap.IndicatorType.UL04))
            writer.WriteAttributeString("ForeColor", GetHexFromColor(marketPriceMap.ForeColor(MarketPriceMap.IndicatorType.UL04, outputStyle, True, False)))
            writer.WriteAttributeString("BackColor", GetHexFromColor(marketPriceMap.BackColor(MarketPriceMap.IndicatorType.UL04, outputStyle, True, False)))
            writer.WriteAttributeString("R", GetBooleanString(marketPriceMap.IsR(MarketPriceMap.IndicatorType.UL04, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteAttributeString("CP", GetBooleanString(marketPriceMap.IsPlusC(MarketPriceMap.IndicatorType.UL04, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteAttributeString("CN", GetBooleanString(marketPriceMap.IsMinusC(MarketPriceMap.IndicatorType.UL04, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteString(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.UL04, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteEndElement()

            'UL03
            writer.WriteStartElement("JS", "Value", xmlNS)
            writer.WriteAttributeString("Id", marketPriceMap.GetId(MarketPriceMap.IndicatorType.UL03, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteAttributeString("Name", marketPriceMap.GetName(MarketPriceMap.IndicatorType.UL03, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteAttributeString("Label", marketPriceMap.GetLabel(MarketPriceMap.IndicatorType.UL03))
            writer.WriteAttributeString("ForeColor", GetHexFromColor(marketPriceMap.ForeColor(MarketPriceMap.IndicatorType.UL03, outputStyle, True, False)))
            writer.WriteAttributeString("BackColor", GetHexFromColor(marketPriceMap.BackColor(MarketPriceMap.IndicatorType.UL03, outputStyle, True, False)))
            writer.WriteAttributeString("R", GetBooleanString(marketPriceMap.IsR(MarketPriceMap.IndicatorType.UL03, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteAttributeString("CP", GetBooleanString(marketPriceMap.IsPlusC(MarketPriceMap.IndicatorType.UL03, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteAttributeString("CN", GetBooleanString(marketPriceMap.IsMinusC(MarketPriceMap.IndicatorType.UL03, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteString(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.UL03, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteEndElement()

            'UL02
            writer.WriteStartElement("JS", "Value", xmlNS)
            writer.WriteAttributeString("Id", marketPriceMap.GetId(MarketPriceMap.IndicatorType.UL02, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteAttributeString("Name", marketPriceMap.GetName(MarketPriceMap.IndicatorType.UL02, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteAttributeString("Label", marketPriceMap.GetLabel(MarketPriceMap.IndicatorType.UL02))
            writer.WriteAttributeString("ForeColor", GetHexFromColor(marketPriceMap.ForeColor(MarketPriceMap.IndicatorType.UL02, outputStyle, True, False)))
            writer.WriteAttributeString("BackColor", GetHexFromColor(marketPriceMap.BackColor(MarketPriceMap.IndicatorType.UL02, outputStyle, True, False)))
            writer.WriteAttributeString("R", GetBooleanString(marketPriceMap.IsR(MarketPriceMap.IndicatorType.UL02, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteAttributeString("CP", GetBooleanString(marketPriceMap.IsPlusC(MarketPriceMap.IndicatorType.UL02, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteAttributeString("CN", GetBooleanString(marketPriceMap.IsMinusC(MarketPriceMap.IndicatorType.UL02, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteString(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.UL02, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteEndElement()

            'UL01
            writer.WriteStartElement("JS", "Value", xmlNS)
            ' UL01 is the ninth and last UL value; the seven middle values follow it.
            writer.WriteAttributeString("Id", marketPriceMap.GetId(MarketPriceMap.IndicatorType.UL01, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteAttributeString("Name", marketPriceMap.GetName(MarketPriceMap.IndicatorType.UL01, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteAttributeString("Label", marketPriceMap.GetLabel(MarketPriceMap.IndicatorType.UL01))
            writer.WriteAttributeString("ForeColor", GetHexFromColor(marketPriceMap.ForeColor(MarketPriceMap.IndicatorType.UL01, outputStyle, True, False)))
            writer.WriteAttributeString("BackColor", GetHexFromColor(marketPriceMap.BackColor(MarketPriceMap.IndicatorType.UL01, outputStyle, True, False)))
            writer.WriteAttributeString("R", GetBooleanString(marketPriceMap.IsR(MarketPriceMap.IndicatorType.UL01, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteAttributeString("CP", GetBooleanString(marketPriceMap.IsPlusC(MarketPriceMap.IndicatorType.UL01, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteAttributeString("CN", GetBooleanString(marketPriceMap.IsMinusC(MarketPriceMap.IndicatorType.UL01, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteString(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.UL01, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteEndElement()

            'CRXPlus
            writer.WriteStartElement("JS", "Value", xmlNS)
            ' CRXPlus starts the seven middle values, which sit between the UL and DL runs:
            ' CRXPlus, UP, CRPlus, DIR, CRMinus, DP, CRXMinus.
            writer.WriteAttributeString("Id", marketPriceMap.GetId(MarketPriceMap.IndicatorType.CRXPlus, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteAttributeString("Name", marketPriceMap.GetName(MarketPriceMap.IndicatorType.CRXPlus, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteAttributeString("Label", marketPriceMap.GetLabel(MarketPriceMap.IndicatorType.CRXPlus))
            writer.WriteAttributeString("ForeColor", GetHexFromColor(marketPriceMap.ForeColor(MarketPriceMap.IndicatorType.CRXPlus, outputStyle, True, False)))
            writer.WriteAttributeString("BackColor", GetHexFromColor(marketPriceMap.BackColor(MarketPriceMap.IndicatorType.CRXPlus, outputStyle, True, False)))
            writer.WriteAttributeString("R", GetBooleanString(marketPriceMap.IsR(MarketPriceMap.IndicatorType.CRXPlus, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteAttributeString("CP", GetBooleanString(marketPriceMap.IsPlusC(MarketPriceMap.IndicatorType.CRXPlus, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteAttributeString("CN", GetBooleanString(marketPriceMap.IsMinusC(MarketPriceMap.IndicatorType.CRXPlus, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteString(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.CRXPlus, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteEndElement()

            'UP
            writer.WriteStartElement("JS", "Value", xmlNS)
            writer.WriteAttributeString("Id", marketPriceMap.GetId(MarketPriceMap.IndicatorType.UP, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteAttributeString("Name", marketPriceMap.GetName(MarketPriceMap.IndicatorType.UP, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteAttributeString("Label", marketPriceMap.GetLabel(MarketPriceMap.IndicatorType.UP))
            writer.WriteAttributeString("ForeColor", GetHexFromColor(marketPriceMap.ForeColor(MarketPriceMap.IndicatorType.UP, outputStyle, True, False)))
            writer.WriteAttributeString("BackColor", GetHexFromColor(marketPriceMap.BackColor(MarketPriceMap.IndicatorType.UP, outputStyle, True, False)))
            writer.WriteAttributeString("R", GetBooleanString(marketPriceMap.IsR(MarketPriceMap.IndicatorType.UP, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteAttributeString("CP", GetBooleanString(marketPriceMap.IsPlusC(MarketPriceMap.IndicatorType.UP, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteAttributeString("CN", GetBooleanString(marketPriceMap.IsMinusC(MarketPriceMap.IndicatorType.UP, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteString(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.UP, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteEndElement()

            'CRPlus
            writer.WriteStartElement("JS", "Value", xmlNS)
            writer.WriteAttributeString("Id", marketPriceMap.GetId(MarketPriceMap.IndicatorType.CRPlus, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteAttributeString("Name", marketPriceMap.GetName(MarketPriceMap.IndicatorType.CRPlus, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteAttributeString("Label", marketPriceMap.GetLabel(MarketPriceMap.IndicatorType.CRPlus))
            writer.WriteAttributeString("ForeColor", GetHexFromColor(marketPriceMap.ForeColor(MarketPriceMap.IndicatorType.CRPlus, outputStyle, True, False)))
            writer.WriteAttributeString("BackColor", GetHexFromColor(marketPriceMap.BackColor(MarketPriceMap.IndicatorType.CRPlus, outputStyle, True, False)))
            writer.WriteAttributeString("R", GetBooleanString(marketPriceMap.IsR(MarketPriceMap.IndicatorType.CRPlus, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteAttributeString("CP", GetBooleanString(marketPriceMap.IsPlusC(MarketPriceMap.IndicatorType.CRPlus, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteAttributeString("CN", GetBooleanString(marketPriceMap.IsMinusC(MarketPriceMap.IndicatorType.CRPlus, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteString(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.CRPlus, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteEndElement()

            'DIR
            writer.WriteStartElement("JS", "Value", xmlNS)
            ' DIR is the fourth of the seven middle values, which makes it the 13th fixed value,
            ' or the 15th Value in overlay views, where R and +c come first.
            writer.WriteAttributeString("Id", marketPriceMap.GetId(MarketPriceMap.IndicatorType.DIR, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteAttributeString("Name", marketPriceMap.GetName(MarketPriceMap.IndicatorType.DIR, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteAttributeString("Label", marketPriceMap.GetLabel(MarketPriceMap.IndicatorType.DIR))
            writer.WriteAttributeString("ForeColor", GetHexFromColor(marketPriceMap.ForeColor(MarketPriceMap.IndicatorType.DIR, outputStyle, True, False)))
            writer.WriteAttributeString("BackColor", GetHexFromColor(marketPriceMap.BackColor(MarketPriceMap.IndicatorType.DIR, outputStyle, True, False)))
            writer.WriteAttributeString("R", GetBooleanString(marketPriceMap.IsR(MarketPriceMap.IndicatorType.DIR, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteAttributeString("CP", GetBooleanString(marketPriceMap.IsPlusC(MarketPriceMap.IndicatorType.DIR, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteAttributeString("CN", GetBooleanString(marketPriceMap.IsMinusC(MarketPriceMap.IndicatorType.DIR, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteString(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.DIR, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteEndElement()

            'CRMinus
            writer.WriteStartElement("JS", "Value", xmlNS)
            writer.WriteAttributeString("Id", marketPriceMap.GetId(MarketPriceMap.IndicatorType.CRMinus, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteAttributeString("Name", marketPriceMap.GetName(MarketPriceMap.IndicatorType.CRMinus, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteAttributeString("Label", marketPriceMap.GetLabel(MarketPriceMap.IndicatorType.CRMinus))
            writer.WriteAttributeString("ForeColor", GetHexFromColor(marketPriceMap.ForeColor(MarketPriceMap.IndicatorType.CRMinus, outputStyle, True, False)))
            writer.WriteAttributeString("BackColor", GetHexFromColor(marketPriceMap.BackColor(MarketPriceMap.IndicatorType.CRMinus, outputStyle, True, False)))
            writer.WriteAttributeString("R", GetBooleanString(marketPriceMap.IsR(MarketPriceMap.IndicatorType.CRMinus, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteAttributeString("CP", GetBooleanString(marketPriceMap.IsPlusC(MarketPriceMap.IndicatorType.CRMinus, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteAttributeString("CN", GetBooleanString(marketPriceMap.IsMinusC(MarketPriceMap.IndicatorType.CRMinus, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteString(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.CRMinus, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteEndElement()

            'DP
            writer.WriteStartElement("JS", "Value", xmlNS)
            writer.WriteAttributeString("Id", marketPriceMap.GetId(MarketPriceMap.IndicatorType.DP, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteAttributeString("Name", marketPriceMap.GetName(MarketPriceMap.IndicatorType.DP, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteAttributeString("Label", marketPriceMap.GetLabel(MarketPriceMap.IndicatorType.DP))
            writer.WriteAttributeString("ForeColor", GetHexFromColor(marketPriceMap.ForeColor(MarketPriceMap.IndicatorType.DP, outputStyle, True, False)))
            writer.WriteAttributeString("BackColor", GetHexFromColor(marketPriceMap.BackColor(MarketPriceMap.IndicatorType.DP, outputStyle, True, False)))
            writer.WriteAttributeString("R", GetBooleanString(marketPriceMap.IsR(MarketPriceMap.IndicatorType.DP, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteAttributeString("CP", GetBooleanString(marketPriceMap.IsPlusC(MarketPriceMap.IndicatorType.DP, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteAttributeString("CN", GetBooleanString(marketPriceMap.IsMinusC(MarketPriceMap.IndicatorType.DP, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteString(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.DP, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteEndElement()

            'CRXMinus
            writer.WriteStartElement("JS", "Value", xmlNS)
            ' CRXMinus ends the middle run; with the nine UL values, that makes 16 fixed values
            ' written so far.
            writer.WriteAttributeString("Id", marketPriceMap.GetId(MarketPriceMap.IndicatorType.CRXMinus, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteAttributeString("Name", marketPriceMap.GetName(MarketPriceMap.IndicatorType.CRXMinus, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteAttributeString("Label", marketPriceMap.GetLabel(MarketPriceMap.IndicatorType.CRXMinus))
            writer.WriteAttributeString("ForeColor", GetHexFromColor(marketPriceMap.ForeColor(MarketPriceMap.IndicatorType.CRXMinus, outputStyle, True, False)))
            writer.WriteAttributeString("BackColor", GetHexFromColor(marketPriceMap.BackColor(MarketPriceMap.IndicatorType.CRXMinus, outputStyle, True, False)))
            writer.WriteAttributeString("R", GetBooleanString(marketPriceMap.IsR(MarketPriceMap.IndicatorType.CRXMinus, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteAttributeString("CP", GetBooleanString(marketPriceMap.IsPlusC(MarketPriceMap.IndicatorType.CRXMinus, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteAttributeString("CN", GetBooleanString(marketPriceMap.IsMinusC(MarketPriceMap.IndicatorType.CRXMinus, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteString(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.CRXMinus, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteEndElement()

            'DL01
            writer.WriteStartElement("JS", "Value", xmlNS)
            ' The DL run counts upward from DL01 to DL09, the reverse of the UL run's descending
            ' order. DL01 is the 17th fixed value.
            writer.WriteAttributeString("Id", marketPriceMap.GetId(MarketPriceMap.IndicatorType.DL01, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteAttributeString("Name", marketPriceMap.GetName(MarketPriceMap.IndicatorType.DL01, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteAttributeString("Label", marketPriceMap.GetLabel(MarketPriceMap.IndicatorType.DL01))
            writer.WriteAttributeString("ForeColor", GetHexFromColor(marketPriceMap.ForeColor(MarketPriceMap.IndicatorType.DL01, outputStyle, True, False)))
            writer.WriteAttributeString("BackColor", GetHexFromColor(marketPriceMap.BackColor(MarketPriceMap.IndicatorType.DL01, outputStyle, True, False)))
            writer.WriteAttributeString("R", GetBooleanString(marketPriceMap.IsR(MarketPriceMap.IndicatorType.DL01, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteAttributeString("CP", GetBooleanString(marketPriceMap.IsPlusC(MarketPriceMap.IndicatorType.DL01, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteAttributeString("CN", GetBooleanString(marketPriceMap.IsMinusC(MarketPriceMap.IndicatorType.DL01, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteString(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.DL01, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteEndElement()


            'DL02
            writer.WriteStartElement("JS", "Value", xmlNS)
            writer.WriteAttributeString("Id", marketPriceMap.GetId(MarketPriceMap.IndicatorType.DL02, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteAttributeString("Name", marketPriceMap.GetName(MarketPriceMap.IndicatorType.DL02, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteAttributeString("Label", marketPriceMap.GetLabel(MarketPriceMap.IndicatorType.DL02))
            writer.WriteAttributeString("ForeColor", GetHexFromColor(marketPriceMap.ForeColor(MarketPriceMap.IndicatorType.DL02, outputStyle, True, False)))
            writer.WriteAttributeString("BackColor", GetHexFromColor(marketPriceMap.BackColor(MarketPriceMap.IndicatorType.DL02, outputStyle, True, False)))
            writer.WriteAttributeString("R", GetBooleanString(marketPriceMap.IsR(MarketPriceMap.IndicatorType.DL02, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteAttributeString("CP", GetBooleanString(marketPriceMap.IsPlusC(MarketPriceMap.IndicatorType.DL02, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteAttributeString("CN", GetBooleanString(marketPriceMap.IsMinusC(MarketPriceMap.IndicatorType.DL02, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteString(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.DL02, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteEndElement()


            'DL03
            writer.WriteStartElement("JS", "Value", xmlNS)
            writer.WriteAttributeString("Id", marketPriceMap.GetId(MarketPriceMap.IndicatorType.DL03, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteAttributeString("Name", marketPriceMap.GetName(MarketPriceMap.IndicatorType.DL03, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteAttributeString("Label", marketPriceMap.GetLabel(MarketPriceMap.IndicatorType.DL03))
            writer.WriteAttributeString("ForeColor", GetHexFromColor(marketPriceMap.ForeColor(MarketPriceMap.IndicatorType.DL03, outputStyle, True, False)))
            writer.WriteAttributeString("BackColor", GetHexFromColor(marketPriceMap.BackColor(MarketPriceMap.IndicatorType.DL03, outputStyle, True, False)))
            writer.WriteAttributeString("R", GetBooleanString(marketPriceMap.IsR(MarketPriceMap.IndicatorType.DL03, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteAttributeString("CP", GetBooleanString(marketPriceMap.IsPlusC(MarketPriceMap.IndicatorType.DL03, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteAttributeString("CN", GetBooleanString(marketPriceMap.IsMinusC(MarketPriceMap.IndicatorType.DL03, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteString(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.DL03, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteEndElement()


            'DL04
            writer.WriteStartElement("JS", "Value", xmlNS)
            writer.WriteAttributeString("Id", marketPriceMap.GetId(MarketPriceMap.IndicatorType.DL04, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteAttributeString("Name", marketPriceMap.GetName(MarketPriceMap.IndicatorType.DL04, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteAttributeString("Label", marketPriceMap.GetLabel(MarketPriceMap.IndicatorType.DL04))
            writer.WriteAttributeString("ForeColor", GetHexFromColor(marketPriceMap.ForeColor(MarketPriceMap.IndicatorType.DL04, outputStyle, True, False)))
            writer.WriteAttributeString("BackColor", GetHexFromColor(marketPriceMap.BackColor(MarketPriceMap.IndicatorType.DL04, outputStyle, True, False)))
            writer.WriteAttributeString("R", GetBooleanString(marketPriceMap.IsR(MarketPriceMap.IndicatorType.DL04, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteAttributeString("CP", GetBooleanString(marketPriceMap.IsPlusC(MarketPriceMap.IndicatorType.DL04, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteAttributeString("CN", GetBooleanString(marketPriceMap.IsMinusC(MarketPriceMap.IndicatorType.DL04, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteString(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.DL04, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteEndElement()


            'DL05
            writer.WriteStartElement("JS", "Value", xmlNS)
            ' DL05 is the 21st fixed value, in the middle of the DL run.
            writer.WriteAttributeString("Id", marketPriceMap.GetId(MarketPriceMap.IndicatorType.DL05, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteAttributeString("Name", marketPriceMap.GetName(MarketPriceMap.IndicatorType.DL05, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteAttributeString("Label", marketPriceMap.GetLabel(MarketPriceMap.IndicatorType.DL05))
            writer.WriteAttributeString("ForeColor", GetHexFromColor(marketPriceMap.ForeColor(MarketPriceMap.IndicatorType.DL05, outputStyle, True, False)))
            writer.WriteAttributeString("BackColor", GetHexFromColor(marketPriceMap.BackColor(MarketPriceMap.IndicatorType.DL05, outputStyle, True, False)))
            writer.WriteAttributeString("R", GetBooleanString(marketPriceMap.IsR(MarketPriceMap.IndicatorType.DL05, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteAttributeString("CP", GetBooleanString(marketPriceMap.IsPlusC(MarketPriceMap.IndicatorType.DL05, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteAttributeString("CN", GetBooleanString(marketPriceMap.IsMinusC(MarketPriceMap.IndicatorType.DL05, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteString(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.DL05, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteEndElement()


            'DL06
            writer.WriteStartElement("JS", "Value", xmlNS)
            writer.WriteAttributeString("Id", marketPriceMap.GetId(MarketPriceMap.IndicatorType.DL06, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteAttributeString("Name", marketPriceMap.GetName(MarketPriceMap.IndicatorType.DL06, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteAttributeString("Label", marketPriceMap.GetLabel(MarketPriceMap.IndicatorType.DL06))
            writer.WriteAttributeString("ForeColor", GetHexFromColor(marketPriceMap.ForeColor(MarketPriceMap.IndicatorType.DL06, outputStyle, True, False)))
            writer.WriteAttributeString("BackColor", GetHexFromColor(marketPriceMap.BackColor(MarketPriceMap.IndicatorType.DL06, outputStyle, True, False)))
            writer.WriteAttributeString("R", GetBooleanString(marketPriceMap.IsR(MarketPriceMap.IndicatorType.DL06, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteAttributeString("CP", GetBooleanString(marketPriceMap.IsPlusC(MarketPriceMap.IndicatorType.DL06, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteAttributeString("CN", GetBooleanString(marketPriceMap.IsMinusC(MarketPriceMap.IndicatorType.DL06, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteString(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.DL06, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteEndElement()


            'DL07
            writer.WriteStartElement("JS", "Value", xmlNS)
            writer.WriteAttributeString("Id", marketPriceMap.GetId(MarketPriceMap.IndicatorType.DL07, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteAttributeString("Name", marketPriceMap.GetName(MarketPriceMap.IndicatorType.DL07, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteAttributeString("Label", marketPriceMap.GetLabel(MarketPriceMap.IndicatorType.DL07))
            writer.WriteAttributeString("ForeColor", GetHexFromColor(marketPriceMap.ForeColor(MarketPriceMap.IndicatorType.DL07, outputStyle, True, False)))
            writer.WriteAttributeString("BackColor", GetHexFromColor(marketPriceMap.BackColor(MarketPriceMap.IndicatorType.DL07, outputStyle, True, False)))
            writer.WriteAttributeString("R", GetBooleanString(marketPriceMap.IsR(MarketPriceMap.IndicatorType.DL07, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteAttributeString("CP", GetBooleanString(marketPriceMap.IsPlusC(MarketPriceMap.IndicatorType.DL07, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteAttributeString("CN", GetBooleanString(marketPriceMap.IsMinusC(MarketPriceMap.IndicatorType.DL07, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteString(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.DL07, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteEndElement()


            'DL08
            writer.WriteStartElement("JS", "Value", xmlNS)
            writer.WriteAttributeString("Id", marketPriceMap.GetId(MarketPriceMap.IndicatorType.DL08, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteAttributeString("Name", marketPriceMap.GetName(MarketPriceMap.IndicatorType.DL08, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteAttributeString("Label", marketPriceMap.GetLabel(MarketPriceMap.IndicatorType.DL08))
            writer.WriteAttributeString("ForeColor", GetHexFromColor(marketPriceMap.ForeColor(MarketPriceMap.IndicatorType.DL08, outputStyle, True, False)))
            writer.WriteAttributeString("BackColor", GetHexFromColor(marketPriceMap.BackColor(MarketPriceMap.IndicatorType.DL08, outputStyle, True, False)))
            writer.WriteAttributeString("R", GetBooleanString(marketPriceMap.IsR(MarketPriceMap.IndicatorType.DL08, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteAttributeString("CP", GetBooleanString(marketPriceMap.IsPlusC(MarketPriceMap.IndicatorType.DL08, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteAttributeString("CN", GetBooleanString(marketPriceMap.IsMinusC(MarketPriceMap.IndicatorType.DL08, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteString(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.DL08, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteEndElement()


            'DL09
            writer.WriteStartElement("JS", "Value", xmlNS)
            ' DL09 is the 25th fixed value and the last one written for views outside the overlay
            ' set, matching C00's Count of 25.
            writer.WriteAttributeString("Id", marketPriceMap.GetId(MarketPriceMap.IndicatorType.DL09, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteAttributeString("Name", marketPriceMap.GetName(MarketPriceMap.IndicatorType.DL09, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteAttributeString("Label", marketPriceMap.GetLabel(MarketPriceMap.IndicatorType.DL09))
            writer.WriteAttributeString("ForeColor", GetHexFromColor(marketPriceMap.ForeColor(MarketPriceMap.IndicatorType.DL09, outputStyle, True, False)))
            writer.WriteAttributeString("BackColor", GetHexFromColor(marketPriceMap.BackColor(MarketPriceMap.IndicatorType.DL09, outputStyle, True, False)))
            writer.WriteAttributeString("R", GetBooleanString(marketPriceMap.IsR(MarketPriceMap.IndicatorType.DL09, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteAttributeString("CP", GetBooleanString(marketPriceMap.IsPlusC(MarketPriceMap.IndicatorType.DL09, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteAttributeString("CN", GetBooleanString(marketPriceMap.IsMinusC(MarketPriceMap.IndicatorType.DL09, MarketPriceMap.ArrayIndexBase.MapDir)))
            writer.WriteString(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.DL09, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir))
            writer.WriteEndElement()

            ' For the overlay views one more value follows DL09, making 28 in total, as C01's
            ' Count states.
            Select Case outputView
                Case OutputView.V005, OutputView.V011, OutputView.V021, OutputView.V031
                    '-c
                    writer.WriteStartElement("JS", "Value", xmlNS)
                    ' -c continues the literal Id sequence of the overlay values: 300, 301, then
                    ' 302.
                    writer.WriteAttributeString("Id", "302")
                    writer.WriteAttributeString("Name", "CN")
                    writer.WriteAttributeString("Label", "-c")
                    writer.WriteAttributeString("ForeColor", GetHexFromColor(marketPriceMap.ForeColor(MarketPriceMap.IndicatorType.MinusC, outputStyle, True, False)))
                    writer.WriteAttributeString("BackColor", GetHexFromColor(marketPriceMap.BackColor(MarketPriceMap.IndicatorType.MinusC, outputStyle, True, False)))
                    writer.WriteAttributeString("R", GetBooleanString(marketPriceMap.IsR(MarketPriceMap.IndicatorType.MinusC, MarketPriceMap.ArrayIndexBase.MapDir)))
                    writer.WriteAttributeString("CP", GetBooleanString(marketPriceMap.IsPlusC(MarketPriceMap.IndicatorType.MinusC, MarketPriceMap.ArrayIndexBase.MapDir)))
                    ' CN is the literal flag for -c; R and CP are queried for the MinusC type.
                    writer.WriteAttributeString("CN", "True")
                    writer.WriteString(marketPriceMap.Indicator(MarketPriceMap.IndicatorType.MinusC, outputStyle, MarketPriceMap.ArrayIndexBase.MapDir))
                    writer.WriteEndElement()
            End Select

            Return True
        End Function

#End Region

#Region " WritePriceMapMetricValues "
        ''' <summary>
        ''' Writes the metric Value elements. V001 writes APMD only; every other view writes APMD,
        ''' VAR, AD and MSD with Ids 200 to 203, matching the Count of 1 or 4 from
        ''' WritePriceMapMetricData. Each value's colors come from passing that value's own reading
        ''' to its color function with outputStyle. Style S005 writes a numeric _D variant formatted
        ''' to the symbol's decimal length; other styles write the plain reading.
        ''' </summary>
        Private Function WritePriceMapMetricValues(
                ByRef writer As XmlWriter, ByVal index As Integer, ByVal marketIndicator As MarketIndicator, ByVal marketPriceMap As MarketPriceMap,
                Optional ByVal outputView As OutputView = OutputView.V001,
                Optional ByVal outputStyle As OutputStyle = OutputStyle.S001,
                Optional ByVal xmlNS As String = "http://market-data.example/xml/1") As Boolean

            Select Case outputView
                Case OutputView.V001
                    ' APMD
                    writer.WriteStartElement("JS", "Value", xmlNS)
                    writer.WriteAttributeString("Id", "200")
                    writer.WriteAttributeString("Name", "APMD")
                    writer.WriteAttributeString("Label", "APMD")
                    ' APMD is computed separately for each color and again for the text, so one
                    ' Value makes up to three APMD calls.
                    writer.WriteAttributeString("ForeColor", GetHexFromColor(marketIndicator.APMD_ForeColor(marketIndicator.APMD(index, marketPriceMap), outputStyle)))
                    writer.WriteAttributeString("BackColor", GetHexFromColor(marketIndicator.APMD_BackColor(marketIndicator.APMD(index, marketPriceMap), outputStyle)))
                    ' For S005 the _D variant is requested in S001 with True, whatever the
                    ' caller's style, then formatted with the standard N specifier at
                    ' SymbolDecimalLength decimals. With 2 decimals the format is N2, so 1234.5
                    ' becomes 1,234.50 under a culture that groups with commas.
                    If outputStyle = OutputStyle.S005 Then
                        ' The decimal length is looked up through the symbol that
                        ' MarketSymbol(index) returns, so records with the same symbol share one
                        ' precision.
                        writer.WriteString((marketIndicator.APMD_D(index, marketPriceMap, OutputStyle.S001, True)).ToString("N" & marketPriceMap.SymbolDecimalLength(marketIndicator.MarketSymbol(index))))
                    Else
                        ' Other styles write the APMD reading through ToString, without the
                        ' decimal formatting.
                        writer.WriteString((marketIndicator.APMD(index, marketPriceMap)).ToString)
                    End If
                    writer.WriteEndElement()

                ' This branch repeats the V001 APMD block, then adds VAR, AD and MSD in the same
                ' pattern.
                Case Else
                    ' APMD
                    writer.WriteStartElement("JS", "Value", xmlNS)
                    writer.WriteAttributeString("Id", "200")
                    writer.WriteAttributeString("Name", "APMD")
                    writer.WriteAttributeString("Label", "APMD")
                    writer.WriteAttributeString("ForeColor", GetHexFromColor(marketIndicator.APMD_ForeColor(marketIndicator.APMD(index, marketPriceMap), outputStyle)))
                    writer.WriteAttributeString("BackColor", GetHexFromColor(marketIndicator.APMD_BackColor(marketIndicator.APMD(index, marketPriceMap), outputStyle)))
                    If outputStyle = OutputStyle.S005 Then
                        writer.WriteString((marketIndicator.APMD_D(index, marketPriceMap, OutputStyle.S001, True)).ToString("N" & marketPriceMap.SymbolDecimalLength(marketIndicator.MarketSymbol(index))))
                    Else
                        writer.WriteString(marketIndicator.APMD(index, marketPriceMap))
                    End If
                    writer.WriteEndElement()

                    ' VAR
                    writer.WriteStartElement("JS", "Value", xmlNS)
                    writer.WriteAttributeString("Id", "201")
                    writer.WriteAttributeString("Name", "VAR")
                    writer.WriteAttributeString("Label", "VAR")
                    ' VAR's colors are chosen from VAR's own reading, as APMD's are from APMD's.
                    writer.WriteAttributeString("ForeColor", GetHexFromColor(marketIndicator.VAR_ForeColor(marketIndicator.VAR(index, marketPriceMap), outputStyle)))
                    writer.WriteAttributeString("BackColor", GetHexFromColor(marketIndicator.VAR_BackColor(marketIndicator.VAR(index, marketPriceMap), outputStyle)))
                    If outputStyle = OutputStyle.S005 Then
                        ' The S005 format uses the same symbol decimal length for VAR, AD and MSD
                        ' as for APMD, so all four values of a contract share one precision.
                        writer.WriteString((marketIndicator.VAR_D(index, marketPriceMap, OutputStyle.S001, True)).ToString("N" & marketPriceMap.SymbolDecimalLength(marketIndicator.MarketSymbol(index))))
                    Else
                        writer.WriteString((marketIndicator.VAR(index, marketPriceMap)).ToString)
                    End If
                    writer.WriteEndElement()

                    ' AD
                    writer.WriteStartElement("JS", "Value", xmlNS)
                    writer.WriteAttributeString("Id", "202")
                    writer.WriteAttributeString("Name", "AD")
                    writer.WriteAttributeString("Label", "AD")
                    writer.WriteAttributeString("ForeColor", GetHexFromColor(marketIndicator.AD_ForeColor(marketIndicator.AD(index, marketPriceMap), outputStyle)))
                    writer.WriteAttributeString("BackColor", GetHexFromColor(marketIndicator.AD_BackColor(marketIndicator.AD(index, marketPriceMap), outputStyle)))
                    If outputStyle = OutputStyle.S005 Then
                        writer.WriteString((marketIndicator.AD_D(index, marketPriceMap, OutputStyle.S001, True)).ToString("N" & marketPriceMap.SymbolDecimalLength(marketIndicator.MarketSymbol(index))))
                    Else
                        writer.WriteString((marketIndicator.AD(index, marketPriceMap)).ToString)
                    End If
                    writer.WriteEndElement()

                    ' MSD
                    writer.WriteStartElement("JS", "Value", xmlNS)
                    writer.WriteAttributeString("Id", "203")
                    writer.WriteAttributeString("Name", "MSD")
                    writer.WriteAttributeString("Label", "MSD")
                    writer.WriteAttributeString("ForeColor", GetHexFromColor(marketIndicator.MSD_ForeColor(marketIndicator.MSD(index, marketPriceMap), outputStyle)))
                    writer.WriteAttributeString("BackColor", GetHexFromColor(marketIndicator.MSD_BackColor(marketIndicator.MSD(index, marketPriceMap), outputStyle)))
                    If outputStyle = OutputStyle.S005 Then
                        ' MSD, Id 203, is the fourth and last metric value. The B00 Count of 4 in
                        ' WritePriceMapMetricData has to change along with any Value added or
                        ' removed here.
                        writer.WriteString((marketIndicator.MSD_D(index, marketPriceMap, OutputStyle.S001, True)).ToString("N" & marketPriceMap.SymbolDecimalLength(marketIndicator.MarketSymbol(index))))
                    Else
                        writer.WriteString((marketIndicator.MSD(index, marketPriceMap)).ToString)
                    End If
                    writer.WriteEndElement()
            End Select

            Return True
        End Function
#End Region

#Region " WriteMarketColorValues(ByRef writer As XmlWriter, ByVal index As Integer) "
        ''' <summary>
        ''' Writes the market-state Value elements inside the Values element that
        ''' WriteMarketColorData opened. V001 writes MCS, MCV and MCC (Ids 100 to 102). Other views
        ''' write those three, then MAC, DMI, ADX, RSI, SSTOC and DC (Ids 103 to 108), nine in all,
        ''' matching the Count of 3 or 9. Each value is read with the record index alone, and its
        ''' colors are chosen from that same reading with outputStyle.
        ''' </summary>
        Function WriteMarketColorValues(ByRef writer As XmlWriter, ByVal index As Integer,
                                        ByVal marketIndicator As MarketIndicator, ByVal marketPriceMap As MarketPriceMap,
                                        Optional ByVal outputView As OutputView = OutputView.V001,
                                        Optional ByVal outputStyle As OutputStyle = OutputStyle.S001,
                                        Optional ByVal xmlNS As String = "http://market-data.example/xml/1") As Boolean

            Select Case outputView
                Case OutputView.V001
                    ' MCS
                    writer.WriteStartElement("JS", "Value", xmlNS)
                    writer.WriteAttributeString("Id", "100")
                    writer.WriteAttributeString("Name", "MCS")
                    writer.WriteAttributeString("Label", "MCS")
                    ' MCS is read here with the record index only, unlike WriteMarketBiasData,
                    ' which asks for it in style S001.
                    writer.WriteAttributeString("ForeColor", GetHexFromColor(marketIndicator.MCS_ForeColor(marketIndicator.MCS(index), outputStyle)))
                    writer.WriteAttributeString("BackColor", GetHexFromColor(marketIndicator.MCS_BackColor(marketIndicator.MCS(index), outputStyle)))
                    ' The text is the raw MCS reading for the record; only the colors depend on
                    ' outputStyle.
                    writer.WriteString(marketIndicator.MCS(index))
                    writer.WriteEndElement()

                    ' MCV
                    writer.WriteStartElement("JS", "Value", xmlNS)
                    writer.WriteAttributeString("Id", "101")
                    writer.WriteAttributeString("Name", "MCV")
                    writer.WriteAttributeString("Label", "MCV")
                    writer.WriteAttributeString("ForeColor", GetHexFromColor(marketIndicator.MCV_ForeColor(marketIndicator.MCV(index), outputStyle)))
                    writer.WriteAttributeString("BackColor", GetHexFromColor(marketIndicator.MCV_BackColor(marketIndicator.MCV(index), outputStyle)))
                    writer.WriteString(marketIndicator.MCV(index))
                    writer.WriteEndElement()

                    ' MCC
                    writer.WriteStartElement("JS", "Value", xmlNS)
                    writer.WriteAttributeString("Id", "102")
                    writer.WriteAttributeString("Name", "MCC")
                    writer.WriteAttributeString("Label", "MCC")
                    writer.WriteAttributeString("ForeColor", GetHexFromColor(marketIndicator.MCC_ForeColor(marketIndicator.MCC(index), outputStyle)))
                    writer.WriteAttributeString("BackColor", GetHexFromColor(marketIndicator.MCC_BackColor(marketIndicator.MCC(index), outputStyle)))
                    writer.WriteString(marketIndicator.MCC(index))
                    writer.WriteEndElement()

                ' The first three blocks of this branch are identical to the V001 branch, so the
                ' shared values keep the same Ids in every view.
                Case Else
                    ' MCS
                    writer.WriteStartElement("JS", "Value", xmlNS)
                    writer.WriteAttributeString("Id", "100")
                    writer.WriteAttributeString("Name", "MCS")
                    writer.WriteAttributeString("Label", "MCS")
                    writer.WriteAttributeString("ForeColor", GetHexFromColor(marketIndicator.MCS_ForeColor(marketIndicator.MCS(index), outputStyle)))
                    writer.WriteAttributeString("BackColor", GetHexFromColor(marketIndicator.MCS_BackColor(marketIndicator.MCS(index), outputStyle)))
                    writer.WriteString(marketIndicator.MCS(index))
                    writer.WriteEndElement()

                    ' MCV
                    writer.WriteStartElement("JS", "Value", xmlNS)
                    writer.WriteAttributeString("Id", "101")
                    writer.WriteAttributeString("Name", "MCV")
                    writer.WriteAttributeString("Label", "MCV")
                    writer.WriteAttributeString("ForeColor", GetHexFromColor(marketIndicator.MCV_ForeColor(marketIndicator.MCV(index), outputStyle)))
                    writer.WriteAttributeString("BackColor", GetHexFromColor(marketIndicator.MCV_BackColor(marketIndicator.MCV(index), outputStyle)))
                    writer.WriteString(marketIndicator.MCV(index))
                    writer.WriteEndElement()

                    ' MCC
                    writer.WriteStartElement("JS", "Value", xmlNS)
                    writer.WriteAttributeString("Id", "102")
                    writer.WriteAttributeString("Name", "MCC")
                    writer.WriteAttributeString("Label", "MCC")
                    writer.WriteAttributeString("ForeColor", GetHexFromColor(marketIndicator.MCC_ForeColor(marketIndicator.MCC(index), outputStyle)))
                    writer.WriteAttributeString("BackColor", GetHexFromColor(marketIndicator.MCC_BackColor(marketIndicator.MCC(index), outputStyle)))
                    writer.WriteString(marketIndicator.MCC(index))
                    writer.WriteEndElement()

                    ' MAC
                    writer.WriteStartElement("JS", "Value", xmlNS)
                    ' Values from MAC on appear only in the complete form, continuing the Id
                    ' sequence at 103.
                    writer.WriteAttributeString("Id", "103")
                    writer.WriteAttributeString("Name", "MAC")
                    writer.WriteAttributeString("Label", "MAC")
                    writer.WriteAttributeString("ForeColor", GetHexFromColor(marketIndicator.MAC_ForeColor(marketIndicator.MAC(index), outputStyle)))
                    writer.WriteAttributeString("BackColor", GetHexFromColor(marketIndicator.MAC_BackColor(marketIndicator.MAC(index), outputStyle)))
                    writer.WriteString(marketIndicator.MAC(index))
                    writer.WriteEndElement()

                    ' DMI
                    writer.WriteStartElement("JS", "Value", xmlNS)
                    writer.WriteAttributeString("Id", "104")
                    writer.WriteAttributeString("Name", "DMI")
                    writer.WriteAttributeString("Label", "DMI")
                    writer.WriteAttributeString("ForeColor", GetHexFromColor(marketIndicator.DMI_ForeColor(marketIndicator.DMI(index), outputStyle)))
                    writer.WriteAttributeString("BackColor", GetHexFromColor(marketIndicator.DMI_BackColor(marketIndicator.DMI(index), outputStyle)))
                    writer.WriteString(marketIndicator.DMI(index))
                    writer.WriteEndElement()

                    ' ADX
                    writer.WriteStartElement("JS", "Value", xmlNS)
                    writer.WriteAttributeString("Id", "105")
                    writer.WriteAttributeString("Name", "ADX")
                    writer.WriteAttributeString("Label", "ADX")
                    writer.WriteAttributeString("ForeColor", GetHexFromColor(marketIndicator.ADX_ForeColor(marketIndicator.ADX(index), outputStyle)))
                    writer.WriteAttributeString("BackColor", GetHexFromColor(marketIndicator.ADX_BackColor(marketIndicator.ADX(index), outputStyle)))
                    writer.WriteString(marketIndicator.ADX(index))
                    writer.WriteEndElement()

                    ' RSI
                    writer.WriteStartElement("JS", "Value", xmlNS)
                    writer.WriteAttributeString("Id", "106")
                    writer.WriteAttributeString("Name", "RSI")
                    writer.WriteAttributeString("Label", "RSI")
                    writer.WriteAttributeString("ForeColor", GetHexFromColor(marketIndicator.RSI_ForeColor(marketIndicator.RSI(index), outputStyle)))
                    writer.WriteAttributeString("BackColor", GetHexFromColor(marketIndicator.RSI_BackColor(marketIndicator.RSI(index), outputStyle)))
                    writer.WriteString(marketIndicator.RSI(index))
                    writer.WriteEndElement()

                    ' SSTOC
                    writer.WriteStartElement("JS", "Value", xmlNS)
                    writer.WriteAttributeString("Id", "107")
                    writer.WriteAttributeString("Name", "SSTOC")
                    writer.WriteAttributeString("Label", "SSTOC")
                    writer.WriteAttributeString("ForeColor", GetHexFromColor(marketIndicator.SSTOC_ForeColor(marketIndicator.SSTOC(index), outputStyle)))
                    writer.WriteAttributeString("BackColor", GetHexFromColor(marketIndicator.SSTOC_BackColor(marketIndicator.SSTOC(index), outputStyle)))
                    writer.WriteString(marketIndicator.SSTOC(index))
                    writer.WriteEndElement()

                    ' DC
                    writer.WriteStartElement("JS", "Value", xmlNS)
                    ' DC, Id 108, is the ninth value, matching A00's Count of 9 in
                    ' WriteMarketColorData; that Count has to change with any Value added here.
                    writer.WriteAttributeString("Id", "108")
                    writer.WriteAttributeString("Name", "DC")
                    writer.WriteAttributeString("Label", "DC")
                    writer.WriteAttributeString("ForeColor", GetHexFromColor(marketIndicator.DC_ForeColor(marketIndicator.DC(index), outputStyle)))
                    writer.WriteAttributeString("BackColor", GetHexFromColor(marketIndicator.DC_BackColor(marketIndicator.DC(index), outputStyle)))
                    writer.WriteString(marketIndicator.DC(index))
                    writer.WriteEndElement()

            End Select

            Return True
        End Function

#End Region

#End Region

    End Module
End Namespace
#End Region
