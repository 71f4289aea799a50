' Stores and reads per-user settings for several applications as string values under
' HKEY_CURRENT_USER, and keeps the saved username and password in one shared key. Callers pick an
' application with RegistryPath and a setting with RegistryValue. Load and Save map each accepted
' pair to a registry value name, a default and validation flags, and GetRegistryPathString turns
' the application into a subkey that changes with GlobalDefine.ProfileID. Load goes through
' ReadRegistrySetting, which writes the default when a value is missing, so reading a setting can
' create keys and values. Credentials pass through the Encryption module on the way in and out.
' The remaining public helpers create, test and delete subkeys, and copy values from an older
' location into the current layout.
Imports Microsoft.Win32

Namespace Library.Registry
''' <summary>
''' The module caches nothing between calls: every read and write rebuilds its key path from
''' GlobalDefine.ProfileID at call time. Changing the profile between two calls therefore sends the
''' second call to a different subkey, with its own copies of every non-credential setting. The one
''' mutable field is the AutoRefreshTime default, which is set once when the module is first used.
''' </summary>
Public Module ApplicationSetting

#Region "Properties"

    ''' <summary>
    ''' JSSuite holds only the shared credentials. Load and Save accept ElmeRix, JSSheet and JSGet
    ''' as the path and return Nothing or False for any other value.
    ''' </summary>
    Public Enum RegistryPath
        ''' <summary>
        ''' JSSuite is 0, ElmeRix 1, JSSheet 2 and JSGet 3, and every later member is an alias of
        ''' one of these four numbers. GetRegistryPathString gives JSSuite the same subkey in both
        ''' profile branches, and Load and Save reach it only through their Username and Password
        ''' cases.
        ''' </summary>
        JSSuite
        ElmeRix
        JSSheet
        JSGet
        ''' <summary>
        ''' The aliases share numbers with their targets, so Select Case cannot tell them apart:
        ''' Load(RegistryPath.Preferences, x) and Load(RegistryPath.ElmeRix, x) read the same value.
        ''' Since .NET gives no fixed name for a duplicated enum number, ToString or Enum.GetName on
        ''' any of these may return any of the aliases, so code must not key anything on the name.
        ''' </summary>
        Preferences = ElmeRix
        CurrentUser = ElmeRix
        Application = ElmeRix
        MarketConnectionParameter = ElmeRix
        ''' <summary>
        ''' MilaTor equals JSSuite, so Load returns Nothing and Save returns False for it, just as
        ''' for JSSuite. CalraVia and DraraZo behave exactly like JSSheet and JSGet.
        ''' </summary>
        MilaTor = JSSuite
        CalraVia = JSSheet
        DraraZo = JSGet
    End Enum

    ''' <summary>
    ''' The primary members run from DataDirectory = 0 to Script5Arguments = 30 in the order
    ''' written, and every alias below reuses one of those numbers. The stored value names come from
    ''' the private string constants further down, never from the member names, so renaming a member
    ''' leaves stored data where it is, while changing one of those constants points existing
    ''' installs at a new, empty value.
    ''' </summary>
    Public Enum RegistryValue
        DataDirectory
        OutputSet
        ErrorRetry
        ServerAddress
        SaveLoginCredentials
        SaveTempDownloadDataFiles
        ShowGridIndicators
        AutoRefresh
        AutoRefreshTime
        AutoRefreshStart
        ''' <summary>
        ''' ThreadEnable is accepted only under JSSheet, in Load and in Save.
        ''' </summary>
        ThreadEnable
        ''' <summary>
        ''' Under any accepted path, Username and Password are read from and written to the shared
        ''' JSSuite key, so every application and every profile sees one saved login.
        ''' </summary>
        Username
        Password
        ApplicationLogEnable
        ApplicationLogSizeLimit
        ApplicationLogSystemStackDump

        'Script Settings
        Script1Name
        Script1Refresh
        Script1Arguments
        Script2Name
        Script2Refresh
        Script2Arguments
        Script3Name
        Script3Refresh
        Script3Arguments
        Script4Name
        Script4Refresh
        Script4Arguments
        Script5Name
        Script5Refresh
        Script5Arguments
        ''' <summary>
        ''' These names are numerically equal to their targets, so they read and write the very same
        ''' stored value. For example, Connection_SetID and DefaultOutputSet both resolve to
        ''' OutputSet, which is stored under the value name "OutputSet".
        ''' </summary>
        Connection_Username = Username
        Connection_Password = Password
        Connection_Server = ServerAddress
        Connection_SetID = OutputSet
        DefaultOutputSet = OutputSet
        Application_DataPath = DataDirectory
        ''' <summary>
        ''' Reading Application_ShowLogOnWindow reads the value stored as
        ''' "SaveTempDownloadDataFiles", with that setting's Boolean validation and its "False"
        ''' default.
        ''' </summary>
        Application_ShowLogOnWindow = SaveTempDownloadDataFiles
        ''' <summary>
        ''' Each slot's aliases collapse onto its three primary values. For example, ScriptPath1,
        ''' JSHistoryFile1Name and Application_RunScript1Content all equal Script1Arguments, so
        ''' saving through any one of them changes what the others load.
        ''' </summary>
        Application_RunScript1 = Script1Refresh
        Application_RunScript1Content = Script1Arguments
        Application_RunScript1Title = Script1Name
        ScriptPath1 = Script1Arguments
        ScriptDisplay1 = Script1Name
        ScriptHide1 = Script1Refresh
        JSHistoryFile1Name = Script1Arguments
        JSHistoryFile1Description = Script1Name
        Application_RunScript2 = Script2Refresh
        Application_RunScript2Content = Script2Arguments
        Application_RunScript2Title = Script2Name
        ScriptPath2 = Script2Arguments
        ScriptDisplay2 = Script2Name
        ScriptHide2 = Script2Refresh
        JSHistoryFile2Name = Script2Arguments
        JSHistoryFile2Description = Script2Name
        Application_RunScript3 = Script3Refresh
        Application_RunScript3Content = Script3Arguments
        Application_RunScript3Title = Script3Name
        ScriptPath3 = Script3Arguments
        ScriptDisplay3 = Script3Name
        ScriptHide3 = Script3Refresh
        JSHistoryFile3Name = Script3Arguments
        JSHistoryFile3Description = Script3Name
        Application_RunScript4 = Script4Refresh
        Application_RunScript4Content = Script4Arguments
        Application_RunScript4Title = Script4Name
        ScriptPath4 = Script4Arguments
        ScriptDisplay4 = Script4Name
        ScriptHide4 = Script4Refresh
        JSHistoryFile4Name = Script4Arguments
        JSHistoryFile4Description = Script4Name
        Application_RunScript5 = Script5Refresh
        Application_RunScript5Content = Script5Arguments
        Application_RunScript5Title = Script5Name
        ScriptPath5 = Script5Arguments
        ScriptDisplay5 = Script5Name
        ScriptHide5 = Script5Refresh
        JSHistoryFile5Name = Script5Arguments
        JSHistoryFile5Description = Script5Name
        ''' <summary>
        ''' ScriptRun and RunBackgroundScriptsOnLoad read AutoRefreshStart, and DailyRefreshTime
        ''' reads AutoRefreshTime. Like their targets, they are accepted only under ElmeRix.
        ''' </summary>
        ScriptRun = AutoRefreshStart
        RunBackgroundScriptsOnLoad = AutoRefreshStart
        DailyRefreshTime = AutoRefreshTime
        ' Names the program reads and discards: numbered past every value above, so Load serves
        ' none of them and returns Nothing.
        LastFutureOptionSetUpdate = 1000
        ''' <summary>
        ''' These take 1001 through 1011 in order. No Select Case in Save matches them either, so
        ''' Save returns False for them under every path.
        ''' </summary>
        DefaultLocalDataPath
        DefaultServerDataPath
        DefaultLocalOutputPath
        DefaultScriptPath
        DefaultReportTemplatePath
        DefaultReportTemplate
        JSHistoryFile1Path
        JSHistoryFile2Path
        JSHistoryFile3Path
        JSHistoryFile4Path
        JSHistoryFile5Path
    End Enum

    'Clsid
    Public Const ID As String = "{95A705A6-51D6-4976-A93C-4E1F2FE4E4B4}"

    'Error
    Public Const ErrorRetryRegistryValueDefault As String = "10"

    'Integration Setting
    Public Const Script1NameRegistryValueDefault As String = "Generate XML Integration File"
    Public Const Script1RefreshRegistryValueDefault As String = "False"
    ''' <summary>
    ''' With ProfileID "P2", GetOutputFilename turns outputFilename="JSData" into
    ''' outputFilename="JSData_P2". The %JSDIR% text is left alone, because it does not contain
    ''' "JSData", and nothing in this module expands it.
    ''' </summary>
    Public Const Script1ArgumentsRegistryValueDefault As String = "-outputView=11 -dateRange=1 -outputType=xml -outputDirectory=""%JSDIR%"" -outputFilename=""JSData"" -overwrite -indent"
    Public Const Script2NameRegistryValueDefault As String = "Generate Excel Integration File"
    Public Const Script2RefreshRegistryValueDefault As String = "False"
    ''' <summary>
    ''' With ProfileID "P2" this becomes outputFilename="JSData_P2", the same file name as slot 1
    ''' but with a different output type.
    ''' </summary>
    Public Const Script2ArgumentsRegistryValueDefault As String = "-outputView=11 -outputType=excel -outputDirectory=""%JSDIR%"" -outputFilename=""JSData"" -overwrite"
    Public Const Script3NameRegistryValueDefault As String = "Generate CQG Integration File"
    Public Const Script3RefreshRegistryValueDefault As String = "False"
    ''' <summary>
    ''' The file name "JSD" does not contain "JSData", so GetOutputFilename returns this text
    ''' unchanged whatever the profile is.
    ''' </summary>
    Public Const Script3ArgumentsRegistryValueDefault As String = "-outputView=31 -outputType=excel -outputDirectory=""%JSDIR%"" -outputFilename=""JSD"" -outputExcelSheet=""Sheet1"" -overwrite"
    Public Const Script4NameRegistryValueDefault As String = "Generate TT Integration File"
    Public Const Script4RefreshRegistryValueDefault As String = "False"
    ''' <summary>
    ''' With ProfileID "P2", "JSData_TT" becomes "JSData_P2_TT", because Replace matches the leading
    ''' "JSData" inside the longer name.
    ''' </summary>
    Public Const Script4ArgumentsRegistryValueDefault As String = "-outputView=21 -outputType=excel -outputDirectory=""%JSDIR%"" -outputFilename=""JSData_TT"" -outputExcelSheet=""Sheet1"" -overwrite"
    Public Const Script5NameRegistryValueDefault As String = "Generate SC Integration File"
    Public Const Script5RefreshRegistryValueDefault As String = "False"
    ''' <summary>
    ''' String.Replace matches ordinally and is case-sensitive, so "js_data" is not matched by
    ''' "JSData" and this default is never given a profile suffix.
    ''' </summary>
    Public Const Script5ArgumentsRegistryValueDefault As String = "-outputView=11 -dateRange=3 -outputType=xml -outputFilename=""js_data"" -outputDirectory=""C:\SierraChart\Data"" -overwrite -indent"

    ''' <summary>
    ''' Only RegistryMigrationNeeded uses these roots, comparing them with an older location. The
    ''' keys that actually hold settings come from GetRegistryPathString, which appends a "\1"
    ''' subkey and, for three of the applications, an optional profile segment.
    ''' </summary>
    Private Const JSSuiteRegistryPath As String = "Software\SelmeRo\JSSuite"
    Private Const ElmeRixRegistryPath As String = "Software\SelmeRo\ElmeRix"
    Private Const JSSheetRegistryPath As String = "Software\SelmeRo\JSSheet"
    Private Const JSGetRegistryPath As String = "Software\SelmeRo\JSGet"

    'Common
    Private Const DataDirectoryRegistryValue As String = "DataDirectory"
    ''' <summary>
    ''' The default is stored as literal text. No code here substitutes the placeholder.
    ''' </summary>
    Private Const DataDirectoryRegistryValueDefault As String = "%JSDIR%"
    Private Const OutputSetRegistryValue As String = "OutputSet"
    ''' <summary>
    ''' OutputSet is read with no validation and never converted to a number, so the text, including
    ''' its leading zeros, comes back exactly as it was stored.
    ''' </summary>
    Private Const OutputSetRegistryValueDefault As String = "00000010"
    Private Const ErrorRetryRegistryValue As String = "ErrorRetry"
    Private Const ServerAddressRegistryValue As String = "ServerAddress"
    ''' <summary>
    ''' ServerAddress is read without validation, so any stored text, including an empty string, is
    ''' returned in place of this default.
    ''' </summary>
    Private Const ServerAddressRegistryValueDefault As String = "ftp.marketfeed.example"
    Private Const SaveLoginCredentialsRegistryValue As String = "SaveLoginCredentials"
    ''' <summary>
    ''' The value is read with Boolean validation, so stored text that fails the check makes Load
    ''' return "True" and leaves the stored text as it was.
    ''' </summary>
    Private Const SaveLoginCredentialsRegistryValueDefault As String = "True"
    Private Const SaveTempDownloadDataFilesRegistryValue As String = "SaveTempDownloadDataFiles"
    Private Const SaveTempDownloadDataFilesRegistryValueDefault As String = "False"

    'Desktop Only
    Private Const ShowGridIndicatorsRegistryValue As String = "ShowGridIndicators"
    Private Const ShowGridIndicatorsRegistryValueDefault As String = "True"
    Private Const ShowTradeDatesRegistryValue As String = "ShowTradeDates"
    Private Const ShowTradeDatesRegistryValueDefault As String = "True"
    Private Const AutoRefreshStartRegistryValue As String = "AutoRefreshStart"
    Private Const AutoRefreshStartRegistryValueDefault As String = "False"
    Private Const AutoRefreshRegistryValue As String = "AutoRefresh"
    Private Const AutoRefreshRegistryValueDefault As String = "True"
    Private Const AutoRefreshTimeRegistryValue As String = "AutoRefreshTime"
    ''' <summary>
    ''' This is a field and not a Const, because DateTime.ToString is not a constant expression. It
    ''' is evaluated once, under the culture current at that moment, so its text format depends on
    ''' the machine. AutoRefreshTime is read without validation, so stored text in any format is
    ''' returned unchanged.
    ''' </summary>
    Private AutoRefreshTimeRegistryValueDefault As String = (#1/1/1970 1:00:00 AM#).ToString()
    Private Const ThreadEnableRegistryValue As String = "ThreadEnable"
    Private Const ThreadEnableRegistryValueDefault As String = "False"
    ''' <summary>
    ''' ApplicationLogEnable and ApplicationLogSystemStackDump use Boolean validation. When Load
    ''' fails on either of them, it shows a message box and writes nothing to the application log.
    ''' </summary>
    Private Const ApplicationLogEnableRegistryValue As String = "ApplicationLogEnable"
    Private Const ApplicationLogEnableRegistryValueDefault As String = "False"
    Private Const ApplicationLogSizeLimitRegistryValue As String = "ApplicationLogSizeLimit"
    ''' <summary>
    ''' Load reads this with integer validation under all three application keys.
    ''' </summary>
    Private Const ApplicationLogSizeLimitRegistryValueDefault As String = "5000"
    Private Const ApplicationLogSystemStackDumpRegistryValue As String = "ApplicationLogSystemStackDump"
    Private Const ApplicationLogSystemStackDumpRegistryValueDefault As String = "False"

    'Script Settings
    Private Const Script1NameRegistryValue As String = "Script1Name"
    Private Const Script1RefreshRegistryValue As String = "Script1Refresh"
    Private Const Script1ArgumentsRegistryValue As String = "Script1Arguments"

    Private Const Script2NameRegistryValue As String = "Script2Name"
    Private Const Script2RefreshRegistryValue As String = "Script2Refresh"
    Private Const Script2ArgumentsRegistryValue As String = "Script2Arguments"

    Private Const Script3NameRegistryValue As String = "Script3Name"
    Private Const Script3RefreshRegistryValue As String = "Script3Refresh"
    Private Const Script3ArgumentsRegistryValue As String = "Script3Arguments"

    Private Const Script4NameRegistryValue As String = "Script4Name"
    Private Const Script4RefreshRegistryValue As String = "Script4Refresh"
    Private Const Script4ArgumentsRegistryValue As String = "Script4Arguments"

    Private Const Script5NameRegistryValue As String = "Script5Name"
    Private Const Script5RefreshRegistryValue As String = "Script5Refresh"
    Private Const Script5ArgumentsRegistryValue As String = "Script5Arguments"

    ''' <summary>
    ''' The credential value names are short fixed strings under the JSSuite key. Load and Save pass
    ''' the data through DecryptCredential and EncryptCredential, while MigrateOldRegistryValues
    ''' copies it as stored text with neither call.
    ''' </summary>
    Private Const UsernameRegistryValue As String = "2"
    Private Const UsernameRegistryValueDefault As String = ""
    Private Const PasswordRegistryValue As String = "1"
    Private Const PasswordRegistryValueDefault As String = ""

#End Region

#Region "Public Functions"

    ''' <summary>
    ''' Picks a case first by application and then by setting, and hands the key name, default and
    ''' validation flags to ReadRegistrySetting. Any pair it does not accept returns Nothing without
    ''' touching the registry. A matched pair can write its default the first time it is read. Any
    ''' exception is also turned into Nothing, never into the default. For example, Load(ElmeRix,
    ''' ThreadEnable) returns Nothing, while Load(JSSheet, ThreadEnable) returns the stored flag or
    ''' "False".
    ''' </summary>
    Public Function Load(path As RegistryPath, value As RegistryValue) As String

        Dim loadSettingValue As String = Nothing

        Try
            Select Case path
                ' The ElmeRix branch accepts every primary setting except ThreadEnable.
                Case RegistryPath.ElmeRix
                    Select Case value
                        Case RegistryValue.DataDirectory
                            loadSettingValue = ReadRegistrySetting(
                                RegistryPath.ElmeRix,
                                DataDirectoryRegistryValue,
                                DataDirectoryRegistryValueDefault)
                        Case RegistryValue.OutputSet
                            loadSettingValue = ReadRegistrySetting(
                                RegistryPath.ElmeRix,
                                OutputSetRegistryValue,
                                OutputSetRegistryValueDefault)
                        ' The flags False, True ask for integer validation only. For example,
                        ' stored "ten" makes Load return "10" while "ten" stays in the registry,
                        ' so every later Load falls back again until a valid number is saved.
                        Case RegistryValue.ErrorRetry
                            loadSettingValue = ReadRegistrySetting(
                                RegistryPath.ElmeRix,
                                ErrorRetryRegistryValue,
                                ErrorRetryRegistryValueDefault,
                                False,
                                True)
                        Case RegistryValue.ServerAddress
                            loadSettingValue = ReadRegistrySetting(
                                RegistryPath.ElmeRix,
                                ServerAddressRegistryValue,
                                ServerAddressRegistryValueDefault)
                        ' The single True turns on Boolean validation. Stored text that
                        ' Utilities.Utilities.IsBoolean rejects yields the default "True".
                        Case RegistryValue.SaveLoginCredentials
                            loadSettingValue = ReadRegistrySetting(
                                RegistryPath.ElmeRix,
                                SaveLoginCredentialsRegistryValue,
                                SaveLoginCredentialsRegistryValueDefault,
                                True)
                        Case RegistryValue.SaveTempDownloadDataFiles
                            loadSettingValue = ReadRegistrySetting(
                                RegistryPath.ElmeRix,
                                SaveTempDownloadDataFilesRegistryValue,
                                SaveTempDownloadDataFilesRegistryValueDefault,
                                True)
                        Case RegistryValue.ShowGridIndicators  'Desktop Only
                            loadSettingValue = ReadRegistrySetting(
                                RegistryPath.ElmeRix,
                                ShowGridIndicatorsRegistryValue,
                                ShowGridIndicatorsRegistryValueDefault,
                                True)
                        Case RegistryValue.AutoRefresh
                            loadSettingValue = ReadRegistrySetting(
                                RegistryPath.ElmeRix,
                                AutoRefreshRegistryValue,
                                AutoRefreshRegistryValueDefault,
                                True)
                        ' No validation flag is passed, so whatever text was saved comes back
                        ' unchanged.
                        Case RegistryValue.AutoRefreshTime
                            loadSettingValue = ReadRegistrySetting(
                                RegistryPath.ElmeRix,
                                AutoRefreshTimeRegistryValue,
                                AutoRefreshTimeRegistryValueDefault)
                        Case RegistryValue.AutoRefreshStart
                            loadSettingValue = ReadRegistrySetting(
                                RegistryPath.ElmeRix,
                                AutoRefreshStartRegistryValue,
                                AutoRefreshStartRegistryValueDefault,
                                True)
                        ' Integer validation applies. An empty stored string is passed to
                        ' IsInteger like any other text, and the default is used only if that
                        ' check fails.
                        Case RegistryValue.ApplicationLogSizeLimit
                            loadSettingValue = ReadRegistrySetting(
                                RegistryPath.ElmeRix,
                                ApplicationLogSizeLimitRegistryValue,
                                ApplicationLogSizeLimitRegistryValueDefault,
                                False, True)
                        Case RegistryValue.ApplicationLogEnable
                            loadSettingValue = ReadRegistrySetting(
                                RegistryPath.ElmeRix,
                                ApplicationLogEnableRegistryValue,
                                ApplicationLogEnableRegistryValueDefault,
                                True)
                        Case RegistryValue.ApplicationLogSystemStackDump
                            loadSettingValue = ReadRegistrySetting(
                                RegistryPath.ElmeRix,
                                ApplicationLogSystemStackDumpRegistryValue,
                                ApplicationLogSystemStackDumpRegistryValueDefault,
                                True)

                        'Script Settings
                        Case RegistryValue.Script1Name
                            loadSettingValue = ReadRegistrySetting(
                                RegistryPath.ElmeRix,
                                Script1NameRegistryValue,
                                Script1NameRegistryValueDefault)
                        Case RegistryValue.Script1Refresh
                            loadSettingValue = ReadRegistrySetting(
                                RegistryPath.ElmeRix,
                                Script1RefreshRegistryValue,
                                Script1RefreshRegistryValueDefault,
                                True)
                        ' The fallback is rebuilt from GlobalDefine.ProfileID on every call, but
                        ' it matters only when the value is absent. At that point it is also
                        ' written, so the suffix chosen then stays stored.
                        Case RegistryValue.Script1Arguments
                            loadSettingValue = ReadRegistrySetting(
                                RegistryPath.ElmeRix,
                                Script1ArgumentsRegistryValue,
                                GetOutputFilename(Script1ArgumentsRegistryValueDefault, "JSData", GlobalDefine.ProfileID))
                        Case RegistryValue.Script2Name
                            loadSettingValue = ReadRegistrySetting(
                                RegistryPath.ElmeRix,
                                Script2NameRegistryValue,
                                Script2NameRegistryValueDefault)
                        Case RegistryValue.Script2Refresh
                            loadSettingValue = ReadRegistrySetting(
                                RegistryPath.ElmeRix,
                                Script2RefreshRegistryValue,
                                Script2RefreshRegistryValueDefault,
                                True)
                        Case RegistryValue.Script2Arguments
                            loadSettingValue = ReadRegistrySetting(
                                RegistryPath.ElmeRix,
                                Script2ArgumentsRegistryValue,
                                GetOutputFilename(Script2ArgumentsRegistryValueDefault, "JSData", GlobalDefine.ProfileID))
                        Case RegistryValue.Script3Name
                            loadSettingValue = ReadRegistrySetting(
                                RegistryPath.ElmeRix,
                                Script3NameRegistryValue,
                                Script3NameRegistryValueDefault)
                        Case RegistryValue.Script3Refresh
                            loadSettingValue = ReadRegistrySetting(
                                RegistryPath.ElmeRix,
                                Script3RefreshRegistryValue,
                                Script3RefreshRegistryValueDefault,
                                True)
                        Case RegistryValue.Script3Arguments
                            loadSettingValue = ReadRegistrySetting(
                                RegistryPath.ElmeRix,
                                Script3ArgumentsRegistryValue,
                                GetOutputFilename(Script3ArgumentsRegistryValueDefault, "JSData", GlobalDefine.ProfileID))
                        Case RegistryValue.Script4Name
                            loadSettingValue = ReadRegistrySetting(
                                RegistryPath.ElmeRix,
                                Script4NameRegistryValue,
                                Script4NameRegistryValueDefault)
                        Case RegistryValue.Script4Refresh
                            loadSettingValue = ReadRegistrySetting(
                                RegistryPath.ElmeRix,
                                Script4RefreshRegistryValue,
                                Script4RefreshRegistryValueDefault,
                                True)
                        Case RegistryValue.Script4Arguments
                            loadSettingValue = ReadRegistrySetting(
                                RegistryPath.ElmeRix,
                                Script4ArgumentsRegistryValue,
                                GetOutputFilename(Script4ArgumentsRegistryValueDefault, "JSData", GlobalDefine.ProfileID))
                        Case RegistryValue.Script5Name
                            loadSettingValue = ReadRegistrySetting(
                                RegistryPath.ElmeRix,
                                Script5NameRegistryValue,
                                Script5NameRegistryValueDefault)
                        Case RegistryValue.Script5Refresh
                            loadSettingValue = ReadRegistrySetting(
                                RegistryPath.ElmeRix,
                                Script5RefreshRegistryValue,
                                Script5RefreshRegistryValueDefault,
                                True)
                        Case RegistryValue.Script5Arguments
                            loadSettingValue = ReadRegistrySetting(
                                RegistryPath.ElmeRix,
                                Script5ArgumentsRegistryValue,
                                GetOutputFilename(Script5ArgumentsRegistryValueDefault, "JSData", GlobalDefine.ProfileID))

                        ' The credential comes from the shared JSSuite key whatever path was
                        ' passed. When it is missing, ReadRegistrySetting writes the empty default
                        ' as plain text, and that empty string is what DecryptCredential receives.
                        Case RegistryValue.Username
                            loadSettingValue = Encryption.Encryption.DecryptCredential(ReadRegistrySetting(
                                RegistryPath.JSSuite,
                                UsernameRegistryValue,
                                UsernameRegistryValueDefault))
                        Case RegistryValue.Password
                            loadSettingValue = Encryption.Encryption.DecryptCredential(ReadRegistrySetting(
                               RegistryPath.JSSuite,
                               PasswordRegistryValue,
                               PasswordRegistryValueDefault))
                        ' For ElmeRix, ThreadEnable is among the values that fall through to
                        ' Nothing.
                        Case Else
                            Return Nothing
                    End Select
                ' The JSSheet branch has no script, ShowGridIndicators or AutoRefresh cases. It is
                ' the only branch with ThreadEnable.
                Case RegistryPath.JSSheet
                    Select Case value
                        Case RegistryValue.DataDirectory
                            loadSettingValue = ReadRegistrySetting(
                                RegistryPath.JSSheet,
                                DataDirectoryRegistryValue,
                                DataDirectoryRegistryValueDefault)
                        Case RegistryValue.OutputSet
                            loadSettingValue = ReadRegistrySetting(
                                RegistryPath.JSSheet,
                                OutputSetRegistryValue,
                                OutputSetRegistryValueDefault)
                        Case RegistryValue.ErrorRetry
                            loadSettingValue = ReadRegistrySetting(
                                RegistryPath.JSSheet,
                                ErrorRetryRegistryValue,
                                ErrorRetryRegistryValueDefault,
                                False,
                                True)
                        Case RegistryValue.ServerAddress
                            loadSettingValue = ReadRegistrySetting(
                                RegistryPath.JSSheet,
                                ServerAddressRegistryValue,
                                ServerAddressRegistryValueDefault)
                        Case RegistryValue.SaveLoginCredentials
                            loadSettingValue = ReadRegistrySetting(
                                RegistryPath.JSSheet,
                                SaveLoginCredentialsRegistryValue,
                                SaveLoginCredentialsRegistryValueDefault,
                                True)
                        Case RegistryValue.SaveTempDownloadDataFiles
                            loadSettingValue = ReadRegistrySetting(
                                RegistryPath.JSSheet,
                                SaveTempDownloadDataFilesRegistryValue,
                                SaveTempDownloadDataFilesRegistryValueDefault,
                                True)
                        ' ThreadEnable is read with Boolean validation and falls back to "False".
                        Case RegistryValue.ThreadEnable
                            loadSettingValue = ReadRegistrySetting(
                                RegistryPath.JSSheet,
                                ThreadEnableRegistryValue,
                                ThreadEnableRegistryValueDefault,
                                True)
                        Case RegistryValue.ApplicationLogSizeLimit
                            loadSettingValue = ReadRegistrySetting(
                                RegistryPath.JSSheet,
                                ApplicationLogSizeLimitRegistryValue,
                                ApplicationLogSizeLimitRegistryValueDefault,
                                False, True)
                        Case RegistryValue.ApplicationLogEnable
                            loadSettingValue = ReadRegistrySetting(
                                RegistryPath.JSSheet,
                                ApplicationLogEnableRegistryValue,
                                ApplicationLogEnableRegistryValueDefault,
                                True)
                        Case RegistryValue.ApplicationLogSystemStackDump
                            loadSettingValue = ReadRegistrySetting(
                                RegistryPath.JSSheet,
                                ApplicationLogSystemStackDumpRegistryValue,
                                ApplicationLogSystemStackDumpRegistryValueDefault,
                                True)
                        Case RegistryValue.Username
                            loadSettingValue = Encryption.Encryption.DecryptCredential(ReadRegistrySetting(
                                RegistryPath.JSSuite,
                                UsernameRegistryValue,
                                UsernameRegistryValueDefault))
                        Case RegistryValue.Password
                            loadSettingValue = Encryption.Encryption.DecryptCredential(ReadRegistrySetting(
                               RegistryPath.JSSuite,
                               PasswordRegistryValue,
                               PasswordRegistryValueDefault))
                        Case Else
                            Return Nothing
                    End Select
                ' The JSGet branch has no DataDirectory or SaveLoginCredentials case, so both
                ' return Nothing here.
                Case RegistryPath.JSGet
                    Select Case value
                        Case RegistryValue.OutputSet
                            loadSettingValue = ReadRegistrySetting(
                                RegistryPath.JSGet,
                                OutputSetRegistryValue,
                                OutputSetRegistryValueDefault)
                        ' No validation flags are passed here, unlike the ElmeRix and JSSheet
                        ' cases for the same setting.
                        Case RegistryValue.ErrorRetry
                            loadSettingValue = ReadRegistrySetting(
                                RegistryPath.JSGet,
                                ErrorRetryRegistryValue,
                                ErrorRetryRegistryValueDefault)
                        Case RegistryValue.ServerAddress
                            loadSettingValue = ReadRegistrySetting(
                                RegistryPath.JSGet,
                                ServerAddressRegistryValue,
                                ServerAddressRegistryValueDefault)
                        Case RegistryValue.ApplicationLogSizeLimit
                            loadSettingValue = ReadRegistrySetting(
                                RegistryPath.JSGet,
                                ApplicationLogSizeLimitRegistryValue,
                                ApplicationLogSizeLimitRegistryValueDefault,
                                False, True)
                        Case RegistryValue.ApplicationLogEnable
                            loadSettingValue = ReadRegistrySetting(
                                RegistryPath.JSGet,
                                ApplicationLogEnableRegistryValue,
                                ApplicationLogEnableRegistryValueDefault,
                                True)
                        Case RegistryValue.ApplicationLogSystemStackDump
                            loadSettingValue = ReadRegistrySetting(
                                RegistryPath.JSGet,
                                ApplicationLogSystemStackDumpRegistryValue,
                                ApplicationLogSystemStackDumpRegistryValueDefault,
                                True)
                        Case RegistryValue.SaveTempDownloadDataFiles
                            loadSettingValue = ReadRegistrySetting(
                                RegistryPath.JSGet,
                                SaveTempDownloadDataFilesRegistryValue,
                                SaveTempDownloadDataFilesRegistryValueDefault,
                                True)
                        Case RegistryValue.Username
                            loadSettingValue = Encryption.Encryption.DecryptCredential(ReadRegistrySetting(
                                RegistryPath.JSSuite,
                                UsernameRegistryValue,
                                UsernameRegistryValueDefault))
                        Case RegistryValue.Password
                            loadSettingValue = Encryption.Encryption.DecryptCredential(ReadRegistrySetting(
                               RegistryPath.JSSuite,
                               PasswordRegistryValue,
                               PasswordRegistryValueDefault))
                        Case Else
                            Return Nothing
                    End Select
                ' JSSuite and its alias, and any number outside the four path values, end here.
                Case Else
                    Return Nothing
            End Select
            Return (loadSettingValue)
        Catch ex As Exception
            ' ReadRegistryString and WriteRegistryString catch and log their own exceptions, so
            ' this handler receives only exceptions raised elsewhere in the call. VB's Or
            ' evaluates both comparisons, which is harmless here because both are simple enum
            ' tests.
            If value = RegistryValue.ApplicationLogEnable Or value = RegistryValue.ApplicationLogSystemStackDump Then
                ' The title is the name of the assembly whose code called Load.
                MessageBox.Show("Error encountered reading the registry.", Reflection.Assembly.GetCallingAssembly.GetName.Name, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                Debug.ApplicationLog.WriteException(ex, ID, "262")
            End If
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Accepts the same path and setting pairs as Load, maps each to its value name, and writes
    ''' newSetting with no validation. For example, Save(ElmeRix, AutoRefresh, "maybe") stores
    ''' "maybe", and the next Load of it returns "True" because Boolean validation rejects the
    ''' stored text. Pairs that are not accepted return False without touching the registry.
    ''' </summary>
    Public Function Save(path As RegistryPath, value As RegistryValue, newSetting As String) As Boolean
        Try
            Select Case path
                Case RegistryPath.ElmeRix
                    Select Case value
                        ' Each non-credential case writes under the key for the current profile,
                        ' so the same call writes to a different subkey after
                        ' GlobalDefine.ProfileID changes.
                        Case RegistryValue.DataDirectory
                            WriteRegistryString(
                            GetRegistryPathString(RegistryPath.ElmeRix),
                            DataDirectoryRegistryValue,
                            newSetting)
                        Case RegistryValue.OutputSet
                            WriteRegistryString(
                            GetRegistryPathString(RegistryPath.ElmeRix),
                            OutputSetRegistryValue,
                            newSetting)
                        Case RegistryValue.ErrorRetry
                            WriteRegistryString(
                            GetRegistryPathString(RegistryPath.ElmeRix),
                            ErrorRetryRegistryValue,
                            newSetting)
                        Case RegistryValue.ServerAddress
                            WriteRegistryString(
                            GetRegistryPathString(RegistryPath.ElmeRix),
                            ServerAddressRegistryValue,
                            newSetting)
                        Case RegistryValue.SaveLoginCredentials
                            WriteRegistryString(
                            GetRegistryPathString(RegistryPath.ElmeRix),
                            SaveLoginCredentialsRegistryValue,
                            newSetting)
                        Case RegistryValue.ShowGridIndicators  'Desktop Only
                            WriteRegistryString(
                            GetRegistryPathString(RegistryPath.ElmeRix),
                            ShowGridIndicatorsRegistryValue,
                            newSetting)
                        Case RegistryValue.AutoRefresh
                            WriteRegistryString(
                            GetRegistryPathString(RegistryPath.ElmeRix),
                            AutoRefreshRegistryValue,
                            newSetting)
                        Case RegistryValue.AutoRefreshTime
                            WriteRegistryString(
                            GetRegistryPathString(RegistryPath.ElmeRix),
                            AutoRefreshTimeRegistryValue,
                            newSetting)
                        Case RegistryValue.AutoRefreshStart
                            WriteRegistryString(
                            GetRegistryPathString(RegistryPath.ElmeRix),
                            AutoRefreshStartRegistryValue,
                            newSetting)
                        Case RegistryValue.SaveTempDownloadDataFiles
                            WriteRegistryString(
                            GetRegistryPathString(RegistryPath.ElmeRix),
                            SaveTempDownloadDataFilesRegistryValue,
                            newSetting)
                        Case RegistryValue.ApplicationLogEnable
                            WriteRegistryString(
                            GetRegistryPathString(RegistryPath.ElmeRix),
                            ApplicationLogEnableRegistryValue,
                            newSetting)
                        Case RegistryValue.ApplicationLogSizeLimit
                            WriteRegistryString(
                            GetRegistryPathString(RegistryPath.ElmeRix),
                            ApplicationLogSizeLimitRegistryValue,
                            newSetting)
                        Case RegistryValue.ApplicationLogSystemStackDump
                            WriteRegistryString(
                            GetRegistryPathString(RegistryPath.ElmeRix),
                            ApplicationLogSystemStackDumpRegistryValue,
                            newSetting)

                        'Script Settings
                        Case RegistryValue.Script1Name
                            WriteRegistryString(
                            GetRegistryPathString(RegistryPath.ElmeRix),
                            Script1NameRegistryValue,
                            newSetting)
                        Case RegistryValue.Script1Refresh
                            WriteRegistryString(
                            GetRegistryPathString(RegistryPath.ElmeRix),
                            Script1RefreshRegistryValue,
                            newSetting)
                        Case RegistryValue.Script1Arguments
                            WriteRegistryString(
                            GetRegistryPathString(RegistryPath.ElmeRix),
                            Script1ArgumentsRegistryValue,
                            newSetting)
                        Case RegistryValue.Script2Name
                            WriteRegistryString(
                            GetRegistryPathString(RegistryPath.ElmeRix),
                            Script2NameRegistryValue,
                            newSetting)
                        Case RegistryValue.Script2Refresh
                            WriteRegistryString(
                            GetRegistryPathString(RegistryPath.ElmeRix),
                            Script2RefreshRegistryValue,
                            newSetting)
                        Case RegistryValue.Script2Arguments
                            WriteRegistryString(
                            GetRegistryPathString(RegistryPath.ElmeRix),
                            Script2ArgumentsRegistryValue,
                            newSetting)
                        Case RegistryValue.Script3Name
                            WriteRegistryString(
                            GetRegistryPathString(RegistryPath.ElmeRix),
                            Script3NameRegistryValue,
                            newSetting)
                        Case RegistryValue.Script3Refresh
                            WriteRegistryString(
                            GetRegistryPathString(RegistryPath.ElmeRix),
                            Script3RefreshRegistryValue,
                            newSetting)
                        Case RegistryValue.Script3Arguments
                            WriteRegistryString(
                            GetRegistryPathString(RegistryPath.ElmeRix),
                            Script3ArgumentsRegistryValue,
                            newSetting)
                        Case RegistryValue.Script4Name
                            WriteRegistryString(
                            GetRegistryPathString(RegistryPath.ElmeRix),
                            Script4NameRegistryValue,
                            newSetting)
                        Case RegistryValue.Script4Refresh
                            WriteRegistryString(
                            GetRegistryPathString(RegistryPath.ElmeRix),
                            Script4RefreshRegistryValue,
                            newSetting)
                        Case RegistryValue.Script4Arguments
                            WriteRegistryString(
                            GetRegistryPathString(RegistryPath.ElmeRix),
                            Script4ArgumentsRegistryValue,
                            newSetting)
                        Case RegistryValue.Script5Name
                            WriteRegistryString(
                            GetRegistryPathString(RegistryPath.ElmeRix),
                            Script5NameRegistryValue,
                            newSetting)
                        Case RegistryValue.Script5Refresh
                            WriteRegistryString(
                            GetRegistryPathString(RegistryPath.ElmeRix),
                            Script5RefreshRegistryValue,
                            newSetting)
                        Case RegistryValue.Script5Arguments
                            WriteRegistryString(
                            GetRegistryPathString(RegistryPath.ElmeRix),
                            Script5ArgumentsRegistryValue,
                            newSetting)
                        ' The credential is encrypted and then written to the shared JSSuite key.
                        ' Save(ElmeRix, Password, x) and Save(JSGet, Password, x) overwrite the
                        ' same stored value.
                        Case RegistryValue.Username
                            WriteRegistryString(
                            GetRegistryPathString(RegistryPath.JSSuite),
                            UsernameRegistryValue,
                            Encryption.Encryption.EncryptCredential(newSetting))
                        Case RegistryValue.Password
                            WriteRegistryString(
                            GetRegistryPathString(RegistryPath.JSSuite),
                            PasswordRegistryValue,
                            Encryption.Encryption.EncryptCredential(newSetting))
                        ' ThreadEnable and every value numbered 1000 or higher reach this case
                        ' under ElmeRix.
                        Case Else
                            Return False
                    End Select
                Case RegistryPath.JSSheet
                    Select Case value
                        Case RegistryValue.DataDirectory
                            WriteRegistryString(
                            GetRegistryPathString(RegistryPath.JSSheet),
                            DataDirectoryRegistryValue,
                            newSetting)
                        Case RegistryValue.OutputSet
                            WriteRegistryString(
                            GetRegistryPathString(RegistryPath.JSSheet),
                            OutputSetRegistryValue,
                            newSetting)
                        Case RegistryValue.ErrorRetry
                            WriteRegistryString(
                            GetRegistryPathString(RegistryPath.JSSheet),
                            ErrorRetryRegistryValue,
                            newSetting)
                        Case RegistryValue.ServerAddress
                            WriteRegistryString(
                            GetRegistryPathString(RegistryPath.JSSheet),
                            ServerAddressRegistryValue,
                            newSetting)
                        Case RegistryValue.SaveLoginCredentials
                            WriteRegistryString(
                            GetRegistryPathString(RegistryPath.JSSheet),
                            SaveLoginCredentialsRegistryValue,
                            newSetting)
                        ' This is the only Save case for ThreadEnable, which matches Load's
                        ' JSSheet-only handling of it.
                        Case RegistryValue.ThreadEnable  'Sheet Only
                            WriteRegistryString(
                            GetRegistryPathString(RegistryPath.JSSheet),
                            ThreadEnableRegistryValue,
                            newSetting)
                        Case RegistryValue.SaveTempDownloadDataFiles
                            WriteRegistryString(
                            GetRegistryPathString(RegistryPath.JSSheet),
                            SaveTempDownloadDataFilesRegistryValue,
                            newSetting)
                        Case RegistryValue.ApplicationLogEnable
                            WriteRegistryString(
                            GetRegistryPathString(RegistryPath.JSSheet),
                            ApplicationLogEnableRegistryValue,
                            newSetting)
                        Case RegistryValue.ApplicationLogSizeLimit
                            WriteRegistryString(
                            GetRegistryPathString(RegistryPath.JSSheet),
                            ApplicationLogSizeLimitRegistryValue,
                            newSetting)
                        Case RegistryValue.ApplicationLogSystemStackDump
                            WriteRegistryString(
                            GetRegistryPathString(RegistryPath.JSSheet),
                            ApplicationLogSystemStackDumpRegistryValue,
                            newSetting)
                        Case RegistryValue.Username
                            WriteRegistryString(
                            GetRegistryPathString(RegistryPath.JSSuite),
                            UsernameRegistryValue,
                            Encryption.Encryption.EncryptCredential(newSetting))
                        Case RegistryValue.Password
                            WriteRegistryString(
                            GetRegistryPathString(RegistryPath.JSSuite),
                            PasswordRegistryValue,
                            Encryption.Encryption.EncryptCredential(newSetting))
                        Case Else
                            Return False
                    End Select
                Case RegistryPath.JSGet
                    Select Case value
                        Case RegistryValue.OutputSet
                            WriteRegistryString(
                            GetRegistryPathString(RegistryPath.JSGet),
                            OutputSetRegistryValue,
                            newSetting)
                        Case RegistryValue.ErrorRetry
                            WriteRegistryString(
                            GetRegistryPathString(RegistryPath.JSGet),
                            ErrorRetryRegistryValue,
                            newSetting)
                        Case RegistryValue.ServerAddress
                            WriteRegistryString(
                            GetRegistryPathString(RegistryPath.JSGet),
                            ServerAddressRegistryValue,
                            newSetting)
                        Case RegistryValue.SaveTempDownloadDataFiles
                            WriteRegistryString(
                            GetRegistryPathString(RegistryPath.JSGet),
                            SaveTempDownloadDataFilesRegistryValue,
                            newSetting)
                        Case RegistryValue.ApplicationLogEnable
                            WriteRegistryString(
                            GetRegistryPathString(RegistryPath.JSGet),
                            ApplicationLogEnableRegistryValue,
                            newSetting)
                        Case RegistryValue.ApplicationLogSizeLimit
                            WriteRegistryString(
                            GetRegistryPathString(RegistryPath.JSGet),
                            ApplicationLogSizeLimitRegistryValue,
                            newSetting)
                        Case RegistryValue.ApplicationLogSystemStackDump
                            WriteRegistryString(
                            GetRegistryPathString(RegistryPath.JSGet),
                            ApplicationLogSystemStackDumpRegistryValue,
                            newSetting)
                        Case RegistryValue.Username
                            WriteRegistryString(
                            GetRegistryPathString(RegistryPath.JSSuite),
                            UsernameRegistryValue,
                            Encryption.Encryption.EncryptCredential(newSetting))
                        Case RegistryValue.Password
                            WriteRegistryString(
                            GetRegistryPathString(RegistryPath.JSSuite),
                            PasswordRegistryValue,
                            Encryption.Encryption.EncryptCredential(newSetting))
                        Case Else
                            Return False
                    End Select
                ' JSSuite, its alias and out-of-range numbers return False here.
                Case Else
                    Return False
            End Select
            ' True means a case matched and WriteRegistryString returned without throwing.
            Return True
        Catch ex As Exception
            ' Exceptions from the Encryption calls, or from anything else in the matched case that
            ' is not caught below it, end here and give False.
            Debug.ApplicationLog.WriteException(ex, ID, "400")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Builds the HKEY_CURRENT_USER subkey that holds the settings for one application. JSSuite
    ''' never includes the profile, so the saved credentials are shared by every application and
    ''' every profile. The other three keys gain "Profile\&lt;ProfileID&gt;" when
    ''' GlobalDefine.ProfileID is set. Example: with ProfileID "P2", JSSheet maps to
    ''' "Software\SelmeRo\JSSheet\Profile\P2\1", and with no profile it maps to
    ''' "Software\SelmeRo\JSSheet\1". Settings always live in a "\1" subkey, never directly in the
    ''' application roots named by the constants above.
    ''' </summary>
    Private Function GetRegistryPathString(path As RegistryPath) As String

        Dim registryPathString As String = Nothing

        ' Only a ProfileID that Is Nothing selects the layout without profiles, so any non-Nothing
        ' text is inserted into the key path as is.
        If GlobalDefine.ProfileID Is Nothing Then
            Select Case path
                Case RegistryPath.JSSuite
                    registryPathString = "Software\SelmeRo\JSSuite\1"
                Case RegistryPath.ElmeRix
                    registryPathString = "Software\SelmeRo\ElmeRix\1"
                Case RegistryPath.JSSheet
                    registryPathString = "Software\SelmeRo\JSSheet\1"
                Case RegistryPath.JSGet
                    registryPathString = "Software\SelmeRo\JSGet\1"
                ' No named member reaches this case, because every alias equals one of the four
                ' values above. Only a cast integer outside 0 to 3 does, and the Nothing it
                ' returns makes ReadRegistryString report the setting as missing.
                Case Else
                    Return Nothing
            End Select
        Else
            Select Case path
                Case RegistryPath.JSSuite
                    registryPathString = "Software\SelmeRo\JSSuite\1"
                Case RegistryPath.ElmeRix
                    registryPathString = "Software\SelmeRo\ElmeRix\Profile\" & GlobalDefine.ProfileID & "\1"
                Case RegistryPath.JSSheet
                    registryPathString = "Software\SelmeRo\JSSheet\Profile\" & GlobalDefine.ProfileID & "\1"
                Case RegistryPath.JSGet
                    registryPathString = "Software\SelmeRo\JSGet\Profile\" & GlobalDefine.ProfileID & "\1"
                Case Else
                    Return Nothing
            End Select
        End If

        Return registryPathString

    End Function

    ''' <summary>
    ''' Holds the read-with-default rule for every Load case, through three outcomes. A missing
    ''' value is written with its default and the default is returned. A present value that fails
    ''' the requested check returns the default without rewriting it. Anything else returns the
    ''' stored text. A stored empty string counts as present, because ReadRegistryString returns ""
    ''' and not Nothing.
    ''' </summary>
    Private Function ReadRegistrySetting(path As RegistryPath, value As String, defaultValue As String, Optional ByVal booleanValidation As Boolean = False, Optional ByVal integerValidation As Boolean = False) As String

        Dim readSettingValue As String = Nothing

        ' On a fresh profile, for example Load(ElmeRix, AutoRefresh) gets Nothing here because the
        ' key is missing. WriteRegistryString then creates the whole "\1" subkey and stores
        ' "True", and "True" is returned.
        If ReadRegistryString(GetRegistryPathString(path), value) Is Nothing Then
            WriteRegistryString(
            GetRegistryPathString(path),
            value,
            defaultValue)
            Return defaultValue
        End If

        ' The value is read a second time, through a fresh key open, to get the text that the
        ' existence test above already fetched.
        readSettingValue = ReadRegistryString(
            GetRegistryPathString(path),
            value)

        'Boolean validation
        If booleanValidation Then
            If Not Utilities.Utilities.IsBoolean(readSettingValue) Then
                ' Only the return value falls back. The rejected text stays stored until Save
                ' replaces it.
                Return defaultValue
            End If
            'Integer validation
        ElseIf integerValidation Then
            If Not Utilities.Utilities.IsInteger(readSettingValue) Then
                Return defaultValue
            End If
        End If

        Return readSettingValue

    End Function

#Region "Registry Read / Write"

    ''' <summary>
    ''' Returns Nothing in three cases: path is Nothing, the subkey does not exist, or the value
    ''' name is absent. Each of these makes ReadRegistrySetting treat the setting as missing and
    ''' write its default.
    ''' </summary>
    Public Function ReadRegistryString(ByVal path As String, ByVal key As String) As String
        'Name:          ReadRegistryString
        'Arguments:     path, key
        'Type:          String
        'Description:   Returns the string stored at
        '               HKEY_CURRENT_USER\[path]

        Dim subKey As RegistryKey = Nothing
        Dim readValue As String = Nothing

        Try
            If path IsNot Nothing Then
                ' The subkey is opened writable even though it is only read from.
                subKey = My.Computer.Registry.CurrentUser.OpenSubKey(path, True)
                If subKey IsNot Nothing Then
                    ' The default argument Nothing is what lets callers detect an absent value.
                    ' CStr turns a stored DWORD, for example 5, into "5", so values that were not
                    ' written by this module can still be read.
                    readValue = CStr(subKey.GetValue(key, Nothing))
                End If
            End If
            Return readValue
        Catch ex As Exception
            Debug.ApplicationLog.WriteException(ex, ID, "477")
            Return Nothing
        Finally
            ' Finally closes the key on every exit, including the early Return and the exception
            ' path.
            If subKey IsNot Nothing Then subKey.Close()
        End Try

    End Function

    ''' <summary>
    ''' The parameter named value is the registry value name, and newSetting is the data. Missing
    ''' parent keys are created first, so a write to a brand-new profile path succeeds without any
    ''' setup.
    ''' </summary>
    Public Function WriteRegistryString(ByVal path As String, ByVal value As String, ByVal newSetting As String) As Boolean

        Dim subKey As Microsoft.Win32.RegistryKey = Nothing
        Try
            If Not RegistryPathExists(path) Then
                If Not CreateRegistryPath(path) Then
                    Return False
                End If
            End If
            subKey = My.Computer.Registry.CurrentUser.OpenSubKey(path, True)
            ' Passing a String to SetValue stores a REG_SZ value and replaces any existing value
            ' of that name, whatever its type. SetValue rejects Nothing as data, and that
            ' exception is logged by the handler below.
            If subKey IsNot Nothing Then subKey.SetValue(value, newSetting)
            Return True
        Catch ex As Exception
            Debug.ApplicationLog.WriteException(ex, ID, "502")
            Return False
        Finally
            If subKey IsNot Nothing Then subKey.Close()
        End Try

    End Function

    ''' <summary>
    ''' The method works like ReadRegistryString with the arguments in reverse order, except that an
    ''' empty or omitted path returns Nothing straight away without opening any key.
    ''' </summary>
    Public Function ReadOldRegistryLocationString(ByVal key As String, Optional ByVal path As String = "") As String
        'Outdated
        Dim subKey As RegistryKey = Nothing
        Dim readValue As String = Nothing

        Try
            If path <> "" Then
                subKey = My.Computer.Registry.CurrentUser.OpenSubKey(path, True)
                If subKey IsNot Nothing Then
                    readValue = CStr(subKey.GetValue(key, Nothing))
                End If
            Else
                Return Nothing
            End If
            Return readValue
        Catch ex As Exception
            Debug.ApplicationLog.WriteException(ex, ID, "524")
            Return Nothing
        Finally
            If subKey IsNot Nothing Then subKey.Close()
        End Try

    End Function

    ''' <summary>
    ''' The method works like WriteRegistryString with the key name first and the path last.
    ''' </summary>
    Public Function WriteOldRegistryLocationString(ByVal key As String, ByVal val As String, Optional ByVal path As String = "") As Boolean

        Dim subKey As Microsoft.Win32.RegistryKey = Nothing

        Try
            If Not RegistryPathExists(path) Then
                If Not CreateRegistryPath(path) Then
                    Return False
                End If
            End If
            subKey = My.Computer.Registry.CurrentUser.OpenSubKey(path, True)
            If subKey IsNot Nothing Then subKey.SetValue(key, val)
            Return True
        Catch ex As Exception
            Debug.ApplicationLog.WriteException(ex, ID, "546")
            Return False
        Finally
            If subKey IsNot Nothing Then subKey.Close()
        End Try

    End Function

#End Region

#Region "Registry Path"

    ''' <summary>
    ''' Opening HKEY_CURRENT_USER itself with an empty name gives a writable handle, and
    ''' CreateSubKey on that handle creates every missing level of path in one call. CreateSubKey
    ''' opens the key if it already exists, so calling this again on the same path is harmless.
    ''' </summary>
    Public Function CreateRegistryPath(ByVal path As String) As Boolean

        Try
            Dim subKey As Microsoft.Win32.RegistryKey = Nothing
            'Set focus to the root
            subKey = My.Computer.Registry.CurrentUser.OpenSubKey("", True)
            If subKey IsNot Nothing Then
                Dim createdKey As Microsoft.Win32.RegistryKey = subKey.CreateSubKey(path)
                ' The key returned by CreateSubKey is closed at once, because callers reopen the
                ' path themselves when they need it.
                If createdKey IsNot Nothing Then createdKey.Close()
                subKey.Close()
            End If
            Return True
        Catch ex As Exception
            Debug.ApplicationLog.WriteException(ex, ID, "563")
            Return False
        End Try

    End Function

    Public Function DeleteRegistryPath(ByVal path As String) As Boolean

        Try
            Dim subKey As RegistryKey = Nothing
            ' This read-only open only tests whether the key exists. A missing path returns False
            ' without any delete being tried.
            subKey = My.Computer.Registry.CurrentUser.OpenSubKey(path)

            'Determine if the path exists
            If subKey IsNot Nothing Then

                subKey.Close()

                'Set focus to the root
                subKey = My.Computer.Registry.CurrentUser.OpenSubKey("", True)

                If subKey IsNot Nothing Then
                    ' With throwOnMissingSubKey set to True, a key removed between the test and
                    ' this call raises an exception, which is logged and gives False. The whole
                    ' subtree goes: deleting an application root also removes its "\1" subkey and
                    ' every profile subkey below it.
                    subKey.DeleteSubKeyTree(path, True)
                    subKey.Close()
                End If
                Return True
            End If

            Return False
        Catch ex As Exception
            Debug.ApplicationLog.WriteException(ex, ID, "587")
            Return False
        End Try

    End Function

    Public Function RegistryPathExists(path As String) As Boolean

        Try
            Dim subKey As Microsoft.Win32.RegistryKey = Nothing
            ' The key is opened read-only and closed at once. A Nothing path makes OpenSubKey
            ' throw ArgumentNullException, which is logged and returns False.
            subKey = My.Computer.Registry.CurrentUser.OpenSubKey(path, False)
            If subKey Is Nothing Then
                Return False
            End If
            subKey.Close()
            Return True
        Catch ex As Exception
            Debug.ApplicationLog.WriteException(ex, ID, "604")
            Return False
        End Try

    End Function

#End Region

#Region "Registry Migration"

    ''' <summary>
    ''' Returns True only when path exists and its text differs from the root constant of the chosen
    ''' application. For example, with ElmeRix, a different old key that exists gives True, while
    ''' the ElmeRix root itself or a missing key gives False. JSGet and any other value go to Case
    ''' Else.
    ''' </summary>
    Public Function RegistryMigrationNeeded(ByVal application As RegistryPath, path As String) As Boolean

        Select Case application
            Case RegistryPath.ElmeRix
                If RegistryPathExists(path) Then
                    If ElmeRixRegistryPath <> path Then Return True
                Else
                    Return False
                End If
            Case RegistryPath.JSSheet
                If RegistryPathExists(path) Then
                    If JSSheetRegistryPath <> path Then Return True
                Else
                    Return False
                End If
            Case RegistryPath.JSSuite
                If RegistryPathExists(path) Then
                    If JSSuiteRegistryPath <> path Then Return True
                Else
                    Return False
                End If
            Case Else
                Return False
        End Select
        ' This is reached when the path exists and is the same text as the application root.
        Return False

    End Function

    ''' <summary>
    ''' Copies the server address, the save-credentials flag and the grid-indicator flag into the
    ''' current ElmeRix settings key. That key is profile-specific when ProfileID is set. The
    ''' username and password go to the shared JSSuite key. Values absent from the old key are
    ''' skipped, while an empty string is copied. Old values are never deleted, so running this
    ''' again overwrites current settings with the old ones.
    ''' </summary>
    Public Function MigrateOldRegistryValues(ByVal oldPath As String) As Boolean

        ' The variable is reused for each value in turn. A copy is made only when the read returns
        ' non-Nothing text.
        Dim registryValue As String = ""

        Try
            'Server Address
            registryValue = ReadOldRegistryLocationString(ServerAddressRegistryValue, oldPath)
            If Not registryValue Is Nothing Then
                WriteRegistryString(
                    GetRegistryPathString(RegistryPath.ElmeRix),
                    ServerAddressRegistryValue,
                    registryValue)
            End If

            'Save Login Credentials
            registryValue = ReadOldRegistryLocationString(SaveLoginCredentialsRegistryValue, oldPath)
            If Not registryValue Is Nothing Then
                WriteRegistryString(
                    GetRegistryPathString(RegistryPath.ElmeRix),
                    SaveLoginCredentialsRegistryValue,
                    registryValue)
            End If

            'Show Grid Indicators
            registryValue = ReadOldRegistryLocationString(ShowGridIndicatorsRegistryValue, oldPath)
            If Not registryValue Is Nothing Then
                WriteRegistryString(
                    GetRegistryPathString(RegistryPath.ElmeRix),
                    ShowGridIndicatorsRegistryValue,
                    registryValue)
            End If

            'Username
            registryValue = ReadOldRegistryLocationString(UsernameRegistryValue, oldPath)
            If Not registryValue Is Nothing Then
                WriteRegistryString(
                    GetRegistryPathString(RegistryPath.JSSuite),
                    UsernameRegistryValue,
                    registryValue)
            End If

            'Password
            registryValue = ReadOldRegistryLocationString(PasswordRegistryValue, oldPath)
            If Not registryValue Is Nothing Then
                WriteRegistryString(
                    GetRegistryPathString(RegistryPath.JSSuite),
                    PasswordRegistryValue,
                    registryValue)
            End If
            ' ReadOldRegistryLocationString and WriteRegistryString catch their own exceptions, so
            ' a value that fails to copy is logged by them and does not stop the remaining copies.
            Return True
        Catch ex As Exception
            Debug.ApplicationLog.WriteException(ex, ID, "694")
            Return False
        End Try

    End Function

#End Region

#Region "Output File Name"

    ''' <summary>
    ''' Inserts "_" and the profile name after every occurrence of fileName, using ordinal,
    ''' case-sensitive String.Replace. A Nothing profile returns the input unchanged. For example,
    ''' with fileName "JSData" and profile "P2", "-outputFilename=JSData" becomes
    ''' "-outputFilename=JSData_P2". inputString must not be Nothing and fileName must not be empty
    ''' when a profile is given, because Replace throws in both cases.
    ''' </summary>
    Public Function GetOutputFilename(ByVal inputString As String, fileName As String, profileName As String) As String

        If Not profileName Is Nothing Then
            inputString = inputString.Replace(fileName, fileName & "_" & profileName)
        End If
        Return inputString

    End Function

#End Region

#End Region

End Module
End Namespace
