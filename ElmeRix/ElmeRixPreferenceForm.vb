' Shows a preferences dialog that copies settings from the ApplicationSetting store into its
' controls on load, lets the user edit them, and writes them all back when Save is pressed. Load
' records the output set as it was displayed, so Save can compare against it and set RefreshData,
' which the caller reads after the dialog closes to decide whether to reload its data. Five
' integration script tabs each hold a name, arguments and a refresh flag. Their reset, validate
' and run handlers work on the current unsaved control values and pass them to ScriptValidate or
' ScriptExecute. Cancel closes without writing anything. Save checks the output set first and
' writes nothing if that check fails, while a failed individual write is logged and does not stop
' the writes after it.
Imports SELVEREN.Library.Registry
Imports SELVEREN.Library.Debug
Imports SELVEREN.Library.Task.TaskModule

Partial Public Class ElmeRixPreferenceForm
    ''' <summary>
    ''' Passed as the source identifier to every ApplicationLog.WriteException call in this form,
    ''' together with a numeric string code that marks the catch site.
    ''' </summary>
    Public Const ID As String = "{688E92B9-146F-4918-BEF0-F4102694F11E}"
    ''' <summary>
    ''' Backing field for RefreshData. It is only ever set to False by Load and Cancel, and to True
    ''' by a successful Save.
    ''' </summary>
    Private _refreshData As Boolean
    ''' <summary>
    ''' Holds the output set exactly as Load displayed it, after normalisation. A stored value
    ''' starting with "0" or "F" is therefore captured as "", so leaving the box blank and saving
    ''' does not count as a change.
    ''' </summary>
    Private _originalOutputSet As String
    ''' <summary>
    ''' Read by the caller after the form closes. It is True only when Save got past validation and
    ''' the trimmed output set text differs from what Load displayed. For example, if Load showed
    ''' "A1234567" and the user saves "B1234567", it becomes True; if the user cancels, it stays
    ''' False.
    ''' </summary>
    Public Property RefreshData As Boolean
        Get
            Return _refreshData
        End Get
        Set(ByVal value As Boolean)
            _refreshData = value
        End Set
    End Property

    ''' <summary>
    ''' Fills every control from ApplicationSetting.Load under RegistryPath.Application. Loaded
    ''' values assigned to Checked rely on VB's implicit conversion to Boolean. Only the
    ''' refresh-time read and the tooltip setup are guarded, so a failure anywhere else ends the
    ''' handler before the first tab is selected.
    ''' </summary>
    Private Sub Preferences_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        RefreshData = False ' set to default
        ' Color theme of Forms
        Button1_Cancel.BackColor = Color.Silver
        ' A zero border width plus a border colour equal to the background makes each button
        ' render as a plain silver block with no visible outline.
        Button1_Cancel.FlatStyle = FlatStyle.Flat
        Button1_Cancel.FlatAppearance.BorderSize = 0
        Button1_Cancel.FlatAppearance.BorderColor = Color.Silver
        Button2_Save.BackColor = Color.Silver
        Button2_Save.FlatStyle = FlatStyle.Flat
        Button2_Save.FlatAppearance.BorderSize = 0
        Button2_Save.FlatAppearance.BorderColor = Color.Silver

        ' These three controls are enabled here in code, whatever their designer setting was.
        TextBox1_ServerAddress.Enabled = True
        CheckBox1_SaveCredentials.Enabled = True
        CheckBox2_ShowGridIndicators.Enabled = True

        ' The loaded value goes straight into Text without trimming; Save trims it again before
        ' writing.
        TextBox1_ServerAddress.Text = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.ServerAddress)
        CheckBox1_SaveCredentials.Checked = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.SaveLoginCredentials)
        CheckBox2_ShowGridIndicators.Checked = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.ShowGridIndicators)
        ' The auto-refresh flag and the start flag are separate settings, loaded and saved
        ' independently of each other and of the refresh time below.
        CheckBox4_AutoRefresh.Checked = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.AutoRefresh)
        CheckBox1_AutoRefreshStart.Checked = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.AutoRefreshStart)

        ' Read into a local first so the leading-character test below can decide what the box
        ' shows, rather than putting the raw stored value in the box.
        Dim outputSet As String = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.OutputSet)
        ' A leading "0" or "F" marks a stored output set that is shown as a blank box. Save writes
        ' "00000010" for a blank box, so a blank entry comes back blank after a save and reload.
        ' An empty stored value is also shown as a blank box.
        If String.IsNullOrEmpty(outputSet) OrElse outputSet.Substring(0, 1) = "0" OrElse outputSet.Substring(0, 1) = "F" Then
            TextBox1_OutputSet.Text = ""
        Else
            TextBox1_OutputSet.Text = outputSet
        End If

        ' always grab the original output set
        _originalOutputSet = TextBox1_OutputSet.Text

        ' With the custom format the picker shows only the time. The date part still lives in
        ' Value and is written out in full by Save.
        DateTimePicker4_AutoRefreshTime.Format = DateTimePickerFormat.Custom
        DateTimePicker4_AutoRefreshTime.CustomFormat = "HH:mm:ss"

        ' CDate throws when the stored text cannot be parsed as a date. The catch logs code "135"
        ' and falls back to 13:00:00, so the form still opens with a usable time.
        Try
            Dim dailyRefreshTime As String = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.DailyRefreshTime)
            ' Or evaluates both sides, but in VB comparing Nothing with "" by = yields True and
            ' does not throw, so a missing value and an empty value both take the default branch.
            If dailyRefreshTime Is Nothing Or dailyRefreshTime = "" Then
                ' The fallback uses a fixed date with 13:00:00. The day and month are both 1, so
                ' the literal parses the same whichever order the culture uses, and only the time
                ' shows in the picker.
                DateTimePicker4_AutoRefreshTime.Value = CDate("1/1/1970 13:00:00")
            Else
                ' The text is parsed with the current culture's date rules. Save writes it in
                ' month/day/year order.
                DateTimePicker4_AutoRefreshTime.Value = CDate(dailyRefreshTime)
            End If
        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "135", Nothing, False)
            DateTimePicker4_AutoRefreshTime.Value = CDate("1/1/1970 13:00:00")
        End Try

        ' Script 1
        TextBox11_Script1_Name.Text = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.Script1Name)
        TextBox12_Script1_Arguments.Text = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.Script1Arguments)
        ' Assigning Checked raises CheckedChanged only when the value actually changes. Loading
        ' True for a script therefore switches that tab's caption to the "<< ... >>" form. The
        ' same applies to the four script blocks below.
        CheckBox11_Script1_Refresh.Checked = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.Script1Refresh)

        ' Script 2
        TextBox21_Script2_Name.Text = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.Script2Name)
        TextBox22_Script2_Arguments.Text = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.Script2Arguments)
        CheckBox21_Script2_Refresh.Checked = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.Script2Refresh)

        ' Script 3
        TextBox31_Script3_Name.Text = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.Script3Name)
        TextBox32_Script3_Arguments.Text = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.Script3Arguments)
        CheckBox31_Script3_Refresh.Checked = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.Script3Refresh)

        ' Script 4
        TextBox41_Script4_Name.Text = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.Script4Name)
        TextBox42_Script4_Arguments.Text = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.Script4Arguments)
        CheckBox41_Script4_Refresh.Checked = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.Script4Refresh)

        ' Script 5
        TextBox51_Script5_Name.Text = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.Script5Name)
        TextBox52_Script5_Arguments.Text = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.Script5Arguments)
        CheckBox51_Script5_Refresh.Checked = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.Script5Refresh)

        ' The ToolTip is held only in this local; the controls it is attached to keep it working
        ' after Load returns. A failure while assigning tips logs code "247", and loading
        ' continues to the tab selection.
        Dim toolTip1 As New ToolTip
        Try
            With toolTip1
                .SetToolTip(PictureBox10_Script1_Reset, "Press to Rest Script Settings...")
                .SetToolTip(PictureBox11_Script1_Validate, "Press to Validate Arguments...")
                .SetToolTip(PictureBox12_Script1_Run, "Press to Run Script...")
                .SetToolTip(PictureBox20_Script2_Reset, "Press to Rest Script Settings...")
                .SetToolTip(PictureBox21_Script2_Validate, "Press to Validate Arguments...")
                .SetToolTip(PictureBox22_Script2_Run, "Press to Run Script...")
                .SetToolTip(PictureBox30_Script3_Reset, "Press to Rest Script Settings...")
                .SetToolTip(PictureBox31_Script3_Validate, "Press to Validate Arguments...")
                .SetToolTip(PictureBox32_Script3_Run, "Press to Run Script...")
                .SetToolTip(PictureBox40_Script4_Reset, "Press to Rest Script Settings...")
                .SetToolTip(PictureBox41_Script4_Validate, "Press to Validate Arguments...")
                .SetToolTip(PictureBox42_Script4_Run, "Press to Run Script...")
                .SetToolTip(PictureBox50_Script5_Reset, "Press to Rest Script Settings...")
                .SetToolTip(PictureBox51_Script5_Validate, "Press to Validate Arguments...")
                .SetToolTip(PictureBox52_Script5_Run, "Press to Run Script...")
            End With
        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "247", Nothing, False)
        End Try

        ' always start with first tab selected
        TabControl1.SelectedTab = TabPage1

    End Sub

    ''' <summary>
    ''' Discards every edit made on the form, because nothing is written until Save. Any scripts
    ''' already run from this form have already been executed and are not undone.
    ''' </summary>
    Private Sub Button1_Cancel_Click(sender As System.Object, e As System.EventArgs) Handles Button1_Cancel.Click
        RefreshData = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs in three stages: validate the output set, write every setting one by one, then close. A
    ''' validation failure returns early with the form still open and nothing written.
    ''' </summary>
    Private Sub Button2_Save_Click(sender As System.Object, e As System.EventArgs) Handles Button2_Save.Click
        Dim validationMessage As String
        ' A single flag is enough because the checks below are an ElseIf chain, so at most one
        ' message is ever appended.
        Dim validationError As Boolean = False

        validationMessage = ""
        ' A blank or all-space box skips validation entirely; blank is allowed and handled further
        ' down. Otherwise the trimmed text is checked in order: length must be exactly 8, then the
        ' first character must not be "0", then it must not be "F". For example, " B1234567 "
        ' trims to 8 characters and passes, "ABC" fails on length, and "0ABCDEFG" fails on its
        ' first character.
        If TextBox1_OutputSet.Text.Trim <> "" Then
            If TextBox1_OutputSet.Text.Trim.Length <> 8 Then
                validationError = True
                validationMessage = validationMessage & "Output SetID must be 8 characters."
                ' Focus moves to the offending box so the user can correct it after dismissing the
                ' message.
                TextBox1_OutputSet.Focus()
            ElseIf TextBox1_OutputSet.Text.Trim.Substring(0, 1) = "0" Then
                validationError = True
                validationMessage = validationMessage & "Output SetID cannot start with a ""0"" character."
                TextBox1_OutputSet.Focus()
            ElseIf TextBox1_OutputSet.Text.Trim.Substring(0, 1) = "F" Then
                validationError = True
                validationMessage = validationMessage & "Output SetID cannot start with an ""F"" character."
                TextBox1_OutputSet.Focus()
            End If
        End If

        ' The rejection is logged at Information level and shown to the user. Exit Sub leaves
        ' RefreshData as it was and skips every write below.
        If validationError = True Then
            ApplicationLog.WriteMessage("Error Saving Preferences: " & validationMessage, ApplicationLog.LogEntryType.Information, False)
            MessageBox.Show("Error Saving Preferences: " & validationMessage, "ElmeRix Preferences", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' determine if data will need to be refreshed on calling screen
        If _originalOutputSet <> TextBox1_OutputSet.Text.Trim Then
            ' Set before any write is attempted. It stays True even if the OutputSet write below
            ' reports failure.
            RefreshData = True
        End If

        ' Tests the untrimmed text, whereas validation used the trimmed text. A box holding only
        ' spaces therefore takes this branch, and Trim writes an empty string instead of the
        ' default.
        If TextBox1_OutputSet.Text <> "" Then
            ' Save reports failure by returning False rather than throwing. Each failure is logged
            ' and the remaining writes still run.
            If ApplicationSetting.Save(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.OutputSet, TextBox1_OutputSet.Text.Trim) = False Then
                ApplicationLog.WriteMessage("ElmeRixPreferenceForm: Could not save OutputSet registry value.", ApplicationLog.LogEntryType.Information, False)
            End If
        Else
            ' An empty box stores GlobalDefine.DefaultOutputSet in place of nothing, so the stored
            ' setting never ends up empty through this path.
            If ApplicationSetting.Save(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.OutputSet, GlobalDefine.DefaultOutputSet) = False Then
                ApplicationLog.WriteMessage("ElmeRixPreferenceForm: Could not save OutputSet registry value.", ApplicationLog.LogEntryType.Information, False)
            End If
        End If
        ' Each write below is independent and there is no rollback. If one fails, the earlier ones
        ' stay written, the later ones still run, and the form still closes.
        If ApplicationSetting.Save(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.ServerAddress, TextBox1_ServerAddress.Text.Trim) = False Then
            ApplicationLog.WriteMessage("ElmeRixPreferenceForm: Could not save ServerAddress registry value.", ApplicationLog.LogEntryType.Information, False)
        End If
        ' The Checked Boolean is passed directly; how it is stored is up to
        ' ApplicationSetting.Save. Load reads it back by implicit conversion to Boolean.
        If ApplicationSetting.Save(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.SaveLoginCredentials, CheckBox1_SaveCredentials.Checked) = False Then
            ApplicationLog.WriteMessage("ElmeRixPreferenceForm: Could not save SaveLoginCredentials registry value.", ApplicationLog.LogEntryType.Information, False)
        End If
        If ApplicationSetting.Save(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.ShowGridIndicators, CheckBox2_ShowGridIndicators.Checked) = False Then
            ApplicationLog.WriteMessage("ElmeRixPreferenceForm: Could not save ShowGridIndicators registry value.", ApplicationLog.LogEntryType.Information, False)
        End If
        If ApplicationSetting.Save(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.AutoRefresh, CheckBox4_AutoRefresh.Checked) = False Then
            ApplicationLog.WriteMessage("ElmeRixPreferenceForm: Could not save AutoRefresh registry value.", ApplicationLog.LogEntryType.Information, False)
        End If
        If ApplicationSetting.Save(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.AutoRefreshStart, CheckBox1_AutoRefreshStart.Checked) = False Then
            ApplicationLog.WriteMessage("ElmeRixPreferenceForm: Could not save AutoRefreshStart registry value.", ApplicationLog.LogEntryType.Information, False)
        End If
        ' Written in a fixed format, so the default time becomes "01/01/1970 13:00:00". In .NET
        ' custom formats the "/" is the current culture's date separator, not a literal slash.
        If ApplicationSetting.Save(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.DailyRefreshTime, DateTimePicker4_AutoRefreshTime.Value.ToString("MM/dd/yyyy HH:mm:ss")) = False Then
            ApplicationLog.WriteMessage("ElmeRixPreferenceForm: Could not save AutoRefreshTime registry value.", ApplicationLog.LogEntryType.Information, False)
        End If

        ' Each script writes Name, then Refresh, then Arguments. Name and Arguments are trimmed,
        ' so surrounding spaces entered by the user are not kept.
        If ApplicationSetting.Save(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.Script1Name, TextBox11_Script1_Name.Text.Trim) = False Then
            ApplicationLog.WriteMessage("ElmeRixPreferenceForm: Could not save Script1Name registry value.", ApplicationLog.LogEntryType.Information, False)
        End If
        If ApplicationSetting.Save(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.Script1Refresh, CheckBox11_Script1_Refresh.Checked) = False Then
            ApplicationLog.WriteMessage("ElmeRixPreferenceForm: Could not save Script1Refresh registry value.", ApplicationLog.LogEntryType.Information, False)
        End If
        If ApplicationSetting.Save(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.Script1Arguments, TextBox12_Script1_Arguments.Text.Trim) = False Then
            ApplicationLog.WriteMessage("ElmeRixPreferenceForm: Could not save Script1Arguments registry value.", ApplicationLog.LogEntryType.Information, False)
        End If

        ' Same three writes for script 2, each logged on failure without stopping the rest.
        If ApplicationSetting.Save(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.Script2Name, TextBox21_Script2_Name.Text.Trim) = False Then
            ApplicationLog.WriteMessage("ElmeRixPreferenceForm: Could not save Script2Name registry value.", ApplicationLog.LogEntryType.Information, False)
        End If
        If ApplicationSetting.Save(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.Script2Refresh, CheckBox21_Script2_Refresh.Checked) = False Then
            ApplicationLog.WriteMessage("ElmeRixPreferenceForm: Could not save Script2Refresh registry value.", ApplicationLog.LogEntryType.Information, False)
        End If
        If ApplicationSetting.Save(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.Script2Arguments, TextBox22_Script2_Arguments.Text.Trim) = False Then
            ApplicationLog.WriteMessage("ElmeRixPreferenceForm: Could not save Script2Arguments registry value.", ApplicationLog.LogEntryType.Information, False)
        End If

        ' Same three writes for script 3.
        If ApplicationSetting.Save(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.Script3Name, TextBox31_Script3_Name.Text.Trim) = False Then
            ApplicationLog.WriteMessage("ElmeRixPreferenceForm: Could not save Script3Name registry value.", ApplicationLog.LogEntryType.Information, False)
        End If
        If ApplicationSetting.Save(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.Script3Refresh, CheckBox31_Script3_Refresh.Checked) = False Then
            ApplicationLog.WriteMessage("ElmeRixPreferenceForm: Could not save Script3Refresh registry value.", ApplicationLog.LogEntryType.Information, False)
        End If
        If ApplicationSetting.Save(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.Script3Arguments, TextBox32_Script3_Arguments.Text.Trim) = False Then
            ApplicationLog.WriteMessage("ElmeRixPreferenceForm: Could not save Script3Arguments registry value.", ApplicationLog.LogEntryType.Information, False)
        End If

        ' Same three writes for script 4.
        If ApplicationSetting.Save(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.Script4Name, TextBox41_Script4_Name.Text.Trim) = False Then
            ApplicationLog.WriteMessage("ElmeRixPreferenceForm: Could not save Script4Name registry value.", ApplicationLog.LogEntryType.Information, False)
        End If
        If ApplicationSetting.Save(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.Script4Refresh, CheckBox41_Script4_Refresh.Checked) = False Then
            ApplicationLog.WriteMessage("ElmeRixPreferenceForm: Could not save Script4Refresh registry value.", ApplicationLog.LogEntryType.Information, False)
        End If
        If ApplicationSetting.Save(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.Script4Arguments, TextBox42_Script4_Arguments.Text.Trim) = False Then
            ApplicationLog.WriteMessage("ElmeRixPreferenceForm: Could not save Script4Arguments registry value.", ApplicationLog.LogEntryType.Information, False)
        End If

        ' Same three writes for script 5. After these, the form closes whether or not any
        ' individual write failed.
        If ApplicationSetting.Save(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.Script5Name, TextBox51_Script5_Name.Text.Trim) = False Then
            ApplicationLog.WriteMessage("ElmeRixPreferenceForm: Could not save Script5Name registry value.", ApplicationLog.LogEntryType.Information, False)
        End If
        If ApplicationSetting.Save(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.Script5Refresh, CheckBox51_Script5_Refresh.Checked) = False Then
            ApplicationLog.WriteMessage("ElmeRixPreferenceForm: Could not save Script5Refresh registry value.", ApplicationLog.LogEntryType.Information, False)
        End If
        If ApplicationSetting.Save(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.Script5Arguments, TextBox52_Script5_Arguments.Text.Trim) = False Then
            ApplicationLog.WriteMessage("ElmeRixPreferenceForm: Could not save Script5Arguments registry value.", ApplicationLog.LogEntryType.Information, False)
        End If
        ' Reached after every write has been attempted. RefreshData already holds its final value
        ' for the caller.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Marks the tab of a script flagged for refresh with "&lt;&lt; &gt;&gt;" around its caption.
    ''' It runs for user clicks and also for programmatic changes made by Load and by Reset.
    ''' </summary>
    Private Sub CheckBox11_Script1_Refresh_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox11_Script1_Refresh.CheckedChanged
        If CheckBox11_Script1_Refresh.Checked = True Then
            TabPage1.Text = "<< Integration Script 1 >>"
        Else
            TabPage1.Text = "Integration Script 1"
        End If
    End Sub

    ''' <summary>
    ''' Same caption toggle for the script 2 tab.
    ''' </summary>
    Private Sub CheckBox21_Script2_Refresh_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox21_Script2_Refresh.CheckedChanged
        If CheckBox21_Script2_Refresh.Checked = True Then
            TabPage2.Text = "<< Integration Script 2 >>"
        Else
            TabPage2.Text = "Integration Script 2"
        End If
    End Sub

    ''' <summary>
    ''' Same caption toggle for the script 3 tab.
    ''' </summary>
    Private Sub CheckBox31_Script3_Refresh_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox31_Script3_Refresh.CheckedChanged
        If CheckBox31_Script3_Refresh.Checked = True Then
            TabPage3.Text = "<< Integration Script 3 >>"
        Else
            TabPage3.Text = "Integration Script 3"
        End If
    End Sub

    ''' <summary>
    ''' Same caption toggle for the script 4 tab.
    ''' </summary>
    Private Sub CheckBox41_Script4_Refresh_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox41_Script4_Refresh.CheckedChanged
        If CheckBox41_Script4_Refresh.Checked = True Then
            TabPage4.Text = "<< Integration Script 4 >>"
        Else
            TabPage4.Text = "Integration Script 4"
        End If
    End Sub

    ''' <summary>
    ''' Same caption toggle for the script 5 tab.
    ''' </summary>
    Private Sub CheckBox51_Script5_Refresh_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox51_Script5_Refresh.CheckedChanged
        If CheckBox51_Script5_Refresh.Checked = True Then
            TabPage5.Text = "<< Integration Script 5 >>"
        Else
            TabPage5.Text = "Integration Script 5"
        End If
    End Sub

    ''' <summary>
    ''' Restores script 1's controls to ApplicationSetting's defaults, but only after the user
    ''' answers Yes. Nothing reaches the store until Save, so Cancel still undoes a reset. Any
    ''' exception is logged with code "347".
    ''' </summary>
    Private Sub PictureBox10_Script1_Reset_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox10_Script1_Reset.Click
        Try
            If MessageBox.Show("Do you want to reset script settings?", "Reset Script", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                TextBox11_Script1_Name.Text = ApplicationSetting.Script1NameRegistryValueDefault
                ' The default is the string "False", which converts implicitly to False. The change
                ' also fires the CheckedChanged handler, which restores the plain tab caption.
                CheckBox11_Script1_Refresh.Checked = ApplicationSetting.Script1RefreshRegistryValueDefault
                ' Arguments are reset last. None of the three assignments depends on another, so
                ' their order does not matter.
                TextBox12_Script1_Arguments.Text = ApplicationSetting.Script1ArgumentsRegistryValueDefault
            End If
        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "347", Nothing, False)
        End Try
    End Sub

    ''' <summary>
    ''' Validates using what is currently in the script 1 controls, not the saved settings, so
    ''' unsaved edits are checked. Any exception is logged with code "367" rather than shown to the
    ''' user.
    ''' </summary>
    Private Sub PictureBox11_Script1_Validate_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox11_Script1_Validate.Click
        Try
            Dim scriptArguments As String = TextBox12_Script1_Arguments.Text.Trim
            Dim scriptName As String = TextBox11_Script1_Name.Text.Trim
            Dim autoRefresh As Boolean = CheckBox11_Script1_Refresh.Checked
            ' The name was already trimmed, so this catches empty and all-space names alike. For
            ' example, "   " becomes "Integration Script 1", which matches the tab's plain
            ' caption.
            If String.IsNullOrWhiteSpace(scriptName) Then
                scriptName = "Integration Script 1"
            End If
            ScriptValidate(scriptName, scriptArguments, autoRefresh)
        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "367", Nothing, False)
        End Try
    End Sub

    ''' <summary>
    ''' Runs script 1 straight away with the unsaved control values. The run is not undone by
    ''' Cancel.
    ''' </summary>
    Private Sub PictureBox12_Script1_Run_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox12_Script1_Run.Click
        Try
            Dim scriptArguments As String = TextBox12_Script1_Arguments.Text.Trim
            Dim scriptName As String = TextBox11_Script1_Name.Text.Trim
            Dim autoRefresh As Boolean = CheckBox11_Script1_Refresh.Checked
            If String.IsNullOrWhiteSpace(scriptName) Then
                scriptName = "Integration Script 1"
            End If
            ' Passes the shared ApplicationDefine.MarketIndicator and MarketPriceMap values along
            ' with a literal False. All five Run handlers use the same call shape, with only their
            ' own tab's values changed.
            ScriptExecute(scriptName, scriptArguments, autoRefresh, ApplicationDefine.MarketIndicator, ApplicationDefine.MarketPriceMap, False)
        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "387", Nothing, False)
        End Try
    End Sub

    ''' <summary>
    ''' Same confirmed reset as script 1, applied to the script 2 controls. Failures are logged with
    ''' code "405".
    ''' </summary>
    Private Sub PictureBox20_Script2_Reset_Click(sender As Object, e As EventArgs) Handles PictureBox20_Script2_Reset.Click
        Try
            If MessageBox.Show("Do you want to reset script settings?", "Reset Script", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                TextBox21_Script2_Name.Text = ApplicationSetting.Script2NameRegistryValueDefault
                ' Relies on the same implicit conversion of the default to Boolean, and raises the
                ' caption handler whenever the value changes.
                CheckBox21_Script2_Refresh.Checked = ApplicationSetting.Script2RefreshRegistryValueDefault
                TextBox22_Script2_Arguments.Text = ApplicationSetting.Script2ArgumentsRegistryValueDefault
            End If
        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "405", Nothing, False)
        End Try
    End Sub

    ''' <summary>
    ''' Validates script 2 from its current controls, falling back to "Integration Script 2" when
    ''' the name is blank.
    ''' </summary>
    Private Sub PictureBox21_Script2_Validate_Click(sender As Object, e As EventArgs) Handles PictureBox21_Script2_Validate.Click
        Try
            Dim scriptArguments As String = TextBox22_Script2_Arguments.Text.Trim
            Dim scriptName As String = TextBox21_Script2_Name.Text.Trim
            Dim autoRefresh As Boolean = CheckBox21_Script2_Refresh.Checked
            If String.IsNullOrWhiteSpace(scriptName) Then
                scriptName = "Integration Script 2"
            End If
            ScriptValidate(scriptName, scriptArguments, autoRefresh)
        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "425", Nothing, False)
        End Try
    End Sub

    ''' <summary>
    ''' Runs script 2 immediately with the unsaved values. Exceptions are logged with code "445".
    ''' </summary>
    Private Sub PictureBox22_Script2_Run_Click(sender As Object, e As EventArgs) Handles PictureBox22_Script2_Run.Click
        Try
            Dim scriptArguments As String = TextBox22_Script2_Arguments.Text.Trim
            Dim scriptName As String = TextBox21_Script2_Name.Text.Trim
            Dim autoRefresh As Boolean = CheckBox21_Script2_Refresh.Checked
            If String.IsNullOrWhiteSpace(scriptName) Then
                scriptName = "Integration Script 2"
            End If
            ScriptExecute(scriptName, scriptArguments, autoRefresh, ApplicationDefine.MarketIndicator, ApplicationDefine.MarketPriceMap, False)
        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "445", Nothing, False)
        End Try
    End Sub

    ''' <summary>
    ''' Confirmed reset for script 3. Its log code "405" is the same as the one in the script 2
    ''' reset handler.
    ''' </summary>
    Private Sub PictureBox30_Script3_Reset_Click(sender As Object, e As EventArgs) Handles PictureBox30_Script3_Reset.Click
        Try
            If MessageBox.Show("Do you want to reset script settings?", "Reset Script", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                TextBox31_Script3_Name.Text = ApplicationSetting.Script3NameRegistryValueDefault
                CheckBox31_Script3_Refresh.Checked = ApplicationSetting.Script3RefreshRegistryValueDefault
                TextBox32_Script3_Arguments.Text = ApplicationSetting.Script3ArgumentsRegistryValueDefault
            End If
        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "405", Nothing, False)
        End Try
    End Sub

    ''' <summary>
    ''' Validates script 3 from its current controls, falling back to "Integration Script 3" when
    ''' the name is blank.
    ''' </summary>
    Private Sub PictureBox31_Script3_Validate_Click(sender As Object, e As EventArgs) Handles PictureBox31_Script3_Validate.Click
        Try
            Dim scriptArguments As String = TextBox32_Script3_Arguments.Text.Trim
            Dim scriptName As String = TextBox31_Script3_Name.Text.Trim
            Dim autoRefresh As Boolean = CheckBox31_Script3_Refresh.Checked
            If String.IsNullOrWhiteSpace(scriptName) Then
                scriptName = "Integration Script 3"
            End If
            ScriptValidate(scriptName, scriptArguments, autoRefresh)
        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "483", Nothing, False)
        End Try
    End Sub

    ''' <summary>
    ''' Runs script 3 immediately with the unsaved values. Exceptions are logged with code "503".
    ''' </summary>
    Private Sub PictureBox32_Script3_Run_Click(sender As Object, e As EventArgs) Handles PictureBox32_Script3_Run.Click
        Try
            Dim scriptArguments As String = TextBox32_Script3_Arguments.Text.Trim
            Dim scriptName As String = TextBox31_Script3_Name.Text.Trim
            Dim autoRefresh As Boolean = CheckBox31_Script3_Refresh.Checked
            If String.IsNullOrWhiteSpace(scriptName) Then
                scriptName = "Integration Script 3"
            End If
            ScriptExecute(scriptName, scriptArguments, autoRefresh, ApplicationDefine.MarketIndicator, ApplicationDefine.MarketPriceMap, False)
        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "503", Nothing, False)
        End Try
    End Sub

    ''' <summary>
    ''' Confirmed reset for script 4; only a Yes answer changes the controls. Failures are logged
    ''' with code "521".
    ''' </summary>
    Private Sub PictureBox40_Script4_Reset_Click(sender As Object, e As EventArgs) Handles PictureBox40_Script4_Reset.Click
        Try
            If MessageBox.Show("Do you want to reset script settings?", "Reset Script", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                TextBox41_Script4_Name.Text = ApplicationSetting.Script4NameRegistryValueDefault
                CheckBox41_Script4_Refresh.Checked = ApplicationSetting.Script4RefreshRegistryValueDefault
                TextBox42_Script4_Arguments.Text = ApplicationSetting.Script4ArgumentsRegistryValueDefault
            End If
        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "521", Nothing, False)
        End Try
    End Sub

    ''' <summary>
    ''' Validates script 4 from its current controls, falling back to "Integration Script 4" when
    ''' the name is blank.
    ''' </summary>
    Private Sub PictureBox41_Script4_Validate_Click(sender As Object, e As EventArgs) Handles PictureBox41_Script4_Validate.Click
        Try
            Dim scriptArguments As String = TextBox42_Script4_Arguments.Text.Trim
            Dim scriptName As String = TextBox41_Script4_Name.Text.Trim
            Dim autoRefresh As Boolean = CheckBox41_Script4_Refresh.Checked
            If String.IsNullOrWhiteSpace(scriptName) Then
                scriptName = "Integration Script 4"
            End If
            ScriptValidate(scriptName, scriptArguments, autoRefresh)
        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "541", Nothing, False)
        End Try
    End Sub

    ''' <summary>
    ''' Runs script 4 immediately with the unsaved values. Exceptions are logged with code "561".
    ''' </summary>
    Private Sub PictureBox42_Script4_Run_Click(sender As Object, e As EventArgs) Handles PictureBox42_Script4_Run.Click
        Try
            Dim scriptArguments As String = TextBox42_Script4_Arguments.Text.Trim
            Dim scriptName As String = TextBox41_Script4_Name.Text.Trim
            Dim autoRefresh As Boolean = CheckBox41_Script4_Refresh.Checked
            If String.IsNullOrWhiteSpace(scriptName) Then
                scriptName = "Integration Script 4"
            End If
            ScriptExecute(scriptName, scriptArguments, autoRefresh, ApplicationDefine.MarketIndicator, ApplicationDefine.MarketPriceMap, False)
        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "561", Nothing, False)
        End Try
    End Sub

    ''' <summary>
    ''' Confirmed reset for script 5, the last tab. Failures are logged with code "579".
    ''' </summary>
    Private Sub PictureBox50_Script5_Reset_Click(sender As Object, e As EventArgs) Handles PictureBox50_Script5_Reset.Click
        Try
            If MessageBox.Show("Do you want to reset script settings?", "Reset Script", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                TextBox51_Script5_Name.Text = ApplicationSetting.Script5NameRegistryValueDefault
                CheckBox51_Script5_Refresh.Checked = ApplicationSetting.Script5RefreshRegistryValueDefault
                TextBox52_Script5_Arguments.Text = ApplicationSetting.Script5ArgumentsRegistryValueDefault
            End If
        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "579", Nothing, False)
        End Try
    End Sub

    ''' <summary>
    ''' Validates script 5 from its current controls, falling back to "Integration Script 5" when
    ''' the name is blank.
    ''' </summary>
    Private Sub PictureBox51_Script5_Validate_Click(sender As Object, e As EventArgs) Handles PictureBox51_Script5_Validate.Click
        Try
            Dim scriptArguments As String = TextBox52_Script5_Arguments.Text.Trim
            Dim scriptName As String = TextBox51_Script5_Name.Text.Trim
            Dim autoRefresh As Boolean = CheckBox51_Script5_Refresh.Checked
            If String.IsNullOrWhiteSpace(scriptName) Then
                scriptName = "Integration Script 5"
            End If
            ScriptValidate(scriptName, scriptArguments, autoRefresh)
        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "599", Nothing, False)
        End Try
    End Sub

    ''' <summary>
    ''' Runs script 5 immediately with the unsaved values. Exceptions are logged with code "619".
    ''' </summary>
    Private Sub PictureBox52_Script5_Run_Click(sender As Object, e As EventArgs) Handles PictureBox52_Script5_Run.Click
        Try
            Dim scriptArguments As String = TextBox52_Script5_Arguments.Text.Trim
            Dim scriptName As String = TextBox51_Script5_Name.Text.Trim
            Dim autoRefresh As Boolean = CheckBox51_Script5_Refresh.Checked
            If String.IsNullOrWhiteSpace(scriptName) Then
                scriptName = "Integration Script 5"
            End If
            ' Same call as the other four Run handlers, with script 5's name, arguments and
            ' refresh flag.
            ScriptExecute(scriptName, scriptArguments, autoRefresh, ApplicationDefine.MarketIndicator, ApplicationDefine.MarketPriceMap, False)
        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "619", Nothing, False)
        End Try
    End Sub

End Class
