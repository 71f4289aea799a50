' Keeps per-market values as string arrays read by position, together with lookup tables that the
' constructor fills for state indexes and R-level indexes. The constructor sets every array to
' Nothing, so the indexed properties only work once the arrays have been assigned. MarketSymbol
' converts between the stored system symbol and the forms DataTransformation returns, and the
' setter reverses that conversion. DisplayDateFirst and DisplayDateLast take the ends of
' GetDisplayDateList and turn them into US-style date strings. MarketTickSize maps a symbol to its
' price increment.
Imports SELVEREN.Data.Access.JSData
Imports SELVEREN.Data.Transformation.DataTransformation
Imports SELVEREN.Data.Utilities
Imports SELVEREN.Data.Retriever
Imports SELVEREN.Data.Output
Imports SELVEREN.Library.Debug
Imports SELVEREN.Library.Utilities
Imports SELVEREN.Data.Transformation
Imports System.Math
Imports SELVEREN.Data.Data

Namespace Data.Indicator
Partial Public Class MarketIndicator
    ''' <summary>
    ''' Passed to WriteException as the source tag when the display-date properties catch an
    ''' exception.
    ''' </summary>
    Public Const ID As String = "{40281A73-DC27-4F3C-AFF1-ADBF77D984FE}"
    Private Const _BrightnessFactor As Double = 0.2
    Private _marketCount As Integer
    Private _duplicateCount As Integer
    ''' <summary>
    ''' Only a default, because the constructor always replaces it with its own argument.
    ''' </summary>
    Private _applicationName As ApplicationName = ApplicationName.ElmeRix
    ''' <summary>
    ''' Stored raw; SetID compares it with GlobalDefine.DefaultOutputSet when it is read.
    ''' </summary>
    Private _setID As String
    ''' <summary>
    ''' Read through the default indexer, so instance(i) returns _listDate(i).
    ''' </summary>
    Private _listDate() As String
    Private _displayDate() As String

    Private _marketID() As String
    ''' <summary>
    ''' Holds the system form of each symbol; MarketSymbol converts on read and, when transpose is
    ''' True, converts back on write.
    ''' </summary>
    Private _marketSymbol() As String
    Private _marketContract() As String
    Private _marketDescription() As String
    Private _marketMonth() As String

    Private _mcs() As String
    Private _mcv() As String
    Private _mcc() As String
    Private _mac() As String
    Private _dmi() As String
    Private _adx() As String
    Private _rsi() As String
    Private _sstoc() As String
    Private _dc() As String
    Private _apmd() As String
    Private _var() As String
    Private _ad() As String
    Private _msd() As String

    Private _msb() As String
    Private _msbRow() As String
    Private _msbColumn() As String

    Private _marketSumID() As String
    Private _marketSumDate() As String
    Private _marketSumStatus() As String
    Private _minorTrend() As String
    Private _minorTrendChange() As String
    Private _intermediateTrend() As String
    Private _intermediateTrendChange() As String
    Private _majorTrend() As String
    Private _majorTrendChange() As String
    Private _marketCommentary() As String
    Private _pmapStatus() As String

    ''' <summary>
    ''' The three state tables share keys 0 to 25, so one index gives a matching code, tag and name.
    ''' For example, index 4 gives "15", "NNS" and "NEUTRAL NEGATIVE SHIFT".
    ''' </summary>
    Private _MC_StateCode As New Dictionary(Of Integer, String)
    Private _MC_StateTag As New Dictionary(Of Integer, String)
    Private _MC_StateName As New Dictionary(Of Integer, String)
    ''' <summary>
    ''' Keys run from -1 to 9, while _MC_RLevelName has only keys 1 to 9, so indexing that table
    ''' with -1 or 0 throws KeyNotFoundException.
    ''' </summary>
    Private _MC_RLevelCode As New Dictionary(Of Integer, String)
    Private _MC_RLevelName As New Dictionary(Of Integer, String)

    ''' <summary>
    ''' Each instance gets new dictionaries from the field initializers, so the Add calls below run
    ''' on empty tables; a repeated key would make Add throw.
    ''' </summary>
    Public Sub New(Optional callingApplication As ApplicationName = ApplicationName.ElmeRix)
        _applicationName = callingApplication
        _listDate = Nothing
        _displayDate = Nothing

        _marketID = Nothing
        _marketSymbol = Nothing
        _marketContract = Nothing
        _marketDescription = Nothing
        _marketMonth = Nothing
        _marketCount = Nothing
        _mcs = Nothing
        _mcv = Nothing
        _mcc = Nothing
        _mac = Nothing
        _dmi = Nothing
        _adx = Nothing
        _rsi = Nothing
        _sstoc = Nothing
        _dc = Nothing
        _apmd = Nothing
        _var = Nothing
        _ad = Nothing
        _msd = Nothing
        _msb = Nothing
        _msbRow = Nothing
        _msbColumn = Nothing

        _marketSumID = Nothing
        _marketSumDate = Nothing
        _marketSumStatus = Nothing
        _minorTrend = Nothing
        _minorTrendChange = Nothing
        _intermediateTrend = Nothing
        _intermediateTrendChange = Nothing
        _majorTrend = Nothing
        _majorTrendChange = Nothing
        _marketCommentary = Nothing
        _pmapStatus = Nothing

        ' The codes are not contiguous: 14, 18 to 20 and 29 to 31 are skipped, so a code cannot be
        ' worked out from its index by arithmetic.
        _MC_StateCode.Add(0, "10")
        _MC_StateCode.Add(1, "11")
        _MC_StateCode.Add(2, "12")
        _MC_StateCode.Add(3, "13")
        _MC_StateCode.Add(4, "15")
        _MC_StateCode.Add(5, "16")
        _MC_StateCode.Add(6, "17")
        _MC_StateCode.Add(7, "21")
        _MC_StateCode.Add(8, "22")
        _MC_StateCode.Add(9, "23")
        _MC_StateCode.Add(10, "24")
        _MC_StateCode.Add(11, "25")
        _MC_StateCode.Add(12, "26")
        _MC_StateCode.Add(13, "27")
        _MC_StateCode.Add(14, "28")
        _MC_StateCode.Add(15, "32")
        _MC_StateCode.Add(16, "33")
        _MC_StateCode.Add(17, "34")
        _MC_StateCode.Add(18, "35")
        _MC_StateCode.Add(19, "36")
        _MC_StateCode.Add(20, "37")
        _MC_StateCode.Add(21, "38")
        _MC_StateCode.Add(22, "39")
        _MC_StateCode.Add(23, "40")
        _MC_StateCode.Add(24, "50")
        _MC_StateCode.Add(25, "90")

        _MC_StateTag.Add(0, "NEU")
        _MC_StateTag.Add(1, "NPS")
        _MC_StateTag.Add(2, "NPT")
        _MC_StateTag.Add(3, "NPE")
        _MC_StateTag.Add(4, "NNS")
        _MC_StateTag.Add(5, "NNT")
        _MC_StateTag.Add(6, "NNE")
        _MC_StateTag.Add(7, "UPC")
        _MC_StateTag.Add(8, "UPE")
        _MC_StateTag.Add(9, "UPPE")
        _MC_StateTag.Add(10, "UPAE")
        _MC_StateTag.Add(11, "UPD")
        _MC_StateTag.Add(12, "UPT")
        _MC_StateTag.Add(13, "UPP")
        _MC_StateTag.Add(14, "UPA")
        _MC_StateTag.Add(15, "DNA")
        _MC_StateTag.Add(16, "DNN")
        _MC_StateTag.Add(17, "DNT")
        _MC_StateTag.Add(18, "DND")
        _MC_StateTag.Add(19, "DNAE")
        _MC_StateTag.Add(20, "DNNE")
        _MC_StateTag.Add(21, "DNE")
        _MC_StateTag.Add(22, "DNC")
        _MC_StateTag.Add(23, "PE")
        _MC_StateTag.Add(24, "NE")
        _MC_StateTag.Add(25, "NEUT")

        _MC_StateName.Add(0, "NEUTRAL DIGESTION")
        _MC_StateName.Add(1, "NEUTRAL POSITIVE SHIFT")
        _MC_StateName.Add(2, "NEUTRAL POSITIVE TRANSITION")
        _MC_StateName.Add(3, "NEUTRAL POSITIVE EXTREME")
        _MC_StateName.Add(4, "NEUTRAL NEGATIVE SHIFT")
        _MC_StateName.Add(5, "NEUTRAL NEGATIVE TRANSITION")
        _MC_StateName.Add(6, "NEUTRAL NEGATIVE EXTREME")
        _MC_StateName.Add(7, "BULL TREND CORRECTION")
        _MC_StateName.Add(8, "BULL TREND EXTREME")
        _MC_StateName.Add(9, "BULL TREND POSITIVE EXTREME")
        _MC_StateName.Add(10, "BULL TREND ACCELERATION EXTREME")
        _MC_StateName.Add(11, "BULL TREND DIGESTION")
        _MC_StateName.Add(12, "BULL TREND")
        _MC_StateName.Add(13, "BULL TREND POSITIVE")
        _MC_StateName.Add(14, "BULL TREND ACCELERATION")
        _MC_StateName.Add(15, "BEAR TREND ACCELERATION")
        _MC_StateName.Add(16, "BEAR TREND NEGATIVE")
        _MC_StateName.Add(17, "BEAR TREND")
        _MC_StateName.Add(18, "BEAR TREND DIGESTION")
        _MC_StateName.Add(19, "BEAR TREND ACCELERATION EXTREME")
        _MC_StateName.Add(20, "BEAR TREND NEGATIVE EXTREME")
        _MC_StateName.Add(21, "BEAR TREND EXTREME")
        _MC_StateName.Add(22, "BEAR TREND CORRECTION")
        _MC_StateName.Add(23, "POSITIVE EXTREME")
        _MC_StateName.Add(24, "NEGATIVE EXTREME")
        _MC_StateName.Add(25, "NEUTRAL TRANSITION")

        ' For keys 1 to 9 the code is the digit 10 minus the key. For example, key 1 gives "9" and
        ' key 9 gives "1", while -1 gives "X" and 0 gives "0".
        _MC_RLevelCode.Add(-1, "X")
        _MC_RLevelCode.Add(0, "0")
        _MC_RLevelCode.Add(1, "9")
        _MC_RLevelCode.Add(2, "8")
        _MC_RLevelCode.Add(3, "7")
        _MC_RLevelCode.Add(4, "6")
        _MC_RLevelCode.Add(5, "5")
        _MC_RLevelCode.Add(6, "4")
        _MC_RLevelCode.Add(7, "3")
        _MC_RLevelCode.Add(8, "2")
        _MC_RLevelCode.Add(9, "1")

        ' Labels use the same keys as _MC_RLevelCode, so key 2 pairs "8" with "R=UT1".
        _MC_RLevelName.Add(1, "R gt UT1")
        _MC_RLevelName.Add(2, "R=UT1")
        _MC_RLevelName.Add(3, "R gt UP lt UT1")
        _MC_RLevelName.Add(4, "R=UP")
        _MC_RLevelName.Add(5, "R=DIR")
        _MC_RLevelName.Add(6, "R=DP")
        _MC_RLevelName.Add(7, "R lt DP gt DT1")
        _MC_RLevelName.Add(8, "R=DT1")
        _MC_RLevelName.Add(9, "R lt DT1")
    End Sub

#Region "PROPERTY"
    ''' <summary>
    ''' Reading back can differ from what was written, because a stored value equal to
    ''' GlobalDefine.DefaultOutputSet reads as "Default". The setter still stores the raw value.
    ''' </summary>
    Public Property SetID() As String
        Get
            If _setID = GlobalDefine.DefaultOutputSet Then
                Return "Default"
            Else
                Return _setID
            End If
        End Get
        Set(Value As String)
            _setID = Value
        End Set
    End Property

    ''' <summary>
    ''' Throws NullReferenceException while _listDate is still Nothing, and IndexOutOfRangeException
    ''' for a position outside the array.
    ''' </summary>
    Default Public ReadOnly Property ListDate(index As Integer) As String
        Get
            Return _listDate(index)
        End Get
    End Property

    Public ReadOnly Property DisplayDate(index As Integer) As String
        Get
            Return _displayDate(index)
        End Get
    End Property

    ''' <summary>
    ''' The first entry is turned into MM/dd/yyyy text and then passed through
    ''' FormatDateStringToUSFormat. A null first entry returns Nothing. An empty list makes First
    ''' throw InvalidOperationException, which is logged under ID before Nothing is returned.
    ''' </summary>
    Public ReadOnly Property DisplayDateFirst() As String
        Get
            Dim getDates As New List(Of Date?)

            Try
                getDates = GetDisplayDateList()

                If (getDates.First IsNot Nothing) Then
                    ' The value formatted here comes from a second call to GetDisplayDateList, not
                    ' from getDates.
                    Dim date2 As Date = GetDisplayDateList.First
                    Return FormatDateStringToUSFormat(date2.ToString("MM/dd/yyyy"))
                End If

                Return Nothing
            Catch ex As Exception
                WriteException(ex, ID)

                Return Nothing
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Mirrors DisplayDateFirst using Last, with the same Nothing results for a null entry, an
    ''' empty list or any exception.
    ''' </summary>
    Public ReadOnly Property DisplayDateLast() As String
        Get
            Dim getDates As New List(Of Date?)

            Try
                getDates = GetDisplayDateList()

                If (getDates.Last IsNot Nothing) Then
                    ' As in DisplayDateFirst, the formatted date comes from a fresh call rather
                    ' than from getDates.
                    Dim date2 As Date = GetDisplayDateList.Last
                    Return FormatDateStringToUSFormat(date2.ToString("MM/dd/yyyy"))
                End If

                Return Nothing
            Catch ex As Exception
                WriteException(ex, ID)

                Return Nothing
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Every style reaches Case Else, so style does not change the result; it is simply the stored
    ''' ID at index.
    ''' </summary>
    Public ReadOnly Property MarketID(ByVal index As Integer, Optional style As OutputStyle = OutputStyle.S001) As String
        Get
            Select Case style
                Case Else
                    Return _marketID(index)
            End Select
        End Get
    End Property

    ''' <summary>
    ''' The getter returns an uppercase symbol in system, JS or CQG form depending on style and
    ''' transpose. The setter stores the system form.
    ''' </summary>
    Public Property MarketSymbol(ByVal index As Integer, Optional style As OutputStyle = OutputStyle.S001, Optional transpose As Boolean = True) As String
        Get
            Dim value As String
            Dim transformation As New DataTransformation
            value = Nothing

            ' Transpose only matters in Case Else. S021 converts once whatever transpose is, and
            ' S031 feeds that result through the CQG table ("SP" and "ES" give "EP").
            Select Case style
                Case OutputStyle.S021
                    value = transformation.JSMarketSymbol(_marketSymbol(index))
                Case OutputStyle.S031
                    Dim jsSymbol As String = Nothing

                    jsSymbol = transformation.JSMarketSymbol(_marketSymbol(index))
                    value = transformation.CQGMarketSymbol(jsSymbol)
                Case Else
                    If transpose Then
                        value = transformation.JSMarketSymbol(_marketSymbol(index))
                    Else
                        value = _marketSymbol(index)
                    End If
            End Select

            ' Uppercasing applies to every branch, so callers never see the case of the stored or
            ' converted symbol.
            Return value.ToUpper
        End Get
        Set(value As String)
            Dim transformation As New DataTransformation

            ' With the default transpose, a value read and written back goes through
            ' JSMarketSymbol and then SystemMarketSymbol before it is stored. With transpose False
            ' the string is stored unchanged.
            If transpose Then
                value = transformation.SystemMarketSymbol(value)
            End If

            _marketSymbol(index) = value
        End Set
    End Property

    ''' <summary>
    ''' Symbols that match none of the listed cases fall to Case Else and get 0.01, the same as the
    ''' groups explicitly set to 0.01. For example, "TY" gives 0.015625 (1/64), "FV" gives 0.0078125
    ''' (1/128), and "UL" or "US" give 0.03125 (1/32).
    ''' </summary>
    Public ReadOnly Property MarketTickSize(ByVal symbol As String) As Double
        Get
            ' Starts at the same value as Case Else, so the result is 0.01 whenever no other case
            ' applies.
            Dim value As Double = 0.01

            Select Case symbol
                ' The match is on the exact symbol string, so a JS or CQG form that differs from
                ' these codes gets the 0.01 default.
                Case "ES", "NQ", "QP", "S", "C", "W", "C2", "S2", "W2" : value = 0.25
                Case "TF", "RTY", "GC", "SM", "MME" : value = 0.1
                Case "USDJPY", "EURJPY" : value = 0.01
                Case "SPY", "QQQ", "IWM", "DIA", "DB", "DL", "QO2", "QO3" : value = 0.01
                Case "QG", "OAT", "BTP", "QO", "CL", "BO", "CL2", "CL3", "CT", "SU" : value = 0.01
                Case "AMZN", "AAPL", "BAC", "CSCO", "GOOG", "IBM" : value = 0.01
                Case "INTC", "IBB", "MU", "MSFT", "ORCL" : value = 0.01
                Case "XLY", "XLP", "XLE", "XLF", "XLV", "XLI", "XLB", "XBI", "XOP", "XLK", "XLU" : value = 0.01
                Case "TLT", "USO", "VXX", "VX2", "FVS", "VX" : value = 0.01
                Case "NG" : value = 0.001
                Case "EU", "SF", "BP", "DA", "CD", "HO", "RB", "HO2", "RB2" : value = 0.0001
                Case "GBPUSD", "AUDUSD", "USDCAD", "EURUSD", "USDCHF", "AUDJPY" : value = 0.0001
                Case "CC" : value = 1
                Case "MIB", "NIY" : value = 5
                Case "DD", "QF", "PIL" : value = 0.5
                Case "DF", "CF" : value = 0.05
                Case "SI", "DX" : value = 0.005
                Case "CP" : value = 0.0005
                ' The smallest increment in the table, 5e-7, so callers must not round tick
                ' arithmetic to fewer than seven decimals.
                Case "JY" : value = 0.0000005
                Case "UL", "US" : value = 0.03125
                Case "TY" : value = 0.015625
                Case "FV" : value = 0.0078125
                Case "LH", "LC" : value = 0.025
                Case "YM", "DSX" : value = 1
                Case Else : value = 0.01
            End Select

            Return value
        End Get
    End Property

#End Region

End Class
End Namespace
