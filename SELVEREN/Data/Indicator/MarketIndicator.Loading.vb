' Reads a pipe-delimited market indicator file into a set of parallel string arrays, one slot per
' file line, and answers queries over them. Load resets the arrays through ResizeArrays, writes
' each parsed line into the last slot, and grows every array by one before the next line. Slot 0
' receives the first line, which is expected to be the header, so the list and filter loops begin
' at 1. After loading, symbol runs and duplicates are counted from the same arrays.
' GetDisplayDateList, GetOldestDateFromRange, GetFilteredSymbolList and IncludeSymbol turn user
' date and symbol settings into a date bound or a list of slot indices.
Option Explicit On
Option Strict On
Imports System.IO
Imports Microsoft.VisualBasic.FileIO
Imports SELVEREN.Library
Imports SELVEREN.Library.Database
Imports SELVEREN.Library.Debug.ApplicationLog
Imports SELVEREN.Library.Utilities.Utilities

Namespace Data.Indicator
   Partial Public Class MarketIndicator

#Region " Constants "

#End Region

#Region " Data Members "

#End Region

#Region " Methods "

      ''' <summary>
      ''' Discards any loaded data, then fills the arrays from inputFile. Every line, the header
      ''' included, needs at least 25 fields (indices 0 to 24). A shorter line throws an index error
      ''' inside the loop, which is logged with code 1913 and resurfaces to the caller as a new
      ''' Exception with a fixed message.
      ''' </summary>
      Public Sub Load(ByVal inputFile As String, Optional ByVal fileType As FileType = FileType.CSV)

         Try

            'e.g. 20170328, C:\Data\March 2017 Archives\Version 56\MarketData.csv
            WriteMessage("Market Indicator Input File: " & inputFile, LogEntryType.InformationEvent, False)

            'initialization
            ResizeArrays(0, False)

            'holds previous date-id pair
            Dim dateCurrent As String = Nothing
            ' dateCurrent is the reference date taken from the first data row. idCurrent is the
            ' market ID of the block being read, and it is used to spot where each new ID block
            ' starts.
            Dim idCurrent As String = Nothing

            'holds fields from current line
            Dim curFields() As String
            'read field-delimited data
            Using parsedFile As New TextFieldParser(inputFile)

               parsedFile.TextFieldType = FieldType.Delimited
               ' Fields are split on the pipe character. Field 0 is the date and field 1 the
               ' market ID, and fields 2 to 24 map in order onto the column arrays below.
               parsedFile.SetDelimiters("|")

               ' Loop through each field in the file. 
               While Not parsedFile.EndOfData

                  'read line of data
                  curFields = parsedFile.ReadFields()

                  'check to see if header specified
                  If parsedFile.LineNumber = 2 AndAlso curFields(0) <> "Date" Then

                     ' ReadFields has already advanced LineNumber to the next line, so a value of
                     ' 2 means the first line was just read. A missing header is only logged: the
                     ' first line is still stored in slot 0 and is skipped by the loops that start
                     ' at 1.
                     WriteMessage("Market indicator file is missing header row", LogEntryType.ErrorEvent, False)

                  End If

                  'check to see if first record
                  If _listDate.Length = 2 Then

                     'get current date-id pair
                     dateCurrent = FormatDateStringToUSFormat(curFields(0))
                     ' Slot 1 takes the first data record; its date becomes the reference.
                     ' After this, only the first row of each new ID block is compared with it, so
                     ' rows must be grouped by ID; a block starting on another date is logged as
                     ' old data.
                     idCurrent = curFields(1)

                  Else
                     'check if new symbol
                     If curFields(1) <> idCurrent Then

                        'update current symbol
                        idCurrent = curFields(1)

                        'check if current min date
                        If FormatDateStringToUSFormat(curFields(0)) <> dateCurrent Then

                           'warn user
                           WriteMessage("Market indicator file, contract with market ID:" & idCurrent _
                                        & " contains old data.", LogEntryType.WarningEvent, False)

                        Else
                           'nop
                        End If

                     End If

                  End If

                  'handle case where header is not present
                  If _listDate.Length = 1 Then

                     ' While the arrays have length 1 this is slot 0, and it keeps the first
                     ' line's raw text, normally the header word, without date formatting. Every
                     ' later slot gets the US-formatted date.
                     _listDate(_listDate.Length - 1) = curFields(0)

                  Else
                     _listDate(_listDate.Length - 1) = FormatDateStringToUSFormat(curFields(0))

                  End If

                  ' Same split as above: slot 0 keeps the raw first field, and later slots get the
                  ' value GetDisplayDate derives from it.
                  If _displayDate.Length = 1 Then

                     _displayDate(_displayDate.Length - 1) = curFields(0)

                  Else
                     _displayDate(_displayDate.Length - 1) = GetDisplayDate(curFields(0))

                  End If

                  ' Fields 1 to 4 are copied exactly as read, with no substitution for empty
                  ' values.
                  _marketID(_marketID.Length - 1) = curFields(1)
                  _marketSymbol(_marketSymbol.Length - 1) = curFields(2)
                  _marketContract(_marketContract.Length - 1) = curFields(3)
                  _marketDescription(_marketDescription.Length - 1) = curFields(4)

                  ' Blank indicator fields 5, 6 and 8 to 13 are stored as "0", so readers always
                  ' get a number-like string. Field 7 is copied unchanged.
                  If curFields(5) = "" Then
                     _mcv(_mcv.Length - 1) = "0"
                  Else
                     _mcv(_mcv.Length - 1) = curFields(5)
                  End If

                  If curFields(6) = "" Then
                     _mcc(_mcv.Length - 1) = "0"
                  Else
                     _mcc(_mcc.Length - 1) = curFields(6)
                  End If

                  _mcs(_mcs.Length - 1) = curFields(7)

                  If curFields(8) = "" Then
                     _mac(_mac.Length - 1) = "0"
                  Else
                     _mac(_mac.Length - 1) = curFields(8)
                  End If

                  If curFields(9) = "" Then
                     _dmi(_dmi.Length - 1) = "0"
                  Else
                     _dmi(_dmi.Length - 1) = curFields(9)
                  End If

                  If curFields(10) = "" Then
                     _adx(_adx.Length - 1) = "0"
                  Else
                     _adx(_adx.Length - 1) = curFields(10)
                  End If

                  If curFields(11) = "" Then
                     _rsi(_rsi.Length - 1) = "0"
                  Else
                     _rsi(_rsi.Length - 1) = curFields(11)
                  End If

                  If curFields(12) = "" Then
                     _sstoc(_sstoc.Length - 1) = "0"
                  Else
                     _sstoc(_sstoc.Length - 1) = curFields(12)
                  End If

                  If curFields(13) = "" Then
                     _dc(_dc.Length - 1) = "0"
                  Else
                     _dc(_dc.Length - 1) = curFields(13)
                  End If

                  ' These seven columns are not read from the file; each new slot is seeded with
                  ' "-1". Indexing by _marketSumID's length is valid because ResizeArrays keeps
                  ' every array the same length.
                  _apmd(_marketSumID.Length - 1) = "-1"
                  _var(_marketSumID.Length - 1) = "-1"
                  _ad(_marketSumID.Length - 1) = "-1"
                  _msd(_marketSumID.Length - 1) = "-1"
                  _msb(_marketSumID.Length - 1) = "-1"
                  _msbRow(_marketSumID.Length - 1) = "-1"
                  _msbColumn(_marketSumID.Length - 1) = "-1"

                  ' Fields 14 to 24 are copied verbatim, so an empty field stays an empty string.
                  _marketSumID(_marketSumID.Length - 1) = curFields(14)
                  _marketSumDate(_marketSumDate.Length - 1) = curFields(15)
                  _marketSumStatus(_marketSumStatus.Length - 1) = curFields(16)
                  _minorTrend(_minorTrend.Length - 1) = curFields(17)
                  _minorTrendChange(_minorTrendChange.Length - 1) = curFields(18)
                  _intermediateTrend(_intermediateTrend.Length - 1) = curFields(19)
                  _intermediateTrendChange(_intermediateTrendChange.Length - 1) = curFields(20)
                  _majorTrend(_majorTrend.Length - 1) = curFields(21)
                  _majorTrendChange(_majorTrendChange.Length - 1) = curFields(22)
                  _marketCommentary(_marketCommentary.Length - 1) = curFields(23)
                  _pmapStatus(_pmapStatus.Length - 1) = curFields(24)
                  ' The month column is computed by GetContractMonth from field 23, the same field
                  ' stored in _marketCommentary.
                  _marketMonth(_marketMonth.Length - 1) = GetContractMonth(curFields(23))

                  'increase array size - if not last line
                  If Not parsedFile.EndOfData Then
                     ResizeArrays(_listDate.Length, True)
                  End If

               End While

            End Using

            ' The size includes slot 0, so with a header it equals the number of data rows plus
            ' one.
            WriteMessage("Market Indicator Array Size: " & _listDate.Length, LogEntryType.InformationEvent, False)

            'get symbol count
            Dim symbolCount As Integer = GetSymbolCount(True, 0)
            ' GetSymbolCount(True, 0) counts symbol runs rather than distinct symbols, so a symbol
            ' split over two separate blocks counts twice. With only slot 0 loaded, the count is
            ' 0.
            WriteMessage("Total  symbol count: " & symbolCount.ToString, LogEntryType.InformationEvent, False)
            _marketCount = symbolCount

            'get list of duplicate symbols
            Dim duplicateList As List(Of String)
            ' Returns Nothing for one slot or fewer, which is treated as an empty list.
            duplicateList = GetDuplicateSymbolList()
            If duplicateList Is Nothing Then duplicateList = New List(Of String)
            ' The count is the number of list entries, so a symbol that appears in three or more
            ' separate blocks is counted more than once.
            _duplicateCount = duplicateList.Count

            ' The same total is logged as a warning only when duplicates exist; otherwise it is
            ' logged as information.
            If _duplicateCount > 0 Then
               WriteMessage("Total duplicate symbols: " & duplicateList.Count.ToString, LogEntryType.WarningEvent, False)
            Else
               WriteMessage("Total duplicate symbols: " & duplicateList.Count.ToString, LogEntryType.InformationEvent, False)
            End If

            'write duplicate symbols
            If _duplicateCount > 0 Then

               For Each symbol In duplicateList
                  WriteMessage("Duplicate symbol found: " & symbol, LogEntryType.WarningEvent, False)
               Next

            End If


         Catch ex As Exception

            ' The original exception is only written to the log, under code 1913. Callers see just
            ' the fixed message below, so diagnosis relies on the log.
            WriteException(ex, ID, "1913", Nothing, False)
            Throw New Exception("Error processing the market indicator file.")

         End Try

      End Sub

      ''' <summary>
      ''' The count includes reserved slot 0. It is 0 only when no arrays have been created yet.
      ''' </summary>
      Public Function Count() As Integer

         If _listDate Is Nothing Then
            Return 0
         Else
            Return _listDate.Length
         End If

      End Function

      ''' <summary>
      ''' Scans linearly from slot 0 for the first slot whose S001-style symbol and DisplayDate both
      ''' equal the arguments, compared as exact strings. Returns -1 when no slot matches.
      ''' </summary>
      Public Function FindIndex(ByVal marketDate As String, ByVal marketSymbol As String) As Integer

         'returns index for date-symbol pair or -1 if not found

         Dim index As Integer = -1

         For i As Integer = 0 To Count() - 1
            If Me.MarketSymbol(i, GlobalDefine.OutputStyle.S001, True) = marketSymbol And DisplayDate(i) = marketDate Then
               index = i
               Exit For
            End If
         Next

         Return index

      End Function

      ''' <summary>
      ''' dateRange is a count of distinct display dates that includes the starting date. The result
      ''' is the date that many entries back from the newest loaded date not after dateLatest. When
      ''' the range runs past the data, the oldest available date is returned instead.
      ''' </summary>
      Public Function GetOldestDateFromRange(ByVal [dateLatest] As String, ByVal [dateRange] As String) As String

         'returns the oldest date based on user provided settings

         'special case 1
         If [dateLatest] Is Nothing And [dateRange] Is Nothing Then

            ' With neither a latest date nor a range there is nothing to bound, so Nothing is
            ' returned.
            Return Nothing

         End If

         'special case 2
         If [dateLatest] Is Nothing And [dateRange] = "1" Then

            Return Nothing

         End If

         'special case 3
         If Not [dateLatest] Is Nothing And [dateRange] = "1" Then

            ' A range of one is the latest date itself, returned as given without reformatting. A
            ' Nothing dateRange compares as an empty string in VB, so it is never equal to "1" and
            ' falls through to CInt below.
            Return [dateLatest]

         End If

         'declare local variables
         Dim dateOldest As DateTime
         Dim listLatestDates As New List(Of Nullable(Of DateTime))
         Dim indexLatestDate As Integer = 0

         ' Any failure in this block is logged with code 1902 and yields Nothing. That includes a
         ' non-numeric dateRange in CInt, and a range of 0, which produces an index of -1.
         Try

            'get latest date
            Dim formattedDateLatest As Nullable(Of DateTime) = ConvertDateStringToNullableDateTime([dateLatest])

            'get index for latest date
            listLatestDates = GetDisplayDateList()

            ' Without dateLatest, the newest loaded date (index 0) is the start. Otherwise,
            ' because the list is ordered newest first, the first entry on or before dateLatest is
            ' the newest usable date. If no entry qualifies, or dateLatest is null, the index
            ' stays 0, because a comparison involving a null is not true.
            If [dateLatest] Is Nothing Then
               indexLatestDate = 0
            Else
               For i As Integer = 0 To listLatestDates.Count - 1
                  If listLatestDates(i) <= formattedDateLatest Then
                     indexLatestDate = i
                     Exit For
                  End If
               Next
            End If

            'get inclusive dates = count + 1
            Dim rangeMax As Integer = listLatestDates.Count - indexLatestDate
            ' For example, take dates D4, D3, D2, D1 ordered newest first, with dateLatest D3 and
            ' dateRange "2". The index is 1 and rangeMax is 3, so the result is the entry at index
            ' 2, which is D2. With dateRange "5", 5 exceeds 3, so the last entry, D1, is used.
            Dim settingSize As Integer = CInt([dateRange])

            If settingSize <= rangeMax Then
               ' Adding settingSize - 1 counts the starting date as the first day of the range.
               dateOldest = (CType(listLatestDates(indexLatestDate + settingSize - 1), DateTime))
            Else
               ' If the list ends in a null entry, this cast throws and the catch returns Nothing.
               dateOldest = (CType(listLatestDates.Last, DateTime))
            End If

            ' The chosen date is rendered as MM/dd/yyyy and passed through the same
            ' FormatDateStringToUSFormat used when filling _listDate.
            Return FormatDateStringToUSFormat(dateOldest.ToString("MM/dd/yyyy"))

         Catch ex As Exception

            WriteException(ex, ID, "1902", Nothing, False)
            Return Nothing

         End Try

      End Function

      ''' <summary>
      ''' A symbol counts as a duplicate when it starts a new run after already appearing in an
      ''' earlier run, meaning its rows are not contiguous. For example, symbols A, A, B, A in slots
      ''' 1 to 4 give [A], while A, B, A, B, A gives [A, B, A]. Returns Nothing for empty or
      ''' header-only data.
      ''' </summary>
      Public Function GetDuplicateSymbolList() As List(Of String)

         'returns duplicate symbols in market indicator dates

         'initialize list
         Dim duplicateList As New List(Of String)
         Dim symbolList As New List(Of String)

         'check for empty market indicator data
         If Count() = 0 Then
            duplicateList = Nothing
         ElseIf Count() = 1 Then
            duplicateList = Nothing
         Else
            Dim symbolCurrent As String = Nothing

            ' The loop starts at 1 to skip the header slot. symbolCurrent starts as Nothing, which
            ' VB treats as equal to an empty string, so a blank symbol in slot 1 does not begin a
            ' run.
            For i As Integer = 1 To Count() - 1
               If MarketSymbol(i, GlobalDefine.OutputStyle.S001, True) <> symbolCurrent Then
                  'new symbol
                  symbolCurrent = MarketSymbol(i, GlobalDefine.OutputStyle.S001, True)
                  If symbolList.Contains(MarketSymbol(i, GlobalDefine.OutputStyle.S001, True)) Then
                     duplicateList.Add(MarketSymbol(i, GlobalDefine.OutputStyle.S001, True))
                  Else
                     symbolList.Add(MarketSymbol(i, GlobalDefine.OutputStyle.S001, True))
                  End If
               Else
                  'same symbol
               End If
            Next

         End If

         Return duplicateList

      End Function

      ''' <summary>
      ''' With fullList True, a symbol is added at the start of each run, so it appears once per
      ''' contiguous block and can repeat. With fullList False, each distinct symbol is added once
      ''' in first-seen order, stopping after listLimit symbols when listLimit is positive. For A,
      ''' A, B, A this gives [A, B, A], [A, B], or [A] with a limit of 1. Returns Nothing for empty
      ''' or header-only data, and on error (code 2002).
      ''' </summary>
      Public Function GetSymbolList(Optional ByVal fullList As Boolean = True, Optional ByVal listLimit As Integer = 0) As List(Of String)

         Dim symbolList As New List(Of String)
         Try

            'check for empty market indicator data
            If Count() = 0 Then
               symbolList = Nothing
            ElseIf Count() = 1 Then
               symbolList = Nothing
            Else
               If fullList = True Then
                  'retrieve full list

                  Dim symbolCurrent As String = Nothing
                  For i As Integer = 1 To Count() - 1

                     If MarketSymbol(i, GlobalDefine.OutputStyle.S001, True) <> symbolCurrent Then

                        'get unseen symbol
                        symbolCurrent = MarketSymbol(i, GlobalDefine.OutputStyle.S001, True)
                        symbolList.Add(MarketSymbol(i, GlobalDefine.OutputStyle.S001, True))

                     Else
                        'nop
                     End If

                  Next

               Else
                  'retrieve partial list to listLimit

                  Dim symbolCount As Integer = 0
                  For i As Integer = 1 To Count() - 1
                     ' Once the limit is reached the loop keeps running but adds nothing more.
                     If listLimit > 0 Then
                        'return symbol set up to positive limit
                        If symbolCount < listLimit Then

                           'check if we have seen symbol
                           If Not symbolList.Contains(MarketSymbol(i, GlobalDefine.OutputStyle.S001, True)) Then

                              'get unseen symbol
                              symbolList.Add(MarketSymbol(i, GlobalDefine.OutputStyle.S001, True))
                              symbolCount += 1

                           End If

                        End If
                     Else
                        'return all symbols

                        'check if we have seen symbol
                        If Not symbolList.Contains(MarketSymbol(i, GlobalDefine.OutputStyle.S001, True)) Then

                           'get unseen symbol
                           symbolList.Add(MarketSymbol(i, GlobalDefine.OutputStyle.S001, True))

                        End If

                     End If
                  Next

               End If

            End If

            Return symbolList

         Catch ex As Exception

            WriteException(ex, ID, "2002", Nothing, False)
            Return Nothing

         End Try

      End Function

      ''' <summary>
      ''' When GetSymbolList returns Nothing, the Count call throws, and the catch logs code 2018
      ''' and returns 0. That is how empty or header-only data produces a count of 0.
      ''' </summary>
      Public Function GetSymbolCount(Optional ByVal fullList As Boolean = True, Optional ByVal listLimit As Integer = 0) As Integer

         Try

            Dim symbolList As New List(Of String)
            symbolList = GetSymbolList(fullList, listLimit)

            Return symbolList.Count

         Catch ex As Exception

            WriteException(ex, ID, "2018", Nothing, False)
            Return 0

         End Try

      End Function

      ''' <summary>
      ''' Returns slot indices, from 1 up, whose display date lies in the inclusive range dateOldest
      ''' to dateLatest and whose S001-style symbol passes IncludeSymbol. When no filter is given,
      ''' only slots whose DisplayDate equals DisplayDateFirst are returned.
      ''' </summary>
      Public Function GetFilteredSymbolList(ByVal dateLatest As String, ByVal dateOldest As String, ByVal symbolShow As String, ByVal symbolHide As String) As List(Of Integer)

         'returns the filtered list of indices based on user provided settings
         Dim symbolIndexList As New List(Of Integer)

         'special case 1
         If dateLatest = Nothing And dateOldest = Nothing And symbolShow = Nothing And symbolHide = Nothing Then

            'user has not selected any parameters - max date, max settings, no filter on symbols
            'start at 1 since 0 is reserved
            For i As Integer = 1 To Count() - 1
               ' The = Nothing tests above are also true for empty strings, so four empty
               ' arguments select this branch. Here DisplayDate is compared as text, not as a
               ' date.
               If Me.DisplayDateFirst = DisplayDate(i) Then
                  symbolIndexList.Add(i)
               End If
            Next

         Else
            'user has selected at least 1 paremter - suppose user selects dates minus symbol default settings
            'declare local variables
            Dim formattedDateOldest As Nullable(Of DateTime)
            Dim formattedDateLatest As Nullable(Of DateTime)
            Dim formattedDateCurrent As Nullable(Of DateTime)

            ' Only a true Nothing is replaced with DisplayDateFirst. For example, giving only
            ' dateOldest selects the span from that date to DisplayDateFirst, and giving only
            ' symbols limits rows to the DisplayDateFirst date.
            If dateLatest Is Nothing Then
               dateLatest = Me.DisplayDateFirst
            End If

            If dateOldest Is Nothing Then
               dateOldest = Me.DisplayDateFirst
            End If

            ' If either bound converts to null, the range test below is never true and the result
            ' is empty.
            formattedDateLatest = ConvertDateStringToNullableDateTime(dateLatest)
            formattedDateOldest = ConvertDateStringToNullableDateTime(dateOldest)

            ' For example, with dateOldest D1 and dateLatest D3, rows dated D1, D2 and D3 are
            ' kept. A reversed pair, with the oldest date after the latest, keeps none.
            For i As Integer = 1 To Count() - 1

               'get current date
               formattedDateCurrent = ConvertDateStringToNullableDateTime(Me.DisplayDate(i))

               'check for errors
               If formattedDateCurrent Is Nothing Then
                  'nop
               Else
                  ' Rows whose own date converts to null were already skipped above.
                  If (formattedDateCurrent <= formattedDateLatest) AndAlso (formattedDateCurrent >= formattedDateOldest) Then
                     'check if symbol needs to be filtered
                     If IncludeSymbol(symbolShow, symbolHide, MarketSymbol(i, GlobalDefine.OutputStyle.S001, True)) = True Then

                        symbolIndexList.Add(i)

                     End If
                  End If
               End If

            Next

         End If

         Return symbolIndexList

      End Function

      ''' <summary>
      ''' Starts from the show list: a Nothing list shows every symbol, otherwise only exact,
      ''' case-sensitive matches count. The hide list is applied afterwards and overrides the show
      ''' list. For example, with show "A,B" and hide "B", A gives True while B and C give False.
      ''' Errors return False (code 1989).
      ''' </summary>
      Public Function IncludeSymbol(ByVal symbolShow As String, ByVal symbolHide As String, ByVal symbol As String) As Boolean

         'returns whether to include symbol from result set based on user filters

         Try

            'declare local variables
            Dim showSymbol As Boolean = False
            Dim lstShow(), lstHide() As String

            If symbolShow Is Nothing Then
               showSymbol = True
            Else
               ' Items are not trimmed, so "A, B" holds " B", which does not match "B". An empty
               ' symbolShow splits into one empty item and matches only an empty symbol.
               lstShow = symbolShow.Split(","c)
               If lstShow.Contains(symbol) Then
                  showSymbol = True
               Else
                  'nop
               End If
            End If

            If symbolHide Is Nothing Then
               'nop
            Else
               lstHide = symbolHide.Split(","c)
               If lstHide.Contains(symbol) Then
                  showSymbol = False
               Else
                  'nop
               End If
            End If

            Return showSymbol

         Catch ex As Exception

            WriteException(ex, ID, "1989", Nothing, False)
            Return False

         End Try

      End Function

      ''' <summary>
      ''' newSize is the upper bound, so each array ends up with newSize + 1 slots. Every column
      ''' array must appear in both branches, and be written by Load, or the parallel arrays fall
      ''' out of step. With preserveData False, every array is replaced by one whose elements are
      ''' Nothing.
      ''' </summary>
      Private Sub ResizeArrays(ByVal newSize As Integer, Optional ByVal preserveData As Boolean = True)

         If preserveData = True Then

            'keep old data
            ReDim Preserve _listDate(newSize)
            ReDim Preserve _displayDate(newSize)
            ReDim Preserve _marketID(newSize)
            ReDim Preserve _marketSymbol(newSize)
            ReDim Preserve _marketContract(newSize)
            ReDim Preserve _marketDescription(newSize)
            ReDim Preserve _marketMonth(newSize)

            ReDim Preserve _mcs(newSize)
            ReDim Preserve _mcv(newSize)
            ReDim Preserve _mcc(newSize)
            ReDim Preserve _mac(newSize)
            ReDim Preserve _dmi(newSize)
            ReDim Preserve _adx(newSize)
            ReDim Preserve _rsi(newSize)
            ReDim Preserve _sstoc(newSize)
            ReDim Preserve _dc(newSize)
            ReDim Preserve _apmd(newSize)
            ReDim Preserve _var(newSize)
            ReDim Preserve _ad(newSize)
            ReDim Preserve _msd(newSize)
            ReDim Preserve _msb(newSize)
            ReDim Preserve _msbRow(newSize)
            ReDim Preserve _msbColumn(newSize)

            ReDim Preserve _marketSumID(newSize)
            ReDim Preserve _marketSumDate(newSize)
            ReDim Preserve _marketSumStatus(newSize)
            ReDim Preserve _minorTrend(newSize)
            ReDim Preserve _minorTrendChange(newSize)
            ReDim Preserve _intermediateTrend(newSize)
            ReDim Preserve _intermediateTrendChange(newSize)
            ReDim Preserve _majorTrend(newSize)
            ReDim Preserve _majorTrendChange(newSize)
            ReDim Preserve _marketCommentary(newSize)

            ReDim Preserve _pmapStatus(newSize)

         Else

            'do not keep old data
            ReDim _listDate(newSize)
            ReDim _displayDate(newSize)
            ReDim _marketID(newSize)
            ReDim _marketSymbol(newSize)
            ReDim _marketContract(newSize)
            ReDim _marketDescription(newSize)
            ReDim _marketMonth(newSize)

            ReDim _mcs(newSize)
            ReDim _mcv(newSize)
            ReDim _mcc(newSize)
            ReDim _mac(newSize)
            ReDim _dmi(newSize)
            ReDim _adx(newSize)
            ReDim _rsi(newSize)
            ReDim _sstoc(newSize)
            ReDim _dc(newSize)
            ReDim _apmd(newSize)
            ReDim _var(newSize)
            ReDim _ad(newSize)
            ReDim _msd(newSize)
            ReDim _msb(newSize)
            ReDim _msbRow(newSize)
            ReDim _msbColumn(newSize)

            ReDim _marketSumID(newSize)
            ReDim _marketSumDate(newSize)
            ReDim _marketSumStatus(newSize)
            ReDim _minorTrend(newSize)
            ReDim _minorTrendChange(newSize)
            ReDim _intermediateTrend(newSize)
            ReDim _intermediateTrendChange(newSize)
            ReDim _majorTrend(newSize)
            ReDim _majorTrendChange(newSize)
            ReDim _marketCommentary(newSize)

            ReDim _pmapStatus(newSize)

         End If

      End Sub

      ''' <summary>
      ''' Converts the display dates of slots 1 onward, removes repeats, and orders them newest
      ''' first by sorting ascending and then reversing. The default comparer places a null before
      ''' every date, so any null entry ends up last. Returns Nothing on error (code 2079).
      ''' </summary>
      Private Function GetDisplayDateList() As List(Of Nullable(Of DateTime))

         'initialize date list
         Dim dateList As List(Of Nullable(Of DateTime))
         Try

            dateList = New List(Of Nullable(Of DateTime))
            Dim index As Integer = 0
            ' This length check makes header-only data yield an empty list.
            If _listDate.Length > 1 Then
               'start at 1 since 0 is reserved
               For index = 1 To _listDate.Length - 1
                  dateList.Add(ConvertDateStringToNullableDateTime(_displayDate(index)))
               Next
            End If
            dateList = dateList.Distinct.ToList
            dateList.Sort()
            dateList.Reverse()

            Return dateList

         Catch ex As Exception

            WriteException(ex, ID, "2079", Nothing, False)
            Return Nothing

         End Try

      End Function

      ''' <summary>
      ''' Maps symbol length to a size that shrinks as the symbol gets longer. For example, 6
      ''' characters give 12 and 4 give 16, while lengths of 3 or less and 9 or more give 18. A
      ''' Nothing symbol throws here, since nothing in this method catches it.
      ''' </summary>
      Private Function GetFontSize(ByVal symbol As String) As Integer

         Select Case symbol.Length
            Case 7, 8
               Return 10
            Case 6
               Return 12
            Case 5
               Return 14
            Case 4
               Return 16
            Case Else
               Return 18
         End Select

      End Function

#End Region

   End Class
End Namespace
