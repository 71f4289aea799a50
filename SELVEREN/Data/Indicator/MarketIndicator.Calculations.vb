' Places a symbol's stop level on a grid, and derives distance values from its UP, DIR and DP
' levels. FindMSBRow turns a status code into a row. FindMSBColumn reads one symbol and display
' date from the price map in two passes: the first finds the stop, DIR, UP and DP levels, and the
' second finds the nearest targets above and below DIR. CalcAPMDValue averages the spans on each
' side of DIR, and the VAR, AD and MSD methods scale that average by fixed ratios. With
' fractionOutput, values go through ConvertDecimalToFraction and are rounded, and exceptions are
' logged through WriteException and returned as -1 or 0.
Imports Newtonsoft.Json
Imports SELVEREN.Library.Debug.ApplicationLog
Imports SELVEREN.Data.PriceMap
Imports SELVEREN.Library.Internalization.International
Imports System.Windows.Forms

Namespace Data.Indicator
    Partial Public Class MarketIndicator

        ''' <summary>
        ''' Maps a status code to a fixed row from 0 to 25 by exact text match. Codes that share a
        ''' prefix, such as "NE", "NEU" and "NEUT", are separate rows, and any unlisted or empty
        ''' code gives -1.
        ''' </summary>
        Private Function FindMSBRow(ByVal mcs As String) As Integer
            Select Case mcs
                Case "NEU"
                    Return 0
                Case "NPS"
                    Return 1
                Case "NPT"
                    Return 2
                Case "NPE"
                    Return 3
                Case "NNS"
                    Return 4
                Case "NNT"
                    Return 5
                Case "NNE"
                    Return 6
                Case "UPC"
                    Return 7
                Case "UPE"
                    Return 8
                Case "UPPE"
                    Return 9
                Case "UPAE"
                    Return 10
                Case "UPD"
                    Return 11
                Case "UPT"
                    Return 12
                Case "UPP"
                    Return 13
                Case "UPA"
                    Return 14
                Case "DNA"
                    Return 15
                Case "DNN"
                    Return 16
                Case "DNT"
                    Return 17
                Case "DND"
                    Return 18
                Case "DNAE"
                    Return 19
                Case "DNNE"
                    Return 20
                Case "DNE"
                    Return 21
                Case "DNC"
                    Return 22
                Case "PE"
                    Return 23
                Case "NE"
                    Return 24
                Case "NEUT"
                    Return 25
                Case Else
                    Return -1
            End Select
        End Function


        ''' <summary>
        ''' Returns a column index from 0 to 9 for where the stop level ST sits against the first
        ''' upper target (UL01), UP, DIR, DP and the first lower target (DL01). It returns -1 for
        ''' an "N/A" symbol, when no rule matches, or on error.
        ''' </summary>
        Private Function FindMSBColumn(inputDate As String, inputSymbol As String, marketPriceMap As MarketPriceMap) As Integer
            Try
                ' Input date is matched with a display-date, Where display-date = trade-date + trade-it
                If inputSymbol = "N/A" Then
                    Return -1
                End If

                Dim displayDate As String = ""

                Dim dirPrice As Double
                Dim ut1Price As Double
                Dim msb_IND_ST As Double
                Dim col As Integer = 0
                Dim foundIt As Integer = 0
                Dim foundInputDate As Boolean = False
                Dim ST_row_index As Integer = 0

                Dim dt1Price As Double
                Dim mds_IND_DP As Double
                Dim upPrice As Double

                Dim isMccColumn As Boolean = True

                ' Both scans start at 1, so the entry at index 0 is never read. Each price is
                ' rebuilt as text from Price, a dot and Diff before conversion; Price "4510" and
                ' Diff "25", for example, become "4510.25". When several matching entries carry
                ' the same flag, the last one read sets the level.
                For inputDateKeyIndex As Integer = 1 To marketPriceMap.Count - 1
                    displayDate = marketPriceMap.DisplayDate(inputDateKeyIndex)

                    If inputSymbol = marketPriceMap.MarketSymbol(inputDateKeyIndex, True) And inputDate = displayDate Then
                        Debug.Print(displayDate)
                        isMccColumn = False
                        If marketPriceMap.Dir(inputDateKeyIndex) = "-1" Then
                            dirPrice = ConvertInternationalStringToDouble(marketPriceMap.Price(inputDateKeyIndex) & "." & marketPriceMap.Diff(inputDateKeyIndex))
                        End If

                        ' UPDP carries two levels: "0" marks UP and "-1" marks DP, so one entry
                        ' sets at most one of them.
                        If marketPriceMap.UPDP(inputDateKeyIndex) = "0" Then
                            upPrice = ConvertInternationalStringToDouble(marketPriceMap.Price(inputDateKeyIndex) & "." & marketPriceMap.Diff(inputDateKeyIndex))
                        End If

                        If marketPriceMap.UPDP(inputDateKeyIndex) = "-1" Then
                            mds_IND_DP = ConvertInternationalStringToDouble(marketPriceMap.Price(inputDateKeyIndex) & "." & marketPriceMap.Diff(inputDateKeyIndex))
                        End If

                        ' An Rlevel of "-1" marks the stop level ST that the column is chosen for.
                        If marketPriceMap.Rlevel(inputDateKeyIndex) = "-1" Then
                            msb_IND_ST = ConvertInternationalStringToDouble(marketPriceMap.Price(inputDateKeyIndex) & "." & marketPriceMap.Diff(inputDateKeyIndex))
                        End If
                    End If

                Next

                ' This scan needs the final dirPrice from the first scan, so the two loops can't
                ' be merged. Each TargetNum "1" entry is classed as the upper or lower target only
                ' by which side of DIR it falls on. If DIR was never found, dirPrice stays 0 and
                ' every positive target counts as upper.
                For marketPriceMapLoopIndex As Integer = 1 To marketPriceMap.Count - 1
                    displayDate = marketPriceMap.DisplayDate(marketPriceMapLoopIndex)

                    If marketPriceMap.MarketSymbol(marketPriceMapLoopIndex, True) = inputSymbol And displayDate = inputDate Then
                        Debug.Print(displayDate)
                        If foundInputDate = False Then
                            foundInputDate = True
                            foundIt = marketPriceMapLoopIndex
                        End If

                        If foundInputDate = True Then
                            If marketPriceMap.TargetNum(marketPriceMapLoopIndex) = "1" Then

                                ' A target equal to the DIR price sets neither the upper nor the
                                ' lower target, so both stay at their earlier value.
                                If ConvertInternationalStringToDouble(marketPriceMap.Price(marketPriceMapLoopIndex) & "." & marketPriceMap.Diff(marketPriceMapLoopIndex)) > ConvertInternationalStringToDouble(dirPrice) Then
                                    ut1Price = ConvertInternationalStringToDouble(marketPriceMap.Price(marketPriceMapLoopIndex) & "." & marketPriceMap.Diff(marketPriceMapLoopIndex))
                                Else
                                    If ConvertInternationalStringToDouble(marketPriceMap.Price(marketPriceMapLoopIndex) & "." & marketPriceMap.Diff(marketPriceMapLoopIndex)) < ConvertInternationalStringToDouble(dirPrice) Then
                                        dt1Price = ConvertInternationalStringToDouble(marketPriceMap.Price(marketPriceMapLoopIndex) & "." & marketPriceMap.Diff(marketPriceMapLoopIndex))
                                    End If
                                End If


                            End If
                        End If


                    End If
                Next

                ' The branches are tested in order and the first true one wins, so reordering them
                ' changes the column. A level not found for the date stays 0 and is still
                ' compared; a missing UP, for example, makes the third branch test 0 < ST. If no
                ' entry matched at all, isMccColumn is still True and the column is 0.
                If isMccColumn = True Then
                    col = 0
                ElseIf msb_IND_ST > ut1Price Then
                    col = 1
                ElseIf msb_IND_ST = ut1Price Then
                    col = 2
                ElseIf upPrice < msb_IND_ST And msb_IND_ST < ut1Price Then
                    col = 3
                ElseIf msb_IND_ST = upPrice Then
                    col = 4
                ElseIf msb_IND_ST = dirPrice Then
                    col = 5
                ElseIf msb_IND_ST = mds_IND_DP Then
                    col = 6
                ElseIf mds_IND_DP > msb_IND_ST And msb_IND_ST > dt1Price Then
                    col = 7
                ElseIf msb_IND_ST = dt1Price Then
                    col = 8
                ElseIf msb_IND_ST < dt1Price Then
                    col = 9
                Else
                    col = -1
                End If

                Return col
            Catch ex As Exception
                ' Any exception is logged with tag "425" and returns -1, the same value as a date
                ' or symbol that matches no rule.
                WriteException(ex, ID, "425", Nothing, False)
                Return -1
            End Try
        End Function


        ''' <summary>
        ''' Raises the fractional part to the next quarter. Exact quarters keep their value, except
        ''' a whole number, which also gains 0.25. Examples: 7.0 gives 7.25, 7.25 stays 7.25, 7.3
        ''' gives 7.5 and 7.8 gives 8.
        ''' </summary>
        Private Function RoundUpToQuarterTick(value As Double) As Double
            Dim decimalValue As Double = value - Math.Truncate(value)
            Dim output As Double = 0.0

            If decimalValue >= 0 And decimalValue <= 0.25 Then
                output = (Math.Truncate(value)) + 0.25
            ElseIf decimalValue > 0.25 And decimalValue <= 0.5 Then
                output = (Math.Truncate(value)) + 0.5
            ElseIf decimalValue > 0.5 And decimalValue <= 0.75 Then
                output = (Math.Truncate(value)) + 0.75
            Else
                output = Math.Ceiling(value)
            End If

            Return output
        End Function


        ''' <summary>
        ''' UP minus DIR plus DIR minus DP halves to (UP − DP) / 2, so DIR cancels out. With UP 110,
        ''' DIR 100 and DP 96, the spans are 10 and 4 and the result is 7. Any exception is logged
        ''' with tag "3368" and returns 0.
        ''' </summary>
        Public Function CalcAPMDValue(symbol As String, UP_String As String, DIR_String As String, DP_String As String, Optional fractionOutput As Boolean = True) As Double
            Dim APMD As Double = 0.0

            Try
                Dim dblUP As Double = ConvertInternationalStringToDouble(UP_String)
                Dim dblDIR As Double = ConvertInternationalStringToDouble(DIR_String)
                Dim dblDP As Double = ConvertInternationalStringToDouble(DP_String)

                Dim T1_minus_DIR As Double = dblUP - dblDIR
                Dim DIR_minus_B As Double = dblDIR - dblDP
                Dim avg_T1_DIR_and_DIR_B As Double = (T1_minus_DIR + DIR_minus_B) / 2

                ' With fractionOutput, the span goes through ConvertDecimalToFraction and is
                ' rounded to a whole number. Math.Round rounds halves to the even neighbour by
                ' default, so 2.5 becomes 2.
                If fractionOutput = True Then
                    APMD = Math.Round(ConvertDecimalToFraction(symbol, avg_T1_DIR_and_DIR_B))
                Else
                    APMD = avg_T1_DIR_and_DIR_B
                End If
                Return APMD

            Catch ex As Exception
                WriteException(ex, ID, "3368", Nothing, False)
                Return APMD
            End Try

        End Function

        ''' <summary>
        ''' Scales APMD by 0.0625 plus 0.25 × 0.382 / 2, a combined factor of 0.11025. APMD 40 gives
        ''' 2.5 + 1.91 = 4.41, which rounds to 4 with fractionOutput. With fractionOutput, the APMD
        ''' received is already rounded, so the value is rounded twice.
        ''' </summary>
        Private Function CalcVARValue(symbol As String, UP_String As String, DIR_String As String, DP_String As String, Optional fractionOutput As Boolean = True) As Double
            Dim VARDValue As Double = 0.0

            Try
                Dim apmd As Double = CalcAPMDValue(symbol, UP_String, DIR_String, DP_String, fractionOutput)
                Dim vard01 = apmd * 0.0625
                Dim vard125 = apmd * 0.25 * 0.382
                Dim vard1125 = vard125 / 2
                Dim vard = vard01 + vard1125
                If fractionOutput = True Then
                    VARDValue = Math.Round(vard)
                Else
                    VARDValue = vard
                End If

                Return VARDValue
            Catch ex As Exception
                WriteException(ex, ID, "3390", Nothing, False)
                Return VARDValue
            End Try

        End Function

        ''' <summary>
        ''' Same shape with 0.125 plus 0.25 × 0.618 / 2, a factor of 0.20225. APMD 40 gives 5 + 3.09
        ''' = 8.09, which rounds to 8; an exception is logged with tag "3418" and returns 0.
        ''' </summary>
        Private Function CalcADValue(symbol As String, UP_String As String, DIR_String As String, DP_String As String, Optional fractionOutput As Boolean = True) As Double
            Dim ADValue As Double = 0.0
            Try
                Dim apmd As Double = CalcAPMDValue(symbol, UP_String, DIR_String, DP_String, fractionOutput)
                Dim vard0125 = apmd * 0.125
                Dim vard1618 = apmd * 0.25 * 0.618
                Dim vard09 = vard1618 / 2
                Dim vard = vard0125 + vard09
                If fractionOutput = True Then
                    ADValue = Math.Round(vard)
                Else
                    ADValue = vard
                End If

                Return ADValue
            Catch ex As Exception
                WriteException(ex, ID, "3418", Nothing, False)
                Return ADValue
            End Try
        End Function

        ''' <summary>
        ''' Factor 0.25 plus 0.382 / 2, which is 0.441. APMD 40 gives 10 + 7.64 = 17.64, which
        ''' rounds to 18; an exception is logged with tag "3444" and returns 0.
        ''' </summary>
        Private Function CalcMSDValue(symbol As String, UP_String As String, DIR_String As String, DP_String As String, Optional fractionOutput As Boolean = True) As Double
            Dim MSDValue As Double = 0.0
            Try
                Dim apmd As Double = CalcAPMDValue(symbol, UP_String, DIR_String, DP_String, fractionOutput)
                Dim vard025 = apmd * 0.25
                Dim vard0382 = apmd * 0.382
                Dim vard01275 = vard0382 / 2
                Dim vard = vard025 + vard01275
                If fractionOutput = True Then
                    MSDValue = Math.Round(vard)
                Else
                    MSDValue = vard
                End If

                Return MSDValue
            Catch ex As Exception
                WriteException(ex, ID, "3444", Nothing, False)
                Return MSDValue
            End Try

        End Function


        ''' <summary>
        ''' Divides the value by MarketTickSize for the symbol, matched as exact text. The listed
        ''' symbols are first raised to the next quarter, so 7 for "ES" becomes 7.25 before
        ''' division; every other symbol is divided as it is.
        ''' </summary>
        Private Function ConvertDecimalToFraction(symbol As String, value As Double) As Double
            Dim Output As Double = 0
            Select Case symbol
                Case "ES", "NQ", "QP", "S", "C", "W", "C2", "S2", "W2"
                    Output = RoundUpToQuarterTick(value) / MarketTickSize(symbol)
                Case Else
                    Output = value / MarketTickSize(symbol)
            End Select
            Return Output
        End Function


        ''' <summary>
        ''' No member has the value 0, so a FileType variable that is never assigned holds a value
        ''' matching neither name.
        ''' </summary>
        Public Enum FileType
            CSV = 1
            JSON = 2
        End Enum

        ''' <summary>
        ''' The later names reuse earlier values, so comparing values can't tell an alias from its
        ''' original, and turning such a value back into text may give either name. MSB_R_EQ_DIR,
        ''' for example, holds 13, the value of R_EQ_UP.
        ''' </summary>
        Public Enum IndicatorType
            MCS = 0
            MCV = 1
            MCC = 2
            MSB = 3
            MAC = 4
            DMI = 5
            ADX = 6
            RSI = 7
            SSTOC = 8
            DC = 9
            ''' <summary>
            ''' Values 10 to 18 follow the same order as FindMSBColumn's columns 1 to 9, from above
            ''' UT1 down to below DT1, so column c lines up with value c + 9.
            ''' </summary>
            R_GT_UT1 = 10
            R_EQ_UT1 = 11
            R_GT_UP = 12
            R_EQ_UP = 13
            R_EQ_DIR = 14
            R_EQ_DP = 15
            R_LT_DP = 16
            R_EQ_DT1 = 17
            R_LT_DT1 = 18
            APMD = 19
            UT1 = R_GT_UT1
            MSB_R_EQ_UT2 = R_EQ_UT1
            MSB_R_EQ_UP = R_GT_UP
            MSB_R_EQ_DIR = R_EQ_UP
            MSB_R_EQ_DP = R_EQ_DIR
            MSB_R_EQ_UT3 = R_EQ_DP
            MSB_R_EQ_DT1 = R_LT_DP
            MSB_R_EQ_DT2 = R_EQ_DT1
            MSB_R_EQ_DT3 = R_LT_DT1
        End Enum

    End Class
End Namespace
