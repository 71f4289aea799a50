Imports System.Threading
Imports SELVEREN.Library.Network
Imports SELVEREN.Library.Debug
Imports SELVEREN.Library.Utilities
Imports SELVEREN.Library.Registry
Imports SELVEREN.Form.Login
Imports SELVEREN.Data.Indicator
Imports SELVEREN.Data.PriceMap
Imports SELVEREN.Library.Task
Imports SELVEREN.My.Resources

Partial Public Class ElmeRixForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a resource key from the selected date and symbol and shows the matching rich-text
    ''' playbook entry. The key is "MKT_", then the state code for the indicator row, then the level
    ''' code for the price-map column. If either combo box has no selection, SelectedItem is Nothing
    ''' and ToString throws; the exception is logged and the playbook keeps its old text.
    ''' </summary>
    Private Sub PictureBox_TradeCommentary_Click(sender As Object, e As EventArgs) Handles PictureBox_TradeCommentary.Click

        Try
            Dim Symbol As String = Nothing
            Dim DateString As String = Nothing
            Dim Index As Integer = Nothing
            Dim MB_ColumnIndex As Integer = Nothing
            Dim MB_RowIndex As Integer = Nothing

            Symbol = ComboBox12_Futures_Symbols.SelectedItem.ToString()
            DateString = ComboBox10_Futures_Date.SelectedItem.ToString()
            ' The index found here feeds both the row and the column lookups below, so a date and
            ' symbol pair that does not match affects both codes.
            Index = MarketIndicator.FindIndex(DateString, Symbol)
            ' The column depends on the price map as well as the indicator entry, while the row
            ' below depends on the indicator entry alone.
            MB_ColumnIndex = MarketIndicator.MSB_Column(Index, MarketPriceMap, OutputStyle.Desktop)
            MB_RowIndex = MarketIndicator.MSB_Row(Index, OutputStyle.Desktop)
            Dim strategyName As String = Nothing
            ' For example, if MC_StateCode returns "X" for the row and MC_RLevelCode returns "2"
            ' for the column, the key is "MKT_X2". The key must match a resource name in Resource3
            ' exactly.
            strategyName = "MKT_" + MarketIndicator.MC_StateCode(MB_RowIndex) + MarketIndicator.MC_RLevelCode(MB_ColumnIndex)
            ' The "1" in the log text is a fixed literal, shared with the hedge handler.
            ApplicationLog.WriteMessage("Strategy   = " & "1" & ":" & strategyName)

            ' Resource3 holds the trade entries. The hedge handler reads the same kind of key from
            ' Resource6 instead.
            RichTextBox31_Playbook.Rtf = Resource3.ResourceManager.GetObject(strategyName)

        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, New System.Diagnostics.StackFrame().GetFileLineNumber)
        End Try

    End Sub

    ''' <summary>
    ''' Works like the trade commentary handler, but the key uses only the indicator row. The column
    ''' lookup is skipped, so the price map plays no part in choosing the text.
    ''' </summary>
    Private Sub PictureBox_HedgeCommentary_Click(sender As Object, e As EventArgs) Handles PictureBox_HedgeCommentary.Click

        Try
            Dim Symbol As String = Nothing
            Dim DateString As String = Nothing
            Dim Index As Integer = Nothing
            Dim MB_ColumnIndex As Integer = Nothing
            Dim MB_RowIndex As Integer = Nothing

            Symbol = ComboBox12_Futures_Symbols.SelectedItem.ToString()
            DateString = ComboBox10_Futures_Date.SelectedItem.ToString()
            Index = MarketIndicator.FindIndex(DateString, Symbol)
            MB_RowIndex = MarketIndicator.MSB_Row(Index, OutputStyle.Desktop)
            Dim strategyName As String = Nothing
            ' The suffix is always "0". For example, a state code of "X" gives the key "OPT_X0".
            strategyName = "OPT_" + MarketIndicator.MC_StateCode(MB_RowIndex) + "0"
            ApplicationLog.WriteMessage("Strategy   = " & "1" & ":" & strategyName)

            RichTextBox31_Playbook.Rtf = Resource6.ResourceManager.GetObject(strategyName)

        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, New System.Diagnostics.StackFrame().GetFileLineNumber)
        End Try

    End Sub

    ''' <summary>
    ''' Checks five registry script slots in order, 1 to 5. Each slot that is enabled is run with
    ''' its stored content and title. Each slot has its own Try block, so a failure in one slot is
    ''' logged under its own code and the later slots still run. silentFlag is passed unchanged to
    ''' every ScriptExecute call.
    ''' </summary>
    Private Sub RunScripts(Optional ByVal silentFlag As Boolean = False)

        Dim bFlag As Boolean = False
        Dim strScriptToExecute As String = Nothing
        Dim strScriptName As String = Nothing

        Try
            ' The stored value is converted to Boolean on assignment. A value that cannot be
            ' converted throws, and only this slot is skipped.
            bFlag = ApplicationSetting.Load(ApplicationSetting.RegistryPath.CurrentUser, ApplicationSetting.RegistryValue.Application_RunScript1)
            If bFlag Then
                strScriptToExecute = ApplicationSetting.Load(ApplicationSetting.RegistryPath.CurrentUser, ApplicationSetting.RegistryValue.Application_RunScript1Content)
                strScriptName = ApplicationSetting.Load(ApplicationSetting.RegistryPath.CurrentUser, ApplicationSetting.RegistryValue.Application_RunScript1Title)
                ' A missing or blank title falls back to the numbered label, so the name passed to
                ' ScriptExecute is never empty.
                If String.IsNullOrWhiteSpace(strScriptName) Then
                    strScriptName = "Integration Script 1"
                End If
                ' bFlag is always True here because the call sits inside If bFlag. The current
                ' indicator and price map are passed as they stand.
                TaskModule.ScriptExecute(strScriptName, strScriptToExecute, bFlag, MarketIndicator, MarketPriceMap, silentFlag)
            End If
        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "962")
        End Try

        ' The variables from slot 1 are reused. Every slot reassigns content and name before using
        ' them, so values from an earlier slot never reach a later call.
        Try
            bFlag = ApplicationSetting.Load(ApplicationSetting.RegistryPath.CurrentUser, ApplicationSetting.RegistryValue.Application_RunScript2)
            If bFlag Then
                strScriptToExecute = ApplicationSetting.Load(ApplicationSetting.RegistryPath.CurrentUser, ApplicationSetting.RegistryValue.Application_RunScript2Content)
                strScriptName = ApplicationSetting.Load(ApplicationSetting.RegistryPath.CurrentUser, ApplicationSetting.RegistryValue.Application_RunScript2Title)
                If String.IsNullOrWhiteSpace(strScriptName) Then
                    strScriptName = "Integration Script 2"
                End If
                TaskModule.ScriptExecute(strScriptName, strScriptToExecute, bFlag, MarketIndicator, MarketPriceMap, silentFlag)
            End If
        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "982")
        End Try

        Try
            bFlag = ApplicationSetting.Load(ApplicationSetting.RegistryPath.CurrentUser, ApplicationSetting.RegistryValue.Application_RunScript3)
            If bFlag Then
                strScriptToExecute = ApplicationSetting.Load(ApplicationSetting.RegistryPath.CurrentUser, ApplicationSetting.RegistryValue.Application_RunScript3Content)
                strScriptName = ApplicationSetting.Load(ApplicationSetting.RegistryPath.CurrentUser, ApplicationSetting.RegistryValue.Application_RunScript3Title)
                If String.IsNullOrWhiteSpace(strScriptName) Then
                    strScriptName = "Integration Script 3"
                End If
                TaskModule.ScriptExecute(strScriptName, strScriptToExecute, bFlag, MarketIndicator, MarketPriceMap, silentFlag)
            End If
        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "1002")
        End Try

        Try
            bFlag = ApplicationSetting.Load(ApplicationSetting.RegistryPath.CurrentUser, ApplicationSetting.RegistryValue.Application_RunScript4)
            If bFlag Then
                strScriptToExecute = ApplicationSetting.Load(ApplicationSetting.RegistryPath.CurrentUser, ApplicationSetting.RegistryValue.Application_RunScript4Content)
                strScriptName = ApplicationSetting.Load(ApplicationSetting.RegistryPath.CurrentUser, ApplicationSetting.RegistryValue.Application_RunScript4Title)
                If String.IsNullOrWhiteSpace(strScriptName) Then
                    strScriptName = "Integration Script 4"
                End If
                TaskModule.ScriptExecute(strScriptName, strScriptToExecute, bFlag, MarketIndicator, MarketPriceMap, silentFlag)
            End If
        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "1022")
        End Try

        Try
            bFlag = ApplicationSetting.Load(ApplicationSetting.RegistryPath.CurrentUser, ApplicationSetting.RegistryValue.Application_RunScript5)
            If bFlag Then
                strScriptToExecute = ApplicationSetting.Load(ApplicationSetting.RegistryPath.CurrentUser, ApplicationSetting.RegistryValue.Application_RunScript5Content)
                strScriptName = ApplicationSetting.Load(ApplicationSetting.RegistryPath.CurrentUser, ApplicationSetting.RegistryValue.Application_RunScript5Title)
                If String.IsNullOrWhiteSpace(strScriptName) Then
                    strScriptName = "Integration Script 5"
                End If
                TaskModule.ScriptExecute(strScriptName, strScriptToExecute, bFlag, MarketIndicator, MarketPriceMap, silentFlag)
            End If
        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "1042")
        End Try

    End Sub

    ''' <summary>
    ''' Scans every command-line argument for a "-profile=" prefix, ignoring case. The value after
    ''' the prefix keeps its original case. If several arguments match, the last one wins. For
    ''' example, "-Profile=Desk2" returns "Desk2". A bare "-profile=" or no match at all returns
    ''' Nothing, not an empty string.
    ''' </summary>
    Private Function GetProfileIDFromCommandLineArguments() As String
        Dim profileName As String = "-profile="
        Dim profileID As String = ""
        For Each arg As String In My.Application.CommandLineArgs
            If arg.ToLower.StartsWith(profileName) Then profileID = arg.Remove(0, profileName.Length)
        Next
        If profileID = "" Then Return Nothing
        Return (profileID)
    End Function

    ''' <summary>
    ''' Loads the indicator and price map, then rebuilds the UI. The steps run in order: stop the
    ''' timer, choose a data source, load both files, check that neither is empty, populate the UI,
    ''' restart the timer. Every failure throws a generic exception to the caller after logging the
    ''' original one. Because Timer1.Start is only reached at the end, the timer stays stopped after
    ''' any throw.
    ''' </summary>
    Private Sub LoadApplicationData(Optional ByVal reloadFlag As Boolean = False)

        StatusStrip1_Status.Text = "Disconnected."

        ' Stop Timer
        Timer1.Stop()

        Dim DataPath As String = Nothing
        Dim IndicatorTmpFile As String = Nothing
        Dim PmapTmpFile As String = Nothing
        Dim SetID As String = Nothing
        Dim IndicatorCsvFile As String = Nothing
        Dim PMapCsvFile As String = Nothing
        Dim LocalDataFiles As Boolean = False

        ' The set ID names the server files and the download temp files, and it becomes the
        ' indicator's set ID after a successful login.
        SetID = ApplicationSetting.Load(ApplicationSetting.RegistryPath.CurrentUser, ApplicationSetting.RegistryValue.Connection_SetID)
        DataPath = ExpendPath(ApplicationSetting.Load(ApplicationSetting.RegistryPath.CurrentUser, ApplicationSetting.RegistryValue.Application_DataPath))

        IndicatorCsvFile = CreateServerFilename(SetID, "indicator")
        PMapCsvFile = CreateServerFilename(SetID, "pmap")

        ApplicationLog.WriteMessage(">> LOADING APPLICATION DATA START", ApplicationLog.LogEntryType.Note)
        ApplicationLog.WriteMessage("Checking for local data files.", ApplicationLog.LogEntryType.Note)
        ApplicationLog.WriteMessage("Set 1 Indicator File: .\Data\Indicator.csv", ApplicationLog.LogEntryType.Note)
        ApplicationLog.WriteMessage("Set 1 Pmap File: .\Data\Pmap.csv", ApplicationLog.LogEntryType.Note)
        ApplicationLog.WriteMessage("Set 2 Indicator File: " & DataPath & "\" & IndicatorCsvFile, ApplicationLog.LogEntryType.Note)
        ApplicationLog.WriteMessage("Set 2 Pmap File: " & DataPath & "\" & PMapCsvFile, ApplicationLog.LogEntryType.Note)

        ' There are three sources, checked in priority order. The first is the fixed local
        ' filenames under .\Data, relative to the process current directory. The second is the
        ' set-specific names under the configured data path. The third is a server download. A
        ' source counts only when both of its files exist; a lone file falls through to the next
        ' source. And evaluates both sides.
        If System.IO.File.Exists(IO.Path.Combine("Data", GlobalDefine.LocalIndicatorFilename)) And System.IO.File.Exists(IO.Path.Combine("Data", GlobalDefine.LocalPriceMapFilename)) Then
            ApplicationLog.WriteMessage("Loading local data files in: .\Data", ApplicationLog.LogEntryType.Note)
            StatusStrip1_Status.Text = "Loading local data files in: .\Data"
            LocalDataFiles = True
            ' DataPath is replaced so the later Path.Combine calls resolve to the relative Data
            ' folder rather than the configured path.
            DataPath = "Data"
            IndicatorTmpFile = GlobalDefine.LocalIndicatorFilename
            PmapTmpFile = GlobalDefine.LocalPriceMapFilename
        ElseIf System.IO.File.Exists(IO.Path.Combine(DataPath, IndicatorCsvFile)) And System.IO.File.Exists(IO.Path.Combine(DataPath, PMapCsvFile)) Then
            ApplicationLog.WriteMessage("Loading local data files in: " & DataPath, ApplicationLog.LogEntryType.Note)
            StatusStrip1_Status.Text = "Loading local data files in: " & DataPath
            LocalDataFiles = True
            IndicatorTmpFile = IndicatorCsvFile
            PmapTmpFile = PMapCsvFile
        Else
            Try

                ApplicationLog.WriteMessage("Loading server data files.", ApplicationLog.LogEntryType.Note)
                StatusStrip1_Status.Text = "Waiting to login..."

                LocalDataFiles = False

                ApplicationLog.WriteMessage("Loading Set: " & SetID, ApplicationLog.LogEntryType.Note)

                ' Downloads go to the temp directory under names built from the set ID and profile
                ' ID. These names differ from the server filenames given to the login form below.
                DataPath = DownloadTmpDirectory
                IndicatorTmpFile = CreateTmpFilename(SetID, ProfileID, "indicator")
                PmapTmpFile = CreateTmpFilename(SetID, ProfileID, "pmap")

                Dim loginForm As New LoginForm(ApplicationName.ElmeRix)

                loginForm.Username = ApplicationSetting.Load(ApplicationSetting.RegistryPath.CurrentUser, ApplicationSetting.RegistryValue.Connection_Username)
                loginForm.Password = ApplicationSetting.Load(ApplicationSetting.RegistryPath.CurrentUser, ApplicationSetting.RegistryValue.Connection_Password)
                loginForm.ServerAddress = ApplicationSetting.Load(ApplicationSetting.RegistryPath.CurrentUser, ApplicationSetting.RegistryValue.Connection_Server)
                loginForm.IndicatorFilename = CreateServerFilename(SetID, "indicator")
                loginForm.PriceMapFilename = CreateServerFilename(SetID, "pmap")
                loginForm.DownloadTmpDirectory = DataPath
                loginForm.DownloadTmpIndicatorFilename = IndicatorTmpFile
                loginForm.DownloadTmpPriceMapFilename = PmapTmpFile

                ' reloadFlag decides whether the login form's buttons start disabled or enabled,
                ' and it is also passed on through ReloadFlag.
                If reloadFlag Then
                    loginForm.DisableButtons()
                    loginForm.ReloadFlag = True
                Else
                    loginForm.EnableButtons()
                    loginForm.ReloadFlag = False
                End If

                ' The modal dialog blocks until it closes. The login and download happen inside
                ' it, so the temp names are read back afterwards in case the form changed them.
                loginForm.ShowDialog(Me)
                IndicatorTmpFile = loginForm.DownloadTmpIndicatorFilename
                PmapTmpFile = loginForm.DownloadTmpPriceMapFilename
                ' Quitting deletes the downloaded temp files unless the log-window setting is on,
                ' then ends the application. LocalDataFiles is always False in this branch, so
                ' only that setting decides whether the files are deleted. Exit Sub keeps the rest
                ' of the method from running.
                If loginForm.QuitButtonPressed Then
                    If ApplicationSetting.Load(ApplicationSetting.RegistryPath.CurrentUser, ApplicationSetting.RegistryValue.Application_ShowLogOnWindow) = False Then
                        If LocalDataFiles = False Then
                            ' If Local Files found then don't remove as in Debug Mode.
                            RemoveFile(IO.Path.Combine(DataPath, IndicatorTmpFile))
                            RemoveFile(IO.Path.Combine(DataPath, PmapTmpFile))
                        End If
                    End If
                    Me.Cursor = Cursors.Default
                    Application.Exit()
                    Exit Sub
                Else
                    ' Keep a copy of the username/password after first successful logon
                    If SaveLoginCredentialsSetting Then
                        ' These lines run only when SaveLoginCredentialsSetting is set. They write
                        ' whatever username and password the login form holds when it closes.
                        ApplicationSetting.Save(ApplicationSetting.RegistryPath.CurrentUser, ApplicationSetting.RegistryValue.Connection_Username, loginForm.Username)
                        ApplicationSetting.Save(ApplicationSetting.RegistryPath.CurrentUser, ApplicationSetting.RegistryValue.Connection_Password, loginForm.Password)
                    End If
                    ' When the login form reports an invalid set ID, the indicator falls back to
                    ' the default output set, while the requested set ID is not stored.
                    If loginForm.InvalidSetID Then
                        MarketIndicator.SetID = GlobalDefine.DefaultOutputSet
                    Else
                        MarketIndicator.SetID = SetID
                    End If
                End If

            Catch ex As Exception
                ApplicationLog.WriteException(ex, ID, "603")
                ' The original exception is logged under code 603. The caller receives only this
                ' generic message.
                Throw New Exception("Error downloading data.")
            End Try
        End If

        Try

            StatusStrip1_Status.Text = "Processing. Please Wait..."
            Me.Cursor = Cursors.WaitCursor
            ' DoEvents lets the status text and wait cursor repaint before the loads below block
            ' the UI thread.
            System.Windows.Forms.Application.DoEvents()

            ' Both files are parsed as CSV from the folder chosen above. The indicator is loaded
            ' before the price map.
            MarketIndicator.Load(IO.Path.Combine(DataPath, IndicatorTmpFile), MarketIndicator.FileType.CSV)
            MarketPriceMap.Load(IO.Path.Combine(DataPath, PmapTmpFile), MarketPriceMap.FileType.CSV)

            ' Remove temporary files (If not Debug option).
            If ApplicationSetting.Load(ApplicationSetting.RegistryPath.CurrentUser, ApplicationSetting.RegistryValue.Application_ShowLogOnWindow) = False Then
                If LocalDataFiles = False Then
                    ' If Local Files found then don't remove as in Debug Mode.
                    RemoveFile(IO.Path.Combine(DataPath, IndicatorTmpFile))
                    RemoveFile(IO.Path.Combine(DataPath, PmapTmpFile))
                End If
            End If

        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "1165")
            Me.Cursor = Cursors.Default
            ' The cursor is reset here because the throw skips the reset at the end of the method.
            Throw New Exception("Error processing downloaded data.")
        End Try

        Dim strCheck As String = Nothing

        ' A count of 1 or less counts as empty. If both are empty, the message is "Market
        ' Indicator Market PriceMap". If only the indicator is empty, it is "Market Indicator "
        ' with a trailing space. If both counts exceed 1, strCheck stays Nothing and loading
        ' continues.
        If MarketIndicator.Count <= 1 Then strCheck = "Market Indicator "
        If MarketPriceMap.Count <= 1 Then strCheck = strCheck + "Market PriceMap"

        If strCheck IsNot Nothing Then
            Me.Cursor = Cursors.Default
            Throw New Exception("Empty data file(s): " + strCheck)
        End If

        Try

            StatusStrip1_Status.Text = "Updating. Please Wait..."
            ' The UI is rebuilt in three steps, in this order, with DoEvents between them so the
            ' form repaints as each part finishes.
            UI_Functions.PopulateUserInterfaceComponents()
            System.Windows.Forms.Application.DoEvents()
            UI_Functions.SetUserInterfaceInitialState()
            System.Windows.Forms.Application.DoEvents()
            UI_Functions.ShowUserInterfaceParts()
            System.Windows.Forms.Application.DoEvents()

            ' reset back to default cursor
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "647")
            Me.Cursor = Cursors.Default
            Throw New Exception("Error updating user interface.")
        End Try

        ' Start Timer
        Timer1.Start()

        ' The status bar gets the duplicate warning instead of "Ready." when the loaded set
        ' contains duplicate symbols.
        StatusStrip1_Status.Text = ReadyMessage()

        ApplicationLog.WriteMessage(">> LOADING APPLICATION DATA END", ApplicationLog.LogEntryType.Note)

    End Sub

    ''' <summary>
    ''' Returns "Ready." unless the indicator reports duplicate symbols. For example, a
    ''' DuplicateCount of 3 gives "WARNING: 3 Duplicate Symbols Found in Set." If reading the count
    ''' throws, the error is logged and "Ready." is returned.
    ''' </summary>
    Public Function ReadyMessage() As String

        Dim status As String = "Ready."
        Try
            If MarketIndicator.DuplicateCount > 0 Then status = "WARNING: " + MarketIndicator.DuplicateCount.ToString() + " Duplicate Symbols Found in Set."
            Return (status)
        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "1643")
            Return (status)
        End Try

    End Function

End Class
