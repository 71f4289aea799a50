Imports System.IO
Imports SELVEREN.Library.Registry
Imports SELVEREN.Library.Task

Public Class ScriptTests
    ''' <summary>
    ''' Each test gets its own temp folder, because xUnit builds a new instance for every test and
    ''' every Theory row. BadArgumentIsRefusedWithItsMessage relies on this when it asserts the
    ''' folder holds only kept.csv.
    ''' </summary>
    Private ReadOnly _directory As String = Path.Combine(Path.GetTempPath(), "ElmeRixScripts_" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(_directory)
    End Sub

    ''' <summary>
    ''' Stores slot 1's name, arguments and refresh flag; the flag is saved as "True" or "False"
    ''' through Boolean.ToString.
    ''' </summary>
    Private Sub StoreScript1(name As String, arguments As String, refresh As Boolean)
        ApplicationSetting.Save(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.Script1Name, name)
        ApplicationSetting.Save(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.Script1Arguments, arguments)
        ApplicationSetting.Save(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.Script1Refresh, refresh.ToString())
    End Sub

    ''' <summary>
    ''' Checks that the file exists and contains the loaded indicator's first display date and all
    ''' five sample symbols, so an empty or header-only export fails.
    ''' </summary>
    Private Sub AssertHoldsLoadedData(file As String)
        Assert.True(IO.File.Exists(file), file)
        Dim text As String = IO.File.ReadAllText(file)
        Assert.Contains(ApplicationDefine.MarketIndicator.DisplayDateFirst, text)
        For Each symbol In {"CL", "ES", "GC", "NQ", "SPY"}
            Assert.Contains(symbol, text)
        Next
    End Sub

    <Fact>
    Public Sub MenuScriptWritesItsFileWithTheLoadedData()
        InProfile(Sub()
                      ' The directory is quoted so a temp path with spaces reaches the script as
                      ' one value. -overwrite goes with -outputFilename, which the Theory below
                      ' shows is refused without it.
                      StoreScript1("CSV Script", "-outputView=11 -outputType=csv -outputDirectory=""" & _directory & """ -outputFilename=""menu"" -overwrite", False)
                      ' Rebuilds the application menu so the script item reflects the settings
                      ' just saved before it is clicked.
                      Initialization.UpdateApplicationMenu()
                      TestData.StartedForm().MenuItem431_Script1.PerformClick()

                      AssertHoldsLoadedData(Path.Combine(_directory, "menu.csv"))
                  End Sub)
    End Sub

    <Fact>
    Public Sub PreferencesTabRunWritesItsFile()
        InProfile(Sub()
                      Dim dialog As New ElmeRixPreferenceForm()
                      dialog.Show()
                      dialog.TextBox12_Script1_Arguments.Text = "-outputView=11 -outputType=xml -outputDirectory=""" & _directory & """ -outputFilename=""tab"" -overwrite -indent"
                      ' The run control is a PictureBox, which has no PerformClick, so its
                      ' protected OnClick is invoked by reflection to raise Click as a user click
                      ' would.
                      GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(dialog.PictureBox12_Script1_Run, {EventArgs.Empty})
                      dialog.Close()

                      AssertHoldsLoadedData(Path.Combine(_directory, "tab.xml"))
                  End Sub)
    End Sub

    <Fact>
    Public Sub RefreshRunsTickedScriptsWhenEnabledOnStart()
        InProfile(Sub()
                      StoreScript1("JSON Script", "-outputView=11 -outputType=json -outputDirectory=""" & _directory & """ -outputFilename=""refresh"" -overwrite", True)
                      ' Slots 2 to 5 are switched off so that only slot 1 can write output during
                      ' the refresh, whatever earlier tests stored.
                      For Each slot In {ApplicationSetting.RegistryValue.Script2Refresh, ApplicationSetting.RegistryValue.Script3Refresh, ApplicationSetting.RegistryValue.Script4Refresh, ApplicationSetting.RegistryValue.Script5Refresh}
                          ApplicationSetting.Save(ApplicationSetting.RegistryPath.Application, slot, "False")
                      Next
                      ' Enables the refresh-on-start setting. The Finally turns it off again so
                      ' refresh clicks in later tests do not run scripts.
                      ApplicationSetting.Save(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.AutoRefreshStart, "True")
                      Try
                          TestData.StartedForm().MenuItem43_RefreshData.PerformClick()
                      Finally
                          ApplicationSetting.Save(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.AutoRefreshStart, "False")
                      End Try

                      AssertHoldsLoadedData(Path.Combine(_directory, "refresh.json"))
                  End Sub)
    End Sub

    <Fact>
    Public Sub OutputPathKeepsTheNetworkShareStartOfItsDirectory()
        ' For a UNC directory, both builders must keep the leading double backslash. On Windows
        ' the expected value is \\server\share\report.csv.
        Dim expected As String = "\\server\share" & Path.DirectorySeparatorChar & "report.csv"
        Assert.Equal(expected, SELVEREN.Library.Utilities.Utilities.BuildOutputFilename("\\server\share", "report", "csv"))
        Assert.Equal(expected, SELVEREN.Library.Utilities.Utilities.GetOutputFile("\\server\share", "report", "csv"))
    End Sub

    ''' <summary>
    ''' The rows cover an unknown switch, a repeated switch, a missing -outputView and a filename
    ''' without -overwrite. The last row has a {0} placeholder that String.Format fills with the
    ''' test folder.
    ''' </summary>
    <Theory>
    <InlineData("-outputView=11 -bogus=1", "Invalid argument: -bogus")>
    <InlineData("-outputView=11 -outputType=csv -outputType=csv", "Duplicate argument: -outputType")>
    <InlineData("-outputType=csv", "-outputView must be specified")>
    <InlineData("-outputView=11 -outputType=csv -outputDirectory=""{0}"" -outputFilename=""kept""", "-outputFilename is specified the -overwrite argument is needed")>
    Public Sub BadArgumentIsRefusedWithItsMessage(arguments As String, message As String)
        InProfile(Sub()
                      Dim kept As String = Path.Combine(_directory, "kept.csv")
                      ' A pre-existing file lets the test prove that a refused run neither
                      ' overwrites it nor adds files beside it.
                      File.WriteAllText(kept, "old")
                      ' Logging is switched on so the refusal reaches the profile log, and it is
                      ' switched off again in the Finally.
                      ApplicationSetting.Save(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.ApplicationLogEnable, "True")
                      Try
                          TaskModule.ScriptExecute("Bad Script", String.Format(arguments, _directory), False, ApplicationDefine.MarketIndicator, ApplicationDefine.MarketPriceMap, True)
                      Finally
                          ApplicationSetting.Save(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.ApplicationLogEnable, "False")
                      End Try

                      Dim log As String = File.ReadAllText(LogTests.ProfileLogFile(TestProfile))
                      Assert.Contains("Error Executing Script: Bad Script Errors: ", log)
                      ' The search starts at the last entry for this script, because the log keeps
                      ' entries from earlier Theory rows and an older message could otherwise
                      ' match.
                      Assert.Contains(message, log.Substring(log.LastIndexOf("Error Executing Script: Bad Script")))
                      Assert.Equal("old", File.ReadAllText(kept))
                      ' Only kept.csv remains in the folder, so the refused run created no output.
                      Assert.Equal({"kept.csv"}, Directory.GetFiles(_directory).Select(Function(f) Path.GetFileName(f)).ToArray())
                  End Sub)
    End Sub

End Class
