Imports System.IO
Imports SELVEREN.Data.Indicator
Imports SELVEREN.Data.PriceMap

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The sample set the data server stand-in serves (stubs/MarketData), and the program started on it
''' once for the whole run: the modules all write to the main form's default instance, and closing
''' it ends the process.
''' </summary>
Module TestData
    Public ReadOnly SampleDirectory As String = FindSampleDirectory()
    Public ReadOnly IndicatorFile As String = Path.Combine(SampleDirectory, "JSData_00000010_indicator.csv")
    Public ReadOnly PriceMapFile As String = Path.Combine(SampleDirectory, "JSData_00000010_pmap.csv")
    Private _form As ElmeRixForm

    Private Function FindSampleDirectory() As String
        Dim folder As String = AppDomain.CurrentDomain.BaseDirectory
        While Not Directory.Exists(Path.Combine(folder, "stubs", "MarketData"))
            folder = Path.GetDirectoryName(folder.TrimEnd(Path.DirectorySeparatorChar))
        End While
        Return Path.Combine(folder, "stubs", "MarketData")
    End Function

    ''' <summary>A fresh indicator and price map loaded from the sample set.</summary>
    Public Function LoadSample() As Tuple(Of MarketIndicator, MarketPriceMap)
        Dim indicator As New MarketIndicator(GlobalDefine.ApplicationName.ElmeRix)
        Dim priceMap As New MarketPriceMap(GlobalDefine.ApplicationName.ElmeRix)
        indicator.Load(IndicatorFile)
        priceMap.Load(PriceMapFile)
        Return Tuple.Create(indicator, priceMap)
    End Function

    ''' <summary>Starts the main form as the program does, with the sample pair in .\Data.</summary>
    Public Function StartedForm() As ElmeRixForm
        If _form Is Nothing Then
            Dim workDirectory As String = Path.Combine(Path.GetTempPath(), "ElmeRixTests_" & Guid.NewGuid().ToString("N"))
            Directory.CreateDirectory(Path.Combine(workDirectory, "Data"))
            File.Copy(IndicatorFile, Path.Combine(workDirectory, "Data", "Indicator.csv"))
            File.Copy(PriceMapFile, Path.Combine(workDirectory, "Data", "Pmap.csv"))
            Environment.CurrentDirectory = workDirectory
            _form = SELVEREN.My.MyProject.Forms.ElmeRixForm
            _form.Show()
            Application.DoEvents()
        End If
        Return _form
    End Function
End Module
