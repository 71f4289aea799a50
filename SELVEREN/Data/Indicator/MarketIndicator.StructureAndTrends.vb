' Builds the display values for a per-index market grid: a combined structure code (MSB), its row
' and column positions, row and column labels, and the colors for the trend text cells. MSB fills
' one slot at a time. It asks MSB_Column and MSB_Row for positions, then joins a state code and a
' level code into a string. Row and column positions are kept as text in the _msbRow and
' _msbColumn caches, where a negative entry means "not yet computed". Once an entry is filled,
' every later call reads it without recomputing, and nothing in this class resets it. The trend
' properties return stored text as it is, and their color properties map a trend value of 1, 0 or
' -1 to a fixed color pair.
Imports SELVEREN.Data
Imports SELVEREN.Data.PriceMap

Namespace Data.Indicator
Partial Public Class MarketIndicator

#Region "MSB"
#Region "MSD"
    ''' <summary>
    ''' Form TAB mau theo Tag
    ''' Mau chu nen Trang    --Black
    ''' Mau nen   Xam Nhat   --LightGray
    ''' Mau corner Thap Nhat --ForestGreen
    ''' </summary>
    ''' <param name="var"></param>
    ''' <param name="style"></param>
    ''' <returns></returns>
    Public ReadOnly Property MSD_ForeColor(var As Integer, Optional style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Color
        Get
            ' Every branch, including Case Else, returns Black, so the result is the same for any
            ' style and any var; giving one style group its own text color means editing only that
            ' Case.
            Select Case style
                Case GlobalDefine.OutputStyle.S001, GlobalDefine.OutputStyle.S002, GlobalDefine.OutputStyle.S003, GlobalDefine.OutputStyle.S004
                    Return Color.Black
                Case GlobalDefine.OutputStyle.S005 ': Excel StateMAP
                    Return Color.Black
                Case GlobalDefine.OutputStyle.S011, GlobalDefine.OutputStyle.S021, GlobalDefine.OutputStyle.S031
                    Return Color.Black
                Case Else
                    Return Color.Black
            End Select
        End Get
    End Property
    ''' <summary>
    ''' Form TAB mau theo Tag
    ''' Mau chu nen Trang    --Black
    ''' Mau nen   Xam Nhat   --LightGray
    ''' Mau corner Thap Nhat --ForestGreen
    ''' </summary>
    ''' <param name="var"></param>
    ''' <param name="style"></param>
    ''' <returns></returns>
    Public ReadOnly Property MSD_BackColor(var As Integer, Optional style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Color
        Get
            ' Styles S001 to S004 get an RGB 242,242,242 gray, which is lighter than
            ' Color.LightGray (211,211,211). S005, the S011/S021/S031 group and any other style
            ' all get LightGray.
            Select Case style
                Case GlobalDefine.OutputStyle.S001, GlobalDefine.OutputStyle.S002, GlobalDefine.OutputStyle.S003, GlobalDefine.OutputStyle.S004
                    Return Color.FromArgb(242, 242, 242)
                Case GlobalDefine.OutputStyle.S005 ': Excel StateMAP
                    Return Color.LightGray
                Case GlobalDefine.OutputStyle.S011, GlobalDefine.OutputStyle.S021, GlobalDefine.OutputStyle.S031
                    Return Color.LightGray
                Case Else
                    Return Color.LightGray
            End Select
        End Get
    End Property
#End Region
    ''' <summary>
    ''' Form: MSB:Column+Row
    ''' </summary>
    ''' <param name="index"></param>
    ''' <param name="style"></param>
    ''' <returns></returns>
    Public ReadOnly Property MSB(index As Integer, MarketPriceMap As MarketPriceMap, Optional style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As String
        Get
            ' These locals are only set on the fill path; when the slot is already cached, neither
            ' lookup runs.
            Dim rowIndex As Integer
            Dim columnIndex As Integer

            ' Case Else is the only branch, so every style runs the same code and the style
            ' argument has no effect on the result.
            Select Case style
                Case Else
                    ' A value below zero marks the slot as not yet computed. The slot is filled
                    ' once, and after that any value of zero or above is returned without
                    ' recomputing. Val reads the leading number, so a stored code such as "27X"
                    ' counts as computed.
                    If Val(_msb(index)) < 0 Then
                        ' The column is resolved before the row. Each lookup catches its own
                        ' errors and returns -1. A column of -1 has its own level code, but a row
                        ' of -1 has no state code, so -1 is returned without filling the slot.
                        columnIndex = MSB_Column(index, MarketPriceMap)
                        ' The row comes from the single-index MSB_Row overload, which reads MCS
                        ' and caches in _msbRow. The column lookup above has already run and
                        ' cached its result in _msbColumn, so that value stays stored even if the
                        ' row lookup fails here.
                        rowIndex = MSB_Row(index)
                        If rowIndex < 0 Then
                            ' The property returns String, so the integer -1 comes back to the
                            ' caller as "-1". The _msb slot stays negative, so the next call tries
                            ' again. On that retry the column comes from its cache and only the
                            ' row is looked up again.
                            Return -1
                        End If

                        ' The state code and level code are joined as text, so the value is
                        ' positional rather than a sum. For example, state code "27" with level
                        ' code "5" gives "275", and a column of -1 (R between UP and DP, off DIR)
                        ' gives "27X". This getter has no handler, so a key missing from either
                        ' dictionary raises to the caller.
                        _msb(index) = MC_StateCode(rowIndex) & MC_RLevelCode(columnIndex)
                    End If

                    ' This returns the string stored in the slot, whether it was filled just now
                    ' or on an earlier call.
                    Return _msb(index)
            End Select
        End Get
    End Property
    ''' <summary>
    ''' Get MSB Row Position
    ''' </summary>
    ''' <param name="index"></param>
    ''' <param name="style"></param>
    ''' <returns></returns>
    Public ReadOnly Property MSB_Row(index As Integer, Optional style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Integer
        Get
            ' The handler covers the CInt conversions, the cache access and the FindMSBRow/MCS
            ' call. Any exception from these is logged with tag "2208" and becomes -1, the value
            ' MSB treats as "no row".
            Try
                Select Case style
                    Case Else
                        ' The cache holds text, so CInt parses it before the sign test. A cached
                        ' entry that is not numeric makes CInt throw and ends in the handler's -1.
                        ' A value of zero or above is final: later calls return it even if MCS
                        ' would now give something else.
                        If CInt(_msbRow(index)) < 0 Then
                            ' MCS is always read with style S001, whatever style the caller
                            ' passed. If FindMSBRow itself returns a negative number, that number
                            ' is stored, the entry still counts as uncomputed, and the next call
                            ' runs the lookup again.
                            _msbRow(index) = CStr(FindMSBRow(MCS(index, GlobalDefine.OutputStyle.S001)))
                        End If

                        ' This parses the stored text again, so the value returned is exactly the
                        ' one cached, freshly written or not.
                        Return CInt(_msbRow(index))
                End Select
            Catch ex As Exception
                ' ID identifies this instance in the log entry. The False argument is passed
                ' through to the logger unchanged.
                SELVEREN.Library.Debug.ApplicationLog.WriteException(ex, ID, "2208", Nothing, False)
                Return -1
            End Try
        End Get
    End Property
    ''' <summary>
    ''' This overload finds the same _msbRow cache through a (rowIndex, columnIndex, dateIndex)
    ''' triple instead of a flat index. It therefore reads and writes the same slots that the
    ''' single-index overload and MSB use.
    ''' </summary>
    Public ReadOnly Property MSB_Row(rowIndex As Integer, columnIndex As Integer, dateIndex As Integer, Optional style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Integer
        Get
            Try
                Dim index As Integer
                Dim D, R, C As Integer
                Select Case style
                    Case Else
                        D = dateIndex
                        ' Each rowIndex step moves 7 column positions. Triples stay on separate
                        ' slots only while columnIndex is 0 to 6 and dateIndex is 0 to 9; outside
                        ' those ranges, two triples can land on the same slot.
                        R = rowIndex * 7
                        C = columnIndex
                        ' Worked example: rowIndex 2, columnIndex 3, dateIndex 4 gives R = 14,
                        ' then (14 + 3) * 10 = 170, plus 4 plus 1 = slot 175. The triple (0, 0, 0)
                        ' maps to slot 1, never to slot 0.
                        index = ((R + C) * 10) + dateIndex + 1
                        ' The test and fill work as in the single-index overload: a negative entry
                        ' triggers FindMSBRow on MCS at the computed slot, and the result is
                        ' stored as text.
                        If CInt(_msbRow(index)) < 0 Then
                            _msbRow(index) = CStr(FindMSBRow(MCS(index, GlobalDefine.OutputStyle.S001)))
                        End If

                        Return CInt(_msbRow(index))
                End Select
            Catch ex As Exception
                ' This failure is logged under tag "2236", which separates it from the
                ' single-index overload's "2208".
                SELVEREN.Library.Debug.ApplicationLog.WriteException(ex, ID, "2236", Nothing, False)
                Return -1
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Get MSB Column Position
    ''' </summary>
    ''' <param name="index"></param>
    ''' <param name="style"></param>
    ''' <returns></returns>
    Public ReadOnly Property MSB_Column(index As Integer, MarketPriceMap As MarketPriceMap, Optional style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Integer
        Get
            ' Any exception from the cache conversion, DisplayDate, MarketSymbol or FindMSBColumn
            ' is logged and becomes -1. In MSB, that -1 is still used as a column key rather than
            ' treated as a failure.
            Try
                Select Case style
                    Case Else
                        ' The MarketPriceMap argument only matters on the first fill of a slot.
                        ' Once a value of zero or above is cached, a later call with a different
                        ' map still gets the old column.
                        If CInt(_msbColumn(index)) < 0 Then
                            ' The column is found from the date and symbol at the same index. The
                            ' symbol is always read with style S001 and True, whatever style the
                            ' caller passed.
                            _msbColumn(index) = CStr(FindMSBColumn(DisplayDate(index), MarketSymbol(index, GlobalDefine.OutputStyle.S001, True), MarketPriceMap))
                        End If

                        ' The cached text is parsed back to an integer, so MSB gets the same
                        ' number on every call after the first fill.
                        Return CInt(_msbColumn(index))
                End Select
            Catch ex As Exception
                ' This failure is logged under tag "2260". The -1 that follows is
                ' indistinguishable from a FindMSBColumn result of -1 stored in the cache.
                SELVEREN.Library.Debug.ApplicationLog.WriteException(ex, ID, "2260", Nothing, False)
                Return -1
            End Try
        End Get
    End Property
    ''' <summary>
    ''' This overload shares _msbColumn with the single-index overload and uses the same
    ''' triple-to-slot formula as the triple MSB_Row. The same triple therefore reaches the matching
    ''' row and column slots.
    ''' </summary>
    Public ReadOnly Property MSB_Column(rowIndex As Integer, columnIndex As Integer, dateIndex As Integer, MarketPriceMap As MarketPriceMap, Optional style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Integer
        Get
            Try
                Dim index As Integer
                Dim D, R, C As Integer
                Select Case style
                    Case Else
                        D = dateIndex
                        R = rowIndex * 7
                        C = columnIndex
                        ' For example, rowIndex 1, columnIndex 6, dateIndex 9 gives R = 7, then (7
                        ' + 6) * 10 = 130, plus 9 plus 1 = slot 140. DisplayDate and MarketSymbol
                        ' are then read at slot 140.
                        index = ((R + C) * 10) + dateIndex + 1
                        If CInt(_msbColumn(index)) < 0 Then
                            _msbColumn(index) = CStr(FindMSBColumn(DisplayDate(index), MarketSymbol(index, GlobalDefine.OutputStyle.S001, True), MarketPriceMap))
                        End If

                        Return CInt(_msbColumn(index))
                End Select
            Catch ex As Exception
                ' This failure is logged under tag "2289", the tag for the triple-index column
                ' lookup.
                SELVEREN.Library.Debug.ApplicationLog.WriteException(ex, ID, "2289", Nothing, False)
                Return -1
            End Try
        End Get
    End Property
    ''' <summary>
    ''' This gives the short label for each of the 26 rows, 0 through 25. It uses the same row
    ''' numbering as MSB_Type, so the two can be read side by side for one row.
    ''' </summary>
    Public ReadOnly Property MSB_Tab(rowIndex As Integer, Optional style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As String
        Get
            Select Case style
                Case Else
                    ' Only rowIndex is used; the style argument never changes which label comes
                    ' back.
                    Select Case rowIndex
                        Case 0
                            Return "NEU"
                        Case 1
                            Return "NPS"
                        Case 2
                            Return "NPT"
                        Case 3
                            Return "NPE"
                        Case 4
                            Return "NNS"
                        Case 5
                            Return "NNT"
                        Case 6
                            Return "NNE"
                        Case 7
                            Return "UPC"
                        Case 8
                            Return "UPE"
                        Case 9
                            Return "UPPE"
                        Case 10
                            Return "UPAE"
                        Case 11
                            Return "UPD"
                        Case 12
                            Return "UPT"
                        Case 13
                            Return "UPP"
                        Case 14
                            Return "UPA"
                        Case 15
                            Return "DNA"
                        Case 16
                            Return "DNN"
                        Case 17
                            Return "DNT"
                        Case 18
                            Return "DND"
                        Case 19
                            Return "DNAE"
                        Case 20
                            Return "DNNE"
                        Case 21
                            Return "DNE"
                        Case 22
                            Return "DNC"
                        Case 23
                            Return "PE"
                        Case 24
                            Return "NE"
                        Case 25
                            Return "NEUT"

                        ' A negative row (such as MSB_Row's -1 failure value) or any row above 25
                        ' gets an empty label instead of an error.
                        Case Else
                            Return ""
                    End Select
            End Select
        End Get
    End Property
    ''' <summary>
    ''' This sorts each of the 26 rows into one of four groups, using the same row numbering as
    ''' MSB_Tab.
    ''' </summary>
    Public ReadOnly Property MSB_Type(rowIndex As Integer, Optional style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As String
        Get
            Select Case style
                Case Else
                    ' Counted case by case: NON TREND covers 7 rows (0, 1, 4, 7, 11, 18, 22),
                    ' TREND covers 8 (2, 5, 12 to 17), EXTREME covers 10 (3, 6, 8 to 10, 19 to 21,
                    ' 23, 24), and PIVOTAL covers 1.
                    Select Case rowIndex
                        Case 0
                            Return "NON TREND"
                        Case 1
                            Return "NON TREND"
                        Case 2
                            Return "TREND"
                        Case 3
                            Return "EXTREME"
                        Case 4
                            Return "NON TREND"
                        Case 5
                            Return "TREND"
                        Case 6
                            Return "EXTREME"
                        Case 7
                            Return "NON TREND"
                        Case 8
                            Return "EXTREME"
                        Case 9
                            Return "EXTREME"
                        Case 10
                            Return "EXTREME"
                        Case 11
                            Return "NON TREND"
                        Case 12
                            Return "TREND"
                        Case 13
                            Return "TREND"
                        Case 14
                            Return "TREND"
                        Case 15
                            Return "TREND"
                        Case 16
                            Return "TREND"
                        Case 17
                            Return "TREND"
                        Case 18
                            Return "NON TREND"
                        Case 19
                            Return "EXTREME"
                        Case 20
                            Return "EXTREME"
                        Case 21
                            Return "EXTREME"
                        Case 22
                            Return "NON TREND"
                        Case 23
                            Return "EXTREME"
                        Case 24
                            Return "EXTREME"
                        Case 25
                            ' Row 25 is the only PIVOTAL row; it pairs with the "NEUT" label in
                            ' MSB_Tab.
                            Return "PIVOTAL"
                        ' Rows outside 0 to 25, including -1, get an empty type, just as MSB_Tab
                        ' gives an empty label.
                        Case Else
                            Return ""
                    End Select
            End Select
        End Get
    End Property
    ''' <summary>
    ''' This labels columns 1 to 9 by comparison with a named level. Column 5 ("=DIR") is the middle
    ''' of the range, and the labels run symmetrically outward to UT1 on one side and DT1 on the
    ''' other.
    ''' </summary>
    Public ReadOnly Property MSB_Summary(columnIndex As Integer, Optional style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As String
        Get
            Select Case style
                Case Else
                    ' Column 0, negative columns and anything above 9 fall to Case Else and return
                    ' "". In particular, the -1 column that MSB_Column can produce has no summary
                    ' label.
                    Select Case columnIndex
                        Case 1
                            Return ">UT1"
                        Case 2
                            Return "=UT1"
                        Case 3
                            Return ">UP"
                        Case 4
                            Return "=UP"
                        Case 5
                            Return "=DIR"
                        Case 6
                            Return "=DP"
                        Case 7
                            Return "<DP"
                        Case 8
                            Return "=DT1"
                        Case 9
                            Return "<DT1"

                        Case Else
                            Return ""
                    End Select
            End Select
        End Get
    End Property
#End Region

#Region "MarketCycles - MAJOR TREND"
    ''' <summary>
    ''' Form Market StateCode
    ''' </summary>
    ''' <param name="index"></param>
    ''' <returns></returns>
    Public ReadOnly Property MC_StateCode(index As Integer) As String
        Get
            ' This is a plain read of the stored state codes. MSB uses it with the row from
            ' MSB_Row as the key, putting the state code first in the combined string.
            Return _MC_StateCode(index)
        End Get
    End Property
    ''' <summary>
    ''' Form Market StateCode Tag
    ''' </summary>
    ''' <param name="index"></param>
    ''' <returns></returns>
    Public ReadOnly Property MC_StateTag(index As Integer) As String
        Get
            ' This is a plain read of the stored state tag. The lookup is neither cached nor
            ' guarded here.
            Return _MC_StateTag(index)
        End Get
    End Property
    ''' <summary>
    ''' Form Market StateName
    ''' </summary>
    ''' <param name="index"></param>
    ''' <returns></returns>
    Public ReadOnly Property MC_StateName(index As Integer) As String
        Get
            ' This is a plain read of the stored state name; anything the backing store raises
            ' reaches the caller unchanged.
            Return _MC_StateName(index)
        End Get
    End Property
    ''' <summary>
    ''' This is the level-code read that MSB appends after the state code. It is keyed by the
    ''' MSB_Column result, which can be -1.
    ''' </summary>
    Public ReadOnly Property MC_RLevelCode(index As Integer) As String
        Get
            Return _MC_RLevelCode(index)
        End Get
    End Property

    ''' <summary>
    ''' Form Market RLevel Name
    ''' </summary>
    ''' <param name="index"></param>
    ''' <returns></returns>
    Public ReadOnly Property MC_RLevelName(index As Integer) As String
        Get
            ' This is a plain read of the stored level name, keyed the same way as MC_RLevelCode.
            Return _MC_RLevelName(index)
        End Get
    End Property
    ''' <summary>
    ''' Get Major Trend at index
    ''' </summary>
    ''' <param name="index"></param>
    ''' <param name="style"></param>
    ''' <returns></returns>
    Public ReadOnly Property MajorTrend(index As Integer, Optional style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As String
        Get
            Select Case style
                Case Else
                    ' The stored trend text comes back unchanged for every style; no mapping or
                    ' color choice happens here.
                    Return _majorTrend(index)
            End Select
        End Get
    End Property
    ''' <summary>
    ''' This gives the text color for a major-trend cell. Each style listed gets White for trend 1,
    ''' 0 or -1 and Black for any other value, and any unlisted style always gets Black.
    ''' </summary>
    Public ReadOnly Property MajorTrend_ForeColor(trend As Integer, Optional style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Color
        Get
            Select Case style
                Case GlobalDefine.OutputStyle.S001, GlobalDefine.OutputStyle.S002, GlobalDefine.OutputStyle.S003, GlobalDefine.OutputStyle.S004, _
                    GlobalDefine.OutputStyle.S005, _
                    GlobalDefine.OutputStyle.S011, GlobalDefine.OutputStyle.S021, GlobalDefine.OutputStyle.S031
                    ' White text on 1, 0 and -1 matches the dark Blue, Brown and Red backgrounds
                    ' that MajorTrend_BackColor gives the same three values.
                    Select Case trend
                        Case 1
                            Return Color.White
                        Case 0
                            Return Color.White
                        Case -1
                            Return Color.White
                        Case Else
                            Return Color.Black
                    End Select
                Case Else
                    Return Color.Black
            End Select
        End Get
    End Property
    ''' <summary>
    ''' Background for a major-trend cell: 1 is Blue, 0 is Brown and -1 is Red. Any other trend
    ''' value, or any style not listed, gives White, which pairs with the Black text from
    ''' MajorTrend_ForeColor.
    ''' </summary>
    Public ReadOnly Property MajorTrend_BackColor(trend As Integer, Optional style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Color
        Get
            Select Case style
                Case GlobalDefine.OutputStyle.S001, GlobalDefine.OutputStyle.S002, GlobalDefine.OutputStyle.S003, GlobalDefine.OutputStyle.S004, _
                    GlobalDefine.OutputStyle.S005, _
                    GlobalDefine.OutputStyle.S011, GlobalDefine.OutputStyle.S021, GlobalDefine.OutputStyle.S031
                    ' Only the exact values 1, 0 and -1 get a color; for example, a trend of 2
                    ' falls to Case Else and stays White.
                    Select Case trend
                        Case 1
                            Return Color.Blue
                        Case 0
                            Return Color.Brown
                        Case -1
                            Return Color.Red
                        Case Else
                            Return Color.White
                    End Select
                Case Else
                    Return Color.White
            End Select
        End Get
    End Property
    ''' <summary>
    ''' Get MinorTrendChange at index
    ''' </summary>
    ''' <param name="index"></param>
    ''' <param name="style"></param>
    ''' <returns></returns>
    Public ReadOnly Property MinorTrendChange(index As Integer, Optional style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As String
        Get
            Select Case style
                Case Else
                    ' The stored minor-trend-change text is returned as is for every style.
                    Return _minorTrendChange(index)
            End Select
        End Get
    End Property
    ''' <summary>
    ''' The mapping is the same as MajorTrend_ForeColor: White for trend 1, 0 or -1 in the listed
    ''' styles, Black otherwise. Changing one of these properties does not change the other.
    ''' </summary>
    Public ReadOnly Property MajorTrendChange_ForeColor(trend As Integer, Optional style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Color
        Get
            Select Case style
                Case GlobalDefine.OutputStyle.S001, GlobalDefine.OutputStyle.S002, GlobalDefine.OutputStyle.S003, GlobalDefine.OutputStyle.S004, _
                    GlobalDefine.OutputStyle.S005, _
                    GlobalDefine.OutputStyle.S011, GlobalDefine.OutputStyle.S021, GlobalDefine.OutputStyle.S031
                    Select Case trend
                        Case 1
                            Return Color.White
                        Case 0
                            Return Color.White
                        Case -1
                            Return Color.White
                        Case Else
                            Return Color.Black
                    End Select
                Case Else
                    Return Color.Black
            End Select
        End Get
    End Property
    ''' <summary>
    ''' Same color table as MajorTrend_BackColor (Blue, Brown, Red, else White), kept as a separate
    ''' property so the change cells can be recolored on their own.
    ''' </summary>
    Public ReadOnly Property MajorTrendChange_BackColor(trend As Integer, Optional style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Color
        Get
            Select Case style
                Case GlobalDefine.OutputStyle.S001, GlobalDefine.OutputStyle.S002, GlobalDefine.OutputStyle.S003, GlobalDefine.OutputStyle.S004, _
                    GlobalDefine.OutputStyle.S005, _
                    GlobalDefine.OutputStyle.S011, GlobalDefine.OutputStyle.S021, GlobalDefine.OutputStyle.S031
                    Select Case trend
                        Case 1
                            Return Color.Blue
                        Case 0
                            Return Color.Brown
                        Case -1
                            Return Color.Red
                        Case Else
                            Return Color.White
                    End Select
                Case Else
                    Return Color.White
            End Select
        End Get
    End Property
#End Region
#Region "MarketState - MINOR TREND"
    ''' <summary>
    ''' Get Minor Trend at Index
    ''' </summary>
    ''' <param name="index"></param>
    ''' <param name="style"></param>
    ''' <returns></returns>
    Public ReadOnly Property MinorTrend(index As Integer, Optional style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As String
        Get
            Select Case style
                Case Else
                    ' The stored minor-trend text is returned raw. MinorTrend_Value below turns
                    ' the same entry into 1, -1 or 0.
                    Return _minorTrend(index)
            End Select
        End Get
    End Property
    ''' <summary>
    ''' Get Minor Trend value (1,-1,0) at Index
    ''' </summary>
    ''' <param name="index"></param>
    ''' <param name="style"></param>
    ''' <returns></returns>
    Public ReadOnly Property MinorTrend_Value(index As Integer, Optional style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Integer
        Get
            Select Case style
                Case Else
                    ' The match ignores case: "UP" or "Up" gives 1 and "DOWN" gives -1. Any other
                    ' text, including an empty string, gives 0. A Nothing entry makes ToLower
                    ' throw, which reaches the caller because there is no handler.
                    Select Case _minorTrend(index).ToLower
                        Case "up"
                            Return 1
                        Case "down"
                            Return -1
                        Case Else
                            ' Because this returns only 1, -1 or 0, feeding it into
                            ' MinorTrend_ForeColor or MinorTrend_BackColor always hits a colored
                            ' case, never the White/Black fallback.
                            Return 0
                    End Select
            End Select
        End Get
    End Property
    ''' <summary>
    ''' Same text color rule as the other trend properties: White for 1, 0 or -1 in the listed
    ''' styles, Black otherwise.
    ''' </summary>
    Public ReadOnly Property MinorTrend_ForeColor(trend As Integer, Optional style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Color
        Get
            Select Case style
                Case GlobalDefine.OutputStyle.S001, GlobalDefine.OutputStyle.S002, GlobalDefine.OutputStyle.S003, GlobalDefine.OutputStyle.S004, _
                    GlobalDefine.OutputStyle.S005, _
                    GlobalDefine.OutputStyle.S011, GlobalDefine.OutputStyle.S021, GlobalDefine.OutputStyle.S031
                    Select Case trend
                        Case 1
                            Return Color.White
                        Case 0
                            Return Color.White
                        Case -1
                            Return Color.White
                        Case Else
                            Return Color.Black
                    End Select
                Case Else
                    Return Color.Black
            End Select
        End Get
    End Property
    ''' <summary>
    ''' Minor-trend background: Blue for 1, Brown for 0, Red for -1. Other values and unlisted
    ''' styles get White.
    ''' </summary>
    Public ReadOnly Property MinorTrend_BackColor(trend As Integer, Optional style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Color
        Get
            Select Case style
                Case GlobalDefine.OutputStyle.S001, GlobalDefine.OutputStyle.S002, GlobalDefine.OutputStyle.S003, GlobalDefine.OutputStyle.S004, _
                    GlobalDefine.OutputStyle.S005, _
                    GlobalDefine.OutputStyle.S011, GlobalDefine.OutputStyle.S021, GlobalDefine.OutputStyle.S031
                    Select Case trend
                        Case 1
                            Return Color.Blue
                        Case 0
                            Return Color.Brown
                        Case -1
                            Return Color.Red
                        Case Else
                            Return Color.White
                    End Select
                Case Else
                    Return Color.White
            End Select
        End Get
    End Property
    ''' <summary>
    ''' Get MajorTrendChange at index
    ''' </summary>
    ''' <param name="index"></param>
    ''' <param name="style"></param>
    ''' <returns></returns>
    Public ReadOnly Property MajorTrendChange(index As Integer, Optional style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As String
        Get
            Select Case style
                Case Else
                    ' The stored major-trend-change text is returned unchanged for every style.
                    Return _majorTrendChange(index)
            End Select
        End Get
    End Property
    ''' <summary>
    ''' Text color for minor-trend-change cells, with the same White-on-three-values rule as the
    ''' other trend properties.
    ''' </summary>
    Public ReadOnly Property MinorTrendChange_ForeColor(trend As Integer, Optional style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Color
        Get
            Select Case style
                Case GlobalDefine.OutputStyle.S001, GlobalDefine.OutputStyle.S002, GlobalDefine.OutputStyle.S003, GlobalDefine.OutputStyle.S004, _
                    GlobalDefine.OutputStyle.S005, _
                    GlobalDefine.OutputStyle.S011, GlobalDefine.OutputStyle.S021, GlobalDefine.OutputStyle.S031
                    Select Case trend
                        Case 1
                            Return Color.White
                        Case 0
                            Return Color.White
                        Case -1
                            Return Color.White
                        Case Else
                            Return Color.Black
                    End Select
                Case Else
                    Return Color.Black
            End Select
        End Get
    End Property
    ''' <summary>
    ''' Background color for minor-trend-change cells, with the same Blue/Brown/Red/White table as
    ''' the other trend backgrounds.
    ''' </summary>
    Public ReadOnly Property MinorTrendChange_BackColor(trend As Integer, Optional style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Color
        Get
            Select Case style
                Case GlobalDefine.OutputStyle.S001, GlobalDefine.OutputStyle.S002, GlobalDefine.OutputStyle.S003, GlobalDefine.OutputStyle.S004, _
                    GlobalDefine.OutputStyle.S005, _
                    GlobalDefine.OutputStyle.S011, GlobalDefine.OutputStyle.S021, GlobalDefine.OutputStyle.S031
                    Select Case trend
                        Case 1
                            Return Color.Blue
                        Case 0
                            Return Color.Brown
                        Case -1
                            Return Color.Red
                        Case Else
                            Return Color.White
                    End Select
                Case Else
                    Return Color.White
            End Select
        End Get
    End Property
#End Region
#Region "MRS - IntermediateTrend"
    ''' <summary>
    ''' Get IntermediateTrend at index
    ''' </summary>
    ''' <param name="index"></param>
    ''' <param name="style"></param>
    ''' <returns></returns>
    Public ReadOnly Property IntermediateTrend(index As Integer, Optional style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As String
        Get
            Select Case style
                Case Else
                    ' The stored intermediate-trend text is returned as is; the caller must turn
                    ' it into 1, 0 or -1 itself before asking for colors.
                    Return _intermediateTrend(index)
            End Select
        End Get
    End Property
    ''' <summary>
    ''' Text color for intermediate-trend cells: White for 1, 0 or -1 in the listed styles, Black
    ''' for anything else.
    ''' </summary>
    Public ReadOnly Property IntermediateTrend_ForeColor(trend As Integer, Optional style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Color
        Get
            Select Case style
                Case GlobalDefine.OutputStyle.S001, GlobalDefine.OutputStyle.S002, GlobalDefine.OutputStyle.S003, GlobalDefine.OutputStyle.S004, _
                    GlobalDefine.OutputStyle.S005, _
                    GlobalDefine.OutputStyle.S011, GlobalDefine.OutputStyle.S021, GlobalDefine.OutputStyle.S031
                    Select Case trend
                        Case 1
                            Return Color.White
                        Case 0
                            Return Color.White
                        Case -1
                            Return Color.White
                        Case Else
                            Return Color.Black
                    End Select
                Case Else
                    Return Color.Black
            End Select
        End Get
    End Property
    ''' <summary>
    ''' Background for intermediate-trend cells: Blue for 1, Brown for 0, Red for -1, White
    ''' otherwise.
    ''' </summary>
    Public ReadOnly Property IntermediateTrend_BackColor(trend As Integer, Optional style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Color
        Get
            Select Case style
                Case GlobalDefine.OutputStyle.S001, GlobalDefine.OutputStyle.S002, GlobalDefine.OutputStyle.S003, GlobalDefine.OutputStyle.S004, _
                    GlobalDefine.OutputStyle.S005, _
                    GlobalDefine.OutputStyle.S011, GlobalDefine.OutputStyle.S021, GlobalDefine.OutputStyle.S031
                    Select Case trend
                        Case 1
                            Return Color.Blue
                        Case 0
                            Return Color.Brown
                        Case -1
                            Return Color.Red
                        Case Else
                            Return Color.White
                    End Select
                Case Else
                    Return Color.White
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Get IntermediateTrendChange at Index
    ''' </summary>
    ''' <param name="index"></param>
    ''' <param name="style"></param>
    ''' <returns></returns>
    Public ReadOnly Property IntermediateTrendChange(index As Integer, Optional style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As String
        Get
            Select Case style
                Case Else
                    ' The stored intermediate-trend-change text is returned for every style
                    ' without conversion.
                    Return _intermediateTrendChange(index)
            End Select
        End Get
    End Property
    ''' <summary>
    ''' Text color for intermediate-trend-change cells, following the same White/Black rule as the
    ''' other trend properties.
    ''' </summary>
    Public ReadOnly Property IntermediateTrendChange_ForeColor(trend As Integer, Optional style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Color
        Get
            Select Case style
                Case GlobalDefine.OutputStyle.S001, GlobalDefine.OutputStyle.S002, GlobalDefine.OutputStyle.S003, GlobalDefine.OutputStyle.S004, _
                    GlobalDefine.OutputStyle.S005, _
                    GlobalDefine.OutputStyle.S011, GlobalDefine.OutputStyle.S021, GlobalDefine.OutputStyle.S031
                    Select Case trend
                        Case 1
                            Return Color.White
                        Case 0
                            Return Color.White
                        Case -1
                            Return Color.White
                        Case Else
                            Return Color.Black
                    End Select
                Case Else
                    Return Color.Black
            End Select
        End Get
    End Property
    ''' <summary>
    ''' Background for intermediate-trend-change cells. Like the other trend backgrounds, it is the
    ''' only place to edit if this column needs its own colors.
    ''' </summary>
    Public ReadOnly Property IntermediateTrendChange_BackColor(trend As Integer, Optional style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Color
        Get
            Select Case style
                Case GlobalDefine.OutputStyle.S001, GlobalDefine.OutputStyle.S002, GlobalDefine.OutputStyle.S003, GlobalDefine.OutputStyle.S004, _
                    GlobalDefine.OutputStyle.S005, _
                    GlobalDefine.OutputStyle.S011, GlobalDefine.OutputStyle.S021, GlobalDefine.OutputStyle.S031
                    Select Case trend
                        Case 1
                            Return Color.Blue
                        Case 0
                            Return Color.Brown
                        Case -1
                            Return Color.Red
                        Case Else
                            Return Color.White
                    End Select
                Case Else
                    Return Color.White
            End Select
        End Get
    End Property
#End Region
End Class
End Namespace
