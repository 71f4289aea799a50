' Translates market symbols between three naming schemes, using three fixed string-to-string
' tables that the constructor fills once per instance. The JS table and the System table are exact
' inverses of each other, so a symbol passed through one and then the other comes back as it
' started. The CQG table is a separate one-way map. Each of the three read-only indexed properties
' looks its argument up in one table and returns the argument unchanged when it is not a key.
' Exceptions in construction or lookup are caught and written through
' ApplicationLog.WriteException.
Imports SELVEREN.Library.Debug
Namespace Data.Transformation
''' <summary>
''' This class should replace SymbolTransformation className 
''' Which existed in previous set of libraries Data.* in JS.Library project 
''' </summary>
Public Class DataTransformation
    ''' <summary>
    ''' Passed as the source identifier with every exception this class logs; the numeric strings
    ''' passed beside it ("183", "357", "380", "403") tell the four catch sites apart.
    ''' </summary>
    Public Const ID As String = "{FC1BD8F8-BB90-4243-9F2F-CA816027A4A9}"

    ''' <summary>
    ''' Maps a plain symbol to the form that CQGMarketSymbol returns, for example ES to EP and AAPL
    ''' to S.AAPL. Many entries map a symbol to itself, which gives the same lookup result as
    ''' leaving the key out.
    ''' </summary>
    Dim _CQGMarketSymbolDictionary As New Dictionary(Of String, String)
    ''' <summary>
    ''' Maps prefixed or alternate names (F.CL, SP, ND, DF and so on) to plain names. Its 15 pairs
    ''' are the reverse of _SystemMarketSymbolDictionary's, so edit both tables together to keep the
    ''' JS-to-System-to-JS round trip intact.
    ''' </summary>
    Dim _JSMarketSymbolDictionary As New Dictionary(Of String, String)
    ''' <summary>
    ''' Reverse of _JSMarketSymbolDictionary, from plain name to prefixed or alternate name, for
    ''' example ES to SP and C2 to "C 2" (with the space).
    ''' </summary>
    Dim _SystemMarketSymbolDictionary As New Dictionary(Of String, String)
    ''' <summary>
    '''  Provides the default constructor for DataTransformation  class. 
    '''  This class handles dataTransformation between different kind of "DataServices" 
    '''  of market data provider. the CQG, eSignal or yahoo and other 
    '''  constant transformation for particular data structures handled internal JS libraries.
    ''' </summary>
    Public Sub New()
        ' All three tables are filled inside one Try, in the order JS, System, CQG. Dictionary.Add
        ' throws ArgumentException for a key that is already present, so a duplicate would skip
        ' every entry after it, including any table not yet reached. The object is still
        ' constructed, and the lookups then fall back to returning their input. Keys use the
        ' default case-sensitive comparer, so "es" and "ES" are different keys.
        Try
            '---------------------------------
            'Symbology. Market symbols and PreviousLibraryImplementation
            ' See also in 
            '            SubSystem of Data in JS.Library project
            '            SubSystem of SharedLibrary in JS.Platform project

            _JSMarketSymbolDictionary.Add("F.CL", "CL")
            _JSMarketSymbolDictionary.Add("F.GC", "GC")
            _JSMarketSymbolDictionary.Add("F.QO", "QO")
            _JSMarketSymbolDictionary.Add("F.HO", "HO")
            _JSMarketSymbolDictionary.Add("F.RB", "RB")
            _JSMarketSymbolDictionary.Add("F.C", "C")
            _JSMarketSymbolDictionary.Add("F.NG", "NG")
            _JSMarketSymbolDictionary.Add("SP", "ES")
            _JSMarketSymbolDictionary.Add("SP2", "ES2")
            _JSMarketSymbolDictionary.Add("ND", "NQ")
            _JSMarketSymbolDictionary.Add("ND2", "NQ2")
            _JSMarketSymbolDictionary.Add("DF", "YM")
            _JSMarketSymbolDictionary.Add("QG1", "QG")
            _JSMarketSymbolDictionary.Add("SIA", "SI")
            _JSMarketSymbolDictionary.Add("C 2", "C2")


            ' Each pair here is the matching JS pair above with key and value swapped. Keep the
            ' two lists in step when adding a symbol, or System and JS lookups will no longer undo
            ' each other.
            _SystemMarketSymbolDictionary.Add("CL", "F.CL")
            _SystemMarketSymbolDictionary.Add("GC", "F.GC")
            _SystemMarketSymbolDictionary.Add("QO", "F.QO")
            _SystemMarketSymbolDictionary.Add("HO", "F.HO")
            _SystemMarketSymbolDictionary.Add("RB", "F.RB")
            _SystemMarketSymbolDictionary.Add("C", "F.C")
            _SystemMarketSymbolDictionary.Add("NG", "F.NG")
            _SystemMarketSymbolDictionary.Add("ES", "SP")
            _SystemMarketSymbolDictionary.Add("ES2", "SP2")
            _SystemMarketSymbolDictionary.Add("NQ", "ND")
            _SystemMarketSymbolDictionary.Add("NQ2", "ND2")
            _SystemMarketSymbolDictionary.Add("YM", "DF")
            _SystemMarketSymbolDictionary.Add("QG", "QG1")
            _SystemMarketSymbolDictionary.Add("SI", "SIA")
            _SystemMarketSymbolDictionary.Add("C2", "C 2")

            ' Some keys here are also plain names produced by the JS table (CL, ES, NQ, YM, QG,
            ' SI, C and others). For example, JSMarketSymbol("F.CL") gives CL, and
            ' CQGMarketSymbol("CL") gives CLE.
            _CQGMarketSymbolDictionary.Add("DA", "DA6")
            _CQGMarketSymbolDictionary.Add("BP", "BP6")
            _CQGMarketSymbolDictionary.Add("CD", "CA6")
            _CQGMarketSymbolDictionary.Add("EU", "EU6")
            _CQGMarketSymbolDictionary.Add("JY", "JY6")
            _CQGMarketSymbolDictionary.Add("MX", "MX6")
            _CQGMarketSymbolDictionary.Add("NE", "NE6")
            _CQGMarketSymbolDictionary.Add("SF", "SF6")

            ' These three map to codes ending in A (FVA, TYA, USA), while the currency block above
            ' maps to codes ending in 6.
            _CQGMarketSymbolDictionary.Add("FV", "FVA")
            _CQGMarketSymbolDictionary.Add("TY", "TYA")
            _CQGMarketSymbolDictionary.Add("US", "USA")

            ' Identity entries like this one return the same value that an absent key would, so
            ' they change no lookup result.
            _CQGMarketSymbolDictionary.Add("YM", "YM")
            _CQGMarketSymbolDictionary.Add("NQ", "ENQ")
            _CQGMarketSymbolDictionary.Add("ES", "EP")

            _CQGMarketSymbolDictionary.Add("EMD", "EMD")

            ' CL gives CLE through this table, while the System table turns the same CL into F.CL.
            ' The property a caller uses decides which form it gets.
            _CQGMarketSymbolDictionary.Add("CL", "CLE")
            _CQGMarketSymbolDictionary.Add("HO", "HOE")
            _CQGMarketSymbolDictionary.Add("NG", "NGE")
            _CQGMarketSymbolDictionary.Add("RB", "RBE")

            _CQGMarketSymbolDictionary.Add("CP", "CPE")
            _CQGMarketSymbolDictionary.Add("GC", "GCE")
            _CQGMarketSymbolDictionary.Add("SI", "SIE")
            _CQGMarketSymbolDictionary.Add("C", "ZCE")
            _CQGMarketSymbolDictionary.Add("W", "ZWA")
            _CQGMarketSymbolDictionary.Add("S", "ZSE")
            _CQGMarketSymbolDictionary.Add("SM", "ZME")
            _CQGMarketSymbolDictionary.Add("BO", "ZLE")
            _CQGMarketSymbolDictionary.Add("LH", "HE")
            _CQGMarketSymbolDictionary.Add("LC", "GLE")

            _CQGMarketSymbolDictionary.Add("UL", "ULA")
            _CQGMarketSymbolDictionary.Add("NIY", "NIY")

            _CQGMarketSymbolDictionary.Add("DL", "DL")
            _CQGMarketSymbolDictionary.Add("DB", "DB")
            _CQGMarketSymbolDictionary.Add("DD", "DD")

            _CQGMarketSymbolDictionary.Add("DSX", "DSX")
            _CQGMarketSymbolDictionary.Add("FVS", "FVS")
            _CQGMarketSymbolDictionary.Add("BTP", "FBTP")
            _CQGMarketSymbolDictionary.Add("OAT", "FOAT")
            _CQGMarketSymbolDictionary.Add("DG", "DG")
            _CQGMarketSymbolDictionary.Add("BX", "FGBX")
            _CQGMarketSymbolDictionary.Add("PIL", "PIL")
            _CQGMarketSymbolDictionary.Add("MIB", "ISP")
            _CQGMarketSymbolDictionary.Add("DOL", "DOL")
            _CQGMarketSymbolDictionary.Add("WIN", "WIN")
            _CQGMarketSymbolDictionary.Add("MJNK", "MJNK")
            _CQGMarketSymbolDictionary.Add("JNK", "JNK")
            _CQGMarketSymbolDictionary.Add("JTP", "JTP")
            _CQGMarketSymbolDictionary.Add("JGB", "JGB")
            _CQGMarketSymbolDictionary.Add("ZIN", "ZIN")
            _CQGMarketSymbolDictionary.Add("CN", "CN")
            _CQGMarketSymbolDictionary.Add("HIS", "HIS")
            _CQGMarketSymbolDictionary.Add("KOS", "KOS")
            _CQGMarketSymbolDictionary.Add("TF", "TFE")
            _CQGMarketSymbolDictionary.Add("QO", "QO")
            _CQGMarketSymbolDictionary.Add("QP", "QP")
            _CQGMarketSymbolDictionary.Add("DX", "DXE")
            _CQGMarketSymbolDictionary.Add("CC", "CCE")
            _CQGMarketSymbolDictionary.Add("CF", "KCE")
            _CQGMarketSymbolDictionary.Add("CT", "CTE")
            _CQGMarketSymbolDictionary.Add("SU", "SBE")
            _CQGMarketSymbolDictionary.Add("MFS", "MFS")
            _CQGMarketSymbolDictionary.Add("QG", "QGA")
            _CQGMarketSymbolDictionary.Add("QF", "QFA")
            _CQGMarketSymbolDictionary.Add("VX", "VX")
            _CQGMarketSymbolDictionary.Add("GVX", "GVX")
            _CQGMarketSymbolDictionary.Add("OIV", "OIV")
            _CQGMarketSymbolDictionary.Add("RVX", "RVX")
            _CQGMarketSymbolDictionary.Add("TYVIX", "TYVIX")
            _CQGMarketSymbolDictionary.Add("VXAPL", "VXAPL")
            _CQGMarketSymbolDictionary.Add("VXAZN", "VXAZN")
            _CQGMarketSymbolDictionary.Add("VDX", "VDX")
            _CQGMarketSymbolDictionary.Add("VXGOG", "VXGOG")
            _CQGMarketSymbolDictionary.Add("VXIBM", "VXIBM")
            _CQGMarketSymbolDictionary.Add("VXN", "VXN")
            _CQGMarketSymbolDictionary.Add("CIV", "CIV")
            _CQGMarketSymbolDictionary.Add("SIV", "SIV")
            _CQGMarketSymbolDictionary.Add("WIV", "WIV")
            _CQGMarketSymbolDictionary.Add("VIX", "VIX")
            _CQGMarketSymbolDictionary.Add("VXSLV", "VXSLV")
            _CQGMarketSymbolDictionary.Add("VXGDX", "VXGDX")
            ' From here on, most pairs map to themselves, so for them the CQG lookup returns its
            ' input whether or not the entry exists.
            _CQGMarketSymbolDictionary.Add("AUDCAD", "AUDCAD")
            _CQGMarketSymbolDictionary.Add("AUDCHF", "AUDCHF")
            _CQGMarketSymbolDictionary.Add("AUDHKD", "AUDHKD")
            _CQGMarketSymbolDictionary.Add("AUDJPY", "AUDJPY")
            _CQGMarketSymbolDictionary.Add("AUDNZD", "AUDNZD")
            _CQGMarketSymbolDictionary.Add("AUDSGD", "AUDSGD")
            _CQGMarketSymbolDictionary.Add("AUDUSD", "AUDUSD")
            _CQGMarketSymbolDictionary.Add("CADCHF", "CADCHF")
            _CQGMarketSymbolDictionary.Add("CADJPY", "CADJPY")
            _CQGMarketSymbolDictionary.Add("CHFJPY", "CHFJPY")
            _CQGMarketSymbolDictionary.Add("EURAUD", "EURAUD")
            _CQGMarketSymbolDictionary.Add("EURCAD", "EURCAD")
            _CQGMarketSymbolDictionary.Add("EURCHF", "EURCHF")
            _CQGMarketSymbolDictionary.Add("EURGBP", "EURGBP")
            _CQGMarketSymbolDictionary.Add("EURHKD", "EURHKD")
            _CQGMarketSymbolDictionary.Add("EURJPY", "EURJPY")
            _CQGMarketSymbolDictionary.Add("EURNOK", "EURNOK")
            _CQGMarketSymbolDictionary.Add("EURNZD", "EURNZD")
            _CQGMarketSymbolDictionary.Add("EURSEK", "EURSEK")
            _CQGMarketSymbolDictionary.Add("EURSGD", "EURSGD")
            _CQGMarketSymbolDictionary.Add("EURTRL", "EURTRL")
            _CQGMarketSymbolDictionary.Add("EURUSD", "EURUSD")
            _CQGMarketSymbolDictionary.Add("GBPAUD", "GBPAUD")
            _CQGMarketSymbolDictionary.Add("GBPCAD", "GBPCAD")
            _CQGMarketSymbolDictionary.Add("GBPCHF", "GBPCHF")
            _CQGMarketSymbolDictionary.Add("GBPHKD", "GBPHKD")
            _CQGMarketSymbolDictionary.Add("GBPJPY", "GBPJPY")
            _CQGMarketSymbolDictionary.Add("GBPNZD", "GBPNZD")
            _CQGMarketSymbolDictionary.Add("GBPUSD", "GBPUSD")
            _CQGMarketSymbolDictionary.Add("HKDJPY", "HKDJPY")
            _CQGMarketSymbolDictionary.Add("IUSDSGD", "IUSDSGD")
            _CQGMarketSymbolDictionary.Add("NZDCHF", "NZDCHF")
            _CQGMarketSymbolDictionary.Add("NZDJPY", "NZDJPY")
            _CQGMarketSymbolDictionary.Add("NZDUSD", "NZDUSD")
            _CQGMarketSymbolDictionary.Add("USD/NOK", "USD/NO")
            _CQGMarketSymbolDictionary.Add("USD/SEK", "USD/SEK")
            _CQGMarketSymbolDictionary.Add("USDBRL", "USDBRL")
            _CQGMarketSymbolDictionary.Add("USDCAD", "USDCAD")
            _CQGMarketSymbolDictionary.Add("USDCHF", "USDCHF")
            _CQGMarketSymbolDictionary.Add("USDCZK", "USDCZK")
            _CQGMarketSymbolDictionary.Add("USDDKK", "USDDKK")
            _CQGMarketSymbolDictionary.Add("USDHKD", "USDHKD")
            _CQGMarketSymbolDictionary.Add("USDINR", "USDINR")
            _CQGMarketSymbolDictionary.Add("USDJPY", "USDJPY")
            _CQGMarketSymbolDictionary.Add("USDKRW", "USDKRW")
            _CQGMarketSymbolDictionary.Add("USDMXN", "USDMXN")
            _CQGMarketSymbolDictionary.Add("USDTRL", "USDTRL")
            _CQGMarketSymbolDictionary.Add("USDZAR", "USDZAR")
            _CQGMarketSymbolDictionary.Add("ZARJPY", "ZARJPY")
            ' Equity and fund tickers, mostly mapped to the ticker with an S. prefix, for example
            ' AAPL to S.AAPL. Their CQG lookup therefore differs from the input.
            _CQGMarketSymbolDictionary.Add("AAPL", "S.AAPL")
            _CQGMarketSymbolDictionary.Add("AMGN", "S.AMGN")
            _CQGMarketSymbolDictionary.Add("AMZN", "S.AMZN")
            _CQGMarketSymbolDictionary.Add("AXP", "S.AXP")
            _CQGMarketSymbolDictionary.Add("BA", "S.BA")
            _CQGMarketSymbolDictionary.Add("BAC", "S.BAC")
            _CQGMarketSymbolDictionary.Add("BIIB", "S.BIIB")
            _CQGMarketSymbolDictionary.Add("BMY", "S.BMY")
            _CQGMarketSymbolDictionary.Add("BND", "S.BND")
            _CQGMarketSymbolDictionary.Add("BSX", "S.BSX")
            _CQGMarketSymbolDictionary.Add("BTK", "S.BTK")
            _CQGMarketSymbolDictionary.Add("CMCSA", "S.CMCSA")
            _CQGMarketSymbolDictionary.Add("CSCO", "S.CSCO")
            _CQGMarketSymbolDictionary.Add("CVX", "S.CVX")
            _CQGMarketSymbolDictionary.Add("DIA", "S.DIA")
            _CQGMarketSymbolDictionary.Add("DOW", "S.DOW")
            _CQGMarketSymbolDictionary.Add("EEM", "S.EEM")
            _CQGMarketSymbolDictionary.Add("EFA", "S.EFA")
            _CQGMarketSymbolDictionary.Add("EMB", "S.EMB")
            _CQGMarketSymbolDictionary.Add("EWU", "S.EWU")
            _CQGMarketSymbolDictionary.Add("EWW", "S.EWW")
            _CQGMarketSymbolDictionary.Add("EWZ", "S.EWZ")
            _CQGMarketSymbolDictionary.Add("FCX", "S.FCX")
            _CQGMarketSymbolDictionary.Add("FEZ", "S.FEZ")
            _CQGMarketSymbolDictionary.Add("GDX", "S.GDX")
            _CQGMarketSymbolDictionary.Add("GE", "S.GE")
            _CQGMarketSymbolDictionary.Add("GILD", "S.GILD")
            _CQGMarketSymbolDictionary.Add("GLD", "S.GLD")
            _CQGMarketSymbolDictionary.Add("GOOG", "S.GOOG")
            _CQGMarketSymbolDictionary.Add("GOOGL", "S.GOOGL")
            _CQGMarketSymbolDictionary.Add("GS", "S.GS")
            _CQGMarketSymbolDictionary.Add("HD", "S.HD")
            _CQGMarketSymbolDictionary.Add("IBB", "S.IBB")
            _CQGMarketSymbolDictionary.Add("IBM", "S.IBM")
            _CQGMarketSymbolDictionary.Add("INTC", "S.INTC")
            _CQGMarketSymbolDictionary.Add("IWM", "S.IWM")
            _CQGMarketSymbolDictionary.Add("IYR", "S.IYR")
            _CQGMarketSymbolDictionary.Add("IYT", "S.IYT")
            _CQGMarketSymbolDictionary.Add("JNJ", "S.JNJ")
            _CQGMarketSymbolDictionary.Add("JPM", "S.JPM")
            _CQGMarketSymbolDictionary.Add("MDY", "S.MDY")
            _CQGMarketSymbolDictionary.Add("MME", "S.MME")
            _CQGMarketSymbolDictionary.Add("MMM", "S.MMM")
            _CQGMarketSymbolDictionary.Add("MRK", "S.MRK")
            _CQGMarketSymbolDictionary.Add("MRO", "S.MRO")
            _CQGMarketSymbolDictionary.Add("MSFT", "S.MSFT")
            _CQGMarketSymbolDictionary.Add("MU", "S.MU")
            _CQGMarketSymbolDictionary.Add("NFLX", "S.NFLX")
            _CQGMarketSymbolDictionary.Add("NKE", "S.NKE")
            _CQGMarketSymbolDictionary.Add("OIH", "S.OIH")
            _CQGMarketSymbolDictionary.Add("ORCL", "S.ORCL")
            _CQGMarketSymbolDictionary.Add("PFE", "S.PFE")
            _CQGMarketSymbolDictionary.Add("PG", "S.PG")
            _CQGMarketSymbolDictionary.Add("QQQ", "S.QQQ")
            _CQGMarketSymbolDictionary.Add("REGN", "S.REGN")
            _CQGMarketSymbolDictionary.Add("S.C", "S.S.C")
            _CQGMarketSymbolDictionary.Add("S.DD", "S.DD")
            _CQGMarketSymbolDictionary.Add("SLV", "S.SLV")
            ' Unlike its neighbours, SPX maps to itself without the S. prefix.
            _CQGMarketSymbolDictionary.Add("SPX", "SPX")
            _CQGMarketSymbolDictionary.Add("SPY", "S.SPY")
            _CQGMarketSymbolDictionary.Add("T", "S.T")
            _CQGMarketSymbolDictionary.Add("TLT", "S.TLT")
            _CQGMarketSymbolDictionary.Add("TRV", "S.TRV")
            _CQGMarketSymbolDictionary.Add("TSLA", "S.TSLA")
            _CQGMarketSymbolDictionary.Add("UNG", "S.UNG")
            _CQGMarketSymbolDictionary.Add("UNH", "S.UNH")
            _CQGMarketSymbolDictionary.Add("USO", "S.USO")
            _CQGMarketSymbolDictionary.Add("UTX", "S.UTX")
            _CQGMarketSymbolDictionary.Add("VGK", "S.VGK")
            _CQGMarketSymbolDictionary.Add("VTI", "S.VTI")
            _CQGMarketSymbolDictionary.Add("VWO", "S.VWO")
            _CQGMarketSymbolDictionary.Add("VXX", "S.VXX")
            _CQGMarketSymbolDictionary.Add("VZ", "S.VZ")
            _CQGMarketSymbolDictionary.Add("WFC", "S.WFC")
            _CQGMarketSymbolDictionary.Add("WMT", "S.WMT")
            _CQGMarketSymbolDictionary.Add("X", "S.X")
            _CQGMarketSymbolDictionary.Add("XAL", "S.XAL")
            _CQGMarketSymbolDictionary.Add("XBI", "S.XBI")
            _CQGMarketSymbolDictionary.Add("XLB", "S.XLB")
            _CQGMarketSymbolDictionary.Add("XLE", "S.XLE")
            _CQGMarketSymbolDictionary.Add("XLF", "S.XLF")
            _CQGMarketSymbolDictionary.Add("XLI", "S.XLI")
            _CQGMarketSymbolDictionary.Add("XLK", "S.XLK")
            _CQGMarketSymbolDictionary.Add("XLP", "S.XLP")
            _CQGMarketSymbolDictionary.Add("XLU", "S.XLU")
            _CQGMarketSymbolDictionary.Add("XLV", "S.XLV")
            _CQGMarketSymbolDictionary.Add("XLY", "S.XLY")
            _CQGMarketSymbolDictionary.Add("XME", "S.XME")
            _CQGMarketSymbolDictionary.Add("XOM", "S.XOM")
            _CQGMarketSymbolDictionary.Add("XOP", "S.XOP")
            _CQGMarketSymbolDictionary.Add("XRT", "S.XRT")
        Catch ex As Exception
            ' Any failure in the Adds above lands here. The tables keep whatever entries were
            ' added before it, and the properties keep working on that partial content.
            ApplicationLog.WriteException(ex, ID, "183", Nothing, False)
        End Try
    End Sub
    ''' <summary>
    ''' return CQGMarketSymbol Modification by Symbol
    ''' </summary>
    Default Public ReadOnly Property CQGMarketSymbol(ByVal index As String) As String
        Get
            ' Looks index up in _CQGMarketSymbolDictionary and returns the mapped value, or index
            ' itself when it is not a key: ES gives EP, BTP gives FBTP, and an unlisted ZZ gives
            ' ZZ. Because this is the Default property, instance("ES") is the same call as
            ' instance.CQGMarketSymbol("ES").
            Dim _cqgMarketSymbol As String = Nothing
            Try
                ' Testing ContainsKey before reading Item avoids the KeyNotFoundException that
                ' Item raises for a missing key, so an unknown symbol reaches the fallback below
                ' through this test rather than through the Catch.
                If _CQGMarketSymbolDictionary.ContainsKey(index) Then
                    _cqgMarketSymbol = _CQGMarketSymbolDictionary.Item(index)
                Else
                    ' Pass-through for an unknown symbol. Because identity entries give the same
                    ' output, a result equal to the input does not show whether a mapping existed.
                    _cqgMarketSymbol = index
                End If
                Return _cqgMarketSymbol
            Catch ex As Exception
                ' Reached when index is Nothing, since ContainsKey throws ArgumentNullException
                ' for a null key; the exception is logged and Nothing is returned.
                ApplicationLog.WriteException(ex, ID, "357", Nothing, False)
                Return index
            End Try
        End Get
    End Property
    ''' <summary>
    ''' this symbol fully compatible with previous library and save database of BARS
    ''' </summary>
    Public ReadOnly Property JSMarketSymbol(ByVal index As String) As String
        Get
            ' Same lookup-or-pass-through pattern against the JS table: F.CL gives CL, SP2 gives
            ' ES2, and "C 2" gives C2. A symbol that is already plain, such as CL, is not a key
            ' and comes back unchanged as CL.
            Dim _jsMarketSymbol As String = Nothing
            Try
                If _JSMarketSymbolDictionary.ContainsKey(index) Then
                    _jsMarketSymbol = _JSMarketSymbolDictionary.Item(index)
                Else
                    _jsMarketSymbol = index
                End If
                Return _jsMarketSymbol
            Catch ex As Exception
                ' As in the CQG getter, a Nothing index ends here, and Nothing is returned after
                ' logging.
                ApplicationLog.WriteException(ex, ID, "380", Nothing, False)
                Return index
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Converted Symbol from cqg market symbol for underlying calculation
    ''' </summary>
    Public ReadOnly Property SystemMarketSymbol(ByVal index As String) As String
        Get
            ' Inverse of JSMarketSymbol: ES gives SP, and C2 gives "C 2". Applying JSMarketSymbol
            ' to the result restores the input for every key of this table, for example NQ to ND
            ' and back to NQ. A symbol outside both tables is passed through by both calls.
            Dim _systemMarketSymbol As String = Nothing
            Try
                If _SystemMarketSymbolDictionary.ContainsKey(index) Then
                    _systemMarketSymbol = _SystemMarketSymbolDictionary.Item(index)
                Else
                    ' An unknown symbol, or one already in the prefixed form such as F.CL, is
                    ' returned as given.
                    _systemMarketSymbol = index
                End If
                Return _systemMarketSymbol
            Catch ex As Exception
                ' Null-index path, the same as in the other two getters: the exception is logged
                ' and index is returned.
                ApplicationLog.WriteException(ex, ID, "403", Nothing, False)
                Return index
            End Try
        End Get
    End Property
End Class
End Namespace
