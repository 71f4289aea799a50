' Validates or runs a text script of dash-prefixed arguments for the ElmeRix application.
' ScriptValidate and ScriptExecute both go through ScriptProcess, which first tokenises the raw
' string with ReadArguments and then turns the tokens into a full option set with
' ReadArgumentValues. Validation stops there and shows a summary. Execution goes on to TaskRun,
' which prepares the output file, configures a TaskForm from the options and runs it modally.
' Problems are reported through message boxes, or through the application log when the silent flag
' is set.
Imports System.Windows.Forms
Imports SELVEREN.Data
Imports SELVEREN.Library
Imports SELVEREN.Library.Utilities.Utilities
Imports SELVEREN.Library.Debug
Imports SELVEREN.Form.Task

Namespace Library.Task
Public Module TaskModule
    ''' <summary>
    ''' Module identifier passed with each exception written to the application log, together with a
    ''' per-method code string.
    ''' </summary>
    Public Const ID = "{D35A248F-1864-425C-9A47-F031E67764C2}"

#Region "Public Script Functions"

    ''' <summary>
    ''' Validation only: executeFlag stays False and silentFlag is not passed, so the result is
    ''' always shown in a message box and TaskRun is never reached. That is why no indicator or
    ''' price map is needed here.
    ''' </summary>
    Public Sub ScriptValidate(scriptName As String, scriptArguments As String, scriptRefresh As Boolean)
       ScriptProcess(scriptName, scriptArguments, scriptRefresh)
    End Sub

    ''' <summary>
    ''' Runs the script with executeFlag set and logs start, arguments and elapsed time around it.
    ''' The Boolean returned by ScriptProcess is discarded, so the end entry is written even when
    ''' the script failed.
    ''' </summary>
    Public Sub ScriptExecute(scriptName As String, scriptArguments As String, scriptRefresh As Boolean, marketIndicator As Indicator.MarketIndicator, marketPriceMap As PriceMap.MarketPriceMap, Optional silentFlag As Boolean = False)
        Dim time As New Stopwatch
        Dim timeInterval As Double

        ApplicationLog.WriteMessage("Script Started -> Script Name : " & scriptName, ApplicationLog.LogEntryType.InformationEvent, False)
        ApplicationLog.WriteMessage("Script Arguments: " & scriptArguments, ApplicationLog.LogEntryType.InformationEvent, False)

        time.Start()

        ' The indicator and price map are only used by TaskRun, so they matter only on this
        ' execute path.
        ScriptProcess(scriptName, scriptArguments, scriptRefresh, True, silentFlag, marketIndicator, marketPriceMap)

        time.Stop()

        ' Converts milliseconds to seconds rounded to three decimals. For example, 1234 ms is
        ' logged as 1.234.
        timeInterval = Math.Round((time.ElapsedMilliseconds / 1000), 3)
        ApplicationLog.WriteMessage("Script Ended -> Execution Time: " & timeInterval.ToString & " (s)", ApplicationLog.LogEntryType.InformationEvent, False)
    End Sub

#End Region

    ''' <summary>
    ''' Returns True when validation passes and, if executeFlag is set, the task also runs. Every
    ''' failure returns False after reporting it, or after logging the exception when one is thrown.
    ''' </summary>
    Private Function ScriptProcess(_scriptName As String, _scriptArguments As String, _scriptRefresh As Boolean, Optional executeFlag As Boolean = False, Optional silentFlag As Boolean = False, Optional marketIndicator As Indicator.MarketIndicator = Nothing, Optional marketPriceMap As PriceMap.MarketPriceMap = Nothing) As Boolean
        Try
            Dim errorMessage As String = Nothing
            Dim inforMessage As String = Nothing
            Dim warningMessage As String = Nothing
            Dim statusMessage As String = Nothing

            Dim scriptArguments As Dictionary(Of String, String)
            Dim scriptOptions As Dictionary(Of String, String)

            ' scriptArguments receives the raw tokens from ReadArguments. scriptOptions receives
            ' the complete option set, defaults included, from ReadArgumentValues, and only that
            ' second dictionary reaches TaskRun.
            scriptArguments = New Dictionary(Of String, String)
            scriptOptions = New Dictionary(Of String, String)

            'Read arguments
            If Not ReadArguments(_scriptArguments, scriptArguments, errorMessage, statusMessage) Then
                ' In silent mode only the error text is logged. The status header is shown only in
                ' the interactive box.
                If silentFlag Then
                    ApplicationLog.WriteMessage("Error Executing Script: " & _scriptName & " Errors: " & errorMessage, ApplicationLog.LogEntryType.ErrorEvent, False)
                Else
                    MessageBox.Show(statusMessage & errorMessage, "ElmeRix Task Engine", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

                Return False
            End If

            'Validate Arguments
            If Not ReadArgumentValues(GlobalDefine.ApplicationName.ElmeRix, scriptArguments, scriptOptions, errorMessage, warningMessage, inforMessage, statusMessage) Then
                ' Warnings are only included in the interactive box. The silent log receives the
                ' error list alone.
                If silentFlag Then
                    ApplicationLog.WriteMessage("Error Executing Script: " & _scriptName & " Errors: " & errorMessage, ApplicationLog.LogEntryType.ErrorEvent, False)
                Else
                    MessageBox.Show(statusMessage & errorMessage & warningMessage, "ElmeRix Task Engine", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

                Return False
            Else
                ' Reaching this branch means ReadArgumentValues reported no errors, although it
                ' may still have produced warnings.
                If executeFlag Then
                    ' TaskRun logs its own failures, so nothing more is reported here before
                    ' returning False.
                    If Not TaskRun(scriptOptions, marketIndicator, marketPriceMap, _scriptName) Then
                        Return False
                    End If
                Else
                    ' On a successful validation the box combines the status line, any warnings
                    ' and the input/output summary built by InfoMessage.
                    If Not silentFlag Then
                        MessageBox.Show(statusMessage & warningMessage & inforMessage, "ElmeRix Task Engine", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If
            End If
        Catch ex As Exception
            ' Any exception thrown while processing ends in False, even in interactive mode, and
            ' is only logged.
            ApplicationLog.WriteException(ex, ID, "294", Nothing, False)
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Expects the complete option set produced by ReadArgumentValues, so keys such as -overwrite
    ''' and -dateRange are present through their defaults. Returns False only when the existing
    ''' output file cannot be cleared or an exception is thrown.
    ''' </summary>
    Private Function TaskRun(scriptArguments As Dictionary(Of String, String), marketIndicator As Indicator.MarketIndicator, marketPriceMap As PriceMap.MarketPriceMap, Optional scriptName As String = Nothing) As Boolean
        Try
            Dim overwriteFlag As Boolean = True
            Dim valueArgument As String = Nothing

            'Variables needed for JSData output
            Dim delimiter As String = Nothing
            Dim outputDirecotry As String = Nothing
            Dim outputFileName As String = Nothing
            Dim outputFileType As String = Nothing
            Dim outputFilePath As String = Nothing

            'File Output
            If IsBoolean(DictionaryValue(scriptArguments, "-overwrite")) Then
                ' Because the defaults always supply -overwrite as "False" or "True", the stored
                ' value replaces the initial True whenever it passes IsBoolean.
                overwriteFlag = CBool(DictionaryValue(scriptArguments, "-overwrite"))
            End If

            ' Holds the default "," unless the script gave -delimiter.
            delimiter = DictionaryValue(scriptArguments, "-delimiter")

            outputDirecotry = DictionaryValue(scriptArguments, "-outputDirectory")
            outputFileName = DictionaryValue(scriptArguments, "-outputFilename")
            outputFileType = DictionaryValue(scriptArguments, "-outputType")

            ' Combines directory, file name and the extension for the output type into the path
            ' the form will write to.
            outputFilePath = BuildOutputFilename(outputDirecotry, outputFileName, GetOutputFileExtension(outputFileType))

            ' An existing file is removed only when overwrite is on. Otherwise the task stops
            ' here, so an existing file is never silently replaced.
            If FileExists(outputFilePath) Then
                If overwriteFlag Then
                    ' Removal failing is reported as the file being open, and the run is aborted
                    ' before any form is created.
                    If Not RemoveFile(outputFilePath) Then
                        ApplicationLog.WriteMessage("File open. Cannot remove file: " & outputFilePath, ApplicationLog.LogEntryType.ErrorEvent, False)
                        Return False
                    End If
                Else
                    ApplicationLog.WriteMessage("Overwrite not set. Cannot remove file: " & outputFilePath, ApplicationLog.LogEntryType.ErrorEvent, False)
                    Return False
                End If
            End If

            'Setup an instance of TaskForm
            Dim formTask = New SELVEREN.Form.Task.TaskForm()

            ' DisplayDateFirst is read from marketIndicator here, so this path needs a non-null
            ' indicator. ScriptValidate never reaches this code.
            formTask.MarketIndicator = marketIndicator
            formTask.MarketPriceMap = marketPriceMap
            ' Both ends of the date window start at the same date, which gives a single-date range
            ' by default.
            formTask.DateLatest = marketIndicator.DisplayDateFirst
            formTask.DateOldest = marketIndicator.DisplayDateFirst

            'Date Range & Date Oldest
            valueArgument = DictionaryValue(scriptArguments, "-dateRange")

            If IsInteger(valueArgument) Then
                ' ReadArgumentValues accepts only 1 to 3. A value of 1 leaves DateOldest equal to
                ' DateLatest, while 2 or 3 asks the indicator for an older start date counted back
                ' from DisplayDateFirst.
                If CInt(valueArgument) > 1 Then
                    formTask.DateOldest = marketIndicator.GetOldestDateFromRange(marketIndicator.DisplayDateFirst, valueArgument)
                End If
            End If

            'Indentation
            valueArgument = DictionaryValue(scriptArguments, "-indent")

            ' With the defaults in place, Indent becomes False unless -indent appeared in the
            ' script.
            If IsBoolean(valueArgument) Then
                formTask.Indent = CBool(valueArgument)
            End If

            formTask.Delimiter = delimiter
            ' The view and style strings are mapped to the form's enum values. The style may have
            ' been filled in from the view's default during validation.
            formTask.OutputView = GetViewEnum(DictionaryValue(scriptArguments, "-outputView"))
            formTask.OutputStyle = GetStyleEnum(DictionaryValue(scriptArguments, "-outputStyle"))

            formTask.FileName = outputFilePath
            formTask.OutputType = outputFileType

            formTask.ScriptName = scriptName
            ' RunScript tells the form to run the script rather than wait for user input. The
            ' script name is passed for the form's use.
            formTask.TaskToRun = SELVEREN.Form.Task.TaskForm.TaskType.RunScript

            ' ShowDialog blocks until the form closes, and the form is disposed right after. The
            ' result of the dialog is not checked, so True is returned whatever the form did.
            formTask.ShowDialog()
            formTask.Dispose()

            Return True
        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "174", Nothing, False)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Tokenises the raw script text into argumentList, mapping each name to its value. Every token
    ''' name must be on the valid-argument list and may appear only once. Any invalid or repeated
    ''' name fails the whole parse with an error list, even when other tokens are fine.
    ''' </summary>
    Private Function ReadArguments(argumentString As String, ByRef argumentList As Dictionary(Of String, String), ByRef messageError As String, ByRef messageStatus As String) As Boolean
        Try
            Dim argumentStrings() As String
            Dim argumentName As String
            Dim argumentValue As String
            Dim argumentWarnings As New List(Of String)
            Dim stringDelimiters As New List(Of String)
            Dim argumentValid As New List(Of String)

            ' Names are compared in lower case against this list, so the list is expected to hold
            ' lower-case names.
            argumentValid = GetValidArgumentList()

            argumentWarnings = New List(Of String)
            argumentWarnings.Clear()

            ' Empty or whitespace-only input is rejected before splitting. In that case
            ' messageStatus is left unset.
            If String.IsNullOrWhiteSpace(argumentString) Then
                messageError = "No script arguments found."
                Return False
            End If

            'delimiter
            stringDelimiters = New List(Of String)
            stringDelimiters.Add(" -")

            ' Splitting on " -" breaks "jsget -indent -outputView x" into "jsget", "indent" and
            ' "outputView x". GetArgName and GetArgValue then take each piece apart, so any hyphen
            ' inside a value that is not preceded by a space stays in that value.
            argumentStrings = argumentString.Split(stringDelimiters.ToArray, StringSplitOptions.None)

            If argumentStrings.Length > 0 Then
                For Each item In argumentStrings
                    argumentName = GetArgName(item)
                    argumentValue = GetArgValue(item)

                    ' Pieces that give no name are skipped without a warning.
                    If argumentName <> "" Then
                        If argumentValid.Contains(argumentName.ToLower) Then
                            ' The duplicate check uses the name as returned, so it depends on how
                            ' ContainsKey compares differently cased spellings of the same name.
                            If Not argumentList.ContainsKey(argumentName) Then
                                argumentList.Add(argumentName, argumentValue)
                            Else
                                argumentWarnings.Add("Duplicate argument: " & argumentName.Trim)
                            End If
                        Else
                            argumentWarnings.Add("Invalid argument: " & argumentName.Trim)
                        End If
                    End If
                Next
            End If

            ' Any duplicate or invalid name is treated as critical, with one indented line per
            ' problem under a count header.
            If argumentWarnings.Count > 0 Then
                messageStatus = "SCRIPT STATUS: Critical issues found. Script will NOT run!" & vbCrLf & vbCrLf

                messageError = "SCRIPT ERRORS: " & argumentWarnings.Count & " found" & vbCrLf

                For Each item In argumentWarnings
                    messageError = messageError & "     " & item & vbCrLf
                Next

                Return False
            End If

            ' On success the error text is cleared, and messageStatus is left as the caller passed
            ' it.
            messageError = Nothing

            Return True
        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "251", Nothing, False)

            ' A thrown exception is reported to the user as a syntax error, in the same format as
            ' the parse failures above.
            messageStatus = "SCRIPT STATUS: Critical issues found. Script will NOT run!" & vbCrLf & vbCrLf
            messageError = "SCRIPT ERRORS: " & vbCrLf & "Syntax error encountered while reading arguments."

            Return False
        End Try
    End Function
    ''' <summary>
    ''' Builds argumentOutput by loading the defaults and then overlaying the parsed input. It
    ''' checks each option and fills messageStatus, messageWarning, messageInformation and
    ''' messageError. Only ElmeRix is handled, and every other application returns False.
    ''' argumentOutput is expected to be empty, because Add throws on a key that is already present.
    ''' </summary>
    Public Function ReadArgumentValues(applicationName As GlobalDefine.ApplicationName, ByRef argumentInput As Dictionary(Of String, String), ByRef argumentOutput As Dictionary(Of String, String), ByRef messageError As String, ByRef messageWarning As String, ByRef messageInformation As String, ByRef messageStatus As String) As Boolean
        Try
            Dim errorFlag As Boolean : errorFlag = True
            Dim value As String : value = Nothing
            Dim errorList As New List(Of String)
            Dim warningList As New List(Of String)

            Dim style As String = Nothing
            Dim outputType As String() = Nothing

            errorList = New List(Of String)
            warningList = New List(Of String)

            errorList.Clear()
            warningList.Clear()

            messageError = ""
            messageWarning = ""
            messageInformation = ""
            messageStatus = ""

            ' All four messages were reset to "" above, so the caller never sees stale text from
            ' an earlier call.
            Select Case applicationName
                Case GlobalDefine.ApplicationName.ElmeRix
                    'JSGet Application

                    'Setup Default Values
                    argumentOutput.Add("-indent", "False")
                    ' -overwrite and -indent are flags. Their mere presence switches them to
                    ' "True" in the loop below, and any value given with them is ignored.
                    argumentOutput.Add("-overwrite", "False")
                    argumentOutput.Add("-delimiter", ",")
                    argumentOutput.Add("-dateRange", "1")
                    argumentOutput.Add("-outputView", Nothing)
                    argumentOutput.Add("-outputStyle", Nothing)
                    argumentOutput.Add("-outputType", "xml")
                    ' The default file name is stamped with the current date and time down to
                    ' milliseconds, so repeated runs produce distinct names.
                    argumentOutput.Add("-outputFilename", "JSData_" & System.DateTime.Now.ToString("MMddyyyy_HHmmss_fff"))
                    ' The default directory is a JSServices folder under My Documents. Further
                    ' down, it is replaced by My Documents itself if that folder does not exist.
                    argumentOutput.Add("-outputDirectory", Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\JSServices")
                    argumentOutput.Add("-outputExcelSheet", Nothing)

                    ' Keys are lower-cased before matching, so each mixed-case label is lowered
                    ' too, and every option is stored under its canonical spelling.
                    For Each element In argumentInput
                        Select Case element.Key.ToLower
                            Case "-overwrite"
                                DictionaryUpdate(argumentOutput, "-overwrite", "True")
                            Case "-indent"
                                DictionaryUpdate(argumentOutput, "-indent", "True")
                            Case "-dateRange".ToLower
                                DictionaryUpdate(argumentOutput, "-dateRange", element.Value)
                            Case "-delimiter"
                                DictionaryUpdate(argumentOutput, "-delimiter", element.Value)
                            Case "-outputStyle".ToLower
                                DictionaryUpdate(argumentOutput, "-outputStyle", element.Value)
                            Case "-outputView".ToLower
                                DictionaryUpdate(argumentOutput, "-outputView", element.Value)
                            Case "-outputType".ToLower
                                DictionaryUpdate(argumentOutput, "-outputType", element.Value)
                            Case "-outputFilename".ToLower
                                DictionaryUpdate(argumentOutput, "-outputFilename", element.Value)
                            Case "-outputDirectory".ToLower
                                ' ExpendPath is applied to the stored directory. The existence
                                ' check further down expands the raw input again.
                                DictionaryUpdate(argumentOutput, "-outputDirectory", ExpendPath(element.Value))
                            Case "-outputExcelSheet".ToLower
                                DictionaryUpdate(argumentOutput, "-outputExcelSheet", element.Value)
                            ' Any spelling of the program name that comes through as an argument
                            ' is skipped without a warning.
                            Case "-jsget"
                                Continue For
                            Case "-jsget.exe"
                                Continue For
                            Case "jsget"
                                Continue For
                            Case "jsget.exe"
                                Continue For
                            ' Unknown keys only add a warning. ReadArguments has normally rejected
                            ' them already.
                            Case Else
                                warningList.Add(element.Key & " argument will be ignored")
                        End Select
                    Next

                    value = Nothing

                    'outputView
                    errorFlag = True

                    ' -outputView is mandatory. errorFlag drops to False only when a view is given
                    ' but is empty or unrecognized, and that later stops a default style from
                    ' being derived.
                    If DictionaryContains(argumentInput, "-outputView") Then
                        value = DictionaryValue(argumentInput, "-outputView")

                        If String.IsNullOrWhiteSpace(value) Then
                            errorList.Add("-outputView is set to nothing")
                            errorFlag = False
                        ElseIf Not ValidView(GlobalDefine.ApplicationName.ElmeRix, value) Then
                            errorList.Add("-outputView is set to unrecognized value: " & value)
                            errorFlag = False
                        End If
                    Else
                        ' A missing view adds an error but leaves errorFlag True. The run still
                        ' fails, because any entry in errorList returns False.
                        errorList.Add("-outputView must be specified")
                    End If

                    'outputStyle
                    If DictionaryContains(argumentInput, "-outputStyle") Then
                        value = DictionaryValue(argumentInput, "-outputStyle")

                        If String.IsNullOrWhiteSpace(value) Then
                            errorList.Add("-outputStyle is set to nothing")
                        Else
                            If Not ValidStyle(GlobalDefine.ApplicationName.ElmeRix, value) Then
                                errorList.Add("-outputStyle is set to unrecognized value: " & value)
                            End If
                        End If
                    ElseIf errorFlag Then
                        ' Without an explicit style, the style defaults from the chosen view.
                        style = GetDefaultStyle(DictionaryValue(argumentOutput, "-outputView"))
                        DictionaryUpdate(argumentOutput, "-outputStyle", style)
                    End If

                    'outputType
                    If DictionaryContains(argumentInput, "-outputType") Then
                        value = DictionaryValue(argumentInput, "-outputType")

                        If String.IsNullOrWhiteSpace(value) Then
                            errorList.Add("-outputType is set to nothing")
                        Else
                            ' A list such as "xml,json" was already copied whole into the output
                            ' by the loop above. Here it is cut down to "xml" with a warning, or
                            ' an error is added if the first entry is not a valid type.
                            outputType = value.Split(","c)

                            If outputType.Count > 1 Then
                                warningList.Add("-outputType is setup to multiple values, first value will be used")

                                If ValidType(outputType(0)) Then
                                    DictionaryUpdate(argumentOutput, "-outputType", outputType(0))
                                Else
                                    errorList.Add("-outputType is set to unrecognized value: " & outputType(0))
                                End If
                            ElseIf outputType.Count = 1 Then
                                ' A single value is only validated, because the loop has already
                                ' stored it.
                                If Not ValidType(outputType(0)) Then
                                    errorList.Add("-outputType is set to unrecognized value: " & outputType(0))
                                End If
                            End If

                            ' The comparison with "excel" is exact, so the missing-sheet warning
                            ' depends on the casing the script used.
                            If DictionaryValue(argumentOutput, "-outputType") = "excel" Then
                                If DictionaryValue(argumentOutput, "-outputExcelSheet") Is Nothing Then
                                    warningList.Add("-outputType is to excel, -outputExcelSheet should be specified")
                                End If
                            End If
                        End If
                    Else
                        warningList.Add("-outputType argument is missing, using default")
                    End If

                    ' A -dateRange given without a value is an error. Otherwise it must be an
                    ' integer from 1 to 3. For example, "4" and "two" are both rejected.
                    If DictionaryContains(argumentInput, "-dateRange") Then
                        value = DictionaryValue(argumentInput, "-dateRange")

                        If String.IsNullOrWhiteSpace(value) Then
                            errorList.Add("-dateRange is set to nothing")
                        Else
                            If IsInteger(value) Then
                                If (CInt(value) < 1) Or (CInt(value) > 3) Then
                                    errorList.Add("-dateRange must be an integer between 1 and 3")
                                End If
                            Else
                                errorList.Add("-dateRange must be an integer")
                            End If
                        End If
                    End If

                    'outputDirectory
                    If DictionaryContains(argumentInput, "-outputDirectory") Then
                        value = DictionaryValue(argumentInput, "-outputDirectory")

                        If String.IsNullOrWhiteSpace(value) Then
                            errorList.Add("-outputDirectory is set to nothing")
                        Else
                            ' An explicit directory must already exist, because it is never
                            ' created here.
                            If Not System.IO.Directory.Exists(ExpendPath(value)) Then
                                errorList.Add("-outputDirectory does not exits: " & ExpendPath(value))
                            End If
                        End If
                    Else
                        ' When no directory is given, the default JSServices folder is used if it
                        ' exists. Otherwise My Documents itself is used, and either way a warning
                        ' is added.
                        If Not System.IO.Directory.Exists(DictionaryValue(argumentOutput, "-outputDirectory")) Then
                            DictionaryUpdate(argumentOutput, "-outputDirectory", Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments))
                        End If

                        warningList.Add("-outputDirectory argument is missing, using default")
                    End If

                    'outputFilename
                    If DictionaryContains(argumentInput, "-outputFilename") Then
                        value = DictionaryValue(argumentInput, "-outputFilename")

                        If String.IsNullOrWhiteSpace(value) Then
                            errorList.Add("-outputFilename is set to nothing")
                        Else
                            ' Naming an output file requires -overwrite as well, so that a fixed
                            ' name can be reused across runs.
                            If Not DictionaryContains(argumentInput, "-overwrite") Then
                                errorList.Add("-outputFilename is specified the -overwrite argument is needed")
                            End If
                        End If
                    Else
                        warningList.Add("-outputFilename argument is missing, using default")
                    End If
                ' Any other application returns False with the error and warning text set to
                ' Nothing and no status message.
                Case Else
                    messageError = Nothing
                    messageWarning = Nothing
                    Return False
            End Select

            ' The status line is overwritten in order of severity: no issues, then non-critical
            ' warnings, then critical errors. The most severe state therefore wins.
            messageStatus = "SCRIPT STATUS: No issues found." & vbCrLf & vbCrLf

            messageInformation = InfoMessage(argumentOutput)

            ' Warnings alone still return True, and they appear in the validation message box.
            If warningList.Count > 0 Then
                messageStatus = "SCRIPT STATUS: Non critical issues found." & vbCrLf & vbCrLf

                messageWarning = "SCRIPT WARNINGS: " & warningList.Count & " found" & vbCrLf

                For Each item In warningList
                    messageWarning = messageWarning & "     " & item & vbCrLf
                Next

                messageWarning = messageWarning & vbCrLf
            End If

            ' Any error fails the validation, and ScriptProcess then refuses to run the task.
            If errorList.Count > 0 Then
                messageStatus = "SCRIPT STATUS: Critical issues found. Script will NOT run!" & vbCrLf & vbCrLf

                messageError = "SCRIPT ERRORS: " & errorList.Count & " found" & vbCrLf

                For Each item In errorList
                    messageError = messageError & "     " & item & vbCrLf
                Next

                messageError = messageError & vbCrLf

                Return False
            End If

            ' On success messageError is Nothing, while messageWarning may still contain text.
            messageError = Nothing

            Return True
        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "199", Nothing, False)

            messageStatus = "SCRIPT STATUS: Critical issues found. Script will NOT run!" & vbCrLf & vbCrLf
            messageError = "SCRIPT ERRORS: " & vbCrLf & "Syntax error encountered while reading argument arguments."

            Return False
        End Try
    End Function
    ''' <summary>
    ''' Builds the summary shown after a successful validation. It lists every option as key=value
    ''' under SCRIPT INPUT and the resolved output file under SCRIPT OUTPUT. result starts as
    ''' Nothing, which VB concatenation treats as an empty string.
    ''' </summary>
    Private Function InfoMessage(arguments As Dictionary(Of String, String)) As String
        Dim result As String
        Dim output As String

        result = Nothing

        For Each element In arguments
            If element.Key.ToLower = "-outputExcelSheet".ToLower Then
                ' With no sheet name, a placeholder is shown instead of an empty value.
                If element.Value Is Nothing Then
                    result = result & "     " & element.Key & "= [Excel Generated]" & vbCrLf
                Else
                    result = result & "     " & element.Key & "=" & element.Value & vbCrLf
                End If
            Else
                result = result & "     " & element.Key & "=" & element.Value & vbCrLf
            End If
        Next

        result = "SCRIPT INPUT: " & vbCrLf & result

        result = result & vbCrLf & "SCRIPT OUTPUT: " & vbCrLf

        ' Uses the same directory, name and extension inputs as TaskRun, so the path shown to the
        ' user is built from the same options the run will use.
        output = GetOutputFile(DictionaryValue(arguments, "-outputDirectory"), DictionaryValue(arguments, "-outputFilename"), GetOutputFileExtension(DictionaryValue(arguments, "-outputType")))

        result = result & "     " & output

        Return result
    End Function
End Module
End Namespace
