Imports System.IO
Imports SELVEREN.Library.Debug
Imports SELVEREN.Library.Registry

''' <summary>
''' Each test runs inside InProfile with the test profile, and every one that enables logging turns
''' it off again in a Finally block, so the other tests do not write log lines.
''' </summary>
Public Class LogTests

    ''' <summary>Where ApplicationLog keeps a profile's log (its own backslash joins, one name on Mono).</summary>
    Public Shared Function ProfileLogFile(profile As String) As String
        ' The path is built with literal backslashes after the temp path, as the log class builds
        ' it, and the profile name is appended to the file name.
        Return Path.GetTempPath() & "SelmeRo\Logs\ElmeRixApplicationLog_" & profile & ".txt"
    End Function

    ''' <summary>
    ''' The enable flag is stored as Boolean text and the limit as a line count in text form.
    ''' </summary>
    Private Shared Sub SaveLog(enable As Boolean, Optional sizeLimit As String = "5000")
        ApplicationSetting.Save(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.ApplicationLogEnable, enable.ToString())
        ApplicationSetting.Save(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.ApplicationLogSizeLimit, sizeLimit)
    End Sub

    <Fact>
    Public Sub EnabledLogIsTruncatedToItsLimitAndTagsExceptionsWithTheirID()
        InProfile(Sub()
                      ApplicationLog.Delete()
                      SaveLog(True, "3")
                      Try
                          For line As Integer = 1 To 5
                              ApplicationLog.WriteMessage("line " & line)
                          Next
                          ApplicationLog.Truncate()
                          Assert.Equal(3, File.ReadAllLines(ProfileLogFile(TestProfile)).Length)
                          Assert.EndsWith("line 5", File.ReadAllLines(ProfileLogFile(TestProfile)).Last())

                          ' The two ID parts are joined with a hyphen inside the braces, so
                          ' "{0A1B}" and "42" are expected as "{0A1B-42}".
                          ApplicationLog.WriteException(New InvalidOperationException("boom"), "{0A1B}", "42")
                      Finally
                          SaveLog(False)
                      End Try

                      Dim text As String = File.ReadAllText(ProfileLogFile(TestProfile))
                      Assert.Contains("EXCEPTION] Error: boom", text)
                      Assert.Contains("EXCEPTION] Id: {0A1B-42}", text)
                  End Sub)
    End Sub

    <Fact>
    Public Sub DisabledLogIsNotWritten()
        InProfile(Sub()
                      SaveLog(True)
                      ApplicationLog.WriteMessage("enabled")
                      SaveLog(False)
                      ApplicationLog.WriteMessage("disabled")
                      ApplicationLog.WriteException(New InvalidOperationException("disabled"), "{0A1B}", "43")

                      ' Both writes made while logging was disabled are dropped, so the last line
                      ' is still the one written while it was enabled.
                      Assert.EndsWith("enabled", File.ReadAllLines(ProfileLogFile(TestProfile)).Last())
                  End Sub)
    End Sub

    <Fact>
    Public Sub ReadingTheSettingsAtStartLogsNoException()
        InProfile(Sub()
                      SaveLog(True)
                      ' The number of parts from Split is one more than the number of exception
                      ' entries, so equal counts before and after mean that reading the settings
                      ' added none.
                      Dim before As Integer = File.ReadAllText(ProfileLogFile(TestProfile)).Split({"EXCEPTION] Error"}, StringSplitOptions.None).Length
                      Try
                          Initialization.ReadSettingFromRegistry()
                      Finally
                          SaveLog(False)
                      End Try

                      Assert.Equal(before, File.ReadAllText(ProfileLogFile(TestProfile)).Split({"EXCEPTION] Error"}, StringSplitOptions.None).Length)
                  End Sub)
    End Sub

    <Fact>
    Public Sub ProfileKeepsItsOwnSettingsAndLog()
        ' A random eight-character suffix gives a profile that has no stored settings yet.
        Dim otherProfile As String = "ElmeRixTestsOther" & Guid.NewGuid().ToString("N").Substring(0, 8)
        InProfile(Sub()
                      ApplicationSetting.Save(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.OutputSet, "11111111")
                      SaveLog(True)
                      Try
                          GlobalDefine.ProfileID = otherProfile
                          ' The fresh profile reads the default set "00000010" and has logging
                          ' disabled, which shows that settings are stored per profile.
                          Assert.Equal("00000010", ApplicationSetting.Load(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.OutputSet))
                          Assert.False(ApplicationLog.Enabled())
                          ApplicationLog.WriteMessage("other profile")

                          GlobalDefine.ProfileID = TestProfile
                          Assert.Equal("11111111", ApplicationSetting.Load(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.OutputSet))
                          ApplicationLog.WriteMessage("test profile")
                      Finally
                          SaveLog(False)
                          ' The other profile's registry key is removed in any case, so it cannot
                          ' affect later runs.
                          ApplicationSetting.DeleteRegistryPath("Software\SelmeRo\ElmeRix\Profile\" & otherProfile)
                      End Try

                      ' No log file exists for the other profile, because logging was disabled
                      ' there when it wrote.
                      Assert.False(File.Exists(ProfileLogFile(otherProfile)))
                      Assert.EndsWith("test profile", File.ReadAllLines(ProfileLogFile(TestProfile)).Last())
                  End Sub)
    End Sub

End Class
