Imports System.IO
Imports ClosedXML.Excel
Imports SELVEREN
Imports SELVEREN.Data.Indicator
Imports SELVEREN.Data.PriceMap
Imports SELVEREN.Library.Excel
Imports Xunit

' Library.Excel.ExcelModule.CreateExcelFile, called as TaskForm calls it, on a small indicator
' file (ES with a 25-row price map, GC without one) for 06/04/2020, shown as 06/05/2020.
Public Class ExcelModuleTests
    Implements IDisposable

    Private Const Day As String = "06/05/2020"
    ''' <summary>
    ''' Each test gets its own class instance under xUnit, and so its own unique temporary folder;
    ''' Dispose deletes it with everything written there.
    ''' </summary>
    Private ReadOnly _dir As String = Path.Combine(Path.GetTempPath(), "ExcelModuleTests_" & Guid.NewGuid().ToString("N"))
    Private ReadOnly _indicator As New MarketIndicator(GlobalDefine.ApplicationName.ElmeRix)
    ''' <summary>
    ''' Both models are filled once in the constructor and then read by Export and CheckSheet.
    ''' </summary>
    Private ReadOnly _priceMap As New MarketPriceMap(GlobalDefine.ApplicationName.ElmeRix)

    Public Sub New()
        Directory.CreateDirectory(_dir)
        Dim indicatorFile As String = Path.Combine(_dir, "Indicator.csv")
        ' ES carries PmapStatus 1 and MarketSumID 101, which is the MarketSum value of all 25
        ' price-map rows. GC has PmapStatus 0 and MarketSumID 102, for which no price-map row
        ' exists.
        File.WriteAllLines(indicatorFile, {
            "Date|MarketID|Symbol|Contract|Description|MCV|MCC|MCS|MAC|DMI|ADX|RSI|SSTOC|DC|MarketSumID|MarketSumDate|MarketSumStatus|MinorTrend|MinorTrendChange|IntermediateTrend|IntermediateTrendChange|MajorTrend|MajorTrendChange|Commentary|PmapStatus",
            "06/04/2020|1|ES|ESM20|E-mini S&P|5|-2|UPT|3|1|4|7|8|2|101|06/04/2020|1|1|0|1|0|1|0|Note|1",
            "06/04/2020|2|GC|GCQ20|Gold|0|1|DNT|-1|-2|3|4|5|6|102|06/04/2020|1|-1|0|-1|0|-1|0|Note|0"})
        ' Row k (UL09 = 0 ... DL09 = 24) costs 4300 - 10k and 25 hundredths; DIR k=12, UP k=10,
        ' DP k=14, R k=8, +c k=5, -c k=19.
        Dim mapLines As New List(Of String) From {"Date|MarketSum|RowID|Symbol|Contract|Price|Dir|UPDP|Weight|TargetNum|Rlevel|ContiLevel|ContiTarget|Diff|Description"}
        ' For example, k = 0 gives price 4300 in UL09, k = 12 gives 4180 in the DIR row and k = 24
        ' gives 4060 in DL09; the Diff column adds 25 hundredths to each price.
        For k As Integer = 0 To 24
            ' Fields follow the header's order. The Dir, UPDP, Rlevel and ContiLevel markers each
            ' sit on a single row, and TargetNum is set only on rows 9 and 15.
            mapLines.Add(String.Join("|", "06/04/2020", "101", k, "ES", "ESM20", 4300 - 10 * k, If(k = 12, "-1", "0"),
                                     If(k = 10, "0", If(k = 14, "-1", "")), "1", If(k = 9 Or k = 15, "1", ""), If(k = 8, "-1", ""),
                                     If(k = 5, "+c", If(k = 19, "-c", "")), "", "25", "L" & k))
        Next
        Dim mapFile As String = Path.Combine(_dir, "Pmap.csv")
        File.WriteAllLines(mapFile, mapLines)
        ' Both files have to be written before Load runs, because Load parses them from disk.
        _indicator.Load(indicatorFile)
        _priceMap.Load(mapFile)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(_dir, True)
    End Sub

    ''' <summary>
    ''' The same Day is passed as both the oldest and the latest date, so one day's rows are
    ''' exported. The assertion ties the return value to the file's existence, and Nothing comes
    ''' back when nothing was written, so callers can assert on it.
    ''' </summary>
    Private Function Export(view As GlobalDefine.OutputView, style As GlobalDefine.OutputStyle, ids As List(Of Integer), ByRef runFlag As Boolean, Optional sheetName As String = Nothing) As String
        Dim file As String = Path.Combine(_dir, "out.xlsx")
        Dim written As Boolean = ExcelModule.CreateExcelFile(file, ids, view, style, _indicator, _priceMap, sheetName, Nothing, Day, Day, True, runFlag, Nothing, Nothing)
        Assert.Equal(written, IO.File.Exists(file))
        Return If(written, file, Nothing)
    End Function

    ' Title, view/style row, header and both records, with the values of the input files.
    Private Sub CheckSheet(view As GlobalDefine.OutputView, style As GlobalDefine.OutputStyle, code As String, symbol As String, gcSymbol As String, Optional sheetName As String = Nothing)
        ' Filtering on that single day yields the MarketID values of both indicator rows, and
        ' these are the record IDs handed to the export.
        Dim ids As List(Of Integer) = _indicator.GetFilteredSymbolList(Day, Day, Nothing, Nothing)
        Assert.Equal(New List(Of Integer) From {1, 2}, ids)
        Using book As New XLWorkbook(Export(view, style, ids, True, sheetName))
            Dim sheet As IXLWorksheet = book.Worksheet(1)
            ' When no sheet name is passed, the workbook is expected to use "Sheet1".
            Assert.Equal(If(sheetName, "Sheet1"), sheet.Name)
            Assert.Equal(SELVEREN.Library.Utilities.Utilities.GetDefaultTitle(code), sheet.Cell("A1").GetString())
            Assert.Equal("View=" & code & ", Style=" & code, sheet.Cell("A2").GetString())
            Dim essential As Boolean = (view = GlobalDefine.OutputView.V001)
            Dim overlay As Boolean = {"5", "11", "21", "31"}.Contains(code)
            ' The essential view V001 has the five base columns plus APMD, 6 names in all; other
            ' views have 15 names, and overlay views add R and CP for 17.
            Dim names As New List(Of String) From {"DATE", "SYMBOL", "MCS", "MCV", "MCC"}
            If Not essential Then names.AddRange({"MAC", "DMI", "ADX", "RSI", "SSTOC", "DC", "APMD", "VAR", "AD", "MSD"}) Else names.Add("APMD")
            If overlay Then names.AddRange({"R", "CP"})
            Dim firstLevel As Integer = names.Count + 1
            ' The 25 level columns follow the names, so the last header cell is 6 + 25 = 31 for
            ' V001 and 15 + 25 = 40 otherwise; overlay views have 17 + 25 = 42 plus CN and MSB,
            ' which gives 44.
            Assert.Equal(If(overlay, 44, If(essential, 31, 40)), sheet.Row(3).LastCellUsed().Address.ColumnNumber)
            For c As Integer = 1 To names.Count
                Assert.Equal(names(c - 1), sheet.Cell(3, c).GetString())
            Next
            Assert.Equal("UL09", sheet.Cell(3, firstLevel).GetString())
            ' DIR lies 12 columns after UL09, at the middle of the 25 levels, matching the Dir
            ' marker at k = 12.
            Assert.Equal("DIR", sheet.Cell(3, firstLevel + 12).GetString())
            If overlay Then Assert.Equal({"CN", "MSB"}, {sheet.Cell(3, 43).GetString(), sheet.Cell(3, 44).GetString()})

            ' ES: indicator fields as in the file, levels as price + diff in the style's format.
            Dim values As String() = If(essential, {Day, symbol, "UPT", "5", "-2"}, {Day, symbol, "UPT", "5", "-2", "3", "1", "4", "7", "8", "2"})
            For c As Integer = 1 To values.Length
                Assert.Equal(values(c - 1), sheet.Cell(4, c).GetString())
            Next
            ' Styles S003 and S021 write the levels without a decimal point, so 4300.25 is
            ' expected as "430025".
            Dim radix As String = If(style = GlobalDefine.OutputStyle.S003 Or style = GlobalDefine.OutputStyle.S021, "", ".")
            For k As Integer = 0 To 24
                Assert.Equal((4300 - 10 * k) & radix & "25", sheet.Cell(4, firstLevel + k).GetString())
            Next
            If overlay Then
                ' R is the price of the Rlevel row (k = 8, 4220.25), CP that of the +c row (k = 5,
                ' 4250.25) and CN that of the -c row (k = 19, 4110.25).
                Assert.Equal({"4220" & radix & "25", "4250" & radix & "25", "4110" & radix & "25"},
                             {sheet.Cell(4, firstLevel - 2).GetString(), sheet.Cell(4, firstLevel - 1).GetString(), sheet.Cell(4, 43).GetString()})
                ' MSB is computed by the indicator model for record 1 against the price map and
                ' compared in its plain ToString form.
                Assert.Equal(_indicator.MSB(1, _priceMap).ToString(), sheet.Cell(4, 44).GetString())
            End If
            Dim apmd As Integer = names.IndexOf("APMD") + 1
            ' Style S005 shows APMD_D with two decimals; every other style shows APMD unformatted.
            Assert.Equal(If(style = GlobalDefine.OutputStyle.S005, _indicator.APMD_D(1, _priceMap).ToString("N2"), _indicator.APMD(1, _priceMap).ToString()), sheet.Cell(4, apmd).GetString())

            ' Colours: MCS as the indicator gives them for UPT, DIR as the price map gives them.
            Dim mcs As IXLCell = sheet.Cell(4, 3)
            ' Colours come from the same model methods for the UPT state and are compared as ARGB
            ' values, so a named colour and an equal numeric colour still match.
            Assert.Equal(_indicator.MCS_ForeColor("UPT", style).ToArgb(), mcs.Style.Font.FontColor.Color.ToArgb())
            Assert.Equal(_indicator.MCS_BackColor("UPT", style).ToArgb(), mcs.Style.Fill.BackgroundColor.Color.ToArgb())
            ' The price map has to be positioned on ES's rows for the day before its ForeColor and
            ' BackColor calls give the colours for the DIR cell.
            Assert.True(_priceMap.SetPriceMapStartIndex("ES", Day))
            Dim dir As IXLCell = sheet.Cell(4, firstLevel + 12)
            Assert.Equal(_priceMap.ForeColor(MarketPriceMap.IndicatorType.DIR, style, True, False).ToArgb(), dir.Style.Font.FontColor.Color.ToArgb())
            Assert.Equal(_priceMap.BackColor(MarketPriceMap.IndicatorType.DIR, style, True, False).ToArgb(), dir.Style.Fill.BackgroundColor.Color.ToArgb())

            ' GC has no price map: X placeholders, as in the CSV export.
            Assert.Equal(gcSymbol, sheet.Cell(5, 2).GetString())
            Assert.Equal("DNT", sheet.Cell(5, 3).GetString())
            Dim last As Integer = sheet.Row(3).LastCellUsed().Address.ColumnNumber
            ' In overlay views the last column, MSB, is left out; every cell from APMD through CN,
            ' or through the last level, holds "X" because GC has no price-map rows.
            For c As Integer = apmd To If(overlay, last - 1, last)
                Assert.Equal("X", sheet.Cell(5, c).GetString())
            Next
            ' An empty sixth row shows that exactly the two records were written.
            Assert.True(sheet.Row(6).IsEmpty())
        End Using
    End Sub

    <Theory>
    <InlineData(GlobalDefine.OutputView.V001, GlobalDefine.OutputStyle.S001, "1")>
    <InlineData(GlobalDefine.OutputView.V002, GlobalDefine.OutputStyle.S002, "2")>
    <InlineData(GlobalDefine.OutputView.V003, GlobalDefine.OutputStyle.S003, "3")>
    <InlineData(GlobalDefine.OutputView.V004, GlobalDefine.OutputStyle.S004, "4")>
    <InlineData(GlobalDefine.OutputView.V005, GlobalDefine.OutputStyle.S005, "5")>
    Public Sub Reports_V001_To_V005_HoldTheInput(view As GlobalDefine.OutputView, style As GlobalDefine.OutputStyle, code As String)
        CheckSheet(view, style, code, "ES", "GC")
    End Sub

    <Fact>
    Public Sub ExportExcel_V011_HoldsTheInput()
        CheckSheet(GlobalDefine.OutputView.V011, GlobalDefine.OutputStyle.S011, "11", "ES", "GC")
    End Sub

    <Fact>
    Public Sub TTScript_V021_HoldsTheInput()
        CheckSheet(GlobalDefine.OutputView.V021, GlobalDefine.OutputStyle.S021, "21", "ES", "GC", "Sheet1")
    End Sub

    <Fact>
    Public Sub CQGScript_V031_HoldsTheInputWithCQGSymbols()
        CheckSheet(GlobalDefine.OutputView.V031, GlobalDefine.OutputStyle.S031, "31", "EP", "GCE", "JSD")
    End Sub

    <Fact>
    Public Sub EmptySymbolList_WritesNothing()
        ' With no IDs, CreateExcelFile returns False and leaves no file, so Export gives Nothing.
        Assert.Null(Export(GlobalDefine.OutputView.V011, GlobalDefine.OutputStyle.S011, New List(Of Integer), True))
    End Sub

    <Fact>
    Public Sub ClearedRunFlag_StopsTheRows()
        ' With the run flag passed in as False, only the first record (ES in row 4) is written and
        ' the GC row never appears.
        Using book As New XLWorkbook(Export(GlobalDefine.OutputView.V011, GlobalDefine.OutputStyle.S011, New List(Of Integer) From {1, 2}, False))
            Dim sheet As IXLWorksheet = book.Worksheet(1)
            Assert.Equal("ES", sheet.Cell(4, 2).GetString())
            Assert.True(sheet.Row(5).IsEmpty())
        End Using
    End Sub

End Class
