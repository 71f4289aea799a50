' Reads a pipe-delimited price map file into fifteen parallel string arrays, one slot per file
' row, and then serves values from one selected map at a time. Callers must run Load first and
' SetPriceMapStartIndex second. Selection walks the block of consecutive rows that share the
' chosen row's column 1 value. It records the block's first row, its DIR row and the rows flagged
' as R, +c and -c, and every later indicator, id, name and color lookup is an offset from those
' stored indexes. The selected symbol is kept as well, and together with the output style it
' decides the decimal length and whether a price is built by the fraction or the decimal text
' builder.
Imports System.Text.RegularExpressions
Imports System.Drawing
Imports Microsoft.VisualBasic.FileIO
Imports SELVEREN.Library

Namespace Data.PriceMap
''' <summary>
''' An instance holds one loaded file at a time. Calling Load again replaces every array before
''' reading, but it does not touch the start, DIR, R, +c and -c indexes or the selected symbol.
''' Those keep their old values until SetPriceMapStartIndex runs again, so any reads made between
''' the two calls use indexes that may no longer fit the new rows.
''' </summary>
Public Class MarketPriceMap
    ''' <summary>
    ''' Identifier passed to ApplicationLog.WriteException when Load fails, so exceptions written to
    ''' the log can be traced back to this class.
    ''' </summary>
    Public Const ID As String = "{C13EE350-C3C5-47EC-8F97-44DFD5648D28}"
    Public Enum FileType As Integer
        CSV = 1
        JSON = 2
        XML = 3
    End Enum
    ''' <summary>
    ''' Chooses the origin for ladder offsets. MapStart counts 0 to 24 from the map's first row, and
    ''' MapDir counts -12 to 12 from the row whose Dir column is "-1". Both give the same array
    ''' index only when DIR is the 13th row of the block, as in a complete 25-row map. In a shorter
    ''' map the two bases can point at different rows.
    ''' </summary>
    Public Enum ArrayIndexBase As Integer
        MapStart = 0
        MapDir = 1
    End Enum
    ''' <summary>
    ''' Values 2 through 26 run in ladder order, from UL09 at the top to DL09 at the bottom. The
    ''' start-based offset is therefore the value minus 2 and the DIR-based offset is the value
    ''' minus 14. For example, DP = 16 gives offsets 14 and 2. R, PlusC and MinusC are not fixed
    ''' ladder rows; they resolve to whichever rows the file flags when a map is selected.
    ''' </summary>
    Public Enum IndicatorType As Integer
        R = 0
        PlusC = 1
        UL09 = 2
        UL08 = 3
        UL07 = 4
        UL06 = 5
        UL05 = 6
        UL04 = 7
        UL03 = 8
        UL02 = 9
        UL01 = 10
        CRXPlus = 11
        UP = 12
        CRPlus = 13
        DIR = 14
        CRMinus = 15
        DP = 16
        CRXMinus = 17
        DL01 = 18
        DL02 = 19
        DL03 = 20
        DL04 = 21
        DL05 = 22
        DL06 = 23
        DL07 = 24
        DL08 = 25
        DL09 = 26
        MinusC = 27
        Wildcard = 28
        ''' <summary>
        ''' The aliases reuse existing values, so every Select Case here treats them exactly like
        ''' their targets. Symbol behaves as PlusC, LastPrice as UP, Change as DP and Description as
        ''' Wildcard. Wildcard falls to the Case Else branch of each lookup in this class.
        ''' </summary>
        UtilityCode = R
        TrendCode = MinusC
        Symbol = PlusC
        Ddir = DIR
        LastPrice = UP
        Change = DP
        Description = Wildcard
    End Enum
    ''' <summary>
    ''' Picks which of the two colors a template returns. Each template's inner Select covers both
    ''' members, so every path through a template returns a color.
    ''' </summary>
    Private Enum SelectType As Integer
        ForeColor = 0
        BackColor = 1
    End Enum

    Private _applicationName As GlobalDefine.ApplicationName = GlobalDefine.ApplicationName.ElmeRix
    ''' <summary>
    ''' Parallel arrays: the same index in each array holds one file row, split by column. Slot 0
    ''' holds the first row read, normally the header, stored without date conversion. Data rows
    ''' start at slot 1. ResizeArrays always resizes all fifteen arrays together, so they stay the
    ''' same length.
    ''' </summary>
    Private _listDate() As String
    Private _displayDate() As String
    Private _marketSum() As String
    Private _marketSymbol() As String
    Private _marketContract() As String
    Private _price() As String
    Private _dir() As String
    Private _updp() As String
    Private _weight() As String
    Private _targetNum() As String
    Private _rlevel() As String
    Private _contiLevel() As String
    Private _contiTarget() As String
    Private _diff() As String
    Private _description() As String
    ''' <summary>
    ''' Array index of the selected map's first row. It is -1 before any selection, and again after
    ''' a search that found no match.
    ''' </summary>
    Private _pricemapStartIndex As Integer
    ''' <summary>
    ''' Array index of the selected map's row whose Dir column is "-1". Every MapDir offset is added
    ''' to this value, so it must be valid before any MapDir read.
    ''' </summary>
    Private _pricemapDirIndex As Integer

    ''' <summary>
    ''' Symbol passed to the last successful SetPriceMapStartIndex. DecimalLength and Indicator
    ''' choose their formatting branch from it. It is Nothing after a failed selection, which sends
    ''' formatting to the default branches and gives a decimal length of 2.
    ''' </summary>
    Private _pricemapSetSymbol As String
    Private _pricemapSetDate As String
    ''' <summary>
    ''' Absolute array indexes, within the selected map, of the rows flagged R (Rlevel "-1"), -c and
    ''' +c (ContiLevel). Each is -1 when not found. After a short map, SetPriceMapFloatingIndexes
    ''' may have moved them to the UL09 or DL09 row.
    ''' </summary>
    Private _rIndex As Integer
    Private _minusCIndex As Integer
    Private _plusCIndex As Integer

    ''' <summary>
    ''' Leaves every array Nothing and every index at -1. Until Load runs, Count returns 0 and any
    ''' indexed getter throws a NullReferenceException, because it indexes a Nothing array.
    ''' </summary>
    Public Sub New(Optional ByVal callingApplication As GlobalDefine.ApplicationName = GlobalDefine.ApplicationName.ElmeRix)
        _applicationName = callingApplication
        _pricemapSetSymbol = Nothing
        _pricemapSetDate = Nothing
        _pricemapStartIndex = -1
        _pricemapDirIndex = -1
        _rIndex = -1
        _minusCIndex = -1
        _plusCIndex = -1
        _listDate = Nothing
        _displayDate = Nothing
        _marketSum = Nothing
        _marketSymbol = Nothing
        _marketContract = Nothing
        _price = Nothing
        _dir = Nothing
        _updp = Nothing
        _weight = Nothing
        _targetNum = Nothing
        _rlevel = Nothing
        _contiLevel = Nothing
        _contiTarget = Nothing
        _diff = Nothing
        _description = Nothing
    End Sub
    Public ReadOnly Property PriceMapStartIndex() As Integer
        Get
            Return _pricemapStartIndex
        End Get
    End Property
    Public ReadOnly Property PriceMapDirIndex() As Integer
        Get
            Return _pricemapDirIndex
        End Get
    End Property
    ''' <summary>
    ''' Default member, so instance(i) returns the list date for row i. Rows from slot 1 on were
    ''' converted by FormatDateStringToUSFormat during Load; slot 0 keeps the raw header text.
    ''' </summary>
    Default Public ReadOnly Property ListDate(ByVal index As Integer) As String
        Get
            Return _listDate(index)
        End Get
    End Property
    ''' <summary>
    ''' Holds the GetDisplayDate form of each row's date. FindPriceMapStartIndex matches the
    ''' caller's date against this text, not against ListDate, so callers must pass a date in the
    ''' display form.
    ''' </summary>
    Public ReadOnly Property DisplayDate(ByVal index As Integer) As String
        Get
            Return _displayDate(index)
        End Get
    End Property
    ''' <summary>
    ''' Raw column 1 text. Consecutive rows with the same value make up one map, and
    ''' SetPriceMapFloatingIndexes uses a change in this value to find where the map ends.
    ''' </summary>
    Public ReadOnly Property MarketSum(ByVal index As Integer) As String
        Get
            Return _marketSum(index)
        End Get
    End Property
    ''' <summary>
    ''' With transpose left True, the column 3 code is first mapped to an alternate code and then
    ''' upper-cased. For example, "SP" becomes "ES", "ND2" becomes "NQ2" and "C 2" becomes "C2";
    ''' codes not listed pass through unchanged. FindPriceMapStartIndex calls this with the default,
    ''' so maps are selected by the mapped code, not the stored one.
    ''' </summary>
    Public ReadOnly Property MarketSymbol(ByVal index As Integer, Optional ByVal transpose As Boolean = True) As String
        Get
            Dim symbol As String = Nothing
            symbol = _marketSymbol(index)
            If transpose Then
                Select Case symbol
                    Case "F.CL"
                        symbol = "CL"
                    Case "F.GC"
                        symbol = "GC"
                    Case "F.QO"
                        symbol = "QO"
                    Case "F.HO"
                        symbol = "HO"
                    Case "F.RB"
                        symbol = "RB"
                    Case "F.C"
                        symbol = "C"
                    Case "F.NG"
                        symbol = "NG"
                    Case "SP"
                        symbol = "ES"
                    Case "SP2"
                        symbol = "ES2"
                    Case "ND"
                        symbol = "NQ"
                    Case "ND2"
                        symbol = "NQ2"
                    Case "DF"
                        symbol = "YM"
                    Case "QG1"
                        symbol = "QG"
                    Case "SIA"
                        symbol = "SI"
                    Case "C 2"
                        symbol = "C2"
                    Case Else
                End Select
            End If
            ' Upper-casing happens after the mapping, so the Case labels above only match stored
            ' text written exactly as listed.
            Return symbol.ToUpper
        End Get
    End Property
    Public ReadOnly Property MarketContract(ByVal index As Integer) As String
        Get
            Return _marketContract(index)
        End Get
    End Property
    ''' <summary>
    ''' Raw price text from column 5, without the fraction part. Indicator passes it together with
    ''' Diff to FractionFormat or DecimalFormat to build the shown value.
    ''' </summary>
    Public ReadOnly Property Price(ByVal index As Integer) As String
        Get
            Return _price(index)
        End Get
    End Property
    ''' <summary>
    ''' Column 6. The row holding "-1" here becomes the map's DIR row, the origin for every MapDir
    ''' offset.
    ''' </summary>
    Public ReadOnly Property Dir(ByVal index As Integer) As String
        Get
            Return _dir(index)
        End Get
    End Property
    Public ReadOnly Property UPDP(ByVal index As Integer) As String
        Get
            Return _updp(index)
        End Get
    End Property
    Public ReadOnly Property Weight(ByVal index As Integer) As String
        Get
            Return _weight(index)
        End Get
    End Property
    Public ReadOnly Property TargetNum(ByVal index As Integer) As String
        Get
            Return _targetNum(index)
        End Get
    End Property
    ''' <summary>
    ''' Column 10. A row holding "-1" here is recorded as the R row when a map is selected.
    ''' </summary>
    Public ReadOnly Property Rlevel(ByVal index As Integer) As String
        Get
            Return _rlevel(index)
        End Get
    End Property
    ''' <summary>
    ''' Column 11. Rows holding "+c" or "-c" here are recorded as the +c and -c rows when a map is
    ''' selected.
    ''' </summary>
    Public ReadOnly Property ContiLevel(ByVal index As Integer) As String
        Get
            Return _contiLevel(index)
        End Get
    End Property
    Public ReadOnly Property ContiTarget(ByVal index As Integer) As String
        Get
            Return _contiTarget(index)
        End Get
    End Property
    ''' <summary>
    ''' Column 13: the fraction text that Indicator hands to the formatters along with Price.
    ''' </summary>
    Public ReadOnly Property Diff(ByVal index As Integer) As String
        Get
            Return _diff(index)
        End Get
    End Property
    ''' <summary>
    ''' Column 14. Load also uses this column as the row sequence when it decides whether a row
    ''' repeats the one before it.
    ''' </summary>
    Public ReadOnly Property Description(ByVal index As Integer) As String
        Get
            Return _description(index)
        End Get
    End Property
    ''' <summary>
    ''' Looks up any symbol, independent of the selected map, and returns 2 for symbols the table
    ''' does not list.
    ''' </summary>
    Public ReadOnly Property SymbolDecimalLength(ByVal symbol As String) As Integer
        Get
            Return GetDecimalLengthFromSymbol(symbol)
        End Get
    End Property
    ''' <summary>
    ''' Returns -1 where Indicator builds the value as price text plus fraction text rather than
    ''' with a fixed number of decimals, and mirrors the branch Indicator takes for the same style.
    ''' Example: with "TY" selected, S001 gives -1 because TY is a tick symbol, while S004 gives 4
    ''' from the symbol table.
    ''' </summary>
    Public ReadOnly Property DecimalLength(Optional ByVal style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Integer
        Get
            Select Case style
                Case GlobalDefine.OutputStyle.S001, GlobalDefine.OutputStyle.S002
                    If TickSymbol(_pricemapSetSymbol) Then
                        Return -1 'All instruments based on ticks have to have fraction formatted
                    Else
                        Return GetDecimalLengthFromSymbol(_pricemapSetSymbol) 'Symbol Decimal Length
                    End If
                Case GlobalDefine.OutputStyle.S003
                    'Note:  Variable decimal decimal length based on fraction size
                    Return -1
                Case GlobalDefine.OutputStyle.S004
                    Return GetDecimalLengthFromSymbol(_pricemapSetSymbol)
                Case GlobalDefine.OutputStyle.S005
                    Return GetDecimalLengthFromSymbol(_pricemapSetSymbol)
                Case GlobalDefine.OutputStyle.S011
                    Return GetDecimalLengthFromSymbol(_pricemapSetSymbol)
                Case GlobalDefine.OutputStyle.S021
                    ' TT_FractionFormat returns True for every symbol it does not list, so most
                    ' symbols get -1 under S021. Listed ones such as "US" fall to the table lookup
                    ' and get 4. JY and EU return 1, matching the single digit Indicator places
                    ' after the separator for them under this style.
                    If TT_FractionFormat(_pricemapSetSymbol) Then
                        'Note: All instruments based on ticks have to have fraction formatted
                        If (_pricemapSetSymbol = "JY" Or _pricemapSetSymbol = "EU") Then
                            'Shoud be 1
                            Return 1
                        Else
                            Return -1
                        End If
                    Else
                        Return GetDecimalLengthFromSymbol(_pricemapSetSymbol) 'Symbol Decimal Length
                    End If
                Case GlobalDefine.OutputStyle.S031
                    Return GetDecimalLengthFromSymbol(_pricemapSetSymbol)
                Case Else
                    Return GetDecimalLengthFromSymbol(_pricemapSetSymbol)
            End Select
        End Get
    End Property
    ''' <summary>
    ''' Get the value of the requested indicator from the currently selected price map
    ''' </summary>
    ''' <param name="indictorType">Type of indicator to return</param>
    ''' <param name="style">Style formatting of value that will be returned.  If this parameter is omitted, "S005" formatting will be used</param>
    ''' <param name="indexBase">Specifies whether the array index of the requested indicator should be relative to the beginning of the price map (indexBase = ArrayIndexBase.MapStart),
    ''' or from the location of the "DIR" position of the price map (indexBase = DefaultParameterAttribute.MapDir).  This parameter is omitted, the indexBase will be ArrayIndexBase.MapDir
    ''' </param>
    ''' <returns>The price of the requested indicator</returns>
    ''' <remarks>No color formatting is applied to the returned value</remarks>
    Public ReadOnly Property Indicator(ByVal indictorType As IndicatorType, Optional ByVal style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S005, Optional ByVal indexBase As ArrayIndexBase = ArrayIndexBase.MapDir) As String
        Get
            ' Works in two steps. First it picks the array row for the requested indicator. Then
            ' it reads that row's Price and Diff text and passes both through the formatter chosen
            ' by style and the selected symbol. A map must be selected first: with the floating
            ' indexes at -1, the R, PlusC and MinusC reads throw IndexOutOfRangeException.
            Dim priceValue As String = Nothing
            Dim fraction As String = Nothing
            Select Case indictorType
                Case IndicatorType.R
                    ' R reads the absolute row found, or moved, during selection, so indexBase has
                    ' no effect on R, PlusC or MinusC.
                    priceValue = _price(_rIndex)
                    fraction = _diff(_rIndex)

                Case IndicatorType.PlusC
                    priceValue = _price(_plusCIndex)
                    fraction = _diff(_plusCIndex)

                Case IndicatorType.UL09
                    ' Example: first row at 101 and DIR at 113 give 101 + 0 = 101 with MapStart
                    ' and 113 - 12 = 101 with MapDir. In a short map with DIR at 108, MapDir gives
                    ' 96, five rows before the map's first row.
                    If indexBase = ArrayIndexBase.MapStart Then
                        priceValue = _price(PriceMapStartIndex + ConvertTypeToStartBaseIndex(IndicatorType.UL09))
                        fraction = _diff(PriceMapStartIndex + ConvertTypeToStartBaseIndex(IndicatorType.UL09))
                    Else
                        priceValue = _price(PriceMapDirIndex + ConvertTypeToDirBaseIndex(IndicatorType.UL09))
                        fraction = _diff(PriceMapDirIndex + ConvertTypeToDirBaseIndex(IndicatorType.UL09))
                    End If

                Case IndicatorType.UL08
                    If indexBase = ArrayIndexBase.MapStart Then
                        priceValue = _price(PriceMapStartIndex + ConvertTypeToStartBaseIndex(IndicatorType.UL08))
                        fraction = _diff(PriceMapStartIndex + ConvertTypeToStartBaseIndex(IndicatorType.UL08))
                    Else
                        priceValue = _price(PriceMapDirIndex + ConvertTypeToDirBaseIndex(IndicatorType.UL08))
                        fraction = _diff(PriceMapDirIndex + ConvertTypeToDirBaseIndex(IndicatorType.UL08))
                    End If

                Case IndicatorType.UL07
                    If indexBase = ArrayIndexBase.MapStart Then
                        priceValue = _price(PriceMapStartIndex + ConvertTypeToStartBaseIndex(IndicatorType.UL07))
                        fraction = _diff(PriceMapStartIndex + ConvertTypeToStartBaseIndex(IndicatorType.UL07))
                    Else
                        priceValue = _price(PriceMapDirIndex + ConvertTypeToDirBaseIndex(IndicatorType.UL07))
                        fraction = _diff(PriceMapDirIndex + ConvertTypeToDirBaseIndex(IndicatorType.UL07))
                    End If

                Case IndicatorType.UL06
                    If indexBase = ArrayIndexBase.MapStart Then
                        priceValue = _price(PriceMapStartIndex + ConvertTypeToStartBaseIndex(IndicatorType.UL06))
                        fraction = _diff(PriceMapStartIndex + ConvertTypeToStartBaseIndex(IndicatorType.UL06))
                    Else
                        priceValue = _price(PriceMapDirIndex + ConvertTypeToDirBaseIndex(IndicatorType.UL06))
                        fraction = _diff(PriceMapDirIndex + ConvertTypeToDirBaseIndex(IndicatorType.UL06))
                    End If

                Case IndicatorType.UL05
                    If indexBase = ArrayIndexBase.MapStart Then
                        priceValue = _price(PriceMapStartIndex + ConvertTypeToStartBaseIndex(IndicatorType.UL05))
                        fraction = _diff(PriceMapStartIndex + ConvertTypeToStartBaseIndex(IndicatorType.UL05))
                    Else
                        priceValue = _price(PriceMapDirIndex + ConvertTypeToDirBaseIndex(IndicatorType.UL05))
                        fraction = _diff(PriceMapDirIndex + ConvertTypeToDirBaseIndex(IndicatorType.UL05))
                    End If

                Case IndicatorType.UL04
                    If indexBase = ArrayIndexBase.MapStart Then
                        priceValue = _price(PriceMapStartIndex + ConvertTypeToStartBaseIndex(IndicatorType.UL04))
                        fraction = _diff(PriceMapStartIndex + ConvertTypeToStartBaseIndex(IndicatorType.UL04))
                    Else
                        priceValue = _price(PriceMapDirIndex + ConvertTypeToDirBaseIndex(IndicatorType.UL04))
                        fraction = _diff(PriceMapDirIndex + ConvertTypeToDirBaseIndex(IndicatorType.UL04))
                    End If

                Case IndicatorType.UL03
                    If indexBase = ArrayIndexBase.MapStart Then
                        priceValue = _price(PriceMapStartIndex + ConvertTypeToStartBaseIndex(IndicatorType.UL03))
                        fraction = _diff(PriceMapStartIndex + ConvertTypeToStartBaseIndex(IndicatorType.UL03))
                    Else
                        priceValue = _price(PriceMapDirIndex + ConvertTypeToDirBaseIndex(IndicatorType.UL03))
                        fraction = _diff(PriceMapDirIndex + ConvertTypeToDirBaseIndex(IndicatorType.UL03))
                    End If

                Case IndicatorType.UL02
                    If indexBase = ArrayIndexBase.MapStart Then
                        priceValue = _price(PriceMapStartIndex + ConvertTypeToStartBaseIndex(IndicatorType.UL02))
                        fraction = _diff(PriceMapStartIndex + ConvertTypeToStartBaseIndex(IndicatorType.UL02))
                    Else
                        priceValue = _price(PriceMapDirIndex + ConvertTypeToDirBaseIndex(IndicatorType.UL02))
                        fraction = _diff(PriceMapDirIndex + ConvertTypeToDirBaseIndex(IndicatorType.UL02))
                    End If

                Case IndicatorType.UL01
                    If indexBase = ArrayIndexBase.MapStart Then
                        priceValue = _price(PriceMapStartIndex + ConvertTypeToStartBaseIndex(IndicatorType.UL01))
                        fraction = _diff(PriceMapStartIndex + ConvertTypeToStartBaseIndex(IndicatorType.UL01))
                    Else
                        priceValue = _price(PriceMapDirIndex + ConvertTypeToDirBaseIndex(IndicatorType.UL01))
                        fraction = _diff(PriceMapDirIndex + ConvertTypeToDirBaseIndex(IndicatorType.UL01))
                    End If

                Case IndicatorType.CRXPlus
                    If indexBase = ArrayIndexBase.MapStart Then
                        priceValue = _price(PriceMapStartIndex + ConvertTypeToStartBaseIndex(IndicatorType.CRXPlus))
                        fraction = _diff(PriceMapStartIndex + ConvertTypeToStartBaseIndex(IndicatorType.CRXPlus))
                    Else
                        priceValue = _price(PriceMapDirIndex + ConvertTypeToDirBaseIndex(IndicatorType.CRXPlus))
                        fraction = _diff(PriceMapDirIndex + ConvertTypeToDirBaseIndex(IndicatorType.CRXPlus))
                    End If

                Case IndicatorType.UP
                    If indexBase = ArrayIndexBase.MapStart Then
                        priceValue = _price(PriceMapStartIndex + ConvertTypeToStartBaseIndex(IndicatorType.UP))
                        fraction = _diff(PriceMapStartIndex + ConvertTypeToStartBaseIndex(IndicatorType.UP))
                    Else
                        priceValue = _price(PriceMapDirIndex + ConvertTypeToDirBaseIndex(IndicatorType.UP))
                        fraction = _diff(PriceMapDirIndex + ConvertTypeToDirBaseIndex(IndicatorType.UP))
                    End If

                Case IndicatorType.CRPlus
                    If indexBase = ArrayIndexBase.MapStart Then
                        priceValue = _price(PriceMapStartIndex + ConvertTypeToStartBaseIndex(IndicatorType.CRPlus))
                        fraction = _diff(PriceMapStartIndex + ConvertTypeToStartBaseIndex(IndicatorType.CRPlus))
                    Else
                        priceValue = _price(PriceMapDirIndex + ConvertTypeToDirBaseIndex(IndicatorType.CRPlus))
                        fraction = _diff(PriceMapDirIndex + ConvertTypeToDirBaseIndex(IndicatorType.CRPlus))
                    End If

                ' With MapDir this is DIR + 0, the DIR row itself. With MapStart it is the 13th
                ' row of the block, which is the DIR row only when DIR sits there.
                Case IndicatorType.DIR
                    If indexBase = ArrayIndexBase.MapStart Then
                        priceValue = _price(PriceMapStartIndex + ConvertTypeToStartBaseIndex(IndicatorType.DIR))
                        fraction = _diff(PriceMapStartIndex + ConvertTypeToStartBaseIndex(IndicatorType.DIR))
                    Else
                        priceValue = _price(PriceMapDirIndex + ConvertTypeToDirBaseIndex(IndicatorType.DIR))
                        fraction = _diff(PriceMapDirIndex + ConvertTypeToDirBaseIndex(IndicatorType.DIR))
                    End If

                Case IndicatorType.CRMinus
                    If indexBase = ArrayIndexBase.MapStart Then
                        priceValue = _price(PriceMapStartIndex + ConvertTypeToStartBaseIndex(IndicatorType.CRMinus))
                        fraction = _diff(PriceMapStartIndex + ConvertTypeToStartBaseIndex(IndicatorType.CRMinus))
                    Else
                        priceValue = _price(PriceMapDirIndex + ConvertTypeToDirBaseIndex(IndicatorType.CRMinus))
                        fraction = _diff(PriceMapDirIndex + ConvertTypeToDirBaseIndex(IndicatorType.CRMinus))
                    End If

                Case IndicatorType.DP
                    If indexBase = ArrayIndexBase.MapStart Then
                        priceValue = _price(PriceMapStartIndex + ConvertTypeToStartBaseIndex(IndicatorType.DP))
                        fraction = _diff(PriceMapStartIndex + ConvertTypeToStartBaseIndex(IndicatorType.DP))
                    Else
                        priceValue = _price(PriceMapDirIndex + ConvertTypeToDirBaseIndex(IndicatorType.DP))
                        fraction = _diff(PriceMapDirIndex + ConvertTypeToDirBaseIndex(IndicatorType.DP))
                    End If

                Case IndicatorType.CRXMinus
                    If indexBase = ArrayIndexBase.MapStart Then
                        priceValue = _price(PriceMapStartIndex + ConvertTypeToStartBaseIndex(IndicatorType.CRXMinus))
                        fraction = _diff(PriceMapStartIndex + ConvertTypeToStartBaseIndex(IndicatorType.CRXMinus))
                    Else
                        priceValue = _price(PriceMapDirIndex + ConvertTypeToDirBaseIndex(IndicatorType.CRXMinus))
                        fraction = _diff(PriceMapDirIndex + ConvertTypeToDirBaseIndex(IndicatorType.CRXMinus))
                    End If

                Case IndicatorType.DL01
                    If indexBase = ArrayIndexBase.MapStart Then
                        priceValue = _price(PriceMapStartIndex + ConvertTypeToStartBaseIndex(IndicatorType.DL01))
                        fraction = _diff(PriceMapStartIndex + ConvertTypeToStartBaseIndex(IndicatorType.DL01))
                    Else
                        priceValue = _price(PriceMapDirIndex + ConvertTypeToDirBaseIndex(IndicatorType.DL01))
                        fraction = _diff(PriceMapDirIndex + ConvertTypeToDirBaseIndex(IndicatorType.DL01))
                    End If

                Case IndicatorType.DL02
                    If indexBase = ArrayIndexBase.MapStart Then
                        priceValue = _price(PriceMapStartIndex + ConvertTypeToStartBaseIndex(IndicatorType.DL02))
                        fraction = _diff(PriceMapStartIndex + ConvertTypeToStartBaseIndex(IndicatorType.DL02))
                    Else
                        priceValue = _price(PriceMapDirIndex + ConvertTypeToDirBaseIndex(IndicatorType.DL02))
                        fraction = _diff(PriceMapDirIndex + ConvertTypeToDirBaseIndex(IndicatorType.DL02))
                    End If

                Case IndicatorType.DL03
                    If indexBase = ArrayIndexBase.MapStart Then
                        priceValue = _price(PriceMapStartIndex + ConvertTypeToStartBaseIndex(IndicatorType.DL03))
                        fraction = _diff(PriceMapStartIndex + ConvertTypeToStartBaseIndex(IndicatorType.DL03))
                    Else
                        priceValue = _price(PriceMapDirIndex + ConvertTypeToDirBaseIndex(IndicatorType.DL03))
                        fraction = _diff(PriceMapDirIndex + ConvertTypeToDirBaseIndex(IndicatorType.DL03))
                    End If

                Case IndicatorType.DL04
                    If indexBase = ArrayIndexBase.MapStart Then
                        priceValue = _price(PriceMapStartIndex + ConvertTypeToStartBaseIndex(IndicatorType.DL04))
                        fraction = _diff(PriceMapStartIndex + ConvertTypeToStartBaseIndex(IndicatorType.DL04))
                    Else
                        priceValue = _price(PriceMapDirIndex + ConvertTypeToDirBaseIndex(IndicatorType.DL04))
                        fraction = _diff(PriceMapDirIndex + ConvertTypeToDirBaseIndex(IndicatorType.DL04))
                    End If

                Case IndicatorType.DL05
                    If indexBase = ArrayIndexBase.MapStart Then
                        priceValue = _price(PriceMapStartIndex + ConvertTypeToStartBaseIndex(IndicatorType.DL05))
                        fraction = _diff(PriceMapStartIndex + ConvertTypeToStartBaseIndex(IndicatorType.DL05))
                    Else
                        priceValue = _price(PriceMapDirIndex + ConvertTypeToDirBaseIndex(IndicatorType.DL05))
                        fraction = _diff(PriceMapDirIndex + ConvertTypeToDirBaseIndex(IndicatorType.DL05))
                    End If

                Case IndicatorType.DL06
                    If indexBase = ArrayIndexBase.MapStart Then
                        priceValue = _price(PriceMapStartIndex + ConvertTypeToStartBaseIndex(IndicatorType.DL06))
                        fraction = _diff(PriceMapStartIndex + ConvertTypeToStartBaseIndex(IndicatorType.DL06))
                    Else
                        priceValue = _price(PriceMapDirIndex + ConvertTypeToDirBaseIndex(IndicatorType.DL06))
                        fraction = _diff(PriceMapDirIndex + ConvertTypeToDirBaseIndex(IndicatorType.DL06))
                    End If

                Case IndicatorType.DL07
                    If indexBase = ArrayIndexBase.MapStart Then
                        priceValue = _price(PriceMapStartIndex + ConvertTypeToStartBaseIndex(IndicatorType.DL07))
                        fraction = _diff(PriceMapStartIndex + ConvertTypeToStartBaseIndex(IndicatorType.DL07))
                    Else
                        priceValue = _price(PriceMapDirIndex + ConvertTypeToDirBaseIndex(IndicatorType.DL07))
                        fraction = _diff(PriceMapDirIndex + ConvertTypeToDirBaseIndex(IndicatorType.DL07))
                    End If

                Case IndicatorType.DL08
                    If indexBase = ArrayIndexBase.MapStart Then
                        priceValue = _price(PriceMapStartIndex + ConvertTypeToStartBaseIndex(IndicatorType.DL08))
                        fraction = _diff(PriceMapStartIndex + ConvertTypeToStartBaseIndex(IndicatorType.DL08))
                    Else
                        priceValue = _price(PriceMapDirIndex + ConvertTypeToDirBaseIndex(IndicatorType.DL08))
                        fraction = _diff(PriceMapDirIndex + ConvertTypeToDirBaseIndex(IndicatorType.DL08))
                    End If

                ' Offset 24 from the start or +12 from DIR. In a map shorter than 25 rows, either
                ' form can land past the map's last row and read the next map's data.
                Case IndicatorType.DL09
                    If indexBase = ArrayIndexBase.MapStart Then
                        priceValue = _price(PriceMapStartIndex + ConvertTypeToStartBaseIndex(IndicatorType.DL09))
                        fraction = _diff(PriceMapStartIndex + ConvertTypeToStartBaseIndex(IndicatorType.DL09))
                    Else
                        priceValue = _price(PriceMapDirIndex + ConvertTypeToDirBaseIndex(IndicatorType.DL09))
                        fraction = _diff(PriceMapDirIndex + ConvertTypeToDirBaseIndex(IndicatorType.DL09))
                    End If

                Case IndicatorType.MinusC
                    priceValue = _price(_minusCIndex)
                    fraction = _diff(_minusCIndex)

                ' Wildcard and its alias Description arrive here, and Nothing is handed to the
                ' formatters below as both price and fraction.
                Case Else
                    priceValue = Nothing
                    fraction = Nothing
            End Select
            Dim value As String = Nothing
            ' The style decides between FractionFormat, which keeps the fraction as separate text,
            ' and DecimalFormat, which turns price plus fraction into a decimal string. Example:
            ' "TY" with price "112" and fraction "165" gives "112-165" under S001, but "112.5156"
            ' under S004 in a culture whose decimal separator is a dot.
            Select Case style
                Case GlobalDefine.OutputStyle.S001, GlobalDefine.OutputStyle.S002
                    If TickSymbol(_pricemapSetSymbol) Then
                        'All instruments based on ticks have to have fraction formatted
                        value = FractionFormat(priceValue, fraction, _pricemapSetSymbol, "-")
                    Else
                        value = DecimalFormat(priceValue, fraction, _pricemapSetSymbol)
                    End If

                Case GlobalDefine.OutputStyle.S003
                    ' S003 passes an empty separator. Symbols that FractionFormat joins around a
                    ' separator therefore come out run together: "TY" with "112" and "165" gives
                    ' "112165".
                    value = FractionFormat(priceValue, fraction, _pricemapSetSymbol, "")

                Case GlobalDefine.OutputStyle.S004
                    value = DecimalFormat(priceValue, fraction, _pricemapSetSymbol)

                Case GlobalDefine.OutputStyle.S005
                    value = DecimalFormat(priceValue, fraction, _pricemapSetSymbol)

                Case GlobalDefine.OutputStyle.S011
                    value = DecimalFormat(priceValue, fraction, _pricemapSetSymbol)

                Case GlobalDefine.OutputStyle.S021
                    ' Under S021 the choice depends on TT_FractionFormat rather than TickSymbol,
                    ' so an unlisted symbol such as "ES" takes the fraction path here even though
                    ' S001 would give it decimals.
                    If (TT_FractionFormat(_pricemapSetSymbol)) Then
                        'All instruments based on ticks have to have fraction formatted
                        value = FractionFormat(priceValue, fraction, _pricemapSetSymbol, "")
                    Else
                        value = DecimalFormat(priceValue, fraction, _pricemapSetSymbol)
                    End If
                    ' Example: US selected with price "150" and fraction "16". DecimalFormat gives
                    ' 150 + 16/32 = 150.5, printed as "150.5000", and this step makes it
                    ' "150.50000".
                    If _pricemapSetSymbol = "US" Or _pricemapSetSymbol = "UL" Then
                        'Midweek
                        'Append "0" for midweek values
                        value = value & "0"
                    End If
                    ' EU reaches this point through FractionFormat, which returns the price alone
                    ' for EU. Price "11235" with fraction "5" therefore becomes "112355" here,
                    ' before the separator step below.
                    If _pricemapSetSymbol = "EU" Then
                        'Append "5" for midweek values
                        value = value & fraction
                    End If
                    ' Places the current culture's separator in front of the last character. The
                    ' EU example becomes "11235.5". JY price "983" with fraction "0", joined by
                    ' FractionFormat to "9830", becomes "983.0". An empty value makes Substring
                    ' throw ArgumentOutOfRangeException.
                    If (_pricemapSetSymbol = "JY" Or _pricemapSetSymbol = "EU") Then
                        'Need to move last digit down one decimal point
                        Dim leftString As String = Nothing
                        Dim rightString As String = Nothing
                        Dim radixString As String = Nothing
                        leftString = value.Substring(0, value.Length - 1)
                        rightString = value.Substring(value.Length - 1, 1)
                        ' The separator comes from the current culture, the same source
                        ' DecimalFormat uses, so both paths agree within one culture.
                        radixString = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
                        value = leftString + radixString + rightString
                    End If

                Case GlobalDefine.OutputStyle.S031
                    value = DecimalFormat(priceValue, fraction, _pricemapSetSymbol)

                Case Else
                    value = DecimalFormat(priceValue, fraction, _pricemapSetSymbol)

            End Select
            Return value
        End Get
    End Property
    ''' <summary>
    ''' Get the foreground color for the specified type of indicator in the currently selected price map
    ''' </summary>
    ''' <param name="indictorType">Indicator type to get foreground color</param>
    ''' <param name="outputStyle">Style table to use for color settings</param>
    ''' <param name="showR">Set to true to force coloring of the R indicator</param>
    ''' <param name="emptyPriceMapFlag">Specifies if the class contains data from a currently selected price map.
    ''' Should be set to false (default value) only if no data has been loaded in class.  This parameter has no affect in HTML color settings</param>
    ''' <returns>Foreground System.Drawing.Color for currently selected price map layout at specificed type of indicator price</returns>
    ''' <remarks>Use parameters to fine tune price map formating.  It is recommended to use the PriceMapStyleTable to determine styling options for each output type</remarks>
    Public ReadOnly Property ForeColor(ByVal indictorType As IndicatorType, _
                                       Optional ByVal outputStyle As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001, _
                                       Optional ByVal showR As Boolean = False, _
                                       Optional ByVal emptyPriceMapFlag As Boolean = False) As Color
        Get
            ' Three groups of styles. S001 to S004 use Template1, color R only when showR is set,
            ' and give the +c and -c colors to whichever ladder row holds them. S005 uses
            ' Template2 and gives the +c and -c colors only when PlusC or MinusC is requested
            ' directly. S011, S021 and S031 use Template1, always color the R row, and check
            ' emptyPriceMapFlag first.
            Select Case outputStyle
                Case GlobalDefine.OutputStyle.S001, GlobalDefine.OutputStyle.S002, GlobalDefine.OutputStyle.S003, GlobalDefine.OutputStyle.S004
                    'Special Coloring Rules:   R, +c, -c
                    If IsR(indictorType) And showR Then
                        'Forcing R Color Formatting
                        Return GetPriceMapColor_Template1(IndicatorType.R, SelectType.ForeColor)
                    ElseIf IsPlusC(indictorType) Then
                        ' IsPlusC compares ladder offsets from DIR. Asking for UL02 when +c sits
                        ' five rows above DIR therefore returns the PlusC colors.
                        Return GetPriceMapColor_Template1(IndicatorType.PlusC, SelectType.ForeColor)
                    ElseIf IsMinusC(indictorType) Then
                        Return GetPriceMapColor_Template1(IndicatorType.MinusC, SelectType.ForeColor)
                    Else
                        ' When showR is False, a ladder row that holds R keeps its own ladder
                        ' color. Asking for IndicatorType.R itself still reaches the R entry
                        ' through this branch, because no other test matches it.
                        Return GetPriceMapColor_Template1(indictorType, SelectType.ForeColor)
                    End If

                Case GlobalDefine.OutputStyle.S005
                    'Special Coloring Rules - R
                    If (IsR(indictorType) And showR) Then
                        'Forcing R Color Formatting
                        Return GetPriceMapColor_Template2(IndicatorType.R, SelectType.ForeColor)
                    ElseIf indictorType = IndicatorType.PlusC Then
                        ' Only the PlusC type itself reaches this branch. A ladder row that holds
                        ' +c gets its Template2 color, which is the default black for every ladder
                        ' row except UP, DIR and DP.
                        Return GetPriceMapColor_Template2(IndicatorType.PlusC, SelectType.ForeColor)
                    ElseIf indictorType = IndicatorType.MinusC Then
                        Return GetPriceMapColor_Template2(IndicatorType.MinusC, SelectType.ForeColor)
                    Else
                        Return GetPriceMapColor_Template2(indictorType, SelectType.ForeColor)
                    End If

                Case GlobalDefine.OutputStyle.S011, GlobalDefine.OutputStyle.S021, GlobalDefine.OutputStyle.S031
                    'Special Coloring Rules:   R, +c, -c
                    If emptyPriceMapFlag Then
                        ' Checked before any lookup, so with the flag set every indicator gets the
                        ' same gray, whatever map is selected.
                        Return Color.LightGray
                    End If
                    If IsR(indictorType) Then
                        Return GetPriceMapColor_Template1(IndicatorType.R, SelectType.ForeColor)
                    ElseIf IsPlusC(indictorType) Then
                        Return GetPriceMapColor_Template1(IndicatorType.PlusC, SelectType.ForeColor)
                    ElseIf IsMinusC(indictorType) Then
                        Return GetPriceMapColor_Template1(IndicatorType.MinusC, SelectType.ForeColor)
                    Else
                        Return GetPriceMapColor_Template1(indictorType, SelectType.ForeColor)
                    End If

                Case Else
                    ' Styles not handled above get plain black text, with no R, +c or -c rules.
                    Return Color.Black
            End Select
        End Get
    End Property
    ''' <summary>
    ''' Get the background color for the specified type of indicator in the currently selected price map
    ''' </summary>
    ''' <param name="indictorType">Indicator type to get background color</param>
    ''' <param name="outputStyle">Style table to use for color settings</param>
    ''' <param name="showR">Set to true to force coloring of the R indicator</param>
    ''' <param name="emptyPriceMapFlag">Specifies if the class contains data from a currently selected price map.
    ''' Should be set to false (default value) only if no data has been loaded in class.  This parameter has no affect in HTML color settings</param>
    ''' <returns>Background System.Drawing.Color for currently selected price map layout at specificed type of indicator price</returns>
    ''' <remarks>Use parameters to fine tune price map formating.  It is recommended to use the PriceMapStyleTable to determine styling options for each output type</remarks>
    Public ReadOnly Property BackColor(ByVal indictorType As IndicatorType, _
                                       Optional ByVal outputStyle As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001, _
                                       Optional ByVal showR As Boolean = False, _
                                       Optional ByVal emptyPriceMapFlag As Boolean = False) As Color
        Get
            ' Mirrors ForeColor branch for branch, using DarkGray for the empty flag and White for
            ' unknown styles. When a rule changes in one property, the other must change with it,
            ' or text and background will disagree.
            Select Case outputStyle
                Case GlobalDefine.OutputStyle.S001, GlobalDefine.OutputStyle.S002, GlobalDefine.OutputStyle.S003, GlobalDefine.OutputStyle.S004
                    'Special Coloring Rules:   R, +c, -c
                    '   No Special R Coloring
                    '   Special +c & -c Coloring: "A heavy double highlight would go on 1st R +1+1L level to indicate the change"
                    If IsR(indictorType) And showR Then
                        'Forcing R Color Formatting
                        Return GetPriceMapColor_Template1(IndicatorType.R, SelectType.BackColor)
                    ElseIf IsPlusC(indictorType) Then
                        Return GetPriceMapColor_Template1(IndicatorType.PlusC, SelectType.BackColor)
                    ElseIf IsMinusC(indictorType) Then
                        Return GetPriceMapColor_Template1(IndicatorType.MinusC, SelectType.BackColor)
                    Else
                        Return GetPriceMapColor_Template1(indictorType, SelectType.BackColor)
                    End If

                ' Background for a ladder row that holds +c or -c stays WhiteSmoke here unless
                ' that row is UP, DIR or DP. Cyan and magenta appear only when PlusC or MinusC is
                ' requested directly.
                Case GlobalDefine.OutputStyle.S005
                    'Special Coloring Rules - R
                    '   R - "If another R level derived, then the R ladder is highlighted in the colors of the indicators e.g",
                    '   Template method produces correct results, but in different order in PhotoShop file
                    If IsR(indictorType) And showR Then
                        'Forcing R Color Formatting
                        Return GetPriceMapColor_Template2(IndicatorType.R, SelectType.BackColor)
                    ElseIf indictorType = IndicatorType.PlusC Then
                        Return GetPriceMapColor_Template2(IndicatorType.PlusC, SelectType.BackColor)
                    ElseIf indictorType = IndicatorType.MinusC Then
                        Return GetPriceMapColor_Template2(IndicatorType.MinusC, SelectType.BackColor)
                    Else
                        Return GetPriceMapColor_Template2(indictorType, SelectType.BackColor)
                    End If

                Case GlobalDefine.OutputStyle.S011, GlobalDefine.OutputStyle.S021, GlobalDefine.OutputStyle.S031
                    'Special Coloring Rules:   R, +c, -c
                    If emptyPriceMapFlag Then
                        Return Color.DarkGray
                    End If
                    ' Unlike the S001 to S004 group, R gets the lime background here without
                    ' showR, so the row flagged R always stands out in these styles.
                    If IsR(indictorType) Then
                        Return GetPriceMapColor_Template1(IndicatorType.R, SelectType.BackColor)
                    ElseIf IsPlusC(indictorType) Then
                        Return GetPriceMapColor_Template1(IndicatorType.PlusC, SelectType.BackColor)
                    ElseIf IsMinusC(indictorType) Then
                        Return GetPriceMapColor_Template1(IndicatorType.MinusC, SelectType.BackColor)
                    Else
                        Return GetPriceMapColor_Template1(indictorType, SelectType.BackColor)
                    End If

                Case Else
                    ' Styles not handled above get a plain white background.
                    Return Color.White
            End Select
        End Get
    End Property
    ''' <summary>
    ''' Covers only R, PlusC, UP, DIR, DP and MinusC, and uses the same colors Template1 gives those
    ''' types. Every other ladder row is drawn black on WhiteSmoke, so S005 output shows just these
    ''' six highlights.
    ''' </summary>
    Private Function GetPriceMapColor_Template2(ByVal selectValue As IndicatorType, ByVal colorKind As SelectType) As Color
        Select Case selectValue
            Case IndicatorType.R
                Select Case colorKind
                    Case SelectType.ForeColor
                        Return Color.Black
                    Case SelectType.BackColor
                        Return Color.Lime
                End Select
            Case IndicatorType.PlusC
                Select Case colorKind
                    Case SelectType.ForeColor
                        Return Color.Black
                    Case SelectType.BackColor
                        Return Color.Cyan
                End Select
            Case IndicatorType.UP
                Select Case colorKind
                    Case SelectType.ForeColor
                        Return Color.White
                    Case SelectType.BackColor
                        Return Color.Red
                End Select
            Case IndicatorType.DIR
                Select Case colorKind
                    Case SelectType.ForeColor
                        Return Color.Black
                    Case SelectType.BackColor
                        Return Color.Yellow
                End Select
            Case IndicatorType.DP
                Select Case colorKind
                    Case SelectType.ForeColor
                        Return Color.White
                    Case SelectType.BackColor
                        Return Color.Blue
                End Select
            Case IndicatorType.MinusC
                Select Case colorKind
                    Case SelectType.ForeColor
                        Return Color.White
                    Case SelectType.BackColor
                        Return Color.Magenta
                End Select
            Case Else
                Select Case colorKind
                    Case SelectType.ForeColor
                        Return Color.Black
                    Case SelectType.BackColor
                        Return Color.WhiteSmoke
                End Select
        End Select
    End Function
    ''' <summary>
    ''' Full table for every ladder row. Backgrounds follow the labels from GetLabel. Rows labelled
    ''' UT1 to UT4 use RGB (205, 0, 0) and their "*" and "**" neighbours use DarkRed. Rows labelled
    ''' DT1 to DT4 use (0, 0, 205) and their neighbours use DarkBlue.
    ''' </summary>
    Private Function GetPriceMapColor_Template1(ByVal selectValue As IndicatorType, ByVal colorKind As SelectType) As Color
        Select Case selectValue
            Case IndicatorType.R
                Select Case colorKind
                    Case SelectType.ForeColor
                        Return Color.Black
                    Case SelectType.BackColor
                        Return Color.Lime
                End Select
            Case IndicatorType.PlusC
                Select Case colorKind
                    Case SelectType.ForeColor
                        Return Color.Black
                    Case SelectType.BackColor
                        Return Color.Cyan
                End Select
            Case IndicatorType.UL09
                Select Case colorKind
                    Case SelectType.ForeColor
                        Return Color.White
                    Case SelectType.BackColor
                        Return Color.FromArgb(205, 0, 0)
                End Select
            Case IndicatorType.UL08
                Select Case colorKind
                    Case SelectType.ForeColor
                        Return Color.White
                    Case SelectType.BackColor
                        Return Color.DarkRed
                End Select
            Case IndicatorType.UL07
                Select Case colorKind
                    Case SelectType.ForeColor
                        Return Color.White
                    Case SelectType.BackColor
                        Return Color.DarkRed
                End Select
            Case IndicatorType.UL06
                Select Case colorKind
                    Case SelectType.ForeColor
                        Return Color.White
                    Case SelectType.BackColor
                        Return Color.FromArgb(205, 0, 0)
                End Select
            Case IndicatorType.UL05
                Select Case colorKind
                    Case SelectType.ForeColor
                        Return Color.White
                    Case SelectType.BackColor
                        Return Color.DarkRed
                End Select
            Case IndicatorType.UL04
                Select Case colorKind
                    Case SelectType.ForeColor
                        Return Color.White
                    Case SelectType.BackColor
                        Return Color.DarkRed
                End Select
            Case IndicatorType.UL03
                Select Case colorKind
                    Case SelectType.ForeColor
                        Return Color.White
                    Case SelectType.BackColor
                        Return Color.FromArgb(205, 0, 0)
                End Select
            Case IndicatorType.UL02
                Select Case colorKind
                    Case SelectType.ForeColor
                        Return Color.White
                    Case SelectType.BackColor
                        Return Color.DarkRed
                End Select
            Case IndicatorType.UL01
                Select Case colorKind
                    Case SelectType.ForeColor
                        Return Color.White
                    Case SelectType.BackColor
                        Return Color.FromArgb(205, 0, 0)
                End Select
            ' CRXPlus and CRXMinus mirror each other with the red and blue channels swapped, (255,
            ' 155, 155) against (155, 155, 255). Both use black text because their backgrounds are
            ' light.
            Case IndicatorType.CRXPlus
                Select Case colorKind
                    Case SelectType.ForeColor
                        Return Color.Black
                    Case SelectType.BackColor
                        Return Color.FromArgb(255, 155, 155)
                End Select
            Case IndicatorType.UP
                Select Case colorKind
                    Case SelectType.ForeColor
                        Return Color.White
                    Case SelectType.BackColor
                        Return Color.Red
                End Select
            Case IndicatorType.CRPlus
                Select Case colorKind
                    Case SelectType.ForeColor
                        Return Color.White
                    Case SelectType.BackColor
                        Return Color.SaddleBrown
                End Select
            Case IndicatorType.DIR
                Select Case colorKind
                    Case SelectType.ForeColor
                        Return Color.Black
                    Case SelectType.BackColor
                        Return Color.Yellow
                End Select
            Case IndicatorType.CRMinus
                Select Case colorKind
                    Case SelectType.ForeColor
                        Return Color.White
                    Case SelectType.BackColor
                        Return Color.SaddleBrown
                End Select
            Case IndicatorType.DP
                Select Case colorKind
                    Case SelectType.ForeColor
                        Return Color.White
                    Case SelectType.BackColor
                        Return Color.Blue
                End Select
            Case IndicatorType.CRXMinus
                Select Case colorKind
                    Case SelectType.ForeColor
                        Return Color.Black
                    Case SelectType.BackColor
                        Return Color.FromArgb(155, 155, 255)
                End Select
            Case IndicatorType.DL01
                Select Case colorKind
                    Case SelectType.ForeColor
                        Return Color.White
                    Case SelectType.BackColor
                        Return Color.FromArgb(0, 0, 205)
                End Select
            Case IndicatorType.DL02
                Select Case colorKind
                    Case SelectType.ForeColor
                        Return Color.White
                    Case SelectType.BackColor
                        Return Color.DarkBlue
                End Select
            Case IndicatorType.DL03
                Select Case colorKind
                    Case SelectType.ForeColor
                        Return Color.White
                    Case SelectType.BackColor
                        Return Color.FromArgb(0, 0, 205)
                End Select
            Case IndicatorType.DL04
                Select Case colorKind
                    Case SelectType.ForeColor
                        Return Color.White
                    Case SelectType.BackColor
                        Return Color.DarkBlue
                End Select
            Case IndicatorType.DL05
                Select Case colorKind
                    Case SelectType.ForeColor
                        Return Color.White
                    Case SelectType.BackColor
                        Return Color.DarkBlue
                End Select
            Case IndicatorType.DL06
                Select Case colorKind
                    Case SelectType.ForeColor
                        Return Color.White
                    Case SelectType.BackColor
                        Return Color.FromArgb(0, 0, 205)
                End Select
            Case IndicatorType.DL07
                Select Case colorKind
                    Case SelectType.ForeColor
                        Return Color.White
                    Case SelectType.BackColor
                        Return Color.DarkBlue
                End Select
            Case IndicatorType.DL08
                Select Case colorKind
                    Case SelectType.ForeColor
                        Return Color.White
                    Case SelectType.BackColor
                        Return Color.DarkBlue
                End Select
            Case IndicatorType.DL09
                Select Case colorKind
                    Case SelectType.ForeColor
                        Return Color.White
                    Case SelectType.BackColor
                        Return Color.FromArgb(0, 0, 205)
                End Select
            Case IndicatorType.MinusC
                Select Case colorKind
                    Case SelectType.ForeColor
                        Return Color.White
                    Case SelectType.BackColor
                        Return Color.Magenta
                End Select
            ' Wildcard and any other unlisted value get black on White, unlike Template2's
            ' WhiteSmoke default.
            Case Else
                Select Case colorKind
                    Case SelectType.ForeColor
                        Return Color.Black
                    Case SelectType.BackColor
                        Return Color.White
                End Select
        End Select
    End Function
    ''' <summary>
    ''' Get the font attributes for the specified type of indicator in the currently selected price map
    ''' </summary>
    ''' <param name="indictorType">Indicator type to get font attributes</param>
    ''' <param name="size">Font size to be returned (Defaulted to 8 when parameter omitted</param>
    ''' <param name="style">Style table to use for font style settings</param>
    ''' <returns>System.Drawing.Font to use for specified output style of the specified indicator type</returns>
    ''' <remarks>Use parameters to fine tune font settings.  It is recommended to use the PriceMapStyleTable to determine styling options for each output type</remarks>
    Public ReadOnly Property FontStyle(ByVal indictorType As IndicatorType, _
                                       Optional ByVal size As Integer = 8, _
                                       Optional ByVal style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Font
        Get
            ' Every branch returns the same regular font at the requested size, so the style and
            ' indicator arguments do not change the result. Each call creates a new Font, which
            ' implements IDisposable, so the caller owns the returned object and should dispose of
            ' it.
            Select Case style
                Case GlobalDefine.OutputStyle.S002, GlobalDefine.OutputStyle.S004, GlobalDefine.OutputStyle.S011
                    Select Case indictorType
                        Case IndicatorType.R
                            Return New Font("Microsoft Sans Serif", size, System.Drawing.FontStyle.Regular)
                        Case IndicatorType.PlusC
                            Return New Font("Microsoft Sans Serif", size, System.Drawing.FontStyle.Regular)
                        Case IndicatorType.UP
                            Return New Font("Microsoft Sans Serif", size, System.Drawing.FontStyle.Regular)
                        Case IndicatorType.DIR
                            Return New Font("Microsoft Sans Serif", size, System.Drawing.FontStyle.Regular)
                        Case IndicatorType.DP
                            Return New Font("Microsoft Sans Serif", size, System.Drawing.FontStyle.Regular)
                        Case IndicatorType.MinusC
                            Return New Font("Microsoft Sans Serif", size, System.Drawing.FontStyle.Regular)
                        Case Else
                            Return New Font("Microsoft Sans Serif", size, System.Drawing.FontStyle.Regular)
                    End Select

                Case GlobalDefine.OutputStyle.S003, GlobalDefine.OutputStyle.S021, GlobalDefine.OutputStyle.S031
                    Select Case indictorType
                        Case Else
                            Return New Font("Microsoft Sans Serif", size, System.Drawing.FontStyle.Regular)
                    End Select

                Case Else
                    Return New Font("Microsoft Sans Serif", size, System.Drawing.FontStyle.Regular)
            End Select
        End Get
    End Property
    ''' <summary>
    ''' Opens the specified price map file
    ''' </summary>
    ''' <param name="inputFile">CSV file containing the price map to be loaded in the class instance</param>
    ''' <param name="fileType">Specifies the price map file type</param>
    ''' <remarks>Each instance of this clas can only load one CSV formated file</remarks>
    Public Sub Load(ByVal inputFile As String, _
                    Optional ByVal fileType As FileType = FileType.CSV)
        ' Resets every array to one slot, then reads rows split on "|". For each row it copies
        ' columns 0, 1 and 3 to 14 into the last slot of each array; column 2 is not kept. After
        ' each stored row one empty slot is added unless the file has ended, so the arrays finish
        ' exactly as long as the number of stored rows. Any failure, including a row with fewer
        ' than 15 fields, is logged and rethrown, and the rows read before it stay in the arrays.
        Try
            Debug.ApplicationLog.WriteMessage("Market PriceMap Input File: " & inputFile, Debug.ApplicationLog.LogEntryType.InformationEvent, False)
            'Size and clear arrays
            ResizeArrays(0, preserveData:=False)
            'Start reading the csv file
            Using fileParser As New TextFieldParser(inputFile)
                fileParser.TextFieldType = FieldType.Delimited
                ' Fields are split only on the pipe character. The parser's default handling of
                ' quoted fields still applies.
                fileParser.SetDelimiters("|")
                Dim currentLine() As String
                Dim previousDate As String
                Dim previousSummary As String
                Dim previousRowSequence As String
                previousDate = Nothing
                previousSummary = Nothing
                previousRowSequence = Nothing
                While Not fileParser.EndOfData
                    ' TextFieldParser skips blank lines, so they never take a slot.
                    currentLine = fileParser.ReadFields()
                    ' The parser reports LineNumber 2 right after the first row is read, so this
                    ' test inspects that row. A missing header is only logged; the first row is
                    ' still stored in slot 0 as if it were the header.
                    If fileParser.LineNumber = 2 Then
                        'Verify we are reading the First Line of Data
                        If currentLine(0) = "Date" Then
                            'OK: First Line of Data Found
                        Else
                            Debug.ApplicationLog.WriteMessage("Market pricemap file is missing header row", Debug.ApplicationLog.LogEntryType.ErrorEvent, False)
                        End If
                    End If
                    ' A row equal to the previous one in date, column 1 and column 14 is skipped.
                    ' VB compares the initial Nothing values as empty strings, so the first row is
                    ' skipped only if all three of those fields are empty. When the skipped row is
                    ' the last one in the file, the empty slot added after the previous row is
                    ' dropped: length 5 (slots 0 to 4, slot 4 empty) is cut to 4.
                    If previousDate = currentLine(0) And previousSummary = currentLine(1) And previousRowSequence = currentLine(14) Then
                        'We already have this priceMap Line
                        If fileParser.EndOfData AndAlso _listDate.Length > 1 Then
                            'Drop the empty slot that was added for this last line
                            ResizeArrays(_listDate.Length - 2, preserveData:=True)
                        End If
                    Else
                        'We currently have the new current line
                        'Check to make sure we are not at the array size
                        '   Array Size should be one larger than the expected price map count
                        If _listDate.Length = 1 Then
                            'No data could be found.  Only the array size (parameter 0) is in the array
                            'Add date value
                            _listDate(_listDate.Length - 1) = currentLine(0)
                            'Set previous date to nothing to assure previous line (blank line at array index 0) does not match
                            previousDate = Nothing
                        Else
                            'Previous line array at index one is the second line of data
                            'Add date value in USFormat
                            _listDate(_listDate.Length - 1) = Utilities.Utilities.FormatDateStringToUSFormat(currentLine(0))
                            'Set previous date
                            previousDate = _listDate(_listDate.Length - 1)
                        End If
                        ' Same slot-0 rule as the list date: the header text is stored as is
                        ' rather than passed to GetDisplayDate.
                        If _displayDate.Length = 1 Then
                            _displayDate(_displayDate.Length - 1) = currentLine(0)
                        Else
                            'Add date value in display format
                            _displayDate(_displayDate.Length - 1) = Utilities.Utilities.GetDisplayDate(currentLine(0))
                        End If
                        'Add summaryDate
                        _marketSum(_marketSum.Length - 1) = currentLine(1)
                        'Set previous summary date
                        previousSummary = currentLine(1)
                        'Add Ticker Symbol
                        _marketSymbol(_marketSymbol.Length - 1) = currentLine(3)
                        'Add Market Contract
                        _marketContract(_marketContract.Length - 1) = currentLine(4)
                        'Add Price
                        _price(_price.Length - 1) = currentLine(5)
                        'Add Direction
                        _dir(_dir.Length - 1) = currentLine(6)
                        'Add UPDP
                        _updp(_updp.Length - 1) = currentLine(7)
                        'Add Weight
                        _weight(_weight.Length - 1) = currentLine(8)
                        'Add TargetNum
                        _targetNum(_targetNum.Length - 1) = currentLine(9)
                        'Add RLevel
                        _rlevel(_rlevel.Length - 1) = currentLine(10)
                        'Add ContiLevel
                        _contiLevel(_contiLevel.Length - 1) = currentLine(11)
                        'Add ContiTarget
                        _contiTarget(_contiTarget.Length - 1) = currentLine(12)
                        'Add Diff (fraction)
                        _diff(_diff.Length - 1) = currentLine(13)
                        'Add Description
                        _description(_description.Length - 1) = currentLine(14)
                        'Set previous rowSequence
                        previousRowSequence = currentLine(14)

                        'Don't resize for last line of file
                        If Not fileParser.EndOfData Then
                            'Resize arrays and preserve data.  Resize by one
                            ResizeArrays(_listDate.Length, preserveData:=True)
                        End If
                    End If
                End While
            End Using
            ' The logged size counts slot 0, so it is one more than the number of data rows
            ' stored.
            Debug.ApplicationLog.WriteMessage("Market PriceMap Array Size: " & _listDate.Length, Debug.ApplicationLog.LogEntryType.InformationEvent, False)
        Catch ex As Exception
            ' The caught exception goes to the log with this class's ID. The exception thrown to
            ' the caller carries only a fixed message, so the cause has to be read from the log.
            Debug.ApplicationLog.WriteException(ex, ID, "179", Nothing, False)
            Throw New Exception("Error processing the market price map file.")
        End Try
    End Sub
    ''' <summary>
    ''' Returns the total number of price maps in the file
    ''' </summary>
    ''' <returns>Total count</returns>
    Public Function Count() As Integer
        ' Counts slots including slot 0, so a file with a header and 50 data rows gives 51. Before
        ' Load it returns 0, which makes the search loop below run no times.
        If _listDate Is Nothing Then
            Return 0
        Else
            Return _listDate.Length
        End If
    End Function
    ''' <summary>
    ''' Linear scan that returns the first row whose transposed symbol and display date both equal
    ''' the arguments, or -1 when none does. String.Compare with two arguments is culture-sensitive
    ''' and case-sensitive, so "es" does not match "ES".
    ''' </summary>
    Private Function FindPriceMapStartIndex(ByVal pricemapSymbol As String, ByVal pricemapDate As String) As Integer
        Dim currentSymbol As String
        Dim currentDate As String
        ' Starts at 1 so the header row in slot 0 is never matched.
        For index As Integer = 1 To Count() - 1
            currentSymbol = MarketSymbol(index)
            currentDate = DisplayDate(index)
            If String.Compare(currentSymbol, pricemapSymbol) = 0 And String.Compare(currentDate, pricemapDate) = 0 Then
                'Found Price Map for Symbol and Date
                Return index
            End If
        Next
        Return -1
    End Function
    ''' <summary>
    ''' Selects the price map of the specifed symbol and date for the class
    ''' </summary>
    ''' <param name="pricemapSymbol">Symbol of the price map to select </param>
    ''' <param name="pricemapDate">Date of the price map to select</param>
    ''' <returns>Boolean return result specifying whether specified pricemap was selected or not</returns>
    ''' <remarks>R, +c and -c indicators will just return the value of the level when requested from the Indicators() method</remarks>
    Public Function SetPriceMapStartIndex(ByVal pricemapSymbol As String, ByVal pricemapDate As String) As Boolean
        ' Selection runs in two stages. FindPriceMapStartIndex fixes the first row, and
        ' SetPriceMapFloatingIndexes then finds DIR, R, +c and -c inside the block. The symbol and
        ' date are stored only when both stages succeed. Callers must test the returned Boolean
        ' before reading indicators.
        _pricemapStartIndex = FindPriceMapStartIndex(pricemapSymbol, pricemapDate)
        If _pricemapStartIndex >= 0 Then
            If SetPriceMapFloatingIndexes(_pricemapStartIndex, pricemapSymbol, pricemapDate) Then
                _pricemapSetSymbol = pricemapSymbol
                _pricemapSetDate = pricemapDate
                Return True
            Else
                ' When the second stage fails, _pricemapStartIndex keeps the found row and the
                ' floating indexes keep whatever SetPriceMapFloatingIndexes left. Only the symbol
                ' and date are cleared.
                _pricemapSetSymbol = Nothing
                _pricemapSetDate = Nothing
                Return False
            End If
        Else
            ' Not found: the search has already set the start index to -1, and the remaining
            ' indexes are cleared here so no stale offsets survive from an earlier selection.
            _pricemapSetSymbol = Nothing
            _pricemapSetDate = Nothing
            _pricemapDirIndex = -1
            _rIndex = -1
            _minusCIndex = -1
            _plusCIndex = -1
            Debug.ApplicationLog.WriteMessage("PriceMap Not Found - Symbol: " & pricemapSymbol & " Date: " & pricemapDate, Debug.ApplicationLog.LogEntryType.WarningEvent, False)
            Return False
        End If
    End Function
    ''' <summary>
    ''' Get the Id of the specified indictor in the current price map
    ''' </summary>
    ''' <param name="indicatorType">The indicator type to return the Id</param>
    ''' <returns>System.String value of the Id for the specified indicator</returns>
    ''' <remarks>R, +c and -c indicators will just return the Id of the level</remarks>
    Public Function GetId(ByVal indicatorType As IndicatorType, _
                          Optional ByVal indexBase As ArrayIndexBase = ArrayIndexBase.MapDir) _
                          As String
        ' For ladder types the id depends only on the type; DIR gives "350" with either base. For
        ' R, +c and -c the id is computed from the row's offset within the selected map: +c at DIR
        ' - 5 gives offset -5 and id "345", the same id as UL02. Offsets outside the tables give
        ' an empty string.
        Dim value As String = Nothing
        Select Case indicatorType
            Case IndicatorType.R
                If indexBase = ArrayIndexBase.MapStart Then
                    ' With MapStart the offset is measured from the first row: R at start + 3
                    ' gives "341", the id of UL06.
                    value = ConvertStartBaseIndexToId(_rIndex - _pricemapStartIndex)
                Else
                    value = ConvertDirBaseIndexToId(_rIndex - _pricemapDirIndex)
                End If
            Case IndicatorType.PlusC
                If indexBase = ArrayIndexBase.MapStart Then
                    value = ConvertStartBaseIndexToId(_plusCIndex - _pricemapStartIndex)
                Else
                    value = ConvertDirBaseIndexToId(_plusCIndex - _pricemapDirIndex)
                End If
            Case IndicatorType.MinusC
                If indexBase = ArrayIndexBase.MapStart Then
                    value = ConvertStartBaseIndexToId(_minusCIndex - _pricemapStartIndex)
                Else
                    value = ConvertDirBaseIndexToId(_minusCIndex - _pricemapDirIndex)
                End If
            ' Both branches give the same id for ladder types, because the two id tables are the
            ' same list shifted by 12 and the two offset tables are shifted by the same amount.
            Case IndicatorType.UL09
                If indexBase = ArrayIndexBase.MapStart Then
                    value = ConvertStartBaseIndexToId(ConvertTypeToStartBaseIndex(IndicatorType.UL09))
                Else
                    value = ConvertDirBaseIndexToId(ConvertTypeToDirBaseIndex(IndicatorType.UL09))
                End If
            Case IndicatorType.UL08
                If indexBase = ArrayIndexBase.MapStart Then
                    value = ConvertStartBaseIndexToId(ConvertTypeToStartBaseIndex(IndicatorType.UL08))
                Else
                    value = ConvertDirBaseIndexToId(ConvertTypeToDirBaseIndex(IndicatorType.UL08))
                End If
            Case IndicatorType.UL07
                If indexBase = ArrayIndexBase.MapStart Then
                    value = ConvertStartBaseIndexToId(ConvertTypeToStartBaseIndex(IndicatorType.UL07))
                Else
                    value = ConvertDirBaseIndexToId(ConvertTypeToDirBaseIndex(IndicatorType.UL07))
                End If
            Case IndicatorType.UL06
                If indexBase = ArrayIndexBase.MapStart Then
                    value = ConvertStartBaseIndexToId(ConvertTypeToStartBaseIndex(IndicatorType.UL06))
                Else
                    value = ConvertDirBaseIndexToId(ConvertTypeToDirBaseIndex(IndicatorType.UL06))
                End If
            Case IndicatorType.UL05
                If indexBase = ArrayIndexBase.MapStart Then
                    value = ConvertStartBaseIndexToId(ConvertTypeToStartBaseIndex(IndicatorType.UL05))
                Else
                    value = ConvertDirBaseIndexToId(ConvertTypeToDirBaseIndex(IndicatorType.UL05))
                End If
            Case IndicatorType.UL04
                If indexBase = ArrayIndexBase.MapStart Then
                    value = ConvertStartBaseIndexToId(ConvertTypeToStartBaseIndex(IndicatorType.UL04))
                Else
                    value = ConvertDirBaseIndexToId(ConvertTypeToDirBaseIndex(IndicatorType.UL04))
                End If
            Case IndicatorType.UL03
                If indexBase = ArrayIndexBase.MapStart Then
                    value = ConvertStartBaseIndexToId(ConvertTypeToStartBaseIndex(IndicatorType.UL03))
                Else
                    value = ConvertDirBaseIndexToId(ConvertTypeToDirBaseIndex(IndicatorType.UL03))
                End If
            Case IndicatorType.UL02
                If indexBase = ArrayIndexBase.MapStart Then
                    value = ConvertStartBaseIndexToId(ConvertTypeToStartBaseIndex(IndicatorType.UL02))
                Else
                    value = ConvertDirBaseIndexToId(ConvertTypeToDirBaseIndex(IndicatorType.UL02))
                End If
            Case IndicatorType.UL01
                If indexBase = ArrayIndexBase.MapStart Then
                    value = ConvertStartBaseIndexToId(ConvertTypeToStartBaseIndex(IndicatorType.UL01))
                Else
                    value = ConvertDirBaseIndexToId(ConvertTypeToDirBaseIndex(IndicatorType.UL01))
                End If
            Case IndicatorType.CRXPlus
                If indexBase = ArrayIndexBase.MapStart Then
                    value = ConvertStartBaseIndexToId(ConvertTypeToStartBaseIndex(IndicatorType.CRXPlus))
                Else
                    value = ConvertDirBaseIndexToId(ConvertTypeToDirBaseIndex(IndicatorType.CRXPlus))
                End If
            Case IndicatorType.UP
                If indexBase = ArrayIndexBase.MapStart Then
                    value = ConvertStartBaseIndexToId(ConvertTypeToStartBaseIndex(IndicatorType.UP))
                Else
                    value = ConvertDirBaseIndexToId(ConvertTypeToDirBaseIndex(IndicatorType.UP))
                End If
            Case IndicatorType.CRPlus
                If indexBase = ArrayIndexBase.MapStart Then
                    value = ConvertStartBaseIndexToId(ConvertTypeToStartBaseIndex(IndicatorType.CRPlus))
                Else
                    value = ConvertDirBaseIndexToId(ConvertTypeToDirBaseIndex(IndicatorType.CRPlus))
                End If
            Case IndicatorType.DIR
                If indexBase = ArrayIndexBase.MapStart Then
                    value = ConvertStartBaseIndexToId(ConvertTypeToStartBaseIndex(IndicatorType.DIR))
                Else
                    value = ConvertDirBaseIndexToId(ConvertTypeToDirBaseIndex(IndicatorType.DIR))
                End If
            Case IndicatorType.CRMinus
                If indexBase = ArrayIndexBase.MapStart Then
                    value = ConvertStartBaseIndexToId(ConvertTypeToStartBaseIndex(IndicatorType.CRMinus))
                Else
                    value = ConvertDirBaseIndexToId(ConvertTypeToDirBaseIndex(IndicatorType.CRMinus))
                End If
            Case IndicatorType.DP
                If indexBase = ArrayIndexBase.MapStart Then
                    value = ConvertStartBaseIndexToId(ConvertTypeToStartBaseIndex(IndicatorType.DP))
                Else
                    value = ConvertDirBaseIndexToId(ConvertTypeToDirBaseIndex(IndicatorType.DP))
                End If
            Case IndicatorType.CRXMinus
                If indexBase = ArrayIndexBase.MapStart Then
                    value = ConvertStartBaseIndexToId(ConvertTypeToStartBaseIndex(IndicatorType.CRXMinus))
                Else
                    value = ConvertDirBaseIndexToId(ConvertTypeToDirBaseIndex(IndicatorType.CRXMinus))
                End If
            Case IndicatorType.DL01
                If indexBase = ArrayIndexBase.MapStart Then
                    value = ConvertStartBaseIndexToId(ConvertTypeToStartBaseIndex(IndicatorType.DL01))
                Else
                    value = ConvertDirBaseIndexToId(ConvertTypeToDirBaseIndex(IndicatorType.DL01))
                End If
            Case IndicatorType.DL02
                If indexBase = ArrayIndexBase.MapStart Then
                    value = ConvertStartBaseIndexToId(ConvertTypeToStartBaseIndex(IndicatorType.DL02))
                Else
                    value = ConvertDirBaseIndexToId(ConvertTypeToDirBaseIndex(IndicatorType.DL02))
                End If
            Case IndicatorType.DL03
                If indexBase = ArrayIndexBase.MapStart Then
                    value = ConvertStartBaseIndexToId(ConvertTypeToStartBaseIndex(IndicatorType.DL03))
                Else
                    value = ConvertDirBaseIndexToId(ConvertTypeToDirBaseIndex(IndicatorType.DL03))
                End If
            Case IndicatorType.DL04
                If indexBase = ArrayIndexBase.MapStart Then
                    value = ConvertStartBaseIndexToId(ConvertTypeToStartBaseIndex(IndicatorType.DL04))
                Else
                    value = ConvertDirBaseIndexToId(ConvertTypeToDirBaseIndex(IndicatorType.DL04))
                End If
            Case IndicatorType.DL05
                If indexBase = ArrayIndexBase.MapStart Then
                    value = ConvertStartBaseIndexToId(ConvertTypeToStartBaseIndex(IndicatorType.DL05))
                Else
                    value = ConvertDirBaseIndexToId(ConvertTypeToDirBaseIndex(IndicatorType.DL05))
                End If
            Case IndicatorType.DL06
                If indexBase = ArrayIndexBase.MapStart Then
                    value = ConvertStartBaseIndexToId(ConvertTypeToStartBaseIndex(IndicatorType.DL06))
                Else
                    value = ConvertDirBaseIndexToId(ConvertTypeToDirBaseIndex(IndicatorType.DL06))
                End If
            Case IndicatorType.DL07
                If indexBase = ArrayIndexBase.MapStart Then
                    value = ConvertStartBaseIndexToId(ConvertTypeToStartBaseIndex(IndicatorType.DL07))
                Else
                    value = ConvertDirBaseIndexToId(ConvertTypeToDirBaseIndex(IndicatorType.DL07))
                End If
            Case IndicatorType.DL08
                If indexBase = ArrayIndexBase.MapStart Then
                    value = ConvertStartBaseIndexToId(ConvertTypeToStartBaseIndex(IndicatorType.DL08))
                Else
                    value = ConvertDirBaseIndexToId(ConvertTypeToDirBaseIndex(IndicatorType.DL08))
                End If
            Case IndicatorType.DL09
                If indexBase = ArrayIndexBase.MapStart Then
                    value = ConvertStartBaseIndexToId(ConvertTypeToStartBaseIndex(IndicatorType.DL09))
                Else
                    value = ConvertDirBaseIndexToId(ConvertTypeToDirBaseIndex(IndicatorType.DL09))
                End If
            ' Wildcard arrives here and gets Nothing, whereas the converters return an empty
            ' string for offsets they do not know.
            Case Else
                'error
                value = Nothing
        End Select
        Return value
    End Function
    ''' <summary>
    ''' Get the Name of the specified indictor in the current price map
    ''' </summary>
    ''' <param name="indicatorType">The indicator type to return the Name</param>
    ''' <returns>System.String value of the Name for the specified indicator</returns>
    ''' <remarks>R, +c and -c indicators will just return the Name of the level</remarks>
    Public Function GetName(ByVal indicatorType As IndicatorType, _
                            Optional ByVal indexBase As ArrayIndexBase = ArrayIndexBase.MapDir) _
                            As String
        ' Same lookups as GetId, using the name tables. The names "CRXP", "CRP", "CRN" and "CRXN"
        ' differ from the enum members and from GetLabel's "CRX+", "CR+", "CR-" and "CRX-", so
        ' text from the three methods must not be compared.
        Dim value As String = Nothing
        Select Case indicatorType
            Case IndicatorType.R
                If indexBase = ArrayIndexBase.MapStart Then
                    ' Example: R at DIR + 2 gives offset 2 and the name "DP". An offset outside
                    ' -12 to 12 gives an empty string.
                    value = ConvertStartBaseIndexToName(_rIndex - _pricemapStartIndex)
                Else
                    value = ConvertDirBaseIndexToName(_rIndex - _pricemapDirIndex)
                End If
            Case IndicatorType.PlusC
                If indexBase = ArrayIndexBase.MapStart Then
                    value = ConvertStartBaseIndexToName(_plusCIndex - _pricemapStartIndex)
                Else
                    value = ConvertDirBaseIndexToName(_plusCIndex - _pricemapDirIndex)
                End If
            Case IndicatorType.MinusC
                If indexBase = ArrayIndexBase.MapStart Then
                    value = ConvertStartBaseIndexToName(_minusCIndex - _pricemapStartIndex)
                Else
                    value = ConvertDirBaseIndexToName(_minusCIndex - _pricemapDirIndex)
                End If
            Case IndicatorType.UL09
                If indexBase = ArrayIndexBase.MapStart Then
                    value = ConvertStartBaseIndexToName(ConvertTypeToStartBaseIndex(IndicatorType.UL09))
                Else
                    value = ConvertDirBaseIndexToName(ConvertTypeToDirBaseIndex(IndicatorType.UL09))
                End If
            Case IndicatorType.UL08
                If indexBase = ArrayIndexBase.MapStart Then
                    value = ConvertStartBaseIndexToName(ConvertTypeToStartBaseIndex(IndicatorType.UL08))
                Else
                    value = ConvertDirBaseIndexToName(ConvertTypeToDirBaseIndex(IndicatorType.UL08))
                End If
            Case IndicatorType.UL07
                If indexBase = ArrayIndexBase.MapStart Then
                    value = ConvertStartBaseIndexToName(ConvertTypeToStartBaseIndex(IndicatorType.UL07))
                Else
                    value = ConvertDirBaseIndexToName(ConvertTypeToDirBaseIndex(IndicatorType.UL07))
                End If
            Case IndicatorType.UL06
                If indexBase = ArrayIndexBase.MapStart Then
                    value = ConvertStartBaseIndexToName(ConvertTypeToStartBaseIndex(IndicatorType.UL06))
                Else
                    value = ConvertDirBaseIndexToName(ConvertTypeToDirBaseIndex(IndicatorType.UL06))
                End If
            Case IndicatorType.UL05
                If indexBase = ArrayIndexBase.MapStart Then
                    value = ConvertStartBaseIndexToName(ConvertTypeToStartBaseIndex(IndicatorType.UL05))
                Else
                    value = ConvertDirBaseIndexToName(ConvertTypeToDirBaseIndex(IndicatorType.UL05))
                End If
            Case IndicatorType.UL04
                If indexBase = ArrayIndexBase.MapStart Then
                    value = ConvertStartBaseIndexToName(ConvertTypeToStartBaseIndex(IndicatorType.UL04))
                Else
                    value = ConvertDirBaseIndexToName(ConvertTypeToDirBaseIndex(IndicatorType.UL04))
                End If
            Case IndicatorType.UL03
                If indexBase = ArrayIndexBase.MapStart Then
                    value = ConvertStartBaseIndexToName(ConvertTypeToStartBaseIndex(IndicatorType.UL03))
                Else
                    value = ConvertDirBaseIndexToName(ConvertTypeToDirBaseIndex(IndicatorType.UL03))
                End If
            Case IndicatorType.UL02
                If indexBase = ArrayIndexBase.MapStart Then
                    value = ConvertStartBaseIndexToName(ConvertTypeToStartBaseIndex(IndicatorType.UL02))
                Else
                    value = ConvertDirBaseIndexToName(ConvertTypeToDirBaseIndex(IndicatorType.UL02))
                End If
            Case IndicatorType.UL01
                If indexBase = ArrayIndexBase.MapStart Then
                    value = ConvertStartBaseIndexToName(ConvertTypeToStartBaseIndex(IndicatorType.UL01))
                Else
                    value = ConvertDirBaseIndexToName(ConvertTypeToDirBaseIndex(IndicatorType.UL01))
                End If
            Case IndicatorType.CRXPlus
                If indexBase = ArrayIndexBase.MapStart Then
                    value = ConvertStartBaseIndexToName(ConvertTypeToStartBaseIndex(IndicatorType.CRXPlus))
                Else
                    value = ConvertDirBaseIndexToName(ConvertTypeToDirBaseIndex(IndicatorType.CRXPlus))
                End If
            Case IndicatorType.UP
                If indexBase = ArrayIndexBase.MapStart Then
                    value = ConvertStartBaseIndexToName(ConvertTypeToStartBaseIndex(IndicatorType.UP))
                Else
                    value = ConvertDirBaseIndexToName(ConvertTypeToDirBaseIndex(IndicatorType.UP))
                End If
            Case IndicatorType.CRPlus
                If indexBase = ArrayIndexBase.MapStart Then
                    value = ConvertStartBaseIndexToName(ConvertTypeToStartBaseIndex(IndicatorType.CRPlus))
                Else
                    value = ConvertDirBaseIndexToName(ConvertTypeToDirBaseIndex(IndicatorType.CRPlus))
                End If
            Case IndicatorType.DIR
                If indexBase = ArrayIndexBase.MapStart Then
                    value = ConvertStartBaseIndexToName(ConvertTypeToStartBaseIndex(IndicatorType.DIR))
                Else
                    value = ConvertDirBaseIndexToName(ConvertTypeToDirBaseIndex(IndicatorType.DIR))
                End If
            Case IndicatorType.CRMinus
                If indexBase = ArrayIndexBase.MapStart Then
                    value = ConvertStartBaseIndexToName(ConvertTypeToStartBaseIndex(IndicatorType.CRMinus))
                Else
                    value = ConvertDirBaseIndexToName(ConvertTypeToDirBaseIndex(IndicatorType.CRMinus))
                End If
            Case IndicatorType.DP
                If indexBase = ArrayIndexBase.MapStart Then
                    value = ConvertStartBaseIndexToName(ConvertTypeToStartBaseIndex(IndicatorType.DP))
                Else
                    value = ConvertDirBaseIndexToName(ConvertTypeToDirBaseIndex(IndicatorType.DP))
                End If
            Case IndicatorType.CRXMinus
                If indexBase = ArrayIndexBase.MapStart Then
                    value = ConvertStartBaseIndexToName(ConvertTypeToStartBaseIndex(IndicatorType.CRXMinus))
                Else
                    value = ConvertDirBaseIndexToName(ConvertTypeToDirBaseIndex(IndicatorType.CRXMinus))
                End If
            Case IndicatorType.DL01
                If indexBase = ArrayIndexBase.MapStart Then
                    value = ConvertStartBaseIndexToName(ConvertTypeToStartBaseIndex(IndicatorType.DL01))
                Else
                    value = ConvertDirBaseIndexToName(ConvertTypeToDirBaseIndex(IndicatorType.DL01))
                End If
            Case IndicatorType.DL02
                If indexBase = ArrayIndexBase.MapStart Then
                    value = ConvertStartBaseIndexToName(ConvertTypeToStartBaseIndex(IndicatorType.DL02))
                Else
                    value = ConvertDirBaseIndexToName(ConvertTypeToDirBaseIndex(IndicatorType.DL02))
                End If
            Case IndicatorType.DL03
                If indexBase = ArrayIndexBase.MapStart Then
                    value = ConvertStartBaseIndexToName(ConvertTypeToStartBaseIndex(IndicatorType.DL03))
                Else
                    value = ConvertDirBaseIndexToName(ConvertTypeToDirBaseIndex(IndicatorType.DL03))
                End If
            Case IndicatorType.DL04
                If indexBase = ArrayIndexBase.MapStart Then
                    value = ConvertStartBaseIndexToName(ConvertTypeToStartBaseIndex(IndicatorType.DL04))
                Else
                    value = ConvertDirBaseIndexToName(ConvertTypeToDirBaseIndex(IndicatorType.DL04))
                End If
            Case IndicatorType.DL05
                If indexBase = ArrayIndexBase.MapStart Then
                    value = ConvertStartBaseIndexToName(ConvertTypeToStartBaseIndex(IndicatorType.DL05))
                Else
                    value = ConvertDirBaseIndexToName(ConvertTypeToDirBaseIndex(IndicatorType.DL05))
                End If
            Case IndicatorType.DL06
                If indexBase = ArrayIndexBase.MapStart Then
                    value = ConvertStartBaseIndexToName(ConvertTypeToStartBaseIndex(IndicatorType.DL06))
                Else
                    value = ConvertDirBaseIndexToName(ConvertTypeToDirBaseIndex(IndicatorType.DL06))
                End If
            Case IndicatorType.DL07
                If indexBase = ArrayIndexBase.MapStart Then
                    value = ConvertStartBaseIndexToName(ConvertTypeToStartBaseIndex(IndicatorType.DL07))
                Else
                    value = ConvertDirBaseIndexToName(ConvertTypeToDirBaseIndex(IndicatorType.DL07))
                End If
            Case IndicatorType.DL08
                If indexBase = ArrayIndexBase.MapStart Then
                    value = ConvertStartBaseIndexToName(ConvertTypeToStartBaseIndex(IndicatorType.DL08))
                Else
                    value = ConvertDirBaseIndexToName(ConvertTypeToDirBaseIndex(IndicatorType.DL08))
                End If
            Case IndicatorType.DL09
                If indexBase = ArrayIndexBase.MapStart Then
                    value = ConvertStartBaseIndexToName(ConvertTypeToStartBaseIndex(IndicatorType.DL09))
                Else
                    value = ConvertDirBaseIndexToName(ConvertTypeToDirBaseIndex(IndicatorType.DL09))
                End If
            Case Else
                'error
                value = Nothing
        End Select
        Return value
    End Function
    ''' <summary>
    ''' Get the Label of the specified indictor in the current price map
    ''' </summary>
    ''' <param name="indicatorType">The indicator type to return the Label</param>
    ''' <returns>System.String value of the Label for the specified indicator</returns>
    ''' <remarks>R, +c and -c indicators will just return the Label of the level</remarks>
    Public Function GetLabel(ByVal indicatorType As IndicatorType) _
                            As String
        ' Fixed display text per type, independent of any map or base. Labels repeat, with three
        ' "*" rows on each side, so a label cannot identify a row; GetId and GetName can.
        Dim value As String = Nothing
        Select Case indicatorType
            Case IndicatorType.R
                value = "R"
            Case IndicatorType.PlusC
                value = "+c"
            Case IndicatorType.MinusC
                value = "-c"

            Case IndicatorType.UL09
                value = "UT4"
            Case IndicatorType.UL08
                value = "**"
            Case IndicatorType.UL07
                value = "*"
            Case IndicatorType.UL06
                value = "UT3"
            Case IndicatorType.UL05
                value = "**"
            Case IndicatorType.UL04
                value = "*"
            Case IndicatorType.UL03
                value = "UT2"
            Case IndicatorType.UL02
                value = "*"
            Case IndicatorType.UL01
                value = "UT1"
            Case IndicatorType.CRXPlus
                value = "CRX+"
            Case IndicatorType.UP
                value = "UP"
            Case IndicatorType.CRPlus
                value = "CR+"
            Case IndicatorType.DIR
                value = "DIR"
            Case IndicatorType.CRMinus
                value = "CR-"
            Case IndicatorType.DP
                value = "DP"
            Case IndicatorType.CRXMinus
                value = "CRX-"
            Case IndicatorType.DL01
                value = "DT1"
            Case IndicatorType.DL02
                value = "*"
            Case IndicatorType.DL03
                value = "DT2"
            Case IndicatorType.DL04
                value = "*"
            Case IndicatorType.DL05
                value = "**"
            Case IndicatorType.DL06
                value = "DT3"
            Case IndicatorType.DL07
                value = "*"
            Case IndicatorType.DL08
                value = "**"
            Case IndicatorType.DL09
                value = "DT4"
            Case Else
                'error
                value = Nothing
        End Select
        Return value
    End Function
    ''' <summary>
    ''' Returns whether or not the specified indicator type is an R price 
    ''' </summary>
    ''' <param name="indicatorType">Indicator type to test</param>
    ''' <param name="indexBase">Specifies whether the array index of the requested indicator should be relative to the beginning of the price map (indexBase = ArrayIndexBase.MapStart),
    ''' or from the location of the "DIR" position of the price map (indexBase = DefaultParameterAttribute.MapDir).  This parameter is omitted, the indexBase will be ArrayIndexBase.MapDir</param>
    ''' <returns>Boolean value whether indicator type is an R price</returns>
    Public Function IsR(ByVal indicatorType As IndicatorType, Optional ByVal indexBase As ArrayIndexBase = ArrayIndexBase.MapDir) As Boolean
        ' Besides the R type itself, answers whether the ladder row for this type is the row
        ' flagged R. It compares the type's fixed offset with R's offset from the same base.
        ' Example: DIR at 113 and R at 109 give -4, so IsR(UL01) is True. Types outside the ladder
        ' convert to -999 and return False. Before a map is selected both indexes are -1, the
        ' difference is 0, and IsR(DIR) returns True.
        If indicatorType = IndicatorType.R Then Return True
        Dim Index As Integer
        If indexBase = ArrayIndexBase.MapStart Then
            Index = ConvertTypeToStartBaseIndex(indicatorType)
            If Index = _rIndex - _pricemapStartIndex Then
                Return True
            Else
                Return False
            End If
        Else
            Index = ConvertTypeToDirBaseIndex(indicatorType)
            If Index = _rIndex - _pricemapDirIndex Then
                Return True
            Else
                Return False
            End If
        End If
    End Function
    ''' <summary>
    ''' Returns whether or not the specified indicator type is an +c price 
    ''' </summary>
    ''' <param name="indicatorType">Indicator type to test</param>
    ''' <param name="indexBase">Specifies whether the array index of the requested indicator should be relative to the beginning of the price map (indexBase = ArrayIndexBase.MapStart),
    ''' or from the location of the "DIR" position of the price map (indexBase = DefaultParameterAttribute.MapDir).  This parameter is omitted, the indexBase will be ArrayIndexBase.MapDir</param>
    ''' <returns>Boolean value whether indicator type is an +c price</returns>
    Public Function IsPlusC(ByVal indicatorType As IndicatorType, Optional ByVal indexBase As ArrayIndexBase = ArrayIndexBase.MapDir) As Boolean
        ' Same offset test against the +c row. A +c moved to the UL09 row because the map was
        ' short makes IsPlusC(UL09) True.
        If indicatorType = IndicatorType.PlusC Then Return True
        Dim Index As Integer
        If indexBase = ArrayIndexBase.MapStart Then
            Index = ConvertTypeToStartBaseIndex(indicatorType)
            If Index = _plusCIndex - _pricemapStartIndex Then
                Return True
            Else
                Return False
            End If
        Else
            Index = ConvertTypeToDirBaseIndex(indicatorType)
            If Index = _plusCIndex - _pricemapDirIndex Then
                Return True
            Else
                Return False
            End If
        End If
    End Function
    ''' <summary>
    ''' Returns whether or not the specified indicator type is an -c price 
    ''' </summary>
    ''' <param name="indicatorType">Indicator type to test</param>
    ''' <param name="indexBase">Specifies whether the array index of the requested indicator should be relative to the beginning of the price map (indexBase = ArrayIndexBase.MapStart),
    ''' or from the location of the "DIR" position of the price map (indexBase = DefaultParameterAttribute.MapDir).  This parameter is omitted, the indexBase will be ArrayIndexBase.MapDir</param>
    ''' <returns>Boolean value whether indicator type is an -c price</returns>
    Public Function IsMinusC(ByVal indicatorType As IndicatorType, Optional ByVal indexBase As ArrayIndexBase = ArrayIndexBase.MapDir) As Boolean
        ' Same offset test against the -c row. A -c that was never found in a short map is placed
        ' on the DL09 row, so IsMinusC(DL09) is then True.
        If indicatorType = IndicatorType.MinusC Then Return True
        Dim Index As Integer
        If indexBase = ArrayIndexBase.MapStart Then
            Index = ConvertTypeToStartBaseIndex(indicatorType)
            If Index = _minusCIndex - _pricemapStartIndex Then
                Return True
            Else
                Return False
            End If
        Else
            Index = ConvertTypeToDirBaseIndex(indicatorType)
            If Index = _minusCIndex - _pricemapDirIndex Then
                Return True
            Else
                Return False
            End If
        End If
    End Function
    ''' <summary>
    ''' newSize is the highest index, not the length: ReDim x(n) leaves n + 1 slots. ResizeArrays(0)
    ''' therefore gives one slot, and ResizeArrays(Length) grows each array by one. With
    ''' preserveData False, the old arrays are replaced by new ones whose slots are all Nothing.
    ''' </summary>
    Private Sub ResizeArrays(ByVal newSize As Integer, Optional ByVal preserveData As Boolean = True)
        If preserveData Then
            ReDim Preserve _listDate(newSize)
            ReDim Preserve _displayDate(newSize)
            ReDim Preserve _marketSum(newSize)
            ReDim Preserve _marketSymbol(newSize)
            ReDim Preserve _marketContract(newSize)
            ReDim Preserve _price(newSize)
            ReDim Preserve _dir(newSize)
            ReDim Preserve _updp(newSize)
            ReDim Preserve _weight(newSize)
            ReDim Preserve _targetNum(newSize)
            ReDim Preserve _rlevel(newSize)
            ReDim Preserve _contiLevel(newSize)
            ReDim Preserve _contiTarget(newSize)
            ReDim Preserve _diff(newSize)
            ReDim Preserve _description(newSize)
        Else
            'Clear array contents
            ReDim _listDate(newSize)
            ReDim _displayDate(newSize)
            ReDim _marketSum(newSize)
            ReDim _marketSymbol(newSize)
            ReDim _marketContract(newSize)
            ReDim _price(newSize)
            ReDim _dir(newSize)
            ReDim _updp(newSize)
            ReDim _weight(newSize)
            ReDim _targetNum(newSize)
            ReDim _rlevel(newSize)
            ReDim _contiLevel(newSize)
            ReDim _contiTarget(newSize)
            ReDim _diff(newSize)
            ReDim _description(newSize)
        End If
    End Sub
    ''' <summary>
    ''' Walks forward from the map's first row while column 1 keeps the same value. It records the
    ''' rows with Rlevel "-1", Dir "-1" and ContiLevel "-c" or "+c"; a later match overwrites an
    ''' earlier one, so the last match in the block wins. The block must contain a DIR row and at
    ''' most 25 rows. Exactly 25 succeeds as is, fewer succeeds after out-of-range floating rows are
    ''' moved to the ladder ends, and more fails with a warning.
    ''' </summary>
    Private Function SetPriceMapFloatingIndexes(ByVal index As Integer, ByVal pricemapSymbol As String, ByVal pricemapDate As String) As Boolean
        Dim i As Integer
        Dim baseMarketSum As String = _marketSum(index)
        Dim currentMarketSum As String = Nothing
        i = index
        Dim pricemapSize As Integer = 0
        'Clear previous indexes
        _rIndex = -1
        _minusCIndex = -1
        _plusCIndex = -1
        _pricemapDirIndex = -1
        'Find R, -c and +c indexes
        While baseMarketSum = _marketSum(i)
            If Rlevel(i) = "-1" Then
                _rIndex = i
            End If
            If Dir(i) = "-1" Then
                _pricemapDirIndex = i
            End If
            If ContiLevel(i) = "-c" Then
                _minusCIndex = i
            End If
            If ContiLevel(i) = "+c" Then
                _plusCIndex = i
            End If
            ' i is the next row to test. When the loop ends, it is the first row after the block
            ' or the array length.
            i = i + 1
            'Make sure we don't go beyond the end of the _marketSum array
            If i >= _marketSum.Length Then
                ' Ending at the array length leaves i equal to Length, so the size computed below
                ' still counts the block correctly. A block starting at 1 in a 26-slot array gives
                ' 26 - 1 = 25.
                Exit While
            End If
            'Make sure we are not in an infinite loop - price map should be 5*5 = 25 lines
            pricemapSize = i - index
            ' The guard trips once the walk has passed 51 rows. A block of 51 or more rows
            ' therefore returns False here, without the size warning logged below.
            If pricemapSize > 50 Then
                Return False
            End If
        End While
        'Make sure we found the DIR = -1 line
        If _pricemapDirIndex = -1 Then
            ' Without a DIR row there is no MapDir origin, so selection fails. The R, +c and -c
            ' rows found so far are left in place.
            Return False
        End If
        ' i is one past the block's last row. A block from 101 to 125 ends with i = 126, giving
        ' size 25.
        pricemapSize = i - index
        ' A 25-row block is accepted without checking that R, +c and -c were found, so any of
        ' those indexes can still be -1 after a successful selection.
        If pricemapSize = 25 Then
            'Everything should be good with our indexes
            Return True
        ElseIf pricemapSize < 25 Then
            'We have found the R, -c and +c levels, but have not yet found the L less pricemap indexes
            'We can try and guess in this event
            Dim downDistance As Integer
            Dim upDistance As Integer
            Dim rDistance As Integer
            '   Warn that this file may have problems
            Debug.ApplicationLog.WriteMessage("PriceMap Too Small - Size: " & pricemapSize.ToString & " Line: " & _pricemapStartIndex.ToString & " Symbol: " & pricemapSymbol & " Date:" & pricemapDate, Debug.ApplicationLog.LogEntryType.WarningEvent, False)
            '   UP to +c vs. DIR to -c distance
            upDistance = _pricemapDirIndex - _plusCIndex
            ' These are row distances from DIR: +c lies above it (smaller index) and -c below it.
            ' A distance over 12 is outside the ladder, so that level is moved to the end row,
            ' UL09 or DL09. Example: DIR at 112 and +c at 96 give upDistance 16, so +c becomes row
            ' 100. A +c that was never found keeps -1, which gives upDistance = DIR + 1; that
            ' exceeds 12 once DIR is at index 12 or more. A -c that was never found goes to DL09.
            downDistance = _minusCIndex - _pricemapDirIndex
            '   +c (upDistance)
            '       Check if we have UL09 (13 measured in array index)
            If upDistance > 12 Then
                'Out of range
                _plusCIndex = _pricemapDirIndex + ConvertTypeToDirBaseIndex(IndicatorType.UL09)
            End If
            '   -c (downDistance)
            '       Check if we have DL09 (13 measured in array index)
            If downDistance > 12 Or _minusCIndex = -1 Then
                'Out of range
                _minusCIndex = _pricemapDirIndex + ConvertTypeToDirBaseIndex(IndicatorType.DL09)
            End If
            'Check R level
            rDistance = _rIndex - _pricemapDirIndex
            ' R can lie on either side of DIR, so both directions are checked. Example: DIR at 112
            ' and R at 127 give 15, so R moves to row 124, the DL09 row. An R that was never found
            ' gives -1 - 112 = -113 and moves to row 100, the UL09 row.
            If rDistance < -12 Then
                'Out of rang
                _rIndex = _pricemapDirIndex + ConvertTypeToDirBaseIndex(IndicatorType.UL09)
            ElseIf rDistance > 12 Then
                'Out of rang
                _rIndex = _pricemapDirIndex + ConvertTypeToDirBaseIndex(IndicatorType.DL09)
            End If
            ' Returns True even though the moved rows are estimates. The warning logged above is
            ' the only record that the map was short.
            Return True
        Else
            'Something must be wrong with this pricemap - return false
            Debug.ApplicationLog.WriteMessage("PriceMap Too Large - Size: " & pricemapSize.ToString & " Line: " & _pricemapStartIndex.ToString & " Symbol: " & pricemapSymbol & " Date:" & pricemapDate, Debug.ApplicationLog.LogEntryType.WarningEvent, False)
            ' Blocks of 26 to 50 rows end here; larger ones have already returned False inside the
            ' loop.
            Return False
        End If
    End Function
    ''' <summary>
    ''' Returns the first run of digits in the text, with an optional dot and further digits.
    ''' "$8029.00" gives "8029.00". Text without digits gives an empty string, because a failed
    ''' Match converts to an empty string. Only a dot counts as the separator, whatever the culture.
    ''' </summary>
    Private Function GetPriceFromDescription(ByVal descriptionText As String) As String
        ' Sample Pattern - $8029.00
        Dim pattern As String = "[0-9]+(?:\.[0-9]*)?"
        Return Regex.Match(descriptionText, pattern).ToString
    End Function
    ''' <summary>
    ''' Maps an offset from the first row to a name: 0 is the top row, 12 is DIR and 24 is the
    ''' bottom. Anything else, including the -999 that non-ladder types convert to, gives an empty
    ''' string.
    ''' </summary>
    Private Function ConvertStartBaseIndexToName(ByVal index As Integer) As String
        Select Case index
            Case 0
                Return "UL09"
            Case 1
                Return "UL08"
            Case 2
                Return "UL07"
            Case 3
                Return "UL06"
            Case 4
                Return "UL05"
            Case 5
                Return "UL04"
            Case 6
                Return "UL03"
            Case 7
                Return "UL02"
            Case 8
                Return "UL01"
            Case 9
                Return "CRXP"
            Case 10
                Return "UP"
            Case 11
                Return "CRP"
            Case 12
                Return "DIR"
            Case 13
                Return "CRN"
            Case 14
                Return "DP"
            Case 15
                Return "CRXN"
            Case 16
                Return "DL01"
            Case 17
                Return "DL02"
            Case 18
                Return "DL03"
            Case 19
                Return "DL04"
            Case 20
                Return "DL05"
            Case 21
                Return "DL06"
            Case 22
                Return "DL07"
            Case 23
                Return "DL08"
            Case 24
                Return "DL09"
            Case Else
                'error
                Return ""
        End Select
    End Function
    ''' <summary>
    ''' Same names keyed by offset from DIR, so offset n here names the same row as offset n + 12 in
    ''' the start-based table; -3 and 9 both give "CRXP".
    ''' </summary>
    Private Function ConvertDirBaseIndexToName(ByVal index As Integer) As String
        Select Case index
            Case -12
                Return "UL09"
            Case -11
                Return "UL08"
            Case -10
                Return "UL07"
            Case -9
                Return "UL06"
            Case -8
                Return "UL05"
            Case -7
                Return "UL04"
            Case -6
                Return "UL03"
            Case -5
                Return "UL02"
            Case -4
                Return "UL01"
            Case -3
                Return "CRXP"
            Case -2
                Return "UP"
            Case -1
                Return "CRP"
            Case 0
                Return "DIR"
            Case 1
                Return "CRN"
            Case 2
                Return "DP"
            Case 3
                Return "CRXN"
            Case 4
                Return "DL01"
            Case 5
                Return "DL02"
            Case 6
                Return "DL03"
            Case 7
                Return "DL04"
            Case 8
                Return "DL05"
            Case 9
                Return "DL06"
            Case 10
                Return "DL07"
            Case 11
                Return "DL08"
            Case 12
                Return "DL09"
            Case Else
                'error
                Return ""
        End Select
    End Function
    ''' <summary>
    ''' Ids run consecutively from "338" at offset 0 to "362" at offset 24, one per ladder row. They
    ''' are returned as text, and any other offset gives an empty string.
    ''' </summary>
    Private Function ConvertStartBaseIndexToId(ByVal index As Integer) As String
        Select Case index
            Case 0
                Return "338"
            Case 1
                Return "339"
            Case 2
                Return "340"
            Case 3
                Return "341"
            Case 4
                Return "342"
            Case 5
                Return "343"
            Case 6
                Return "344"
            Case 7
                Return "345"
            Case 8
                Return "346"
            Case 9
                Return "347"
            Case 10
                Return "348"
            Case 11
                Return "349"
            Case 12
                Return "350"
            Case 13
                Return "351"
            Case 14
                Return "352"
            Case 15
                Return "353"
            Case 16
                Return "354"
            Case 17
                Return "355"
            Case 18
                Return "356"
            Case 19
                Return "357"
            Case 20
                Return "358"
            Case 21
                Return "359"
            Case 22
                Return "360"
            Case 23
                Return "361"
            Case 24
                Return "362"
            Case Else
                'error
                Return ""
        End Select
    End Function
    ''' <summary>
    ''' The same 25 ids keyed from DIR: offset 0 is "350", so the id is 350 plus the offset for
    ''' offsets -12 to 12.
    ''' </summary>
    Private Function ConvertDirBaseIndexToId(ByVal index As Integer) As String
        Select Case index
            Case -12
                Return "338"
            Case -11
                Return "339"
            Case -10
                Return "340"
            Case -9
                Return "341"
            Case -8
                Return "342"
            Case -7
                Return "343"
            Case -6
                Return "344"
            Case -5
                Return "345"
            Case -4
                Return "346"
            Case -3
                Return "347"
            Case -2
                Return "348"
            Case -1
                Return "349"
            Case 0
                Return "350"
            Case 1
                Return "351"
            Case 2
                Return "352"
            Case 3
                Return "353"
            Case 4
                Return "354"
            Case 5
                Return "355"
            Case 6
                Return "356"
            Case 7
                Return "357"
            Case 8
                Return "358"
            Case 9
                Return "359"
            Case 10
                Return "360"
            Case 11
                Return "361"
            Case 12
                Return "362"
            Case Else
                'error
                Return ""
        End Select
    End Function
    ''' <summary>
    ''' Row offset of each ladder type from the map's first row, equal to the enum value minus 2. R,
    ''' PlusC, MinusC and Wildcard get -999, which every converter table here rejects.
    ''' </summary>
    Private Function ConvertTypeToStartBaseIndex(ByVal indicator As IndicatorType) As Integer
        Select Case indicator
            Case IndicatorType.UL09
                Return 0
            Case IndicatorType.UL08
                Return 1
            Case IndicatorType.UL07
                Return 2
            Case IndicatorType.UL06
                Return 3
            Case IndicatorType.UL05
                Return 4
            Case IndicatorType.UL04
                Return 5
            Case IndicatorType.UL03
                Return 6
            Case IndicatorType.UL02
                Return 7
            Case IndicatorType.UL01
                Return 8
            Case IndicatorType.CRXPlus
                Return 9
            Case IndicatorType.UP
                Return 10
            Case IndicatorType.CRPlus
                Return 11
            Case IndicatorType.DIR
                Return 12
            Case IndicatorType.CRMinus
                Return 13
            Case IndicatorType.DP
                Return 14
            Case IndicatorType.CRXMinus
                Return 15
            Case IndicatorType.DL01
                Return 16
            Case IndicatorType.DL02
                Return 17
            Case IndicatorType.DL03
                Return 18
            Case IndicatorType.DL04
                Return 19
            Case IndicatorType.DL05
                Return 20
            Case IndicatorType.DL06
                Return 21
            Case IndicatorType.DL07
                Return 22
            Case IndicatorType.DL08
                Return 23
            Case IndicatorType.DL09
                Return 24
            Case Else
                Return -999
        End Select
    End Function
    ''' <summary>
    ''' Offset of each ladder type from the DIR row, equal to the enum value minus 14. The up side
    ''' is negative and the down side positive. Non-ladder types also get -999.
    ''' </summary>
    Private Function ConvertTypeToDirBaseIndex(ByVal indicator As IndicatorType) As Integer
        Select Case indicator
            Case IndicatorType.UL09
                Return -12
            Case IndicatorType.UL08
                Return -11
            Case IndicatorType.UL07
                Return -10
            Case IndicatorType.UL06
                Return -9
            Case IndicatorType.UL05
                Return -8
            Case IndicatorType.UL04
                Return -7
            Case IndicatorType.UL03
                Return -6
            Case IndicatorType.UL02
                Return -5
            Case IndicatorType.UL01
                Return -4
            Case IndicatorType.CRXPlus
                Return -3
            Case IndicatorType.UP
                Return -2
            Case IndicatorType.CRPlus
                Return -1
            Case IndicatorType.DIR
                Return 0
            Case IndicatorType.CRMinus
                Return 1
            Case IndicatorType.DP
                Return 2
            Case IndicatorType.CRXMinus
                Return 3
            Case IndicatorType.DL01
                Return 4
            Case IndicatorType.DL02
                Return 5
            Case IndicatorType.DL03
                Return 6
            Case IndicatorType.DL04
                Return 7
            Case IndicatorType.DL05
                Return 8
            Case IndicatorType.DL06
                Return 9
            Case IndicatorType.DL07
                Return 10
            Case IndicatorType.DL08
                Return 11
            Case IndicatorType.DL09
                Return 12
            Case Else
                Return -999
        End Select
    End Function
    ''' <summary>
    ''' Called only for the S021 style, by DecimalLength and Indicator. Listed symbols take the
    ''' decimal path. Every other symbol, including Nothing when no map is selected, takes the
    ''' fraction path.
    ''' </summary>
    Private Function TT_FractionFormat(ByVal symbol As String) As Boolean
        'Return Values:
        '    True, bond is relative to a middle of the 32 of a full point
        '    False, default format symbol to 2 decimal places

        Select Case symbol
        'All "Index" Contracts
            Case "TF", "RTY"
                Return False
            Case "DL", "DB", "BTP", "OAT", "DD", "QG", "QF", "PIL", "DX"
                Return False
            Case "QP", "BRL", "QO", "CF", "CT", "SU", "VX", "QO2", "QO3"
                Return False
            Case "UL", "US", "TY", "FV", "S", "C", "W"
                Return False
            Case Else
                'MidCurve Options end with C
                'Second Default Symbols end in 2
                Return True
        End Select
    End Function
    ''' <summary>
    ''' Decides the fraction path for styles S001 and S002. Selection stores the symbol as the
    ''' caller passed it, and that has to equal the transposed, upper-cased code for a match, so "C"
    ''' is the form that usually reaches this test.
    ''' </summary>
    Private Function TickSymbol(ByVal symbol As String) As Boolean
        Select Case symbol
            Case "FV", "TY", "US", "UL"
                Return True
            Case "F.C", "C", "C2", "S", "S2", "W", "W2"
                Return True
            Case Else
                Return False
        End Select
    End Function
    ''' <summary>
    ''' Digits after the decimal separator for each symbol, keyed on exact text. Several codes are
    ''' listed in both their stored and transposed forms, such as "SP" and "ES", so either form
    ''' gives the same length. Unlisted symbols, and Nothing, get 2.
    ''' </summary>
    Private Function GetDecimalLengthFromSymbol(ByVal symbol As String) As Integer
        Select Case symbol
            'Equity Futures
            Case "SP", "ES"
                Return 2
            Case "ND", "NQ"
                Return 2
            Case "DF", "YM"
                Return 0
            Case "EMD"
                Return 2
            '-----------------------
            Case "TF", "RTY"
                Return 2
            Case "IBV"
                Return 0
            Case "PIL"
                Return 1
            Case "EU"
                Return 4
            Case "SF"
                Return 4
            Case "JY"
                ' DecimalFormat writes JY as "0", the separator and then the whole joined price
                ' and fraction, and it uses these seven places to size that digit string.
                Return 7
            '---------------------------
            Case "BP"
                Return 4
            Case "CD"
                Return 4
            Case "DA"
                Return 4
            Case "NE"
                Return 4
            '***************
            Case "UL"
                Return 2
            Case "US"
                Return 4
            Case "TY"
                Return 4
            Case "FV"
                Return 4
            Case "BRL"
                Return 1
            Case "MX"
                Return 6
            Case "DX"
                Return 3
            Case "DB", "DL"
                Return 2
            Case "QG1", "QG"
                Return 2
                'BOND Contracts
            Case "BTP", "OAT"
                Return 2
            Case "DSX"
                Return 0
            Case "DD"
                Return 1
            Case "F.CL", "CL", "CL2", "CL3"
                Return 2
            Case "F.QO", "QO"
                Return 2
            Case "F.HO", "HO", "HO2"
                Return 4
            Case "F.RB", "RB", "RB2"
                Return 4
            Case "QP"
                Return 2
            Case "F.NG", "NG"
                Return 3
            Case "QF"
                Return 1
            Case "S", "S2"
                Return 2
            Case "BO"
                Return 2
            Case "SM"
                Return 1
            Case "W", "W2"
                Return 2
            Case "F.C", "C", "C2"
                Return 2
            Case "LC"
                Return 3
            Case "LH"
                Return 3
            Case "F.GC", "GC"
                Return 1
            Case "SIA", "SI"
                Return 3
            Case "CP"
                Return 4
            Case "CC"
                Return 0
            Case "CF"
                Return 2
            Case "CT"
                Return 2
            Case "SU"
                Return 2
            Case "SPY"
                Return 2
            Case "QQQ"
                Return 2
            Case "DIA"
                Return 2
            Case "XLF"
                Return 2
            Case "XLE"
                Return 2
            Case "MIB", "NIY"
                Return 0
            Case "EURUSD"
                Return 4
            Case "USDCHF"
                Return 4
            Case "USDJPY"
                Return 4
            Case "GBPUSD"
                Return 4
            Case "AUDUSD"
                Return 4
            Case "AUDUSD"
                Return 4
            Case "AUDJPY"
                Return 4
            Case "USDCAD"
                Return 4
            Case "EURJPY"
                Return 3
        '--------------------------------
            Case "QO2", "QO3"
                Return 2
        '--------------------------------
            'Vix futures & options
            Case "VX", "VXX"
                Return 2

        '--------------------------------
            Case Else
                Return 2

        End Select
    End Function
    ''' <summary>
    ''' Builds display text without any numeric conversion, and Select Case takes the first matching
    ''' Case, so a symbol listed in two groups follows the earlier group. Whole-number and
    ''' fixed-decimal symbols return the price text alone. JY-like symbols append the fraction
    ''' directly, and tick symbols join price, separator and fraction. Any other symbol passes the
    ''' fraction through AddZerosToNumber with its decimal length before joining.
    ''' </summary>
    Private Function FractionFormat(ByVal priceText As String, ByVal fraction As String, ByVal symbol As String, ByVal separator As String) As String
        Dim value As String = Nothing
        Select Case symbol
            'Whole number with no decimal point - Set fraction to zero
            Case "DF", "IBV", "DSX", "CC", "YM"
                value = priceText
            'All zeros after price - Change fraction to match length
            Case "SF", "EU", "BP", "CD", "DA", "NE", "DL", "DB", "BTP", "OAT", "QG1", "QG", "DD", _
                 "F.HO", "HO", "F.RB", "RB", "RB2", "SIA", "SI", "DA", "DD", "MIB", "NIY", "HO2", _
                 "EURUSD", "USDCHF", "GBPUSD", "AUDUSD", "USDCAD", "EURJPY", "CC"
                ' Fixed-decimal symbols return the price digits without a separator; DecimalFormat
                ' is the path that places the separator for these symbols.
                value = priceText
            Case "JY", "USDJPY", "AUDJPY", "CP", "LC", "LH"
                ' The fraction is appended with no separator: "983" and "0" give "9830".
                value = priceText & fraction
            'Special formating - Need to check on what to do with these types of symbols.
            Case "FV", "TY", "US", "UL", "S", "W", "F.C", "C", "CF", "CT", "SU", "C2", "S2", "W2"
                ' The fraction digits are kept unchanged after the separator. S001 and S002 pass
                ' "-", while S003 and S021 pass an empty string.
                value = priceText & separator & fraction
            Case Else
                ' Example: "ES" under S021 lands here and becomes the price followed directly by
                ' AddZerosToNumber applied to the fraction with length 2.
                value = priceText & separator & Utilities.Utilities.AddZerosToNumber(fraction, GetDecimalLengthFromSymbol(symbol), True)
        End Select
        Return value
    End Function
    ''' <summary>
    ''' Turns raw price and fraction text into a decimal string using the current culture's
    ''' separator. Fixed-decimal symbols get the separator counted from the right of the price.
    ''' JY-like symbols get the same treatment on price and fraction joined. Bond symbols convert
    ''' 32nds to a number, and grain symbols map a one-digit tick to decimal digits. Anything else
    ''' appends the fraction after the separator.
    ''' </summary>
    Private Function DecimalFormat(ByVal priceText As String, ByVal fraction As String, ByVal symbol As String) As String
        Dim radix As String = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
        Dim value As String = Nothing
        Dim leftString As String
        Dim rightString As String
        Dim newFraction As String
        Dim newLeftString As String
        Dim newRightString As String
        Dim fractionNumeric As Double
        Dim fractionDecimal As Double
        Dim priceDecimal As Double
        Dim resultNumeric As Double
        Dim modifiedFraction As String
        Select Case symbol
            'Whole number with no decimal point - Set fraction to zero
            Case "DF", "IBV", "DSX", "CC", "MIB", "YM", "NIY"
                ' The price text is returned unchanged and the fraction is ignored.
                value = priceText
            'All zeros after price including the raidx point - Change fraction to match length
            Case "SF", "EU", "BP", "CD", "DA", "NE", "DL", "DB", "BTP", "OAT", "QG1", "QG", "DD", _
                 "F.HO", "HO", "HO2", "F.RB", "RB", "RB2", "SIA", "SI", "DA", "DD", "QF", "PIL", _
                 "EURUSD", "USDCHF", "GBPUSD", "AUDUSD", "USDCAD", "EURJPY", "EURGBP", "EURCHF"
                'No "x"x representation of fraction - now just add zeros at the end abnd remove number of zeros matching the Dec
                ' Make sure that price length is less than or equal to decimalLength
                If priceText.Length <= GetDecimalLengthFromSymbol(symbol) Then
                    'Make decimal length in string format
                    value = "0" & radix & Utilities.Utilities.AddZerosToNumber(priceText, GetDecimalLengthFromSymbol(symbol), False)
                Else
                    'Separate into two parts - left and right - add radix
                    leftString = priceText.Substring(0, priceText.Length - GetDecimalLengthFromSymbol(symbol))
                    ' Example: EU has 4 decimals, so price "11235" splits into "1" and "1235" and
                    ' gives "1.1235" with a dot separator. A price of 4 digits or fewer takes the
                    ' branch above instead, which starts with "0" and the separator.
                    rightString = priceText.Substring(priceText.Length - GetDecimalLengthFromSymbol(symbol), GetDecimalLengthFromSymbol(symbol))
                    'Join left and right parts
                    value = leftString & radix & rightString
                End If
            ' JY skips the length test: the joined digits always follow "0" and the separator,
            ' passed through AddZerosToNumber with length 7.
            Case "JY"
                'Fractions come from this format JYU983
                'Fractions always have a trailing zero - Some times there is a leading zero, sometimes not
                newFraction = priceText & fraction
                value = "0" & radix & Utilities.Utilities.AddZerosToNumber(newFraction, GetDecimalLengthFromSymbol(symbol), False)
            Case "USDJPY", "AUDJPY", "CP", "LC", "LH", "CC", "CF", "CT", "SU"
                'Fractions come from this format USDJPY44525
                'Fractions can have any value - Assumption is that the leading part of the number are not included and must be added
                ' Make sure that price length is less than or equal to decimalLength
                newFraction = priceText & fraction
                ' Example: LC has 3 decimals. Price "1452" and fraction "5" join to "14525", which
                ' is longer than 3, so the result is "14" and "525" around the separator:
                ' "14.525".
                If newFraction.Length <= GetDecimalLengthFromSymbol(symbol) Then
                    'Make decimal length in string format
                    value = "0" & radix & Utilities.Utilities.AddZerosToNumber(newFraction, GetDecimalLengthFromSymbol(symbol), False)
                Else
                    'Separate into two parts - left and right - add radix
                    newLeftString = newFraction.Substring(0, newFraction.Length - GetDecimalLengthFromSymbol(symbol))
                    newRightString = newFraction.Substring(newFraction.Length - GetDecimalLengthFromSymbol(symbol), GetDecimalLengthFromSymbol(symbol))
                    'Join left and right parts
                    value = newLeftString & radix & newRightString
                End If
            'Need to format NOC on TT to the way it looks on the Price Maps - from N110 to 110N
            Case "FV", "TY"
                'Special Note: Fraction is in format 1/32 with 0251 representing 1 and 25/32 - N110
                '   Need to convert 1 to .50 decimal equivalent for ticks
                Select Case fraction.Length
                    ' The fraction is padded on the right to three characters so the two Substring
                    ' calls below cannot fail: "" becomes "000", "1" becomes "100" and "16"
                    ' becomes "160". Longer fractions are used as given, and only their first
                    ' three characters are read.
                    Case 0
                        fraction = "000"
                    Case 1
                        fraction = fraction & "00"
                    Case 2
                        fraction = fraction & "0"
                End Select
                ' The first two characters count whole 32nds. The third is a tick digit that
                ' ConvertTickFractionToDecimal turns into the decimal part of a 32nd.
                leftString = fraction.Substring(0, 2)
                rightString = fraction.Substring(2, 1)
                modifiedFraction = ConvertTickFractionToDecimal(rightString)
                ' Example: fraction "165" gives "16" and "50", so 16.50 / 32 = 0.515625. With
                ' price "112" the sum 112.515625 prints as "112.5156" under N4. CDbl reads the
                ' current culture, the same one that supplied radix, so the joined text parses.
                fractionNumeric = CDbl(leftString & radix & modifiedFraction)
                fractionDecimal = fractionNumeric / 32
                priceDecimal = CDbl(priceText)
                resultNumeric = priceDecimal + fractionDecimal
                ' The "N" format rounds to the symbol's decimals and inserts group separators for
                ' values of 1000 or more.
                value = resultNumeric.ToString("N" & GetDecimalLengthFromSymbol(symbol))
            Case "US", "UL"
                '   Deliverable into Nov, Dec contract
                fractionNumeric = CDbl(fraction)
                ' The whole fraction text is a count of 32nds: price "150" with "16" gives 150.5,
                ' shown as "150.50" for UL with 2 decimals and "150.5000" for US with 4. An empty
                ' fraction makes CDbl throw, which ends the Indicator call with an exception.
                fractionDecimal = fractionNumeric / 32
                priceDecimal = CDbl(priceText)
                resultNumeric = priceDecimal + fractionDecimal
                value = resultNumeric.ToString("N" & GetDecimalLengthFromSymbol(symbol))
            Case "S", "W", "F.C", "C", "S2", "W2", "C2"
                'Look up decimal equivalent because of other month being grain futures
                '   Have been converted to decimal for possibly months past H contract name
                modifiedFraction = ConvertTickFractionToDecimal(fraction)
                ' Grain fractions are a single tick digit: "6" becomes "75", so price "450" is
                ' followed by the separator and AddZerosToNumber applied to "75" with length 2. A
                ' multi-digit fraction falls to the converter's default and becomes "0".
                value = priceText & radix & Utilities.Utilities.AddZerosToNumber(modifiedFraction, GetDecimalLengthFromSymbol(symbol), True)
            Case Else
                ' The fraction is placed after the separator through AddZerosToNumber with the
                ' symbol's decimal length, which is 2 for unlisted symbols.
                value = priceText & radix & Utilities.Utilities.AddZerosToNumber(fraction, GetDecimalLengthFromSymbol(symbol), True)
        End Select
        Return value
    End Function
    ''' <summary>
    ''' Maps one tick digit to two decimal digits in quarter steps: 2 gives 25, 4 or 5 give 50, and
    ''' 6 or 7 give 75. "0" and every other input, including longer strings and odd digits such as
    ''' "1", give "0".
    ''' </summary>
    Private Function ConvertTickFractionToDecimal(ByVal fraction As String) As String
        Select Case fraction
            Case "0"
                Return "0"
            Case "2"
                Return "25"
            Case "4", "5"
                Return "50"
            Case "6", "7"
                Return "75"
            Case Else
                Return "0"
        End Select
    End Function
End Class
End Namespace
