Imports System.Data.SqlClient
Imports SELVEREN.Data
Imports SELVEREN.Data.Tools
Imports SELVEREN.Data.PriceMap
Imports JS.Utility.LogFile
Imports SELVEREN.Data.ErrorDefinition

Namespace Data.Indicator
    Partial Public Class MarketIndicator

#Region "SSTOC"
        ''' <summary>
        ''' The size comes only from the symbol text at index, passed through GetFontSize. No cached
        ''' indicator value is read here.
        ''' </summary>
        Public ReadOnly Property SSTOC_FontSize(ByVal index As Integer) As Integer
            Get
                ' The font size follows the symbol in S001 format, whatever report style is in
                ' use.
                SSTOC_FontSize = GetFontSize(MarketSymbol(index, GlobalDefine.OutputStyle.S001))
            End Get
        End Property

#End Region

#Region "DC"
        ''' <summary>
        ''' Reads the DC cache for one cell. Unlike APMD, VAR, AD and MSD, there is no pending check
        ''' and no price map, so whatever text _dc holds at index is handed back as it is.
        ''' DC_ForeColor and DC_BackColor take an Integer, so this string has to be converted before
        ''' it can be passed to them.
        ''' </summary>
        Public ReadOnly Property DC(ByVal index As Integer, Optional ByVal style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As String
            Get
                ' Both branches end in the same array read, so the result does not depend on
                ' style. Changing one branch affects only the styles it covers: the eight listed
                ' here, or every other style below.
                Select Case style
                    Case GlobalDefine.OutputStyle.S001, GlobalDefine.OutputStyle.S002, GlobalDefine.OutputStyle.S003, GlobalDefine.OutputStyle.S004, GlobalDefine.OutputStyle.S005, GlobalDefine.OutputStyle.S011, GlobalDefine.OutputStyle.S021, GlobalDefine.OutputStyle.S031
                        ' Returns the stored string for every style; nothing is computed here. An
                        ' index outside _dc throws IndexOutOfRangeException.
                        Return _dc(index)
                    ' Any style value not in the list above lands here.
                    Case Else
                        Return _dc(index)
                End Select
            End Get
        End Property

        ''' <summary>
        ''' Inside this getter, dc is the Integer argument, not the DC property. VB names ignore
        ''' case, and the parameter hides the class member. The value is meant to be a DC reading
        ''' already converted from the string DC returns, and the 1–9 range gets distinct handling
        ''' below.
        ''' </summary>
        Public ReadOnly Property DC_ForeColor(ByVal dc As Integer, Optional ByVal style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As System.Drawing.Color
            Get
                ' Only the eight listed styles pick a colour by value. Every other style falls
                ' through to black at the end, which matches the white that DC_BackColor gives
                ' those styles.
                Select Case style
                    Case GlobalDefine.OutputStyle.S001, GlobalDefine.OutputStyle.S002, GlobalDefine.OutputStyle.S003, GlobalDefine.OutputStyle.S004, GlobalDefine.OutputStyle.S005, GlobalDefine.OutputStyle.S011, GlobalDefine.OutputStyle.S021, GlobalDefine.OutputStyle.S031
                        ' White text is used only on the darker backgrounds of 6, 4 and 2 (Red,
                        ' SaddleBrown, Blue). Keep this in step with DC_BackColor.
                        Select Case dc
                            ' Readings 9, 8, 7, 5, 3 and 1 pair black text with the Purple,
                            ' Yellow, Orange, Magenta, Aqua and LimeGreen backgrounds. For
                            ' example, dc 5 in S011 gives black on Magenta.
                            Case 9
                                Return System.Drawing.Color.Black
                            Case 8
                                Return System.Drawing.Color.Black
                            Case 7
                                Return System.Drawing.Color.Black
                            Case 6
                                Return System.Drawing.Color.White
                            Case 5
                                Return System.Drawing.Color.Black
                            Case 4
                                Return System.Drawing.Color.White
                            Case 3
                                Return System.Drawing.Color.Black
                            Case 2
                                Return System.Drawing.Color.White
                            Case 1
                                Return System.Drawing.Color.Black
                            ' Values outside 1–9 get black text, which sits on DC_BackColor's
                            ' white for those values.
                            Case Else
                                Return System.Drawing.Color.Black
                        End Select
                    Case Else
                        Return System.Drawing.Color.Black
                End Select
            End Get
        End Property

        ''' <summary>
        ''' Maps each DC reading from 1 to 9 to its own background colour, for the same eight styles
        ''' DC_ForeColor handles. As there, dc is the Integer argument and hides the DC property.
        ''' For example, dc 2 in S001 gives Blue, and DC_ForeColor gives White for the same pair.
        ''' </summary>
        Public ReadOnly Property DC_BackColor(ByVal dc As Integer, Optional ByVal style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As System.Drawing.Color
            Get
                Select Case style
                    Case GlobalDefine.OutputStyle.S001, GlobalDefine.OutputStyle.S002, GlobalDefine.OutputStyle.S003, GlobalDefine.OutputStyle.S004, GlobalDefine.OutputStyle.S005, GlobalDefine.OutputStyle.S011, GlobalDefine.OutputStyle.S021, GlobalDefine.OutputStyle.S031
                        Select Case dc
                            Case 9
                                Return System.Drawing.Color.Purple
                            Case 8
                                Return System.Drawing.Color.Yellow
                            Case 7
                                Return System.Drawing.Color.Orange

                            Case 6
                                Return System.Drawing.Color.Red

                            Case 5
                                Return System.Drawing.Color.Magenta

                            Case 4
                                Return System.Drawing.Color.SaddleBrown
                            Case 3
                                Return System.Drawing.Color.Aqua
                            Case 2
                                Return System.Drawing.Color.Blue
                            Case 1
                                Return System.Drawing.Color.LimeGreen
                            ' Zero, negatives and anything above 9 share white, so a reading
                            ' outside the nine levels shows as a plain cell.
                            Case Else
                                Return System.Drawing.Color.White
                        End Select
                    ' Styles outside the list get white for every dc, the same as an out-of-range
                    ' reading does.
                    Case Else
                        Return System.Drawing.Color.White
                End Select
            End Get
        End Property

        ''' <summary>
        ''' Same computation as SSTOC_FontSize, so both properties give the same size for one index.
        ''' The DC string itself plays no part in the size.
        ''' </summary>
        Public ReadOnly Property DC_FontSize(ByVal index As Integer) As Integer
            Get
                ' As in SSTOC_FontSize, the symbol is taken in S001 format.
                DC_FontSize = GetFontSize(MarketSymbol(index, GlobalDefine.OutputStyle.S001))
            End Get
        End Property
#End Region

#Region "R"
        ''' <summary>
        ''' Takes the colour MCS_ForeColor gives for the same mcs and style and darkens it, so any
        ''' change to that mapping carries through here. For example, a source of (255, 128, 0)
        ''' under the scaling described below becomes (51, 26, 0).
        ''' </summary>
        Public ReadOnly Property R_ForeColor(ByVal mcs As String, Optional ByVal style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As System.Drawing.Color
            Get
                Dim clr As System.Drawing.Color = MCS_ForeColor(mcs, style)
                ' Scales each channel of the MCS colour to a fifth. The Double products are
                ' rounded to Integer: 128 gives 25.6, then 26; 255 gives 51. Channels stay within
                ' 0–51. The three-argument FromArgb sets alpha to 255, so the source alpha is not
                ' kept.
                Return System.Drawing.Color.FromArgb(clr.R * _BrightnessFactor, clr.G * _BrightnessFactor, clr.B * _BrightnessFactor)
            End Get
        End Property

        ''' <summary>
        ''' Back-colour counterpart of R_ForeColor. It reads MCS_BackColor with the same mcs and
        ''' style, so a pair of R colours is the darkened pair of MCS colours for that code.
        ''' </summary>
        Public ReadOnly Property R_BackColor(ByVal mcs As String, Optional ByVal style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As System.Drawing.Color
            Get
                Dim clr As System.Drawing.Color = MCS_BackColor(mcs, style)
                ' Same darkening as R_ForeColor, applied to the MCS back colour.
                Return System.Drawing.Color.FromArgb(clr.R * _BrightnessFactor, clr.G * _BrightnessFactor, clr.B * _BrightnessFactor)
            End Get
        End Property

#End Region

#Region "APMD"
        ''' <summary>
        ''' Returns one cell's APMD as an Integer, backed by the _apmd cache, whose entries are
        ''' text. For the listed styles, a pending entry is filled by positioning the price map on
        ''' the cell and feeding CalcAPMDValue the UP, DIR and DP indicator arrays. The passed
        ''' marketPriceMap stays positioned on this cell afterwards, so later reads from the same
        ''' map see that position.
        ''' </summary>
        Public ReadOnly Property APMD(ByVal index As Integer, ByVal marketPriceMap As MarketPriceMap, Optional ByVal style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Integer
            Get
                ' S011, S021 and S031 are not in this list, unlike in DC, so for those styles APMD
                ' never fills a pending entry.
                Select Case style
                    Case GlobalDefine.OutputStyle.S001, GlobalDefine.OutputStyle.S002, GlobalDefine.OutputStyle.S003, _
                          GlobalDefine.OutputStyle.S004, GlobalDefine.OutputStyle.S005
                        ' A negative cached entry means the value has not been computed yet. Zero
                        ' and above are returned unchanged, so a cell is computed at most once
                        ' while its entry stays non-negative. CInt throws InvalidCastException if
                        ' the entry is not numeric text.
                        Select Case CInt(_apmd(index))
                            ' If the stored text has a fractional part, CInt rounds it half to
                            ' even before this test. So "-0.4" reads as 0 and is not treated as
                            ' pending.
                            Case Is < 0
                                ' PmapStatus is checked for the cell before the map is touched, so
                                ' a cell with no price map never calls SetPriceMapStartIndex.
                                If PmapStatus(index) Then
                                    ' Positions the price map on this cell's symbol and display
                                    ' date. The Indicator arrays on the next line are read from
                                    ' that position, so this call must come first.
                                    marketPriceMap.SetPriceMapStartIndex(MarketSymbol(index), DisplayDate(index))
                                    ' Writing the result back lets the next call for this index
                                    ' return it without touching the map. If the stored result
                                    ' converts to a negative Integer, it still reads as pending
                                    ' and is recomputed on the next call.
                                    _apmd(index) = CalcAPMDValue(MarketSymbol(index), marketPriceMap.Indicator(MarketPriceMap.IndicatorType.UP), marketPriceMap.Indicator(MarketPriceMap.IndicatorType.DIR), marketPriceMap.Indicator(MarketPriceMap.IndicatorType.DP))
                                Else
                                    ' A cell with no price map caches "0". It is then not retried
                                    ' and shows as zero rather than as pending.
                                    _apmd(index) = "0"
                                End If
                        End Select
                    ' Other styles skip computation and return the cached entry as it stands,
                    ' including a negative pending marker.
                    Case Else
                        
                End Select

                ' The same CInt applies to a freshly stored entry. If its text holds a fraction,
                ' the returned value is rounded half to even, so 12.5 gives 12 and 13.5 gives 14.
                Return CInt(_apmd(index))
            End Get
        End Property

        ''' <summary>
        ''' Double version of APMD for the same cell, computed fresh each time and optionally
        ''' rounded. It moves the price map to this cell on every call, so calling it over many
        ''' cells repeats the positioning and the calculation for each one.
        ''' </summary>
        Public ReadOnly Property APMD_D(ByVal index As Integer, ByVal marketPriceMap As MarketPriceMap, Optional ByVal style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001, Optional ByVal roundResult As Boolean = True) As Double
            Get
                ' The starting 0 is what unlisted styles return, and it still passes through the
                ' rounding step below.
                Dim apmdValue As Double = 0
                Select Case style
                    Case GlobalDefine.OutputStyle.S001, GlobalDefine.OutputStyle.S002, GlobalDefine.OutputStyle.S003, _
                          GlobalDefine.OutputStyle.S004, GlobalDefine.OutputStyle.S005
                        ' Recomputes on every call and neither reads nor writes _apmd, so the
                        ' price map work is repeated each time.
                        If PmapStatus(index) Then
                            ' As in APMD, the map must be positioned before the Indicator arrays
                            ' are read on the next line.
                            marketPriceMap.SetPriceMapStartIndex(MarketSymbol(index), DisplayDate(index))
                            ' Unlike APMD, the value is kept as a Double, so a result such as 12.5
                            ' is not cut to an Integer here.
                            apmdValue = CalcAPMDValue(MarketSymbol(index), marketPriceMap.Indicator(MarketPriceMap.IndicatorType.UP), marketPriceMap.Indicator(MarketPriceMap.IndicatorType.DIR), marketPriceMap.Indicator(MarketPriceMap.IndicatorType.DP))
                        Else
                            apmdValue = 0
                        End If

                    ' Other styles skip computation and return 0.
                    Case Else

                End Select
                ' Rounding runs for every style, so marketPriceMap and MarketSymbol(index) are
                ' consulted even when no value was computed. For example, 3.14159 with a decimal
                ' length of 2 gives 3.14.
                If roundResult Then
                    ' Rounds to the symbol's decimal length using Math.Round's default
                    ' round-half-to-even rule: 0.125 at 2 decimals gives 0.12. Pass roundResult
                    ' False to get the unrounded value.
                    apmdValue = Math.Round(apmdValue, marketPriceMap.SymbolDecimalLength(MarketSymbol(index)))
                End If

                Return apmdValue
            End Get
        End Property


        ''' <summary>
        ''' Grid version of APMD, addressed by row, column and date. It shares the _apmd cache with
        ''' the single-index overload, so a value cached through one is returned by the other for
        ''' the same flat index. When all three arguments are non-negative the flat index is at
        ''' least 1, so entry 0 is never reached from here.
        ''' </summary>
        Public ReadOnly Property APMD(ByVal rowIndex As Integer, ByVal columnIndex As Integer, ByVal dateIndex As Integer, ByVal marketPriceMap As MarketPriceMap, Optional ByVal style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Integer
            Get
                Dim temp As Integer = dateIndex
                ' Maps a grid cell to a flat cache index: 7 columns per row, 10 dates per cell,
                ' offset by 1. Row 1, column 2, date 3 gives (1*7+2)*10+3+1 = 94; row 0, column 0,
                ' date 0 gives 1. columnIndex must stay within 0–6 and dateIndex within 0–9 or
                ' cells overlap: column 0 with date 10 lands on the same index as column 1 with
                ' date 0.
                Dim index As Integer = ((rowIndex * 7 + columnIndex) * 10) + dateIndex + 1
                ' This overload does not consult style, so the cache check and computation run for
                ' every style.
                Select Case CInt(_apmd(index))
                    ' A negative entry is pending, as in the single-index overload. Any entry of
                    ' zero or more is returned untouched.
                    Case Is < 0
                        ' PmapStatus, DisplayDate and MarketSymbol are all read at the flat index,
                        ' so those arrays must follow the same row, column and date layout as
                        ' _apmd.
                        If PmapStatus(index) Then
                            ' The symbol passed here and the one passed to CalcAPMDValue below are
                            ' fetched with identical arguments, so the map position and the
                            ' calculation refer to the same symbol.
                            marketPriceMap.SetPriceMapStartIndex(MarketSymbol(index, GlobalDefine.OutputStyle.S001, True), DisplayDate(index))
                            ' The symbol is taken in S001 format and the indicators are read with
                            ' S005 and the MapDir base, whatever style was passed.
                            _apmd(index) = CalcAPMDValue(MarketSymbol(index, GlobalDefine.OutputStyle.S001, True), marketPriceMap.Indicator(MarketPriceMap.IndicatorType.UP, GlobalDefine.OutputStyle.S005, MarketPriceMap.ArrayIndexBase.MapDir), marketPriceMap.Indicator(MarketPriceMap.IndicatorType.DIR, GlobalDefine.OutputStyle.S005, MarketPriceMap.ArrayIndexBase.MapDir), marketPriceMap.Indicator(MarketPriceMap.IndicatorType.DP, GlobalDefine.OutputStyle.S005, MarketPriceMap.ArrayIndexBase.MapDir), True)
                        Else
                            ' As in the other overload, a cell without a price map is stored as
                            ' "0" and is never retried.
                            _apmd(index) = "0"
                        End If
                End Select

                ' Reached for every style. The result is the entry after any update made above.
                Return CInt(_apmd(index))
            End Get
        End Property

        Public ReadOnly Property APMD_ForeColor(ByVal apmd As Integer, Optional ByVal style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Color
            Get
                ' The apmd value is not consulted, and every style gets black text.
                Select Case style
                    Case GlobalDefine.OutputStyle.S001, GlobalDefine.OutputStyle.S002, GlobalDefine.OutputStyle.S003, _
                          GlobalDefine.OutputStyle.S004
                        Return Color.Black
                    Case GlobalDefine.OutputStyle.S005
                        Return Color.Black
                    Case Else
                        Return Color.Black
                End Select
            End Get
        End Property

        ''' <summary>
        ''' Picks a background for an APMD value. For S001–S004, the value is sorted into ascending,
        ''' inclusive bands with no gaps, and neighbouring bands often share a colour, giving five
        ''' colours in all for positive values. For example, 120 falls in 101–125 and gets (129,
        ''' 218, 7), while 10 gets (251, 151, 140).
        ''' </summary>
        Public ReadOnly Property APMD_BackColor(ByVal apmd As Integer, Optional ByVal style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Color
            Get
                Select Case style
                    Case GlobalDefine.OutputStyle.S001, GlobalDefine.OutputStyle.S002, GlobalDefine.OutputStyle.S003, _
                          GlobalDefine.OutputStyle.S004
                        ' These bands line up with APMD_Type: 1–25 Marginal, 26–45 Low, 46–85
                        ' Standard, 86–400 High, 401 and up Extreme. Change both together.
                        If apmd >= 1 And apmd <= 13 Then
                            Return Color.FromArgb(251, 151, 140)
                        ElseIf apmd >= 14 And apmd <= 25 Then
                            Return Color.FromArgb(251, 151, 140)
                        ElseIf apmd >= 26 And apmd <= 35 Then
                            Return Color.FromArgb(140, 140, 140)
                        ElseIf apmd >= 36 And apmd <= 45 Then
                            Return Color.FromArgb(140, 140, 140)
                        ElseIf apmd >= 46 And apmd <= 55 Then
                            Return Color.FromArgb(182, 237, 131)
                        ElseIf apmd >= 56 And apmd <= 65 Then
                            Return Color.FromArgb(182, 237, 131)
                        ElseIf apmd >= 66 And apmd <= 75 Then
                            Return Color.FromArgb(182, 237, 131)
                        ElseIf apmd >= 76 And apmd <= 85 Then
                            Return Color.FromArgb(182, 237, 131)
                        ElseIf apmd >= 86 And apmd <= 100 Then
                            Return Color.FromArgb(129, 218, 7)
                        ElseIf apmd >= 101 And apmd <= 125 Then
                            Return Color.FromArgb(129, 218, 7)
                        ElseIf apmd >= 126 And apmd <= 150 Then
                            Return Color.FromArgb(129, 218, 7)
                        ElseIf apmd >= 151 And apmd <= 200 Then
                            Return Color.FromArgb(129, 218, 7)
                        ElseIf apmd >= 201 And apmd <= 250 Then
                            Return Color.FromArgb(129, 218, 7)
                        ElseIf apmd >= 251 And apmd <= 300 Then
                            Return Color.FromArgb(129, 218, 7)
                        ElseIf apmd >= 301 And apmd <= 350 Then
                            Return Color.FromArgb(129, 218, 7)
                        ElseIf apmd >= 351 And apmd <= 400 Then
                            Return Color.FromArgb(129, 218, 7)
                        ElseIf apmd >= 401 And apmd <= 500 Then
                            ' From 401 upward every band returns pure green (0, 255, 0). The
                            ' separate ranges matter only to APMD_FontSize, which does change
                            ' across them.
                            Return Color.FromArgb(0, 255, 0)
                        ElseIf apmd >= 501 And apmd <= 600 Then
                            Return Color.FromArgb(0, 255, 0)
                        ElseIf apmd >= 601 And apmd <= 750 Then
                            Return Color.FromArgb(0, 255, 0)
                        ElseIf apmd >= 751 And apmd <= 1000 Then
                            Return Color.FromArgb(0, 255, 0)
                        ElseIf apmd >= 1001 And apmd <= 1500 Then
                            Return Color.FromArgb(0, 255, 0)
                        ElseIf apmd >= 1501 And apmd <= 2500 Then
                            Return Color.FromArgb(0, 255, 0)
                        ElseIf apmd >= 2501 Then
                            Return Color.FromArgb(0, 255, 0)
                        Else
                            ' Zero and negatives, including an uncomputed negative entry, get
                            ' DarkGray.
                            Return Color.DarkGray
                        End If
                    ' S005 shows every value, zero and negatives included, on LightGray.
                    Case GlobalDefine.OutputStyle.S005
                        Return Color.LightGray
                    Case Else
                        Return Color.LightGray
                End Select
            End Get
        End Property

        ''' <summary>
        ''' Names the band an APMD value falls in. Checks run from the lowest band upward with both
        ''' ends inclusive, so 400 gives "High" and 401 gives "Extreme", while 25 gives "Marginal"
        ''' and 26 gives "Low".
        ''' </summary>
        Public ReadOnly Property APMD_Type(ByVal apmd As Integer, Optional ByVal style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As [String]
            Get
                ' Same band edges as APMD_BackColor and APMD_FontSize. Style is not consulted
                ' here.
                If apmd >= 1 And apmd <= 13 Then
                    Return "Marginal"
                ElseIf apmd >= 14 And apmd <= 25 Then
                    Return "Marginal"
                ElseIf apmd >= 26 And apmd <= 35 Then
                    Return "Low"
                ElseIf apmd >= 36 And apmd <= 45 Then
                    Return "Low"
                ElseIf apmd >= 46 And apmd <= 55 Then
                    Return "Standard"
                ElseIf apmd >= 56 And apmd <= 65 Then
                    Return "Standard"
                ElseIf apmd >= 66 And apmd <= 75 Then
                    Return "Standard"
                ElseIf apmd >= 76 And apmd <= 85 Then
                    Return "Standard"
                ElseIf apmd >= 86 And apmd <= 100 Then
                    Return "High"
                ElseIf apmd >= 101 And apmd <= 125 Then
                    Return "High"
                ElseIf apmd >= 126 And apmd <= 150 Then
                    Return "High"
                ElseIf apmd >= 151 And apmd <= 200 Then
                    Return "High"
                ElseIf apmd >= 201 And apmd <= 250 Then
                    Return "High"
                ElseIf apmd >= 251 And apmd <= 300 Then
                    Return "High"
                ElseIf apmd >= 301 And apmd <= 350 Then
                    Return "High"
                ElseIf apmd >= 351 And apmd <= 400 Then
                    Return "High"
                ElseIf apmd >= 401 And apmd <= 500 Then
                    Return "Extreme"
                ElseIf apmd >= 501 And apmd <= 600 Then
                    Return "Extreme"
                ElseIf apmd >= 601 And apmd <= 750 Then
                    Return "Extreme"
                ElseIf apmd >= 751 And apmd <= 1000 Then
                    Return "Extreme"
                ElseIf apmd >= 1001 And apmd <= 1500 Then
                    Return "Extreme"
                ElseIf apmd >= 1501 And apmd <= 2500 Then
                    Return "Extreme"
                ElseIf apmd >= 2501 Then
                    Return "Extreme"
                Else
                    ' Zero and negative values have no category.
                    Return ""
                End If
            End Get
        End Property

        ''' <summary>
        ''' Returns a point size that grows with the APMD value; the style argument is unused. The
        ''' band edges match APMD_Type, but here each sub-band gets its own size rather than sharing
        ''' one per category.
        ''' </summary>
        Public ReadOnly Property APMD_FontSize(ByVal apmd As Integer, Optional ByVal style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Integer
            Get
                ' Size grows by one point per band, from 9 for 1–13 up to 31 for 2501 and above.
                ' For example, 120 falls in 101–125 and gives 9+9 = 18.
                Dim start As Integer = 9
                ' Checks run in ascending order over contiguous ranges, so each positive value
                ' matches exactly one branch. For example, 2500 gives 30 and 2501 gives 31.
                If apmd >= 1 And apmd <= 13 Then
                    Return start
                ElseIf apmd >= 14 And apmd <= 25 Then
                    Return start + 1
                ElseIf apmd >= 26 And apmd <= 35 Then
                    Return start + 2
                ElseIf apmd >= 36 And apmd <= 45 Then
                    Return start + 3
                ElseIf apmd >= 46 And apmd <= 55 Then
                    Return start + 4
                ElseIf apmd >= 56 And apmd <= 65 Then
                    Return start + 5
                ElseIf apmd >= 66 And apmd <= 75 Then
                    Return start + 6
                ElseIf apmd >= 76 And apmd <= 85 Then
                    Return start + 7
                ElseIf apmd >= 86 And apmd <= 100 Then
                    Return start + 8
                ElseIf apmd >= 101 And apmd <= 125 Then
                    Return start + 9
                ElseIf apmd >= 126 And apmd <= 150 Then
                    Return start + 10
                ElseIf apmd >= 151 And apmd <= 200 Then
                    Return start + 11
                ElseIf apmd >= 201 And apmd <= 250 Then
                    Return start + 12
                ElseIf apmd >= 251 And apmd <= 300 Then
                    Return start + 13
                ElseIf apmd >= 301 And apmd <= 350 Then
                    Return start + 14
                ElseIf apmd >= 351 And apmd <= 400 Then
                    Return start + 15
                ElseIf apmd >= 401 And apmd <= 500 Then
                    Return start + 16
                ElseIf apmd >= 501 And apmd <= 600 Then
                    Return start + 17
                ElseIf apmd >= 601 And apmd <= 750 Then
                    Return start + 18
                ElseIf apmd >= 751 And apmd <= 1000 Then
                    Return start + 19
                ElseIf apmd >= 1001 And apmd <= 1500 Then
                    Return start + 20
                ElseIf apmd >= 1501 And apmd <= 2500 Then
                    Return start + 21
                ElseIf apmd >= 2501 Then
                    Return start + 22
                Else
                    ' Zero and negatives get 8, smaller than any band.
                    Return 8
                End If
            End Get
        End Property

#End Region

#Region "VAR"
        ''' <summary>
        ''' Integer VAR reading for one cell, backed by _var in the same way APMD uses _apmd, but
        ''' computed through CalcVARValue on the same three indicator arrays. The parameter shares
        ''' its name with the MarketPriceMap type. VB resolves MarketPriceMap.IndicatorType to the
        ''' nested type and SetPriceMapStartIndex to the passed instance.
        ''' </summary>
        Public ReadOnly Property VAR(ByVal index As Integer, ByVal MarketPriceMap As MarketPriceMap, Optional ByVal style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Integer
            Get
                Select Case style
                    Case GlobalDefine.OutputStyle.S001, GlobalDefine.OutputStyle.S002, GlobalDefine.OutputStyle.S003, _
                          GlobalDefine.OutputStyle.S004, GlobalDefine.OutputStyle.S005
                        ' Same pending rule as APMD: a negative entry is computed once, and "0" is
                        ' cached when PmapStatus is False.
                        Select Case CInt(_var(index))
                            Case Is < 0
                                If PmapStatus(index) Then
                                    ' Positioning must come before the UP, DIR and DP arrays are
                                    ' read on the next line.
                                    MarketPriceMap.SetPriceMapStartIndex(MarketSymbol(index), DisplayDate(index))
                                    ' Stored as this index's cache entry. A non-negative result is
                                    ' returned by later calls with a listed style without being
                                    ' recomputed.
                                    _var(index) = CalcVARValue(MarketSymbol(index), MarketPriceMap.Indicator(MarketPriceMap.IndicatorType.UP), MarketPriceMap.Indicator(MarketPriceMap.IndicatorType.DIR), MarketPriceMap.Indicator(MarketPriceMap.IndicatorType.DP))
                                Else
                                    ' Zero is stored as a finished value, not as pending, so this
                                    ' cell is not examined again while the entry stays "0".
                                    _var(index) = "0"
                                End If
                        End Select
                    ' Other styles return the cached entry as it stands, even when it is negative.
                    Case Else

                End Select
                Return CInt(_var(index))
            End Get
        End Property

        ''' <summary>
        ''' Double VAR for one cell, recomputed on each call with CalcVARValue and optionally
        ''' rounded to the symbol's decimal length. The rounding step reads the price map even for
        ''' styles that skip the calculation.
        ''' </summary>
        Public ReadOnly Property VAR_D(ByVal index As Integer, ByVal MarketPriceMap As MarketPriceMap, Optional ByVal style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001, Optional ByVal roundResult As Boolean = True) As Double
            Get
                Dim varValue As Double = 0
                Select Case style
                    Case GlobalDefine.OutputStyle.S001, GlobalDefine.OutputStyle.S002, GlobalDefine.OutputStyle.S003, _
                          GlobalDefine.OutputStyle.S004, GlobalDefine.OutputStyle.S005
                        ' Recomputed on every call; _var is neither read nor written.
                        If PmapStatus(index) Then
                            ' Same order rule as in VAR: position the map first, then read UP, DIR
                            ' and DP.
                            MarketPriceMap.SetPriceMapStartIndex(MarketSymbol(index), DisplayDate(index))
                            varValue = CalcVARValue(MarketSymbol(index), MarketPriceMap.Indicator(MarketPriceMap.IndicatorType.UP), MarketPriceMap.Indicator(MarketPriceMap.IndicatorType.DIR), MarketPriceMap.Indicator(MarketPriceMap.IndicatorType.DP))
                        Else
                            varValue = 0
                        End If
                    ' Unlisted styles leave varValue at 0.
                    Case Else

                End Select
                If roundResult Then
                    ' Math.Round rounds half to even here. With a decimal length of 0, 7.5 becomes
                    ' 8 and 6.5 becomes 6.
                    varValue = Math.Round(varValue, MarketPriceMap.SymbolDecimalLength(MarketSymbol(index)))
                End If
                Return varValue
            End Get
        End Property

        ''' <summary>
        ''' Black for every value and style; the argument is not read.
        ''' </summary>
        Public ReadOnly Property VAR_ForeColor(ByVal [var] As Integer, Optional ByVal style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Color
            Get
                Select Case style
                    Case GlobalDefine.OutputStyle.S001, GlobalDefine.OutputStyle.S002, GlobalDefine.OutputStyle.S003, _
                          GlobalDefine.OutputStyle.S004
                        Return Color.Black
                    Case GlobalDefine.OutputStyle.S005
                        Return Color.Black
                    Case Else
                        Return Color.Black
                End Select
            End Get
        End Property

        ''' <summary>
        ''' The value is not read. S001–S004 get (191, 191, 191), a darker grey than the (217, 217,
        ''' 217) that AD_BackColor uses for the same styles.
        ''' </summary>
        Public ReadOnly Property VAR_BackColor(ByVal [var] As Integer, Optional ByVal style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Color
            Get
                Select Case style
                    Case GlobalDefine.OutputStyle.S001, GlobalDefine.OutputStyle.S002, GlobalDefine.OutputStyle.S003, _
                          GlobalDefine.OutputStyle.S004
                        ' S001–S004 use one fixed grey whatever the value.
                        Return Color.FromArgb(191, 191, 191)
                    Case GlobalDefine.OutputStyle.S005
                        Return Color.LightGray
                    Case Else
                        Return Color.LightGray
                End Select
            End Get
        End Property

#End Region

#Region "AD"
        ''' <summary>
        ''' Integer AD reading for one cell, backed by _ad. A pending entry is computed through
        ''' CalcADValue from the UP, DIR and DP arrays after the map is positioned on the cell.
        ''' </summary>
        Public ReadOnly Property AD(ByVal index As Integer, ByVal MarketPriceMap As MarketPriceMap, Optional ByVal style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Integer
            Get
                Select Case style
                    Case GlobalDefine.OutputStyle.S001, GlobalDefine.OutputStyle.S002, GlobalDefine.OutputStyle.S003, _
                          GlobalDefine.OutputStyle.S004, GlobalDefine.OutputStyle.S005
                        ' Same pending rule as APMD: a negative entry is computed once, and "0" is
                        ' cached when PmapStatus is False.
                        Select Case CInt(_ad(index))
                            Case Is < 0
                                If PmapStatus(index) Then
                                    ' The map must be positioned here before the indicator arrays
                                    ' are read for CalcADValue.
                                    MarketPriceMap.SetPriceMapStartIndex(MarketSymbol(index), DisplayDate(index))
                                    _ad(index) = CalcADValue(MarketSymbol(index), MarketPriceMap.Indicator(MarketPriceMap.IndicatorType.UP), MarketPriceMap.Indicator(MarketPriceMap.IndicatorType.DIR), MarketPriceMap.Indicator(MarketPriceMap.IndicatorType.DP))
                                Else
                                    _ad(index) = "0"
                                End If
                        End Select
                    ' Unlisted styles leave _ad untouched and return its current entry, negative
                    ' or not.
                    Case Else

                End Select
                Return CInt(_ad(index))
            End Get
        End Property

        ''' <summary>
        ''' Double AD for one cell, recomputed on every call without caching. When roundResult is
        ''' True, the rounding reads the price map and symbol for every style.
        ''' </summary>
        Public ReadOnly Property AD_D(ByVal index As Integer, ByVal MarketPriceMap As MarketPriceMap, Optional ByVal style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001, Optional ByVal roundResult As Boolean = True) As Double
            Get
                Dim adValue As Double = 0
                Select Case style
                    Case GlobalDefine.OutputStyle.S001, GlobalDefine.OutputStyle.S002, GlobalDefine.OutputStyle.S003, _
                          GlobalDefine.OutputStyle.S004, GlobalDefine.OutputStyle.S005
                        ' Recomputed on every call; _ad is neither read nor written.
                        If PmapStatus(index) Then
                            MarketPriceMap.SetPriceMapStartIndex(MarketSymbol(index), DisplayDate(index))
                            adValue = CalcADValue(MarketSymbol(index), MarketPriceMap.Indicator(MarketPriceMap.IndicatorType.UP), MarketPriceMap.Indicator(MarketPriceMap.IndicatorType.DIR), MarketPriceMap.Indicator(MarketPriceMap.IndicatorType.DP))
                        Else
                            adValue = 0
                        End If
                    Case Else

                End Select
                ' Half-to-even rounding, as in the other _D properties. For example, 0.125 at 2
                ' decimals gives 0.12.
                If roundResult Then
                    adValue = Math.Round(adValue, MarketPriceMap.SymbolDecimalLength(MarketSymbol(index)))
                End If
                Return adValue
            End Get
        End Property

        ''' <summary>
        ''' The argument named [var] carries an AD value but is not read. Every style gets black.
        ''' </summary>
        Public ReadOnly Property AD_ForeColor(ByVal [var] As Integer, Optional ByVal style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Color
            Get
                Select Case style
                    Case GlobalDefine.OutputStyle.S001, GlobalDefine.OutputStyle.S002, GlobalDefine.OutputStyle.S003, _
                          GlobalDefine.OutputStyle.S004
                        Return Color.Black
                    Case GlobalDefine.OutputStyle.S005
                        Return Color.Black
                    Case Else
                        Return Color.Black
                End Select
            End Get
        End Property

        ''' <summary>
        ''' Background for AD cells, independent of the value. S011, S021 and S031 have their own
        ''' branch with LightGray, the same colour S005 gets.
        ''' </summary>
        Public ReadOnly Property AD_BackColor(ByVal [var] As Integer, Optional ByVal style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Color
            Get
                Select Case style
                    Case GlobalDefine.OutputStyle.S001, GlobalDefine.OutputStyle.S002, GlobalDefine.OutputStyle.S003, _
                          GlobalDefine.OutputStyle.S004
                        ' A fixed light grey for S001–S004, lighter than VAR_BackColor's (191,
                        ' 191, 191).
                        Return Color.FromArgb(217, 217, 217)
                    Case GlobalDefine.OutputStyle.S005
                        Return Color.LightGray
                    Case GlobalDefine.OutputStyle.S011, GlobalDefine.OutputStyle.S021, GlobalDefine.OutputStyle.S031
                        Return Color.LightGray
                    Case Else
                        ' Styles not listed fall to Black here, whereas the APMD and VAR back
                        ' colours fall to LightGray. AD_ForeColor also returns Black for these
                        ' styles.
                        Return Color.Black
                End Select
            End Get
        End Property

#End Region

#Region "MSD"
        ''' <summary>
        ''' Integer MSD reading for one cell, backed by _msd with the same pending rule. A pending
        ''' entry is computed by CalcMSDValue from the UP, DIR and DP arrays once the map is
        ''' positioned on the cell.
        ''' </summary>
        Public ReadOnly Property MSD(ByVal index As Integer, ByVal MarketPriceMap As MarketPriceMap, Optional ByVal style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001) As Integer
            Get
                Select Case style
                    Case GlobalDefine.OutputStyle.S001, GlobalDefine.OutputStyle.S002, GlobalDefine.OutputStyle.S003, _
                          GlobalDefine.OutputStyle.S004, GlobalDefine.OutputStyle.S005
                        ' Same pending rule as APMD: a negative entry is computed once, and "0" is
                        ' cached when PmapStatus is False.
                        Select Case CInt(_msd(index))
                            Case Is < 0
                                If PmapStatus(index) Then
                                    ' Positioning first is required; the Indicator arrays on the
                                    ' next line are read from this position.
                                    MarketPriceMap.SetPriceMapStartIndex(MarketSymbol(index), DisplayDate(index))
                                    _msd(index) = CalcMSDValue(MarketSymbol(index), MarketPriceMap.Indicator(MarketPriceMap.IndicatorType.UP), MarketPriceMap.Indicator(MarketPriceMap.IndicatorType.DIR), MarketPriceMap.Indicator(MarketPriceMap.IndicatorType.DP))
                                Else
                                    _msd(index) = "0"
                                End If
                        End Select
                    ' Unlisted styles return the cached entry unchanged, so a pending negative
                    ' entry comes back as is.
                    Case Else

                End Select
                Return CInt(_msd(index))
            End Get
        End Property

        ''' <summary>
        ''' Double MSD, recomputed on every call through CalcMSDValue and never stored in _msd. The
        ''' price map ends up positioned on this cell for the listed styles.
        ''' </summary>
        Public ReadOnly Property MSD_D(ByVal index As Integer, ByVal MarketPriceMap As MarketPriceMap, Optional ByVal style As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S001, Optional ByVal roundResult As Boolean = True) As Double
            Get
                Dim msdValue As Double = 0
                Select Case style
                    Case GlobalDefine.OutputStyle.S001, GlobalDefine.OutputStyle.S002, GlobalDefine.OutputStyle.S003, _
                          GlobalDefine.OutputStyle.S004, GlobalDefine.OutputStyle.S005
                        ' Recomputed on every call; _msd is neither read nor written.
                        If PmapStatus(index) Then
                            MarketPriceMap.SetPriceMapStartIndex(MarketSymbol(index), DisplayDate(index))
                            msdValue = CalcMSDValue(MarketSymbol(index), MarketPriceMap.Indicator(MarketPriceMap.IndicatorType.UP), MarketPriceMap.Indicator(MarketPriceMap.IndicatorType.DIR), MarketPriceMap.Indicator(MarketPriceMap.IndicatorType.DP))
                        Else
                            msdValue = 0
                        End If
                    Case Else

                End Select
                ' Rounding uses the symbol's decimal length even when no value was computed. For
                ' example, 0 stays 0, and 4.5 with length 0 gives 4.
                If roundResult Then
                    msdValue = Math.Round(msdValue, MarketPriceMap.SymbolDecimalLength(MarketSymbol(index)))
                End If
                Return msdValue
            End Get
        End Property


#End Region

    End Class

End Namespace
