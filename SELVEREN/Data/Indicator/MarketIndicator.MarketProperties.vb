' Gives per-market values for a market indicator, and turns indicator scores into colors and font
' sizes for display. A fixed symbol table sorts a ticker into Future, ETF, Stock, Forex or
' Unknown. Most other properties read one slot of an indexed backing field, such as
' _marketContract or _mcv. So every index-based getter relies on those fields having been filled
' in for that index first. The MCV and MCC color properties map a signed integer score to a color,
' based on the output style. MCV_FontSize reads the stored MCV text and scales a font by the
' score's size.
Imports System.Drawing
Imports System.Windows.Forms
Imports JS.Util.Utility
Imports Newtonsoft.Json.Linq

Namespace Data.Indicator
    Partial Public Class MarketIndicator

#Region " Private Members "

#End Region

#Region " Properties - String "

        ''' <summary>
        ''' Market types, can be Future, ETF, Stocks, Forex eg..
        ''' </summary>
        Public ReadOnly Property MarketType(ByVal symbol As String, Optional ByVal style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As String
            Get

                ' Upper-casing first makes the match case-insensitive, so "es" becomes "ES" and
                ' returns "Future". The symbol must not be Nothing, since ToUpper is called on it
                ' directly.
                Select Case symbol.ToUpper
                        '' INDEX
                        '' US_BLUE_CHIPS_INDEX
                    Case "SP", "ES" : Return "Future"
                    ' Select Case takes the first clause that matches. A symbol placed in two
                    ' lists would therefore get the earlier clause's value, so check for existing
                    ' entries before adding codes.
                    Case "ND", "NQ" : Return "Future"
                    Case "DF", "YM" : Return "Future"
                        '' US_SMALL_CAPS_INDEX 
                    Case "SIA", "SI" : Return "Future"
                    Case "QG1", "QG" : Return "Future"
                        '' ASIA_INDEX
                    Case "EMD", "TF", "NDK", "NIY", "IBV", "SF", "EU" : Return "Future"

                        '' CURRENCY
                    Case "BP", "CD", "MX", "JY", "DA", "NE", "BRL", "DX",
                        "ED1", "ED2" : Return "Future"

                        '' INTEREST_RATE
                    Case "TU", "FV", "TY", "US", "UL", "DL", "DB",
                        "DG", "BX", "BTP" : Return "Future"

                        '' COMMODITY
                        '' Financial sub-sector, Agricultural Products (Grains and Oilseeds)
                    Case "OAT", "QE", "DD", "DSX",
                        "QF", "PIL", "MIB", "F.S", "S", "F.C", "C", "W" : Return "Future"
                        '' Agricultural sub-sector (Cattle, Dairy, and Meats)
                    Case "BO", "SM", "KW", "LC", "LH", "FC", "CC", "CF", "CT", "OJ" : Return "Future"
                        '' Energy and Metals Products
                    Case "SU", "F.GC", "GC", "CP", "PLA", "PAA", "F.CL", "CL", "F.HO",
                        "HO", "F.NG", "NG", "F.RB", "RB" : Return "Future"
                    ' Codes with an "F." prefix and their bare forms, such as "F.GC" and "GC", are
                    ' listed separately. Each form must be listed on its own to be recognised.
                    Case "F.QO", "QO", "QP", "LB" : Return "Future"
                        '' ETF
                        ' SECTOR ETF
                    Case "XLB", "XLE", "XLF", "XLI", "XLK", "XLP", "XLU", "XLV", "XLY", "BKK" : Return "ETF"
                        ' Index ETF
                    Case "RLX", "DRG", "XOI", "OSX", "BTK", "SOX", "DJT", "X.DJU", "XAL", "XBD" : Return "ETF"
                    ' Broad index-tracking funds share the "ETF" result with the sector and index
                    ' lists above.
                    Case "SPY", "QQQ", "DIA", "IWM", "MDY" : Return "ETF"
                        ' STOCKS
                    Case "AAPL" : Return "Stock"

                        '' Forex
                        '' Extracted from 'The current exchange rates between the euro and other currencies'
                        '' euro.ecb.europa.eu/eurofxref
                        ' The euro reference exchange rates 
                    Case "EURUSD", "EURJPY", "EURCHF", "EURGBP", "EURAUD", "EURCAD", "EURNZD",
                        "EURSEK", "EURPLN", "EURTRY" : Return "Forex"
                    ' The forex pairs are split across several Case clauses only for layout. Every
                    ' one of them returns "Forex", so the split has no effect on the result.
                    Case "EURSGD", "EURHKD", "EURNOK",
                        "GBPUSD", "GBPCHF", "GBPSEK", "GBPJPY", "GBPAUD", "GBPNZD", "GBPCAD" : Return "Forex"
                    Case "GBPHKD",
                        "CHFJPY", "CHFNOK", "CHFSEK",
                        "USDJPY", "USDCHF", "USDCAD", "USDMXN", "USDTRY", "USDSEK" : Return "Forex"
                    Case "USDNOK", "USDDKK", "USDCZK", "USDKRW", "USDHKD",
                        "USDSGD", "USDINR", "USDBRL", "USDZAR", "USDPLN" : Return "Forex"
                    Case "USDRUB", "USDCNH",
                        "AUDUSD", "AUDJPY", "AUDNZD", "AUDCHF", "AUDCAD",
                        "AUDSGD", "AUDHKD", "NZDUSD" : Return "Forex"
                    Case "NZDJPY", "NZDCHF", "CADJPY", "CADCHF" : Return "Forex"

                    ' A symbol missing from every list gives the string "Unknown" rather than an
                    ' error. Callers must compare against that text to find unclassified symbols.
                    Case Else : Return "Unknown"
                End Select
            End Get
        End Property

        Public ReadOnly Property MarketContract(ByVal index As Integer,
                                                Optional ByVal style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As String
            Get

                ' Reads the stored contract straight from the backing field. An index outside that
                ' field's range throws instead of returning a default.
                Return _marketContract(index)
            End Get
        End Property

        Public Property MarketDescription(ByVal index As Integer,
                                          Optional ByVal style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As String
            Get
                Return _marketDescription(index)
            End Get
            Set(ByVal value As String)
                ' The setter overwrites the slot in place. Later reads of MarketDescription for
                ' the same index return the new text.
                _marketDescription(index) = value
            End Set
        End Property

        ''' <summary>
        ''' Month Future Contract
        ''' </summary>
        Public ReadOnly Property MarketMonth(ByVal index As Integer) As String
            Get
                ' Like the other summary getters here, this returns the stored text unchanged,
                ' with no parsing or validation.
                Return _marketMonth(index)
            End Get
        End Property

        ''' <summary>
        ''' Summary ID
        ''' </summary>
        Public ReadOnly Property MarketSumID(ByVal index As Integer) As String
            Get
                Return _marketSumID(index)
            End Get
        End Property

        ''' <summary>
        ''' Summary Date
        ''' </summary>
        Public ReadOnly Property MarketSumDate(ByVal index As Integer) As String
            Get
                Return _marketSumDate(index)
            End Get
        End Property

        ''' <summary>
        ''' Summary Status number 
        ''' </summary>
        Public ReadOnly Property MarketSumStatus(ByVal index As Integer) As String
            Get
                ' The status is returned as raw text. PmapStatus, by contrast, turns its stored
                ' text into a Boolean.
                Return _marketSumStatus(index)
            End Get
        End Property

        Public ReadOnly Property MarketCommentary(ByVal index As Integer,
                                                  Optional ByVal style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As String
            Get
                Return _marketCommentary(index)
            End Get
        End Property

        Public ReadOnly Property MarketCount As Integer
            Get
                Return _marketCount
            End Get
        End Property

        Public ReadOnly Property DuplicateCount As Integer
            Get
                Return _duplicateCount
            End Get
        End Property

#End Region

#Region " Properties - Enable or Disable"

        Public ReadOnly Property PmapStatus(ByVal index As Integer) As Boolean
            Get
                ' Only the exact text "1" counts as enabled. Values such as "0", "true" or " 1"
                ' all give False.
                If _pmapStatus(index) = "1" Then Return True
                Return False
            End Get
        End Property

#End Region

#Region " Properties - Sum Chart"

#Region " MCV "

        Public ReadOnly Property MCV(ByVal index As Integer, Optional style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As String
            Get
                ' The score is kept as text. MCV_FontSize turns it into a number with CInt, so the
                ' stored value must be numeric text for that to work.
                Return _mcv(index)
            End Get
        End Property

        Public ReadOnly Property MCV_ForeColor(ByVal mcv As Integer,
                                               Optional style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Color
            Get
                ' Only the eight listed styles use the color table. Any other style returns Black
                ' whatever the score.
                Select Case style
                    Case GlobalDefine.OutputStyle.S001, GlobalDefine.OutputStyle.S002, GlobalDefine.OutputStyle.S003,
                         GlobalDefine.OutputStyle.S004, GlobalDefine.OutputStyle.S005, GlobalDefine.OutputStyle.S011,
                         GlobalDefine.OutputStyle.S021, GlobalDefine.OutputStyle.S031
                        ' Scores run from -11 to 11. For example, 7 gives White, paired with a
                        ' Blue back from MCV_BackColor. A score of -2 gives DarkRed on
                        ' SaddleBrown, and 12 falls to Black.
                        Select Case mcv
                            Case 10, 11 : Return Color.Blue
                            Case 4, 5, 6, 7, 8, 9 : Return Color.White
                            Case 1, 2, 3 : Return Color.Blue
                            Case 0 : Return Color.White
                            Case -1, -2, -3 : Return Color.DarkRed
                            Case -4, -5, -6, -7, -8, -9 : Return Color.White
                            Case -10, -11 : Return Color.Red
                            Case Else : Return Color.Black
                        End Select
                    Case Else : Return Color.Black
                End Select
            End Get
        End Property

        Public ReadOnly Property MCV_BackColor(ByVal mcv As Integer,
                                               Optional style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Color
            Get
                Select Case style
                    Case GlobalDefine.OutputStyle.S001, GlobalDefine.OutputStyle.S002, GlobalDefine.OutputStyle.S003,
                         GlobalDefine.OutputStyle.S004, GlobalDefine.OutputStyle.S005, GlobalDefine.OutputStyle.S011,
                         GlobalDefine.OutputStyle.S021, GlobalDefine.OutputStyle.S031
                        ' These bands line up with those in MCV_ForeColor, so a caller can read
                        ' both properties with the same score. For example, 10 gives Blue text on
                        ' Yellow. An out-of-range score such as 15 gives Black on White, and so
                        ' does an unlisted style.
                        Select Case mcv
                                ' Black arrow with Yellow background
                            Case 10, 11 : Return Color.Yellow
                            Case 4, 5, 6, 7, 8, 9 : Return Color.Blue
                            Case 1, 2, 3 : Return Color.SaddleBrown
                            Case 0 : Return Color.SaddleBrown
                            Case -1, -2, -3 : Return Color.SaddleBrown
                            Case -4, -5, -6, -7, -8, -9 : Return Color.Red
                            Case -10, -11 : Return Color.Yellow
                            Case Else : Return Color.White
                        End Select
                    Case Else : Return Color.White
                End Select
            End Get
        End Property

        Public ReadOnly Property MCV_FontSize(ByVal index As Integer,
                                              Optional ByVal fontSize As Integer = 18) As Integer
            Get
                ' The base size is cut by 6 when it is 16 or more, and by 2 otherwise. With the
                ' default of 18 the base becomes 12. Note that 16 gives 10 while 15 gives 13, so
                ' the adjusted base does not rise steadily with the input.
                If fontSize >= 16 Then
                    fontSize -= 6
                Else
                    fontSize -= 2
                End If
                ' Only the size of the score counts, so "-5" and "5" both give 5. With the default
                ' font that adds up to 17. CInt throws on text that is not numeric and rounds
                ' fractional text, so "2.5" becomes 2.
                Return Math.Abs(CInt(MCV(index))) + fontSize
            End Get
        End Property

#End Region

#Region " MCC "

        Public ReadOnly Property MCC(ByVal index As Integer, Optional style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As String
            Get
                ' Returns the stored MCC text without changing it. MCC_ForeColor takes the numeric
                ' score from the caller, not from this property.
                Return _mcc(index)
            End Get
        End Property

        Public ReadOnly Property MCC_ForeColor(ByVal mcc As Integer,
                                               Optional style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Color
            Get
                ' Uses the same eight-style gate as the MCV color properties. Any other style gets
                ' Black.
                Select Case style
                    Case GlobalDefine.OutputStyle.S001, GlobalDefine.OutputStyle.S002, GlobalDefine.OutputStyle.S003,
                         GlobalDefine.OutputStyle.S004, GlobalDefine.OutputStyle.S005, GlobalDefine.OutputStyle.S011,
                         GlobalDefine.OutputStyle.S021, GlobalDefine.OutputStyle.S031

                        ' MCC scores run from -22 to 22, which is wider than MCV's range. For
                        ' example, 12 gives Yellow, 8 gives LimeGreen and -8 gives Yellow. Both
                        ' -12 and -20 give Red, and 23 falls to Black.
                        Select Case mcc
                            Case 17, 18, 19, 20, 21, 22 : Return Color.LimeGreen
                            Case 11, 12, 13, 14, 15, 16 : Return Color.Yellow
                            Case 7, 8, 9, 10 : Return Color.LimeGreen

                            ' The bands near zero match MCV's inner colors: White for 3 to 6, Blue
                            ' for 1 to 2, White for 0 and DarkRed for -1 to -2.
                            Case 3, 4, 5, 6 : Return Color.White
                            Case 1, 2 : Return Color.Blue
                            Case 0 : Return Color.White
                            Case -1, -2 : Return Color.DarkRed

                            Case -3, -4, -5, -6 : Return Color.White
                            Case -7, -8, -9, -10 : Return Color.Yellow
                            Case -11, -12, -13, -14, -15, -16 : Return Color.Red
                            Case -17, -18, -19, -20, -21, -22 : Return Color.Red

                            Case Else : Return Color.Black
                        End Select
                    Case Else : Return Color.Black
                End Select
            End Get
        End Property

#End Region

#End Region

    End Class
End Namespace
