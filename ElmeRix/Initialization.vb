' Sets up the application at startup using registry preferences and the file system.
' UpdateApplicationMenu shows or hides the five Integration Script menu items according to their
' saved names and descriptions. ReadSettingFromRegistry copies saved flags and the refresh time
' into ApplicationDefine. UpdateRegistryOutputSet replaces a stored output set that matches a past
' default. CleanupArtifactsFromPreviousVersions migrates and deletes an old registry path and
' removes old directories, including GlobalDefine.ReportTmpDirectory. CreateApplicationDirectories
' creates that folder again, so the cleanup has to run before the directory creation or the new
' report template folder is deleted.
Imports System.IO
Imports SELVEREN.Library
Imports SELVEREN.Library.Debug
Imports SELVEREN.Library.Registry

Module Initialization
    'Purpose:   To Read the registry for the saved filenames and update the Integration scripts menu.
    Public Sub UpdateApplicationMenu()
#Disable Warning BC42104 ' Variable 'savedFilename' is used before it has been assigned a value. A null reference exception could result at runtime.
#Disable Warning BC42105 ' Variable 'savedFilenameDescription' is used before it has been assigned a value. A null reference exception could result at runtime.
        'FILE----------------------------------------------------------
        Dim savedFilename As String = Nothing
        Dim savedFilenameDescription As String = Nothing
        '------------------------------------------------------------------
        'Script 1--------------------------------------------------------------
        savedFilename = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Preferences, ApplicationSetting.RegistryValue.JSHistoryFile1Name)
        ' Each slot reloads both values before it tests them, so a name or description from the
        ' previous slot is never carried into this one.
        savedFilenameDescription = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Preferences, ApplicationSetting.RegistryValue.JSHistoryFile1Description)
        ' VB's = operator treats Nothing as an empty string, so the comparison does not throw even
        ' though Or evaluates both operands. A slot with no saved file name is hidden whatever its
        ' description says, and the description only sets the caption.
        If savedFilename Is Nothing Or savedFilename = "" Then
            ElmeRixForm.MenuItem431_Script1.Visible = False
        Else
            ' Example: a saved name with an empty description gives the caption "Integration
            ' Script 1". A saved name with the description "Daily Import" shows that text instead.
            If savedFilenameDescription Is Nothing Or savedFilenameDescription = "" Then
                ElmeRixForm.MenuItem431_Script1.Text = "Integration Script 1"
            Else
                ElmeRixForm.MenuItem431_Script1.Text = savedFilenameDescription
            End If
            ' Visible is set explicitly, so a slot hidden by an earlier call reappears once a file
            ' name has been saved for it.
            ElmeRixForm.MenuItem431_Script1.Visible = True
        End If
        '-------------------------------------------------------------------------
        'Script 2----------------------------------------------------------
        savedFilename = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Preferences, ApplicationSetting.RegistryValue.JSHistoryFile2Name)
        savedFilenameDescription = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Preferences, ApplicationSetting.RegistryValue.JSHistoryFile2Description)
        ' Same rule as slot 1, applied to MenuItem432_Script2 with the File2 name and description
        ' values.
        If savedFilename Is Nothing Or savedFilename = "" Then
            ElmeRixForm.MenuItem432_Script2.Visible = False
        Else
            If savedFilenameDescription Is Nothing Or savedFilenameDescription = "" Then
                ElmeRixForm.MenuItem432_Script2.Text = "Integration Script 2"
            Else
                ElmeRixForm.MenuItem432_Script2.Text = savedFilenameDescription
            End If
            ElmeRixForm.MenuItem432_Script2.Visible = True
        End If
        '-------------------------------------------------------------------------
        'Script 3---------------------------------------------------------------
        savedFilename = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Preferences, ApplicationSetting.RegistryValue.JSHistoryFile3Name)
        savedFilenameDescription = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Preferences, ApplicationSetting.RegistryValue.JSHistoryFile3Description)
        ' Same rule, applied to MenuItem433_Script3 with the File3 values.
        If savedFilename Is Nothing Or savedFilename = "" Then
            ElmeRixForm.MenuItem433_Script3.Visible = False
        Else
            If savedFilenameDescription Is Nothing Or savedFilenameDescription = "" Then
                ElmeRixForm.MenuItem433_Script3.Text = "Integration Script 3"
            Else
                ElmeRixForm.MenuItem433_Script3.Text = savedFilenameDescription
            End If
            ElmeRixForm.MenuItem433_Script3.Visible = True
        End If
        '-------------------------------------------------------------------------
        'Script 4---------------------------------------------------------------
        savedFilename = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Preferences, ApplicationSetting.RegistryValue.JSHistoryFile4Name)
        savedFilenameDescription = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Preferences, ApplicationSetting.RegistryValue.JSHistoryFile4Description)
        ' Same rule, applied to MenuItem434_Script4 with the File4 values.
        If savedFilename Is Nothing Or savedFilename = "" Then
            ElmeRixForm.MenuItem434_Script4.Visible = False
        Else
            If savedFilenameDescription Is Nothing Or savedFilenameDescription = "" Then
                ElmeRixForm.MenuItem434_Script4.Text = "Integration Script 4"
            Else
                ElmeRixForm.MenuItem434_Script4.Text = savedFilenameDescription
            End If
            ElmeRixForm.MenuItem434_Script4.Visible = True
        End If
        '-------------------------------------------------------------------------
        'Script 5---------------------------------------------------------------
        savedFilename = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Preferences, ApplicationSetting.RegistryValue.JSHistoryFile5Name)
        savedFilenameDescription = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Preferences, ApplicationSetting.RegistryValue.JSHistoryFile5Description)
        ' Same rule, applied to MenuItem435_Script5 with the File5 values. This is the last of the
        ' five fixed slots.
        If savedFilename Is Nothing Or savedFilename = "" Then
            ElmeRixForm.MenuItem435_Script5.Visible = False
        Else
            If savedFilenameDescription Is Nothing Or savedFilenameDescription = "" Then
                ElmeRixForm.MenuItem435_Script5.Text = "Integration Script 5"
            Else
                ElmeRixForm.MenuItem435_Script5.Text = savedFilenameDescription
            End If
            ElmeRixForm.MenuItem435_Script5.Visible = True
        End If
#Enable Warning BC42105 ' Variable 'savedFilenameDescription' is used before it has been assigned a value. A null reference exception could result at runtime.
#Enable Warning BC42104 ' Variable 'savedFilename' is used before it has been assigned a value. A null reference exception could result at runtime.
    End Sub

    'Purpose:   To Read the registry for setting the parameters.
    Public Sub ReadSettingFromRegistry()
        'APPLICATION LAYOUT SETTINGS-----------------------------------------
        Dim s As String
        ' A missing or empty value leaves the current ApplicationDefine setting unchanged, so any
        ' default assigned elsewhere survives a first run.
        s = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Preferences, ApplicationSetting.RegistryValue.SaveLoginCredentials)
        ' Not binds more loosely than Is and =, so each side reads as Not (s Is Nothing) and Not
        ' (s = ""). The conversion runs only when a non-empty string was stored.
        If Not s Is Nothing And Not s = "" Then
            ' CBool accepts text such as "True", "False" or a number, where zero means False.
            ' Other text raises InvalidCastException, and this method has no Try block to catch
            ' it, so the exception reaches the caller.
            ApplicationDefine.SaveLoginCredentialsSetting = CBool(s)
        End If

        'APPLICATION SETTINGS------------------------------------------------------
        s = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Preferences, ApplicationSetting.RegistryValue.ShowGridIndicators)
        If Not s Is Nothing And Not s = "" Then
            ApplicationDefine.ShowGridIndicatorsSetting = CBool(s)
        End If
        'REFRESH--------------------------------------------------------------------
        s = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Preferences, ApplicationSetting.RegistryValue.AutoRefresh)
        If Not s Is Nothing And Not s = "" Then
            ApplicationDefine.AutoRefreshSetting = CBool(s)
        End If
        s = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Preferences, ApplicationSetting.RegistryValue.AutoRefreshTime)
        If Not s Is Nothing And Not s = "" Then
            ' CDate parses the stored text with the current culture's date and time rules, so the
            ' text must be in a form that culture accepts.
            ApplicationDefine.AutoRefreshTimeSetting = CDate(s)
        End If
        '-----------------------------------------------------------------------------------------
        s = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Preferences, ApplicationSetting.RegistryValue.LastFutureOptionSetUpdate)
        s = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Preferences, ApplicationSetting.RegistryValue.DefaultOutputSet)
        s = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Preferences, ApplicationSetting.RegistryValue.DefaultLocalDataPath)
        s = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Preferences, ApplicationSetting.RegistryValue.DefaultServerDataPath)
        s = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Preferences, ApplicationSetting.RegistryValue.DefaultLocalOutputPath)
        s = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Preferences, ApplicationSetting.RegistryValue.DefaultScriptPath)
        s = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Preferences, ApplicationSetting.RegistryValue.DefaultReportTemplatePath)
        s = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Preferences, ApplicationSetting.RegistryValue.DefaultReportTemplate)
        '-----------------------------------------------------------------------------------------
        s = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Preferences, ApplicationSetting.RegistryValue.JSHistoryFile1Description)
        s = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Preferences, ApplicationSetting.RegistryValue.JSHistoryFile1Path)
        s = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Preferences, ApplicationSetting.RegistryValue.JSHistoryFile1Name)
        s = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Preferences, ApplicationSetting.RegistryValue.JSHistoryFile2Description)
        s = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Preferences, ApplicationSetting.RegistryValue.JSHistoryFile2Path)
        s = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Preferences, ApplicationSetting.RegistryValue.JSHistoryFile2Name)
        s = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Preferences, ApplicationSetting.RegistryValue.JSHistoryFile3Description)
        s = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Preferences, ApplicationSetting.RegistryValue.JSHistoryFile3Path)
        s = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Preferences, ApplicationSetting.RegistryValue.JSHistoryFile3Name)
        '-----------------------------------------------------------------------------------------
        s = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Preferences, ApplicationSetting.RegistryValue.JSHistoryFile4Description)
        s = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Preferences, ApplicationSetting.RegistryValue.JSHistoryFile4Path)
        s = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Preferences, ApplicationSetting.RegistryValue.JSHistoryFile4Name)
        s = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Preferences, ApplicationSetting.RegistryValue.JSHistoryFile5Description)
        s = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Preferences, ApplicationSetting.RegistryValue.JSHistoryFile5Path)
        s = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Preferences, ApplicationSetting.RegistryValue.JSHistoryFile5Name)
    End Sub

    'Purpose:   To Update the Defaul Output Set parameter based on required release change.
    Public Sub UpdateRegistryOutputSet()
        ' Replaces the saved output set only when it equals one of the values listed in
        ' GlobalDefine.PastDefaultOutputSets. A value the user chose that is not in that list is
        ' kept as it is.
        Dim value As String = Nothing
        'DEFAULT APPLICATION SETTING
        value = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Preferences, ApplicationSetting.RegistryValue.DefaultOutputSet)
        '----------------------------------------------------------------------------------
        If GlobalDefine.PastDefaultOutputSets.Contains(value) Then
            ' Save reports failure through its Boolean result. A failed save is only logged, the
            ' old value stays in the registry, and no exception is raised.
            If Not ApplicationSetting.Save(ApplicationSetting.RegistryPath.Preferences,
                                           ApplicationSetting.RegistryValue.DefaultOutputSet,
                                           GlobalDefine.DefaultOutputSet) Then
                ApplicationLog.WriteMessage("ElmeRixPreferenceForm: Could not save OutputSet registry value.", ApplicationLog.LogEntryType.ErrorMessage, False)
            End If
        End If
    End Sub

    'Purpose:   To remove Old Artifact Of Data Directories created in previous versions.
    Public Sub CleanupArtifactsFromPreviousVersions()
        ' Values are copied out of the old path before that path is deleted. Reversing the two
        ' calls would delete the old values before they could be migrated.
        If ApplicationSetting.RegistryMigrationNeeded(ApplicationSetting.RegistryPath.Preferences, "Software\JSServices\ElmeRix\1.0.0.0") Then
            ApplicationSetting.MigrateOldRegistryValues("Software\JSServices\ElmeRix\1.0.0.0")
            ApplicationSetting.DeleteRegistryPath("Software\JSServices\ElmeRix\1.0.0.0")
            ApplicationLog.WriteMessage("Registry Migration Performed",
                                        ApplicationLog.LogEntryType.Notice_General, False)
        End If
        ' The steps from here run on every call, not only when a migration took place.
        ApplicationSetting.DeleteRegistryPath("Software\JSServices Inc.")
        Utilities.Utilities.RemoveDirectory("C:\JSdata")
        Utilities.Utilities.RemoveDirectory(System.IO.Path.GetTempPath() & "\Data")
        ' Also clears the report template temporary folder, which CreateApplicationDirectories
        ' creates again afterwards.
        Utilities.Utilities.RemoveDirectory(GlobalDefine.ReportTmpDirectory)
    End Sub

    'Purpose:   To create Default Data Directory to save data downloaded from the web.
    Public Sub CreateApplicationDirectories()
        Dim parentDir As String
        ' Any failure while creating the folders is logged with the code "365" and swallowed, so
        ' startup goes on without them.
        Try
            'Create parent directory if it does not exist.
            parentDir = System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyDocuments)
            ' Builds the path of a JSServices folder inside the user's Documents folder, for
            ' example Documents\JSServices.
            parentDir = parentDir & "\" & "JSServices"
            If Not Directory.Exists(parentDir) Then
                Directory.CreateDirectory(parentDir)
            End If

            'Report Template Temporary Folder
            If Not Directory.Exists(GlobalDefine.ReportTmpDirectory) Then
                Directory.CreateDirectory(GlobalDefine.ReportTmpDirectory)
            End If
        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "365", Nothing, False)
        End Try
    End Sub
End Module
