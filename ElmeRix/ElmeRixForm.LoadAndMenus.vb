' Drives the main form's lifetime and its menu commands. Loading runs in two guarded phases: first
' the profile, directories, registry settings, log and user interface; then the shared data
' holders in ApplicationDefine are created and filled, and optional scripts run. A failure in
' either phase logs, warns and closes the application. The reload and preference commands reuse
' those same holders. Each report command passes MarketIndicator, MarketPriceMap and the date
' selected in ComboBox10_Futures_Date to a modal TaskForm, which writes a timestamped xlsx file
' that may then be opened.
Imports System.Xml.Serialization
Imports System.IO
Imports System.Threading


Imports SELVEREN.Library.Definition.Currency
Imports SELVEREN.Library.Definition.Country
Imports SELVEREN.Library.Definition.Commodity
Imports SELVEREN.Library.Date
Imports SELVEREN.Library.DataGridView
Imports JS.Excel.Initialization
Imports JS.Excel.Interface

Imports JS.Excel.Definition

Partial Public Class ElmeRixForm
    Inherits System.Windows.Forms.Form

    '' Market Situation Chart


#Region "Initialization, Load-Unload, Timer Control."

    ''' <summary>
    ''' The form stays hidden with a wait cursor while initialization runs, and is shown only if
    ''' every step of the first Try succeeds. The DoEvents calls between steps let queued window
    ''' messages be handled during the long sequential setup.
    ''' </summary>
    Private Sub Desktop_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Visible = False
        Me.Cursor = Cursors.WaitCursor

        Try

            ' The profile is read before anything else so that the log block below can report it;
            ' a value of Nothing is logged as the default profile.
            GlobalDefine.ProfileID = GetProfileIDFromCommandLineArguments()

            '' Removes any temporary files in output directories created by previous versions of
            '' this application which were not deleted properly. 
            Call CleanupArtifactsFromPreviousVersions()

            '' Create application directories not created by the Visual Studio installer.
            Call CreateApplicationDirectories()
            System.Windows.Forms.Application.DoEvents()

            '' Read setting out of the registry.
            Call ReadSettingFromRegistry()
            Call UpdateRegistryOutputSet()
            System.Windows.Forms.Application.DoEvents()

            '' If logging is enabled, truncate the log and start logging.
            If Library.Debug.ApplicationLog.Enabled Then
                SELVEREN.Library.Debug.ApplicationLog.Truncate()
                SELVEREN.Library.Debug.ApplicationLog.WriteMessage(Nothing, Library.Debug.ApplicationLog.LogEntryType.Information, False)
                SELVEREN.Library.Debug.ApplicationLog.WriteMessage("<< ELMERIX START >>", Library.Debug.ApplicationLog.LogEntryType.Information, False)
                SELVEREN.Library.Debug.ApplicationLog.WriteMessage("Command Line: " & Environment.CommandLine(), Library.Debug.ApplicationLog.LogEntryType.Information, False)
                SELVEREN.Library.Debug.ApplicationLog.WriteMessage("Current Directory: " & System.Environment.CurrentDirectory(), Library.Debug.ApplicationLog.LogEntryType.Information, False)
                If GlobalDefine.ProfileID Is Nothing Then
                    SELVEREN.Library.Debug.ApplicationLog.WriteMessage("Current Profile: Default", Library.Debug.ApplicationLog.LogEntryType.Information, False)
                Else
                    SELVEREN.Library.Debug.ApplicationLog.WriteMessage("Current Profile: " & GlobalDefine.ProfileID, Library.Debug.ApplicationLog.LogEntryType.Information, False)
                End If
            Else
                '' Remove the log file.
                SELVEREN.Library.Debug.ApplicationLog.Delete()
            End If
            System.Windows.Forms.Application.DoEvents()


            '' Initializes application user interface.
            Call InitializeUserInterface()
            System.Windows.Forms.Application.DoEvents()


            '' Hide controls if Panel is empty.
            Call HideEmptyUserInterfaceParts()
            System.Windows.Forms.Application.DoEvents()


            '' Remove parts from menu if required.
            Call UpdateApplicationMenu()


            ' Reached only when no step above threw; on failure the form is never made visible and
            ' the cursor is left as a wait cursor until exit.
            Me.Visible = True
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            SELVEREN.Library.Debug.ApplicationLog.WriteException(ex, ID, "89", Nothing, False)
            System.Windows.Forms.MessageBox.Show("Application initialization error. Please contact technical support. " & System.Environment.NewLine() & "The application will now close.", "ElmeRix", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Application.Exit only asks the message loops to close and returns, so Exit Sub is
            ' what stops the data-loading Try below from running after a failed initialization.
            System.Windows.Forms.Application.Exit()
            Exit Sub
        End Try

        ' The data phase is separate from initialization, so its failure gets its own log entry
        ' and message before the application closes.
        Try

            '' Create the shared data holders the loads fill.
            ApplicationDefine.Symbols = New List(Of Integer)
            ApplicationDefine.MarketIndicator = New SELVEREN.Data.Indicator.MarketIndicator(ApplicationName.ElmeRix)
            ApplicationDefine.MarketPriceMap = New SELVEREN.Data.PriceMap.MarketPriceMap(ApplicationName.ElmeRix)

            '' Read data for the present trading session.
            Call LoadApplicationData(False)

            '' If running automated script is enabled.
            If Library.Registry.ApplicationSetting.Load(Library.Registry.ApplicationSetting.RegistryPath.Application, Library.Registry.ApplicationSetting.RegistryValue.ScriptRun) Then
                '' If no scripts are currently being executed, and scripts are enabled, attempt
                '' to run a set of scripts to provide end-of-day files required for daily analysis.
                Call RunScripts(True)
            End If

        Catch ex As Exception
            SELVEREN.Library.Debug.ApplicationLog.WriteException(ex, ID, "99", Nothing, False)
            System.Windows.Forms.MessageBox.Show("Application load error. Please restart application, if problem continues please contact technical support. The application will now close.", "ElmeRix", MessageBoxButtons.OK, MessageBoxIcon.Error)
            System.Windows.Forms.Application.Exit()
        End Try

    End Sub

    ''' <summary>
    ''' The timer is stopped first so that no Timer1 tick can run while the form is shutting down.
    ''' The wait cursor is set and cleared around that single call.
    ''' </summary>
    Private Sub Desktop_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Me.Cursor = Cursors.WaitCursor

        '' Kill the timer.
        Call Timer1.Stop()

        Me.Cursor = Cursors.Default

        '' End of application actions. Nothing below this point will usually run.
        SELVEREN.Library.Debug.ApplicationLog.WriteMessage("<< ELMERIX STOP >>", Library.Debug.ApplicationLog.LogEntryType.Information, False)

    End Sub

    ''' <summary>
    ''' Application.Exit asks all message loops to close. The End statement then ends the process at
    ''' once, so nothing after this handler runs.
    ''' </summary>
    Private Sub Desktop_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        System.Windows.Forms.Application.Exit()
        End

    End Sub

#End Region

#Region "Menu Tree"

    ''' <summary>
    ''' Starts the system calculator by name; if it cannot start, the failure is only logged and the
    ''' user sees no message.
    ''' </summary>
    Private Sub MenuItem10_Calculator_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem10_Calculator.Click

        Try

            System.Diagnostics.Process.Start("calc")

        Catch ex As Exception
            SELVEREN.Library.Debug.ApplicationLog.WriteException(ex, ID, "130", Nothing, False)
        End Try

    End Sub

    ''' <summary>
    ''' The About dialog opens modally, centered on this form, and shows the title, version and
    ''' release read from the assembly.
    ''' </summary>
    Private Sub MenuItem33_About_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem33_About.Click

        Dim AssemblyInformation As SELVEREN.Library.Assembly.AssemblyInformation = New SELVEREN.Library.Assembly.AssemblyInformation()
        Try

            Dim AboutForm As SELVEREN.Form.About.AboutForm = New SELVEREN.Form.About.AboutForm()
            AboutForm.StartPosition = FormStartPosition.CenterParent
            AboutForm.ApplicationTitle = AssemblyInformation.Title
            AboutForm.ApplicationVersion = AssemblyInformation.ApplicationVersion
            AboutForm.ApplicationRelease = AssemblyInformation.ApplicationRelease
            AboutForm.ShowDialog()
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
            ' explicitly.
            AboutForm.Dispose()

        Catch ex As Exception
            SELVEREN.Library.Debug.ApplicationLog.WriteException(ex, ID, "150", Nothing, False)
        End Try

    End Sub

    ''' <summary>
    ''' Follows the same pattern as the About dialog: modal, centered, filled from assembly
    ''' information, and disposed after closing.
    ''' </summary>
    Private Sub MenuItem32_TechnicalSupport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem32_TechnicalSupport.Click

        Dim AssemblyInformation As SELVEREN.Library.Assembly.AssemblyInformation = New SELVEREN.Library.Assembly.AssemblyInformation()
        Try

            Dim SupportForm As SELVEREN.Form.Support.SupportForm = New SELVEREN.Form.Support.SupportForm()
            SupportForm.StartPosition = FormStartPosition.CenterParent
            SupportForm.ApplicationTitle = AssemblyInformation.Title
            SupportForm.ApplicationVersion = AssemblyInformation.ApplicationVersion
            SupportForm.ApplicationRelease = AssemblyInformation.ApplicationRelease
            SupportForm.ShowDialog()
            SupportForm.Dispose()

        Catch ex As Exception
            SELVEREN.Library.Debug.ApplicationLog.WriteException(ex, ID, "167", Nothing, False)
        End Try

    End Sub

    ''' <summary>
    ''' Shows the preferences dialog owned by this form, then rereads the registry settings,
    ''' rebuilds the menu and repaints the futures grid, so that saved choices take effect without a
    ''' restart.
    ''' </summary>
    Private Sub MenuItem12_Preferences_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem12_Preferences.Click

        Try

            '' Show the user preference setting form.
            ElmeRixPreferenceForm.ShowDialog(Me)

            '' Update settings.
            Call ReadSettingFromRegistry()

            '' Update the application menu.
            Call UpdateApplicationMenu()

            '' Refresh grid color to current setting.
            DataGrid10_Futures.Refresh()

            '' Refresh application data when form is closed only when required.
            If ElmeRixPreferenceForm.RefreshData = True Then
                ' This inner Try treats a reload failure as fatal and closes the application,
                ' while failures in the steps above are only logged by the outer Catch.
                Try
                    '' Read daily data.
                    SELVEREN.Library.Debug.ApplicationLog.WriteMessage("** APPLICATION RELOAD (Preferences) **", Library.Debug.ApplicationLog.LogEntryType.Information, False)
                    Call LoadApplicationData(True)

                    '' If running automated script is enabled.
                    If Library.Registry.ApplicationSetting.Load(Library.Registry.ApplicationSetting.RegistryPath.Application, Library.Registry.ApplicationSetting.RegistryValue.ScriptRun) Then
                        '' If no scripts are currently being executed, and scripts are enabled, attempt
                        '' to run a set of scripts to provide end-of-day files required for daily analysis.
                        Call RunScripts(True)
                    End If

                Catch ex As Exception
                    SELVEREN.Library.Debug.ApplicationLog.WriteException(ex, ID, "187", Nothing, False)
                    System.Windows.Forms.MessageBox.Show("Application reload error. Please restart application, if problem continues please contact technical support. The application will now close.", "ElmeRix", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    System.Windows.Forms.Application.Exit()
                End Try
            End If

        Catch ex As Exception
            SELVEREN.Library.Debug.ApplicationLog.WriteException(ex, ID, "194", Nothing, False)
        End Try

    End Sub

    ''' <summary>
    ''' Starts the updater by a relative file name, so where it is found depends on the process's
    ''' current directory and search path. A start failure is only logged.
    ''' </summary>
    Private Sub MenuItem31_CheckUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem31_CheckUpdates.Click

        Try

            System.Diagnostics.Process.Start("wyUpdate.exe")

        Catch ex As Exception
            SELVEREN.Library.Debug.ApplicationLog.WriteException(ex, ID, "202", Nothing, False)
        End Try

    End Sub

    Private Sub MenuItem30_OpenHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem30_OpenHelp.Click

        Try

            ' Opens the compiled help file, also named relatively, at the given topic page.
            Help.ShowHelp(Me, "ElmeRix.chm", HelpNavigator.Topic, "ElmeRixApplication.htm")

        Catch ex As Exception
            SELVEREN.Library.Debug.ApplicationLog.WriteException(ex, ID, "210", Nothing, False)
        End Try

    End Sub

    ''' <summary>
    ''' The window state is set to Normal before resizing, so the new size applies to the visible
    ''' window and not only to the restored bounds of a maximized one. The full view is 1400 by 700.
    ''' </summary>
    Private Sub MenuItem131_FullView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem131_FullView.Click

        Me.WindowState = FormWindowState.Normal
        Me.Width = 1400
        Me.Height = 700

    End Sub

    ''' <summary>
    ''' Same as the full view, but 790 wide at the same height of 700.
    ''' </summary>
    Private Sub MenuItem132_PriceMapView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem132_PriceMapView.Click

        Me.WindowState = FormWindowState.Normal
        Me.Width = 790
        Me.Height = 700

    End Sub

    ''' <summary>
    ''' The narrowest of the three preset views, 640 wide, keeping the 700 height.
    ''' </summary>
    Private Sub MenuItem133_MarketColorView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem133_MarketColorView.Click

        Me.WindowState = FormWindowState.Normal
        Me.Width = 640
        Me.Height = 700

    End Sub

    ''' <summary>
    ''' Repeats the reload sequence from the Preferences handler unconditionally. Any failure here
    ''' is treated as fatal and closes the application.
    ''' </summary>
    Private Sub MenuItem43_RefreshData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem43_RefreshData.Click

        Try

            '' Read daily data.
            SELVEREN.Library.Debug.ApplicationLog.WriteMessage("** APPLICATION RELOAD (Menu) **", Library.Debug.ApplicationLog.LogEntryType.Information, False)
            Call LoadApplicationData(True)

            '' If running automated script is enabled.
            If Library.Registry.ApplicationSetting.Load(Library.Registry.ApplicationSetting.RegistryPath.Application, Library.Registry.ApplicationSetting.RegistryValue.ScriptRun) Then
                '' If no scripts are currently being executed, and scripts are enabled, attempt
                '' to run a set of scripts to provide end-of-day files required for daily analysis.
                Call RunScripts(True)
            End If

        Catch ex As Exception
            SELVEREN.Library.Debug.ApplicationLog.WriteException(ex, ID, "240", Nothing, False)
            System.Windows.Forms.MessageBox.Show("Application reload error. Please restart application, if problem continues please contact technical support. The application will now close.", "ElmeRix", MessageBoxButtons.OK, MessageBoxIcon.Error)
            System.Windows.Forms.Application.Exit()
        End Try

    End Sub

    ''' <summary>
    ''' Builds the Essential Standard trader sheet. The same flow is shared by the four report
    ''' handlers below: make a unique path, clear any file already there, run the task modally, then
    ''' open the result.
    ''' </summary>
    Private Sub MenuItem_Report_TraderSheetEssentialStandard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_Report_TraderSheetEssentialStandard.Click

        Try

            ' Stays True unless the dialog runs in the branch where no file existed before; the
            ' delete-then-run branch does not read RunFlag.
            Dim RunFlag As Boolean = True

            Dim TaskForm As SELVEREN.Form.Task.TaskForm = New SELVEREN.Form.Task.TaskForm

            TaskForm.MarketIndicator = ApplicationDefine.MarketIndicator
            TaskForm.MarketPriceMap = ApplicationDefine.MarketPriceMap

            ' Both dates come from the same selected item, so the report covers one session date.
            ' If nothing is selected, SelectedItem is Nothing and ToString throws, which the Catch
            ' logs; no report is produced.
            TaskForm.DateLatest = ComboBox10_Futures_Date.SelectedItem.ToString()
            TaskForm.DateOldest = ComboBox10_Futures_Date.SelectedItem.ToString()

            Dim Directory As String = GlobalDefine.ReportTmpDirectory
            ' The suffix is month, day and four-digit year, then 24-hour hours, minutes, seconds
            ' and milliseconds, so two clicks produce the same name only within the same
            ' millisecond.
            Dim Filename As String = "ElmeRix_TraderSheetEssential_" & DateTime.Now.ToString("MMddyyyy_HHmmss_fff")
            Dim FullFilePath As String = SELVEREN.Library.Utilities.Utilities.BuildOutputFilename(Directory, Filename, "xlsx")

            ' If a file already sits at the path, it must be removed before the task writes. If
            ' removal fails, the user is told, and the task dialog is never shown.
            If SELVEREN.Library.Utilities.Utilities.FileExists(FullFilePath) = True Then
                If SELVEREN.Library.Utilities.Utilities.RemoveFile(FullFilePath) = True Then
                    TaskForm.FileName = FullFilePath
                    TaskForm.TaskToRun = TaskForm.TaskType.ExcelTraderSheetEssentialStandard
                    TaskForm.ShowDialog()
                Else
                    MessageBox.Show("Error: Cannot save to file: " & FullFilePath & " Please make sure no other applications are using the file.", "ElmeRix", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                TaskForm.FileName = FullFilePath
                TaskForm.TaskToRun = TaskForm.TaskType.ExcelTraderSheetEssentialStandard
                TaskForm.ShowDialog()
                '' Get flag whether to open the spreadsheet.
                RunFlag = TaskForm.RunFlag()
            End If
            ' Disposed in all three branches, including the one where the dialog was never shown.
            TaskForm.Dispose()

            '' Run Program if requested.
            If SELVEREN.Library.Utilities.Utilities.FileExists(FullFilePath) = True And RunFlag = True Then
                Process.Start(FullFilePath)
            End If


        Catch ex As Exception
            SELVEREN.Library.Debug.ApplicationLog.WriteException(ex, ID, "282", Nothing, False)
        Finally
            ' The Finally repaints the futures grid whether the report succeeded, failed or was
            ' refused.
            DataGrid10_Futures.Refresh()
        End Try

    End Sub

    ''' <summary>
    ''' Complete Standard trader sheet; same flow as the Essential sheet, differing only in
    ''' file-name prefix and task type.
    ''' </summary>
    Private Sub MenuItem_Report_TraderSheetCompleteStandard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_Report_TraderSheetCompleteStandard.Click

        Try

            Dim RunFlag As Boolean = True

            Dim TaskForm As SELVEREN.Form.Task.TaskForm = New SELVEREN.Form.Task.TaskForm

            TaskForm.MarketIndicator = ApplicationDefine.MarketIndicator
            TaskForm.MarketPriceMap = ApplicationDefine.MarketPriceMap

            ' As in the other reports, an empty date selection makes this line throw, and the
            ' error is only logged.
            TaskForm.DateLatest = ComboBox10_Futures_Date.SelectedItem.ToString()
            TaskForm.DateOldest = ComboBox10_Futures_Date.SelectedItem.ToString()

            Dim Directory As String = GlobalDefine.ReportTmpDirectory
            Dim Filename As String = "ElmeRix_TraderSheetComplete_" & DateTime.Now.ToString("MMddyyyy_HHmmss_fff")
            Dim FullFilePath As String = SELVEREN.Library.Utilities.Utilities.BuildOutputFilename(Directory, Filename, "xlsx")

            ' A failed delete shows the in-use error, and no file is produced for this click.
            If SELVEREN.Library.Utilities.Utilities.FileExists(FullFilePath) = True Then
                If SELVEREN.Library.Utilities.Utilities.RemoveFile(FullFilePath) = True Then
                    TaskForm.FileName = FullFilePath
                    TaskForm.TaskToRun = TaskForm.TaskType.ExcelTraderSheetCompleteStandard
                    TaskForm.ShowDialog()
                Else
                    MessageBox.Show("Error: Cannot save to file: " & FullFilePath & " Please make sure no other applications are using the file.", "ElmeRix", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                TaskForm.FileName = FullFilePath
                TaskForm.TaskToRun = TaskForm.TaskType.ExcelTraderSheetCompleteStandard
                TaskForm.ShowDialog()
                '' Get flag whether to open the spreadsheet.
                RunFlag = TaskForm.RunFlag()
            End If
            TaskForm.Dispose()

            '' Run Program if requested.
            If SELVEREN.Library.Utilities.Utilities.FileExists(FullFilePath) = True And RunFlag = True Then
                Process.Start(FullFilePath)
            End If


        Catch ex As Exception
            SELVEREN.Library.Debug.ApplicationLog.WriteException(ex, ID, "326", Nothing, False)
        Finally
            DataGrid10_Futures.Refresh()
        End Try

    End Sub

    ''' <summary>
    ''' Complete Whole trader sheet; again the shared report flow, with its own prefix and task
    ''' type.
    ''' </summary>
    Private Sub MenuItem_Report_TraderSheetCompleteWhole_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_Report_TraderSheetCompleteWhole.Click

        Try

            Dim RunFlag As Boolean = True

            Dim TaskForm As SELVEREN.Form.Task.TaskForm = New SELVEREN.Form.Task.TaskForm

            TaskForm.MarketIndicator = ApplicationDefine.MarketIndicator
            TaskForm.MarketPriceMap = ApplicationDefine.MarketPriceMap

            TaskForm.DateLatest = ComboBox10_Futures_Date.SelectedItem.ToString()
            TaskForm.DateOldest = ComboBox10_Futures_Date.SelectedItem.ToString()

            Dim Directory As String = GlobalDefine.ReportTmpDirectory
            Dim Filename As String = "ElmeRix_TraderSheetCompleteWhole_" & DateTime.Now.ToString("MMddyyyy_HHmmss_fff")
            Dim FullFilePath As String = SELVEREN.Library.Utilities.Utilities.BuildOutputFilename(Directory, Filename, "xlsx")

            ' The remove-then-write rule is identical to the other report handlers.
            If SELVEREN.Library.Utilities.Utilities.FileExists(FullFilePath) = True Then
                If SELVEREN.Library.Utilities.Utilities.RemoveFile(FullFilePath) = True Then
                    TaskForm.FileName = FullFilePath
                    TaskForm.TaskToRun = TaskForm.TaskType.ExcelTraderSheetCompleteWhole
                    TaskForm.ShowDialog()
                Else
                    MessageBox.Show("Error: Cannot save to file: " & FullFilePath & " Please make sure no other applications are using the file.", "ElmeRix", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                TaskForm.FileName = FullFilePath
                TaskForm.TaskToRun = TaskForm.TaskType.ExcelTraderSheetCompleteWhole
                TaskForm.ShowDialog()
                '' Get flag whether to open the spreadsheet.
                RunFlag = TaskForm.RunFlag()
            End If
            TaskForm.Dispose()

            '' Run Program if requested.
            If SELVEREN.Library.Utilities.Utilities.FileExists(FullFilePath) = True And RunFlag = True Then
                Process.Start(FullFilePath)
            End If


        Catch ex As Exception
            SELVEREN.Library.Debug.ApplicationLog.WriteException(ex, ID, "370", Nothing, False)
        Finally
            DataGrid10_Futures.Refresh()
        End Try

    End Sub

    ''' <summary>
    ''' Complete Decimal trader sheet, using the same report flow and a distinct prefix and task
    ''' type.
    ''' </summary>
    Private Sub MenuItem_Report_TraderSheetCompleteDecimal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_Report_TraderSheetCompleteDecimal.Click

        Try

            Dim RunFlag As Boolean = True

            Dim TaskForm As SELVEREN.Form.Task.TaskForm = New SELVEREN.Form.Task.TaskForm

            TaskForm.MarketIndicator = ApplicationDefine.MarketIndicator
            TaskForm.MarketPriceMap = ApplicationDefine.MarketPriceMap

            TaskForm.DateLatest = ComboBox10_Futures_Date.SelectedItem.ToString()
            TaskForm.DateOldest = ComboBox10_Futures_Date.SelectedItem.ToString()

            Dim Directory As String = GlobalDefine.ReportTmpDirectory
            Dim Filename As String = "ElmeRix_TraderSheetCompleteDecimal_" & DateTime.Now.ToString("MMddyyyy_HHmmss_fff")
            Dim FullFilePath As String = SELVEREN.Library.Utilities.Utilities.BuildOutputFilename(Directory, Filename, "xlsx")

            ' As above, the output path is cleared before the task is allowed to write.
            If SELVEREN.Library.Utilities.Utilities.FileExists(FullFilePath) = True Then
                If SELVEREN.Library.Utilities.Utilities.RemoveFile(FullFilePath) = True Then
                    TaskForm.FileName = FullFilePath
                    TaskForm.TaskToRun = TaskForm.TaskType.ExcelTraderSheetCompleteDecimal
                    TaskForm.ShowDialog()
                Else
                    MessageBox.Show("Error: Cannot save to file: " & FullFilePath & " Please make sure no other applications are using the file.", "ElmeRix", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                TaskForm.FileName = FullFilePath
                TaskForm.TaskToRun = TaskForm.TaskType.ExcelTraderSheetCompleteDecimal
                TaskForm.ShowDialog()
                '' Get flag whether to open the spreadsheet.
                RunFlag = TaskForm.RunFlag()
            End If
            TaskForm.Dispose()

            '' Run Program if requested.
            If SELVEREN.Library.Utilities.Utilities.FileExists(FullFilePath) = True And RunFlag = True Then
                Process.Start(FullFilePath)
            End If


        Catch ex As Exception
            SELVEREN.Library.Debug.ApplicationLog.WriteException(ex, ID, "414", Nothing, False)
        Finally
            DataGrid10_Futures.Refresh()
        End Try

    End Sub

    ''' <summary>
    ''' Complete Standard analyst sheet: the last of the five report handlers built on the same
    ''' pattern.
    ''' </summary>
    Private Sub MenuItem_Report_AnalystSheetCompleteStandard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_Report_AnalystSheetCompleteStandard.Click

        Try

            Dim RunFlag As Boolean = True

            Dim TaskForm As SELVEREN.Form.Task.TaskForm = New SELVEREN.Form.Task.TaskForm

            TaskForm.MarketIndicator = ApplicationDefine.MarketIndicator
            TaskForm.MarketPriceMap = ApplicationDefine.MarketPriceMap

            TaskForm.DateLatest = ComboBox10_Futures_Date.SelectedItem.ToString()
            TaskForm.DateOldest = ComboBox10_Futures_Date.SelectedItem.ToString()

            Dim Directory As String = GlobalDefine.ReportTmpDirectory
            Dim Filename As String = "ElmeRix_AnalystSheetComplete_" & DateTime.Now.ToString("MMddyyyy_HHmmss_fff")
            Dim FullFilePath As String = SELVEREN.Library.Utilities.Utilities.BuildOutputFilename(Directory, Filename, "xlsx")

            ' The output path is cleared before the task writes, exactly as in the trader-sheet
            ' handlers.
            If SELVEREN.Library.Utilities.Utilities.FileExists(FullFilePath) = True Then
                If SELVEREN.Library.Utilities.Utilities.RemoveFile(FullFilePath) = True Then
                    TaskForm.FileName = FullFilePath
                    TaskForm.TaskToRun = TaskForm.TaskType.ExcelAnalystSheetCompleteStandard
                    TaskForm.ShowDialog()
                Else
                    MessageBox.Show("Error: Cannot save to file: " & FullFilePath & " Please make sure no other applications are using the file.", "ElmeRix", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                TaskForm.FileName = FullFilePath
                TaskForm.TaskToRun = TaskForm.TaskType.ExcelAnalystSheetCompleteStandard
                TaskForm.ShowDialog()
                '' Get flag whether to open the spreadsheet.
                RunFlag = TaskForm.RunFlag()
            End If
            TaskForm.Dispose()

            '' Run Program if requested.
            If SELVEREN.Library.Utilities.Utilities.FileExists(FullFilePath) = True And RunFlag = True Then
                Process.Start(FullFilePath)
            End If


        Catch ex As Exception
            SELVEREN.Library.Debug.ApplicationLog.WriteException(ex, ID, "458", Nothing, False)
        Finally
            ' The grid is repainted after the modal task dialog closes, on success or failure.
            DataGrid10_Futures.Refresh()
        End Try

    End Sub

    ''' <summary>
    ''' Exports the daily detail to a path the user chooses. Unlike the reports, the exported file
    ''' is never opened afterwards.
    ''' </summary>
    Private Sub MenuItem_Export_Excel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_Export_Excel.Click

        Try

            Dim TaskForm As SELVEREN.Form.Task.TaskForm = New SELVEREN.Form.Task.TaskForm

            TaskForm.MarketIndicator = ApplicationDefine.MarketIndicator
            TaskForm.MarketPriceMap = ApplicationDefine.MarketPriceMap

            TaskForm.DateLatest = ComboBox10_Futures_Date.SelectedItem.ToString()
            TaskForm.DateOldest = ComboBox10_Futures_Date.SelectedItem.ToString()

            ' The dialog starts in a JSServices folder under My Documents when that folder exists,
            ' and in My Documents itself otherwise.
            If System.IO.Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\JSServices") Then
                '' My Documents + JSServices directory exists.
                SaveFileDialog1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\JSServices"
            Else
                '' My Documents directory.
                SaveFileDialog1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
            End If
            ' The default name has no extension; DefaultExt adds xlsx when the user does not type
            ' one.
            SaveFileDialog1.FileName = "JSData_" & DateTime.Now.ToString("MMddyyyy_HHmmss_fff")
            SaveFileDialog1.Title = "Save Export Data File"
            ' CheckFileExists is False so a new file name is accepted. An existing file, once
            ' confirmed in the dialog, is deleted below before the task writes.
            SaveFileDialog1.CheckFileExists = False
            SaveFileDialog1.CheckPathExists = True
            SaveFileDialog1.DefaultExt = "xlsx"
            SaveFileDialog1.Filter = "Excel Files (*.xlsx)|*.xlsx"
            SaveFileDialog1.FilterIndex = 1
            ' RestoreDirectory puts the process's current directory back after the dialog closes,
            ' since browsing folders would otherwise change it.
            SaveFileDialog1.RestoreDirectory = True

            ' On Cancel nothing runs; the unused TaskForm is still disposed below.
            If SaveFileDialog1.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                If SELVEREN.Library.Utilities.Utilities.FileExists(SaveFileDialog1.FileName()) = True Then
                    ' If the chosen file cannot be removed, for example because it is open
                    ' elsewhere, the user is told and no export runs.
                    If SELVEREN.Library.Utilities.Utilities.RemoveFile(SaveFileDialog1.FileName()) = True Then
                        TaskForm.FileName = SaveFileDialog1.FileName()
                        TaskForm.TaskToRun = TaskForm.TaskType.ExcelDailyDetail
                        TaskForm.ShowDialog()
                    Else
                        MessageBox.Show("Error: Cannot save to file: " & SaveFileDialog1.FileName() & " Please make sure no other applications are using the file.", "ElmeRix", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Else
                    TaskForm.FileName = SaveFileDialog1.FileName()
                    TaskForm.TaskToRun = TaskForm.TaskType.ExcelDailyDetail
                    TaskForm.ShowDialog()
                End If
            End If
            ' The TaskForm is disposed whether it was shown, refused or never used because the
            ' dialog was cancelled.
            TaskForm.Dispose()

        Catch ex As Exception
            SELVEREN.Library.Debug.ApplicationLog.WriteException(ex, ID, "512", Nothing, False)
        End Try

    End Sub

#End Region

End Class
