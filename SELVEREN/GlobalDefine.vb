''' <summary>
''' Holds program-wide enumerations, output-set identifiers, local file names and shared paths.
''' ProfileID is read by the application log to choose a per-profile log file name. Both temporary
''' directories sit under the SelmeRo folder in the user's temp path, the same root the log
''' directory uses.
''' </summary>
Public Module GlobalDefine
#Region "Enumerations"
    Public Enum ApplicationName
        MilaTor
        ElmeRix
        CalraVia
        DraraZo
    End Enum

    Public Enum OutputStyle
        S000
        S001
        S002
        S003
        S004
        S005
        S011
        S021
        S031
        ''' <summary>
        ''' Several names alias one value, so Standard, Text, Value and Desktop all equal S001 and
        ''' compare equal to each other, and TradeStationExcel equals MyColor.
        ''' </summary>
        Standard = S001
        Alternate = S002
        Text = S001
        Value = S001
        Desktop = S001
        TradeStationExcel = S005
        MyColor = S005
    End Enum

    Public Enum OutputView
        V000
        V001
        V002
        V003
        V004
        V005
        V011
        V021
        V031
    End Enum
#End Region

#Region "OutputSet"
    Public Const DefaultOutputSet = "00000010"
    Public PastDefaultOutputSets As String() = {"00000009", "00000008", "00000007", "00000006", "00000005", "00000004", "00000003", "00000002", "00000001", "00000000"}
#End Region

#Region "Constant"
    Public Const LocalIndicatorFilename = "Indicator.csv"
    Public Const LocalPriceMapFilename = "Pmap.csv"
#End Region

#Region "Shared Members"

    Public ProfileID As String = Nothing
    Public DownloadTmpDirectory As String = IO.Path.GetTempPath & "SelmeRo"
    Public ReportTmpDirectory As String = IO.Path.Combine(IO.Path.GetTempPath, "SelmeRo", "Report")
#End Region
End Module
