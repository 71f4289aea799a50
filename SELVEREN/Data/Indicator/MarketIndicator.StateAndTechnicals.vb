' Turns stored indicator readings and market-state codes into display text, colors and font sizes
' for one MarketIndicator. The value accessors (MCS, MAC, DMI, ADX, RSI, SSTOC) return a per-index
' string from a backing field and ignore their style argument. Each matching _ForeColor and
' _BackColor property takes that reading, as an Integer or a code string, and maps it through a
' fixed table. Only styles S001–S005, S011, S021 and S031 use the tables. Every other style falls
' back to a White background and, where a foreground is given, Black text. Font sizes come from
' GetFontSize applied to MarketSymbol for the index, except for MCC, whose size grows with the
' magnitude of the MCC reading.
Imports System.Drawing
Imports SELVEREN.Data.Utility

Namespace Data.Indicator
Partial Public Class MarketIndicator

#Region "MCC"

    '0 - MarketState based upon MCC. Reference page 84 for more information.
    Public ReadOnly Property MCC_BackColor(mcc As Integer,
                                     Optional style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Color
        Get
            ' The style is checked first. A reading gets a color only when the style is one of the
            ' eight listed; for any other style this returns White whatever mcc is.
            Select Case style
                ' The same eight-style list appears in every color property in this file, so a
                ' style that should be colored has to be added to each list.
                Case GlobalDefine.OutputStyle.S001, GlobalDefine.OutputStyle.S002, GlobalDefine.OutputStyle.S003, GlobalDefine.OutputStyle.S004, GlobalDefine.OutputStyle.S005, GlobalDefine.OutputStyle.S011, GlobalDefine.OutputStyle.S021, GlobalDefine.OutputStyle.S031
                    ' The ranges cover every integer from -22 to 22 with no gaps or overlap, and
                    ' the two ends of the scale share a color. For example, mcc = 20 and mcc = -20
                    ' both return Yellow, 12 returns LimeGreen and -12 returns Orange.
                    Select Case mcc
                        Case 17 To 22 'Bullish Markets
                            Return Color.Yellow
                        Case 11 To 16
                            Return Color.LimeGreen
                        ' 7 To 10 and 3 To 6 are separate cases that return the same Blue, just as
                        ' the three brown bands share SaddleBrown and the two red bands share Red.
                        ' Merging or splitting them changes nothing until their colors are made to
                        ' differ.
                        Case 7 To 10
                            Return Color.Blue
                        Case 3 To 6
                            Return Color.Blue
                        Case 1 To 2
                            Return Color.SaddleBrown
                        Case 0 'Neutral Market
                            Return Color.SaddleBrown
                        ' VB range cases must be written low To high. -2 To -1 matches -2 and -1,
                        ' but a reversed -1 To -2 would match nothing and send those values to
                        ' White.
                        Case -2 To -1
                            Return Color.SaddleBrown
                        Case -6 To -3
                            Return Color.Red
                        Case -10 To -7
                            Return Color.Red
                        Case -16 To -11 'Bearish Markets
                            Return Color.Orange
                        Case -22 To -17 'Bearish Markets
                            Return Color.Yellow
                        ' Readings beyond ±22, such as 23 or -30, are treated as off the scale and
                        ' shown on White.
                        Case Else
                            Return Color.White
                    End Select
                ' Styles outside the list return White even for readings inside ±22.
                Case Else
                    Return Color.White
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Font size grows with how far the MCC reading is from zero. The base size is reduced by 6
    ''' when it is 16 or more and by 2 when it is below 16, and then the absolute MCC value is
    ''' added.
    ''' </summary>
    Public ReadOnly Property MCC_FontSize(index As Integer, Optional fontSize As Integer = 18) As Integer
        Get
            ' With the default 18 the base becomes 12, so an MCC of -5 gives 5 + 12 = 17. A base
            ' of 16 becomes 10 but a base of 15 becomes 13, so 15 yields a larger result than 16.
            If fontSize >= 16 Then
                fontSize -= 6
            Else
                fontSize -= 2
            End If
            ' The reading is always taken in style S001, whatever style it is shown in. CInt must
            ' be able to convert it: a non-numeric string throws InvalidCastException, and a
            ' fractional value is rounded (2.5 to 2) before Math.Abs is applied.
            Return Math.Abs(CInt(MCC(index, GlobalDefine.OutputStyle.S001))) + fontSize
        End Get
    End Property

#End Region

#Region "Market State Symbols"

    ''' <summary>
    ''' Returns the stored market-state code for index. The style argument has no effect because the
    ''' Select has only a Case Else. This code is the value that MCS_Description, MCS_ForeColor and
    ''' MCS_BackColor take as msb.
    ''' </summary>
    Public ReadOnly Property MCS(index As Integer, Optional style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As String
        Get
            Select Case style
                Case Else
                    ' index must be valid for _mcs. No bounds check is made here, so an
                    ' out-of-range index surfaces as the collection's own exception.
                    Return _mcs(index)
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Expands a market-state code into readable text. Codes starting with UP read as bull trend,
    ''' NP, NN and NEU as neutral, and DN as bear trend, while a trailing E marks an extreme. For
    ''' example, UPAE is Bull Trend Acceleration Extreme and DNNE is Bear Trend Negative Extreme.
    ''' </summary>
    Public ReadOnly Property MCS_Description(msb As String) As String
        Get
            ' The match is on the exact code. A Nothing msb compares as an empty string in VB,
            ' matches no case and yields Unknown. Any unlisted code does the same, as does a code
            ' in different letter case under the default binary Option Compare.
            Select Case msb
                Case "UPT"
                    Return "Bull Trend"
                Case "UPD"
                    Return "Bull Trend Digestion"
                Case "UPP"
                    Return "Bull Trend Positive"
                Case "UPC"
                    Return "Bull Trend Correction"
                Case "UPA"
                    Return "Bull Trend Acceleration"
                Case "UPE"
                    Return "Bull Trend Extreme"
                Case "UPPE"
                    Return "Bull Trend Positive Extreme"
                Case "UPAE"
                    Return "Bull Trend Acceleration Extreme"
                Case "NPE"
                    Return "Neutral Positive Extreme"
                Case "NPT"
                    Return "Neutral Positive Transition"
                Case "NPS"
                    Return "Neutral Positive Shift"
                Case "NEU"
                    Return "Neutral Digestion"
                Case "NEUT"
                    Return "Neutral Digestion Transition"
                Case "NNS"
                    Return "Neutral Negative Shift"
                Case "NNT"
                    Return "Neutral Negative Transition"
                Case "NNE"
                    Return "Neutral Negative Extreme"
                Case "DNT"
                    Return "Bear Trend"
                Case "DND"
                    Return "Bear Trend Digestion"
                Case "DNN"
                    Return "Bear Trend Negative"
                Case "DNC"
                    Return "Bear Trend Correction"
                Case "DNA"
                    Return "Bear Trend Acceleration"
                Case "DNE"
                    Return "Bear Trend Extreme"
                Case "DNNE"
                    Return "Bear Trend Negative Extreme"
                Case "DNAE"
                    Return "Bear Trend Acceleration Extreme"
                Case "PE"
                    Return "Positive Extreme"
                Case "NE"
                    Return "Negative Extreme"
                ' Callers can test for Unknown to detect codes outside this table. The two MCS
                ' color properties use the same code list and show these codes as Black on White.
                Case Else
                    Return "Unknown"
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Gives the foreground for an MCS code and pairs with MCS_BackColor for the same code and
    ''' style. For example, UPT is White on Blue, DNC is Red on SkyBlue and NEUT is White on
    ''' DarkOrchid.
    ''' </summary>
    Public ReadOnly Property MCS_ForeColor(msb As String,
                                           Optional style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Color
        Get
            ' Styles outside the listed eight skip the table and get Black, which sits on the
            ' White that MCS_BackColor returns for those styles.
            Select Case style
                Case GlobalDefine.OutputStyle.S001, GlobalDefine.OutputStyle.S002, GlobalDefine.OutputStyle.S003, GlobalDefine.OutputStyle.S004, GlobalDefine.OutputStyle.S005, GlobalDefine.OutputStyle.S011, GlobalDefine.OutputStyle.S021, GlobalDefine.OutputStyle.S031
                    ' A new state code needs a case here, in MCS_BackColor and in MCS_Description;
                    ' otherwise it shows as Unknown in Black on White.
                    Select Case msb
                        Case "UPT"
                            Return Color.White
                        Case "UPD"
                            Return Color.Goldenrod
                        Case "UPP"
                            Return Color.LimeGreen
                        Case "UPC"
                            Return Color.Blue
                        Case "UPA"
                            Return Color.Blue
                        Case "UPE"
                            Return Color.Yellow
                        Case "UPPE"
                            Return Color.Yellow
                        Case "UPAE"
                            Return Color.Yellow
                        Case "NPE"
                            Return Color.Yellow
                        Case "NPT"
                            Return Color.LimeGreen
                        Case "NPS"
                            Return Color.SkyBlue
                        Case "NEU"
                            Return Color.White
                        Case "NEUT"
                            Return Color.White
                        Case "NNS"
                            Return Color.Magenta
                        Case "NNT"
                            Return Color.Goldenrod
                        Case "NNE"
                            Return Color.Yellow
                        Case "DNT"
                            Return Color.White
                        Case "DND"
                            Return Color.Orange
                        Case "DNN"
                            Return Color.Yellow
                        Case "DNC"
                            Return Color.Red
                        Case "DNA"
                            Return Color.Red
                        Case "DNE"
                            Return Color.Yellow
                        Case "DNNE"
                            Return Color.Yellow
                        Case "DNAE"
                            Return Color.Yellow
                        Case "PE"
                            Return Color.Blue
                        Case "NE"
                            Return Color.Red
                        ' Unlisted codes, including Nothing, get Black.
                        Case Else
                            Return Color.Black
                    End Select
                Case Else
                    Return Color.Black
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Gives the background for an MCS code. Bull codes use blue, green or magenta shades, and
    ''' every neutral code except NEUT shares SaddleBrown. The two bare extremes PE and NE share
    ''' Yellow and differ only in their Blue or Red foreground.
    ''' </summary>
    Public ReadOnly Property MCS_BackColor(msb As String,
                                           Optional style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Color
        Get
            Select Case style
                Case GlobalDefine.OutputStyle.S001, GlobalDefine.OutputStyle.S002, GlobalDefine.OutputStyle.S003, GlobalDefine.OutputStyle.S004, GlobalDefine.OutputStyle.S005, GlobalDefine.OutputStyle.S011, GlobalDefine.OutputStyle.S021, GlobalDefine.OutputStyle.S031
                    Select Case msb
                        Case "UPT"
                            Return Color.Blue
                        Case "UPD"
                            Return Color.CadetBlue
                        Case "UPP"
                            Return Color.Blue
                        Case "UPC"
                            Return Color.Magenta
                        Case "UPA"
                            Return Color.LimeGreen
                        Case "UPE"
                            Return Color.SkyBlue
                        Case "UPPE"
                            Return Color.Blue
                        Case "UPAE"
                            Return Color.LimeGreen
                        Case "NPE"
                            Return Color.SaddleBrown
                        Case "NPT"
                            Return Color.SaddleBrown
                        Case "NPS"
                            Return Color.SaddleBrown
                        Case "NEU"
                            Return Color.SaddleBrown
                        Case "NEUT"
                            Return Color.DarkOrchid
                        Case "NNS"
                            Return Color.SaddleBrown
                        Case "NNT"
                            Return Color.SaddleBrown
                        Case "NNE"
                            Return Color.SaddleBrown
                        Case "DNT"
                            Return Color.Red
                        Case "DND"
                            Return Color.DarkRed
                        Case "DNN"
                            Return Color.Red
                        Case "DNC"
                            Return Color.SkyBlue
                        Case "DNA"
                            ' FromArgb with three arguments builds a fully opaque color from red
                            ' 255, green 192 and blue 0. Only DNA uses it.
                            Return Color.FromArgb(255, 192, 0)
                        Case "DNE"
                            Return Color.Magenta
                        Case "DNNE"
                            Return Color.Red
                        Case "DNAE"
                            Return Color.Orange
                        Case "PE"
                            Return Color.Yellow
                        Case "NE"
                            Return Color.Yellow
                        ' Unlisted codes get White, the same fallback used for styles outside the
                        ' listed eight.
                        Case Else
                            Return Color.White
                    End Select
                Case Else
                    Return Color.White
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Ignores the MCS code itself. The size comes from GetFontSize on MarketSymbol for the index,
    ''' in style S001 with True as the third argument. MAC_FontSize, DMI_FontSize, ADX_FontSize and
    ''' RSI_FontSize use the same expression, so they return the same value for the same index.
    ''' </summary>
    Public ReadOnly Property MCS_FontSize(index As Integer) As Integer
        Get
            Return GetFontSize(MarketSymbol(index, GlobalDefine.OutputStyle.S001, True))
        End Get
    End Property

#End Region

#Region "MAC"

    'MAC Value
    Public ReadOnly Property MAC(index As Integer,
                                             Optional style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) _
        As String
        Get
            ' As with MCS, style is accepted but not used, and the raw string from _mac is
            ' returned.
            Select Case style
                Case Else
                    Return _mac(index)
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Takes the reading as an Integer while MAC returns a String, so the value is converted on the
    ''' way in. VB names are case-insensitive, so inside this property mac means the parameter, not
    ''' the MAC property.
    ''' </summary>
    Public ReadOnly Property MAC_ForeColor(mac As Integer,
                                           Optional style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Color
        Get
            Select Case style
                Case GlobalDefine.OutputStyle.S001, GlobalDefine.OutputStyle.S002, GlobalDefine.OutputStyle.S003, GlobalDefine.OutputStyle.S004, GlobalDefine.OutputStyle.S005, GlobalDefine.OutputStyle.S011, GlobalDefine.OutputStyle.S021, GlobalDefine.OutputStyle.S031
                    ' Text is White on the darker blocks 2, 4 and 6 (Blue, SaddleBrown and Red)
                    ' and Black on the others, matching MAC_BackColor. For example, mac = 6 gives
                    ' White on Red and mac = 3 gives Black on Aqua.
                    Select Case mac
                        Case 9 'Purple Block
                            Return Color.Black
                        Case 8 'Yellow Block
                            Return Color.Black
                        Case 7 'Orange Block
                            Return Color.Black
                        Case 6 'Red Block
                            Return Color.White
                        Case 5 'Magenta Block
                            Return Color.Black
                        Case 4 'Brown Block
                            Return Color.White
                        Case 3 'Aqua Block
                            Return Color.Black
                        Case 2 'Blue Block
                            Return Color.White
                        Case 1 'Green Block
                            Return Color.Black
                        ' Zero, negative values and values above 9 all get Black, which sits on
                        ' the White that MAC_BackColor returns for them.
                        Case Else
                            Return Color.Black
                    End Select
                Case Else
                    Return Color.Black
            End Select
        End Get
    End Property


    ''' <summary>
    ''' Maps the readings 1 to 9 onto a fixed nine-color scale. DMI_BackColor, RSI_BackColor and
    ''' SSTOC_BackColor repeat this scale exactly, so the same number shows the same color for each
    ''' of these indicators.
    ''' </summary>
    Public ReadOnly Property MAC_BackColor(mac As Integer,
                                           Optional style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Color
        Get
            Select Case style
                Case GlobalDefine.OutputStyle.S001, GlobalDefine.OutputStyle.S002, GlobalDefine.OutputStyle.S003, GlobalDefine.OutputStyle.S004, GlobalDefine.OutputStyle.S005, GlobalDefine.OutputStyle.S011, GlobalDefine.OutputStyle.S021, GlobalDefine.OutputStyle.S031
                    Select Case mac
                        Case 9 'Purple Block
                            Return Color.Purple
                        Case 8 'Yellow Block
                            Return Color.Yellow
                        Case 7 'Orange Block
                            Return Color.Orange
                        Case 6 'Red Block
                            Return Color.Red
                        Case 5 'Magenta Block
                            Return Color.Magenta
                        Case 4 'Brown Block
                            Return Color.SaddleBrown
                        Case 3 'Aqua Block
                            Return Color.Aqua
                        Case 2 'Blue Block
                            Return Color.Blue
                        Case 1 'Green Block
                            Return Color.LimeGreen
                        ' Any reading outside 1 to 9 gets a White background.
                        Case Else
                            Return Color.White
                    End Select
                Case Else
                    Return Color.White
            End Select
        End Get
    End Property


    ''' <summary>
    ''' Uses the same size expression as MCS_FontSize and does not look at the MAC reading.
    ''' </summary>
    Public ReadOnly Property MAC_FontSize(index As Integer) As Integer
        Get
            Return GetFontSize(MarketSymbol(index, GlobalDefine.OutputStyle.S001, True))
        End Get
    End Property

#End Region

#Region "DMI"

    'DMI Value
    Public ReadOnly Property DMI(index As Integer,
                                             Optional style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) _
        As String
        Get
            ' style is not used; the stored string from _dmi is returned unchanged.
            Select Case style
                Case Else
                    Return _dmi(index)
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Uses the same table as MAC_ForeColor: White on 2, 4 and 6, and Black everywhere else,
    ''' including out-of-range values. Here dmi is the parameter, which shadows the DMI property.
    ''' </summary>
    Public ReadOnly Property DMI_ForeColor(dmi As Integer,
                                           Optional style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Color
        Get
            Select Case style
                Case GlobalDefine.OutputStyle.S001, GlobalDefine.OutputStyle.S002, GlobalDefine.OutputStyle.S003, GlobalDefine.OutputStyle.S004, GlobalDefine.OutputStyle.S005, GlobalDefine.OutputStyle.S011, GlobalDefine.OutputStyle.S021, GlobalDefine.OutputStyle.S031
                    Select Case dmi
                        Case 9 'Purple Block
                            Return Color.Black
                        Case 8 'Yellow Block
                            Return Color.Black
                        Case 7 'Orange Block
                            Return Color.Black
                        Case 6 'Red Block
                            Return Color.White
                        Case 5 'Magenta Block
                            Return Color.Black
                        Case 4 'Brown Block
                            Return Color.White
                        Case 3 'Aqua Block
                            Return Color.Black
                        Case 2 'Blue Block
                            Return Color.White
                        Case 1 'Green Block
                            Return Color.Black
                        Case Else
                            Return Color.Black
                    End Select
                Case Else
                    Return Color.Black
            End Select
        End Get
    End Property


    ''' <summary>
    ''' Uses the same nine-color scale as MAC_BackColor. A change to the scale has to be made in all
    ''' four of these tables for them to keep matching.
    ''' </summary>
    Public ReadOnly Property DMI_BackColor(dmi As Integer,
                                           Optional style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Color
        Get
            Select Case style
                Case GlobalDefine.OutputStyle.S001, GlobalDefine.OutputStyle.S002, GlobalDefine.OutputStyle.S003, GlobalDefine.OutputStyle.S004, GlobalDefine.OutputStyle.S005, GlobalDefine.OutputStyle.S011, GlobalDefine.OutputStyle.S021, GlobalDefine.OutputStyle.S031
                    Select Case dmi
                        Case 9 'Purple Block
                            Return Color.Purple
                        Case 8 'Yellow Block
                            Return Color.Yellow
                        Case 7 'Orange Block
                            Return Color.Orange
                        Case 6 'Red Block
                            Return Color.Red
                        Case 5 'Magenta Block
                            Return Color.Magenta
                        Case 4 'Brown Block
                            Return Color.SaddleBrown
                        Case 3 'Aqua Block
                            Return Color.Aqua
                        Case 2 'Blue Block
                            Return Color.Blue
                        Case 1 'Green Block
                            Return Color.LimeGreen
                        Case Else
                            Return Color.White
                    End Select
                Case Else
                    Return Color.White
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Identical to MCS_FontSize, so the DMI reading does not affect the size.
    ''' </summary>
    Public ReadOnly Property DMI_FontSize(index As Integer) As Integer
        Get
            Return GetFontSize(MarketSymbol(index, GlobalDefine.OutputStyle.S001, True))
        End Get
    End Property

#End Region

#Region "ADX"

    'ADX - Bearish Normal = 4, Bearish Extreme = 9, Caught by PMO Command.
    Public ReadOnly Property ADX(index As Integer,
                                             Optional style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) _
        As String
        Get
            ' Narrows ADX to two display states. A stored 4 or 9 is passed through unchanged, and
            ' any other stored string, such as 7, comes back as 4.
            Select Case style
                Case Else
                    ' The comparison is on the string form, so a stored value with extra spaces,
                    ' such as " 9", is not matched and becomes 4.
                    Select Case _adx(index)
                        Case "4", "9"
                            Return _adx(index)
                        Case Else
                            Return "4"
                    End Select
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Only the two ADX states get distinct styling: 9 has Black text and 4 has White text, pairing
    ''' with Purple and SaddleBrown from ADX_BackColor.
    ''' </summary>
    Public ReadOnly Property ADX_ForeColor(adx As Integer,
                                           Optional style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Color
        Get
            Select Case style
                Case GlobalDefine.OutputStyle.S001, GlobalDefine.OutputStyle.S002, GlobalDefine.OutputStyle.S003, GlobalDefine.OutputStyle.S004, GlobalDefine.OutputStyle.S005, GlobalDefine.OutputStyle.S011, GlobalDefine.OutputStyle.S021, GlobalDefine.OutputStyle.S031
                    ' The ADX property never returns values other than 4 and 9, but when such a
                    ' value is passed in directly it falls back to Black.
                    Select Case adx
                        Case 9
                            Return Color.Black
                        Case 4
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
    ''' Gives the background for the two ADX states. State 4 shares SaddleBrown with block 4 of the
    ''' nine-color scale, and state 9 shares Purple with its top block.
    ''' </summary>
    Public ReadOnly Property ADX_BackColor(adx As Integer,
                                           Optional style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Color
        Get
            Select Case style
                Case GlobalDefine.OutputStyle.S001, GlobalDefine.OutputStyle.S002, GlobalDefine.OutputStyle.S003, GlobalDefine.OutputStyle.S004, GlobalDefine.OutputStyle.S005, GlobalDefine.OutputStyle.S011, GlobalDefine.OutputStyle.S021, GlobalDefine.OutputStyle.S031
                    Select Case adx
                        Case 9
                            Return Color.Purple
                            'Extremely Downtrending - This is a special case beacause of Reversal. The ADX reading gets Caught by the PMO reading
                            'if the conditions are met. If PMO arrows turn ORANGE with this color line it signals a potential 
                            'UP reversal and implements ADX style 9 look OTHERWISE just show bearish normal color style 4.

                        Case 4
                            Return Color.SaddleBrown
                        ' Any other value, like any style outside the listed eight, gives White.
                        Case Else
                            Return Color.White
                    End Select
                Case Else
                    Return Color.White
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Same as MCS_FontSize and independent of the ADX reading.
    ''' </summary>
    Public ReadOnly Property ADX_FontSize(index As Integer) As Integer
        Get
            Return GetFontSize(MarketSymbol(index, GlobalDefine.OutputStyle.S001, True))
        End Get
    End Property

#End Region

#Region "RSI"

    'RSI Value
    Public ReadOnly Property RSI(index As Integer,
                                             Optional style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) _
        As String
        Get
            ' style is ignored and the raw _rsi string is returned.
            Select Case style
                Case Else
                    Return _rsi(index)
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Follows the same rule as MAC_ForeColor: White on 2, 4 and 6, and Black elsewhere. Here rsi
    ''' is the parameter, not the RSI property.
    ''' </summary>
    Public ReadOnly Property RSI_ForeColor(rsi As Integer,
                                           Optional style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Color
        Get
            Select Case style
                Case GlobalDefine.OutputStyle.S001, GlobalDefine.OutputStyle.S002, GlobalDefine.OutputStyle.S003, GlobalDefine.OutputStyle.S004, GlobalDefine.OutputStyle.S005, GlobalDefine.OutputStyle.S011, GlobalDefine.OutputStyle.S021, GlobalDefine.OutputStyle.S031
                    Select Case rsi
                        Case 9 'Purple Block
                            Return Color.Black
                        Case 8 'Yellow Block
                            Return Color.Black
                        Case 7 'Orange Block
                            Return Color.Black
                        Case 6 'Red Block
                            Return Color.White
                        Case 5 'Magenta Block
                            Return Color.Black
                        Case 4 'Brown Block
                            Return Color.White
                        Case 3 'Aqua Block
                            Return Color.Black
                        Case 2 'Blue Block
                            Return Color.White
                        Case 1 'Green Block
                            Return Color.Black
                        Case Else
                            Return Color.Black
                    End Select
                Case Else
                    Return Color.Black
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Uses the same nine-color scale as MAC_BackColor. For example, rsi = 8 gives Yellow behind
    ''' the Black text from RSI_ForeColor, and rsi = 0 gives White.
    ''' </summary>
    Public ReadOnly Property RSI_BackColor(rsi As Integer,
                                           Optional style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Color
        Get
            Select Case style
                Case GlobalDefine.OutputStyle.S001, GlobalDefine.OutputStyle.S002, GlobalDefine.OutputStyle.S003, GlobalDefine.OutputStyle.S004, GlobalDefine.OutputStyle.S005, GlobalDefine.OutputStyle.S011, GlobalDefine.OutputStyle.S021, GlobalDefine.OutputStyle.S031
                    Select Case rsi
                        Case 9 'Purple Block
                            Return Color.Purple
                        Case 8 'Yellow Block
                            Return Color.Yellow
                        Case 7 'Orange Block
                            Return Color.Orange
                        Case 6 'Red Block
                            Return Color.Red
                        Case 5 'Magenta Block
                            Return Color.Magenta
                        Case 4 'Brown Block
                            Return Color.SaddleBrown
                        Case 3 'Aqua Block
                            Return Color.Aqua
                        Case 2 'Blue Block
                            Return Color.Blue
                        Case 1 'Green Block
                            Return Color.LimeGreen
                        Case Else
                            Return Color.White
                    End Select
                Case Else
                    Return Color.White
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Uses the same expression as the other font-size properties, so the RSI reading does not
    ''' change the size.
    ''' </summary>
    Public ReadOnly Property RSI_FontSize(index As Integer) As Integer
        Get
            Return GetFontSize(MarketSymbol(index, GlobalDefine.OutputStyle.S001, True))
        End Get
    End Property

#End Region

#Region "SSTOC"

    'SSTOC Value
    Public ReadOnly Property SSTOC(index As Integer,
                                               Optional style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) _
        As String
        Get
            ' style is ignored; returns the stored _sstoc string for index.
            Select Case style
                Case Else
                    Return _sstoc(index)
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Follows the same foreground rule as the other block indicators: White for 2, 4 and 6 and
    ''' Black for everything else. Here sstoc refers to the parameter.
    ''' </summary>
    Public ReadOnly Property SSTOC_ForeColor(sstoc As Integer,
                                             Optional style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) _
        As Color
        Get
            Select Case style
                Case GlobalDefine.OutputStyle.S001, GlobalDefine.OutputStyle.S002, GlobalDefine.OutputStyle.S003, GlobalDefine.OutputStyle.S004, GlobalDefine.OutputStyle.S005, GlobalDefine.OutputStyle.S011, GlobalDefine.OutputStyle.S021, GlobalDefine.OutputStyle.S031
                    Select Case sstoc
                        Case 9 'Purple Block
                            Return Color.Black
                        Case 8 'Yellow Block
                            Return Color.Black
                        Case 7 'Orange Block
                            Return Color.Black
                        Case 6 'Red Block
                            Return Color.White
                        Case 5 'Magenta Block
                            Return Color.Black
                        Case 4 'Brown Block
                            Return Color.White
                        Case 3 'Aqua Block
                            Return Color.Black
                        Case 2 'Blue Block
                            Return Color.White
                        Case 1 'Green Block
                            Return Color.Black
                        Case Else
                            Return Color.Black
                    End Select
                Case Else
                    Return Color.Black
            End Select
        End Get
    End Property


    ''' <summary>
    ''' Uses the same nine-color scale as MAC_BackColor. For example, sstoc = 1 gives LimeGreen with
    ''' Black text, and sstoc = 9 gives Purple with Black text.
    ''' </summary>
    Public ReadOnly Property SSTOC_BackColor(sstoc As Integer,
                                             Optional style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) _
        As Color
        Get
            Select Case style
                Case GlobalDefine.OutputStyle.S001, GlobalDefine.OutputStyle.S002, GlobalDefine.OutputStyle.S003, GlobalDefine.OutputStyle.S004, GlobalDefine.OutputStyle.S005, GlobalDefine.OutputStyle.S011, GlobalDefine.OutputStyle.S021, GlobalDefine.OutputStyle.S031
                    Select Case sstoc
                        Case 9 'Purple Block
                            Return Color.Purple
                        Case 8 'Yellow Block
                            Return Color.Yellow
                        Case 7 'Orange Block
                            Return Color.Orange
                        Case 6 'Red Block
                            Return Color.Red
                        Case 5 'Magenta Block
                            Return Color.Magenta
                        Case 4 'Brown Block
                            Return Color.SaddleBrown
                        Case 3 'Aqua Block
                            Return Color.Aqua
                        Case 2 'Blue Block
                            Return Color.Blue
                        Case 1 'Green Block
                            Return Color.LimeGreen
                        Case Else
                            ' Readings outside 1 to 9 get White.
                            Return Color.White
                    End Select
                Case Else
                    ' Styles outside the listed eight get White regardless of the reading.
                    Return Color.White
            End Select
        End Get
    End Property


#End Region

End Class
End Namespace
