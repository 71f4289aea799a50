' Runs one export or report task on the UI thread as soon as the form is first displayed, shows
' its progress, and then closes itself. A caller sets TaskToRun and the parameter properties, may
' swap in other indicator and price-map sources, and then shows the form. The Shown handler maps
' the chosen task to a fixed view and style pair, or for RunScript to the caller's OutputType,
' OutputView and OutputStyle, and calls one of four Generate methods. Each Generate method asks
' the indicator for symbol ids in the date range and passes them, both data sources and the
' progress controls to the matching library writer. Cancel and normal completion both end in
' Close, and CancelButtonPressed tells the caller which one happened.
Imports SELVEREN.Library
Imports SELVEREN.Library.Debug
Imports SELVEREN.Library.Utilities
Namespace Form.Task
Public Class TaskForm
    Public Const ID = "{7BEFE30D-242F-47B4-B3FB-0C9E4E042B5E}"
    ''' <summary>
    ''' Selects the work done in the Shown handler. NoTask is the field default and matches no Case,
    ''' so a form left at NoTask only moves to 100% and closes.
    ''' </summary>
    Public Enum TaskType
        NoTask
        ExportExcel
        ExportXML
        ExportJSON
        ExportCSVUSFormat
        ExportCSVEuropeanFormat
        ReportTraderSheetEssentialStandard
        ReportTraderSheetCompleteStandard
        ReportTraderSheetCompleteWhole
        ReportTraderSheetCompleteDecimal
        ReportAnalystSheetCompleteStandard
        RefreshData
        RunScript
        ''' <summary>
        ''' Each member from here on is given the value of an earlier member, so it is an alias. For
        ''' example, ExcelDailyDetail equals ExportExcel (1), and a TaskToRun set to either name
        ''' takes the same Case in the Shown handler.
        ''' </summary>
        ExcelDailyDetail = ExportExcel
        Export_2_XML = ExportXML
        Export_2_JSON = ExportJSON
        Export_2_US_CSV = ExportCSVUSFormat
        Export_2_Eurpean_CSV = ExportCSVEuropeanFormat
        ExcelTraderSheetEssentialStandard = ReportTraderSheetEssentialStandard
        ExcelTraderSheetCompleteStandard = ReportTraderSheetCompleteStandard
        ExcelTraderSheetCompleteWhole = ReportTraderSheetCompleteWhole
        ExcelTraderSheetCompleteDecimal = ReportTraderSheetCompleteDecimal
        ExcelAnalystSheetCompleteStandard = ReportAnalystSheetCompleteStandard
    End Enum
    ''' <summary>
    ''' Read only on the RunScript xml and json paths. The fixed XML and JSON exports rely on the
    ''' Generate methods' own default of True instead.
    ''' </summary>
    Private _indent As Boolean = True
    Private _fileName As String = Nothing
    Private _scriptName As String = Nothing
    ''' <summary>
    ''' Used only on the RunScript csv path. The European CSV export passes ";" directly, whatever
    ''' this holds.
    ''' </summary>
    Private _delimiter As String = ","
    Private _dateLatest As String = Nothing
    Private _dateOldest As String = Nothing
    ''' <summary>
    ''' This default view and style apply only to RunScript. Every fixed task passes its own
    ''' hard-coded pair.
    ''' </summary>
    Private _outputView As GlobalDefine.OutputView = GlobalDefine.OutputView.V003
    Private _outputStyle As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S002
    ''' <summary>
    ''' Stays Nothing unless set. It is read only for RunScript, where it is lowercased and matched
    ''' against excel, xml, json and csv.
    ''' </summary>
    Private _outputType As String = Nothing
    Private _excelSheet As String = Nothing
    ''' <summary>
    ''' Set only by the Cancel click, so after the form closes it separates a user cancel from
    ''' normal completion.
    ''' </summary>
    Private _cancelButtonPressed As Boolean = False
    Private _taskToRun As TaskType = TaskType.NoTask
    ''' <summary>
    ''' Checked once in the Shown handler to decide whether any work runs. Its current value is also
    ''' passed to each library create call.
    ''' </summary>
    Private _runFlag As Boolean = True
    ''' <summary>
    ''' Default data sources are built for ElmeRix. A caller may replace them through the
    ''' MarketIndicator and MarketPriceMap properties before the dialog is shown.
    ''' </summary>
    Private _marketIndicator As New Data.Indicator.MarketIndicator(GlobalDefine.ApplicationName.ElmeRix)
    Private _marketPriceMap As New Data.PriceMap.MarketPriceMap(GlobalDefine.ApplicationName.ElmeRix)

    ''' <summary>
    ''' Sets the initial progress state here, so the dialog shows "Please wait..." at 0% from its
    ''' first paint, before Load and Shown run.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        ProgressText.Text = "Please wait..."
        ProgressBar.Value = 0
        ProgressPercent.Text = "0%"
    End Sub

    ''' <summary>
    ''' Read by the caller after the form has closed. A normal finish also closes the form but
    ''' leaves this False.
    ''' </summary>
    Public ReadOnly Property CancelButtonPressed As Boolean
        Get
            Return _cancelButtonPressed
        End Get
    End Property

    Public Property MarketIndicator As Data.Indicator.MarketIndicator
        Set(value As Data.Indicator.MarketIndicator)
            _marketIndicator = value
        End Set
        Get
            Return _marketIndicator
        End Get
    End Property

    Public Property MarketPriceMap As Data.PriceMap.MarketPriceMap
        Set(value As Data.PriceMap.MarketPriceMap)
            _marketPriceMap = value
        End Set
        Get
            Return _marketPriceMap
        End Get
    End Property

    ' Task parameter properties
    Public Property Delimiter As String
        Set(value As String)
            _delimiter = value
        End Set
        Get
            Return (_delimiter)
        End Get
    End Property
    Public Property Indent As Boolean
        Set(value As Boolean)
            _indent = value
        End Set
        Get
            Return (_indent)
        End Get
    End Property
    Public Property FileName As String
        Set(value As String)
            _fileName = value
        End Set
        Get
            Return _fileName
        End Get
    End Property
    ''' <summary>
    ''' Only changes the progress label. A null or whitespace name gives the generic "Running
    ''' Script" text.
    ''' </summary>
    Public Property ScriptName As String
        Set(value As String)
            _scriptName = value
        End Set
        Get
            Return _scriptName
        End Get
    End Property
    ''' <summary>
    ''' Passed as the sheet name only on the RunScript excel path. The fixed Excel reports fall back
    ''' to the optional parameter's Nothing.
    ''' </summary>
    Public Property ExcelSheet As String
        Set(value As String)
            _excelSheet = value
        End Set
        Get
            Return _excelSheet
        End Get
    End Property

    Public Property OutputType As String
        Set(value As String)
            _outputType = value
        End Set
        Get
            Return _outputType
        End Get
    End Property
    Public Property OutputView As GlobalDefine.OutputView
        Set(value As GlobalDefine.OutputView)
            _outputView = value
        End Set
        Get
            Return _outputView
        End Get
    End Property
    Public Property OutputStyle As GlobalDefine.OutputStyle
        Set(value As GlobalDefine.OutputStyle)
            _outputStyle = value
        End Set
        Get
            Return _outputStyle
        End Get
    End Property
    ''' <summary>
    ''' The date strings are passed unparsed to GetFilteredSymbolList. Only the Excel path also
    ''' hands them on to the file writer.
    ''' </summary>
    Public Property DateLatest As String
        Set(value As String)
            _dateLatest = value
        End Set
        Get
            Return _dateLatest
        End Get
    End Property
    Public Property DateOldest As String
        Set(value As String)
            _dateOldest = value
        End Set
        Get
            Return _dateOldest
        End Get
    End Property
    ''' <summary>
    ''' Read only once, when the form is shown, so a change made after display has no effect on what
    ''' runs.
    ''' </summary>
    Public Property TaskToRun As TaskType
        Set(value As TaskType)
            _taskToRun = value
        End Set
        Get
            Return _taskToRun
        End Get
    End Property

    ''' <summary>
    ''' If this is False before the form is shown, the Shown handler skips all work and never calls
    ''' Close. The dialog then waits at 0% until Cancel is clicked.
    ''' </summary>
    Public Property RunFlag As Boolean
        Set(value As Boolean)
            _runFlag = value
        End Set
        Get
            Return _runFlag
        End Get
    End Property

    ''' <summary>
    ''' Gives Cancel a flat silver look. It also removes the progress bar and both labels from the
    ''' Tab order, so keyboard focus never lands on them.
    ''' </summary>
    Private Sub TaskForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Button1_Cancel.BackColor = Color.Silver
        Button1_Cancel.FlatStyle = FlatStyle.Flat
        Button1_Cancel.FlatAppearance.BorderSize = 0
        Button1_Cancel.FlatAppearance.BorderColor = Color.Silver
        ProgressBar.TabStop = False
        ProgressText.TabStop = False
        ProgressPercent.TabStop = False
    End Sub

    ''' <summary>
    ''' Forces the bar to 100% before Close, so the final paint flushed by the FormClosing loop
    ''' shows a finished bar. Both flags are set before Close, so they are already in place when
    ''' FormClosing runs and when the caller reads them.
    ''' </summary>
    Private Sub Button1_Cancel_Click(sender As Object, e As EventArgs) Handles Button1_Cancel.Click
        ApplicationLog.WriteMessage("Execution Canceled", ApplicationLog.LogEntryType.WarningEvent, False)
        ProgressText.Text = "Canceling Execution. Please wait..."
        ProgressPercent.Text = "100%"
        ProgressBar.Value = 100
        ' Indicate the user canceled 
        _runFlag = False
        _cancelButtonPressed = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs after the window is first displayed, so the dialog is visible before the synchronous
    ''' work blocks the UI thread.
    ''' </summary>
    Private Sub TaskForm_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        If _runFlag Then
            Dim latestDate As String = Me.DateLatest
            Dim oldestDate As String = Me.DateOldest
            Dim outputFileName As String = Me.FileName
            ProgressPercent.Text = "0%"
            ProgressBar.Value = 0
            ' Forces an immediate repaint of the reset bar, because no messages are handled until
            ' the next DoEvents.
            ProgressBar.Refresh()
            Select Case TaskToRun
                Case TaskType.ExportExcel
                    ProgressText.Text = "Exporting analytic data in Excel format. Please wait..."
                    ' Lets the new label text paint before the blocking Generate call takes over
                    ' the UI thread. The same pattern repeats in each case below.
                    Application.DoEvents()
                    ' All five plain exports share the V011 and S011 pair and differ only in which
                    ' writer they call.
                    GenerateExcelData(outputFileName, GlobalDefine.OutputView.V011, GlobalDefine.OutputStyle.S011, latestDate, oldestDate)
                Case TaskType.ExportXML
                    ProgressText.Text = "Exporting analytic data in XML format. Please wait..."
                    Application.DoEvents()
                    GenerateXMLData(outputFileName, GlobalDefine.OutputView.V011, GlobalDefine.OutputStyle.S011, latestDate, oldestDate)
                Case TaskType.ExportJSON
                    ProgressText.Text = "Exporting analytic data in JSON format. Please wait..."
                    Application.DoEvents()
                    GenerateJSONData(outputFileName, GlobalDefine.OutputView.V011, GlobalDefine.OutputStyle.S011, latestDate, oldestDate)
                Case TaskType.ExportCSVUSFormat
                    ProgressText.Text = "Exporting analytic data in US CSV format. Please wait..."
                    Application.DoEvents()
                    GenerateCSVData(outputFileName, GlobalDefine.OutputView.V011, GlobalDefine.OutputStyle.S011, latestDate, oldestDate)
                Case TaskType.ExportCSVEuropeanFormat
                    ProgressText.Text = "Exporting analytic data in European CSV format. Please wait..."
                    Application.DoEvents()
                    ' The ";" overrides GenerateCSVData's default "," separator. This is the only
                    ' difference from the US CSV case.
                    GenerateCSVData(outputFileName, GlobalDefine.OutputView.V011, GlobalDefine.OutputStyle.S011, latestDate, oldestDate, ";")
                Case TaskType.ReportTraderSheetEssentialStandard
                    ProgressText.Text = "Creating Trader Sheet Essential. Please wait..."
                    Application.DoEvents()
                    GenerateExcelData(outputFileName, GlobalDefine.OutputView.V001, GlobalDefine.OutputStyle.S001, latestDate, oldestDate)
                Case TaskType.ReportTraderSheetCompleteStandard
                    ProgressText.Text = "Creating Trader Sheet Complete. Please wait..."
                    Application.DoEvents()
                    GenerateExcelData(outputFileName, GlobalDefine.OutputView.V002, GlobalDefine.OutputStyle.S002, latestDate, oldestDate)
                Case TaskType.ReportTraderSheetCompleteWhole
                    ProgressText.Text = "Creating Trader Sheet Complete (Whole Number Format). Please wait..."
                    Application.DoEvents()
                    GenerateExcelData(outputFileName, GlobalDefine.OutputView.V003, GlobalDefine.OutputStyle.S003, latestDate, oldestDate)
                Case TaskType.ReportTraderSheetCompleteDecimal
                    ProgressText.Text = "Creating Trader Sheet Complete (Decimal Number Format). Please wait..."
                    Application.DoEvents()
                    GenerateExcelData(outputFileName, GlobalDefine.OutputView.V004, GlobalDefine.OutputStyle.S004, latestDate, oldestDate)
                Case TaskType.ReportAnalystSheetCompleteStandard
                    ProgressText.Text = "Creating Analyst Sheet Complete. Please wait..."
                    Application.DoEvents()
                    GenerateExcelData(outputFileName, GlobalDefine.OutputView.V005, GlobalDefine.OutputStyle.S005, latestDate, oldestDate)
                Case TaskType.RunScript
                    If (String.IsNullOrWhiteSpace(Me.ScriptName)) Then
                        ProgressText.Text = "Running Script. Please wait..."
                    Else
                        ProgressText.Text = "Running " + Me.ScriptName + " Script. Please wait..."
                    End If
                    Application.DoEvents()
                    ' Lowercasing makes the match case-insensitive, so "JSON" or "Json" both take
                    ' the json branch.
                    Select Case _outputType.ToLower
                        Case "excel"
                            ' Reads the properties directly rather than the locals above, which
                            ' hold the same values. Each branch adds its own extra argument:
                            ' ExcelSheet, Indent or Delimiter.
                            GenerateExcelData(Me.FileName, Me.OutputView, Me.OutputStyle, Me.DateLatest, Me.DateOldest, Me.ExcelSheet)
                        Case "xml"
                            GenerateXMLData(Me.FileName, Me.OutputView, Me.OutputStyle, Me.DateLatest, Me.DateOldest, Me.Indent)
                        Case "json"
                            GenerateJSONData(Me.FileName, Me.OutputView, Me.OutputStyle, Me.DateLatest, Me.DateOldest, Me.Indent)
                        Case "csv"
                            GenerateCSVData(Me.FileName, Me.OutputView, Me.OutputStyle, Me.DateLatest, Me.DateOldest, Me.Delimiter)
                        Case Else
                            ' An unrecognised type is logged at information level and nothing is
                            ' written. The form still goes on to 100% and closes.
                            ApplicationLog.WriteMessage("Unrecognized type: " + _outputType, ApplicationLog.LogEntryType.InformationEvent, False)
                    End Select
            End Select
            ' Reached after every case, including when a Generate method returned early because no
            ' symbols matched, so 100% does not prove that a file was written.
            ProgressPercent.Text = "100%"
            ProgressBar.Value = 100
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' The call chain is: filter symbols by date, check the output path, call CreateExcelFile, then
    ''' confirm the file exists on disk. The optional sheet name and both date strings go to the
    ''' writer along with the view, the style and the two data sources.
    ''' </summary>
    Private Sub GenerateExcelData(outputFile As String, view As GlobalDefine.OutputView, style As GlobalDefine.OutputStyle, latestDate As String, oldestDate As String, Optional sheetName As String = Nothing)
        Dim symbolIds As List(Of Integer) = _marketIndicator.GetFilteredSymbolList(latestDate, oldestDate, Nothing, Nothing)
        ' A null or empty symbol list ends the method with no log entry or message, so the dialog
        ' still closes at 100%.
        If (symbolIds IsNot Nothing AndAlso symbolIds.Count > 0) Then
            If (outputFile IsNot Nothing) Then
                ApplicationLog.WriteMessage("Generating Data File: " + outputFile, ApplicationLog.LogEntryType.InformationEvent, False)
                ' The progress bar and the percent label are handed to the writer, so it can
                ' update them while it builds the file.
                If Library.Excel.ExcelModule.CreateExcelFile(outputFile, symbolIds, view, style, _marketIndicator, _marketPriceMap, sheetName, Nothing, latestDate, oldestDate, True, _runFlag, ProgressBar, ProgressPercent) Then
                    ' A True result is confirmed by checking that the file exists. This gives two
                    ' separate messages: "saving" when the file is missing after a True result,
                    ' and "generating" when the writer returns False.
                    If (Library.Utilities.Utilities.FileExists(outputFile)) Then
                        ApplicationLog.WriteMessage("Successfully saved file: " + outputFile, ApplicationLog.LogEntryType.InformationEvent, False)
                    Else
                        MessageBox.Show("Error saving file: " + outputFile, "ElmeRix", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                        ' Failures are logged as InformationEvent, the same level as success. Only
                        ' the message box marks them as errors.
                        ApplicationLog.WriteMessage("Error saving file: " + outputFile, ApplicationLog.LogEntryType.InformationEvent, False)
                    End If
                Else
                    MessageBox.Show("Error generating file: " + outputFile, "ElmeRix", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    ApplicationLog.WriteMessage("Error generating file: " + outputFile, ApplicationLog.LogEntryType.InformationEvent, False)
                End If
            Else
                ApplicationLog.WriteMessage("Output file was set to nothing in GenerateExcelData", ApplicationLog.LogEntryType.InformationEvent, False)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Follows the same chain as GenerateExcelData but calls CreateXMLFile. It passes the indent
    ''' flag instead of a sheet name and does not give the date strings to the writer.
    ''' </summary>
    Private Sub GenerateXMLData(outputFile As String, view As GlobalDefine.OutputView, style As GlobalDefine.OutputStyle, latestDate As String, oldestDate As String, Optional indentOutput As Boolean = True)
        Dim symbolIds As List(Of Integer) = _marketIndicator.GetFilteredSymbolList(latestDate, oldestDate, Nothing, Nothing)
        If (symbolIds IsNot Nothing AndAlso symbolIds.Count > 0) Then
            If (outputFile IsNot Nothing) Then
                ApplicationLog.WriteMessage("Generating Data File: " + outputFile, ApplicationLog.LogEntryType.InformationEvent, False)
                If Library.XML.XMLModule.CreateXMLFile(outputFile, symbolIds, view, style, _marketIndicator, _marketPriceMap, indentOutput, True, _runFlag, ProgressBar, ProgressPercent) Then
                    If (Library.Utilities.Utilities.FileExists(outputFile)) Then
                        ApplicationLog.WriteMessage("Successfully saved file: " + outputFile, ApplicationLog.LogEntryType.InformationEvent, False)
                    Else
                        MessageBox.Show("Error saving file: " + outputFile, "ElmeRix", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                        ApplicationLog.WriteMessage("Error saving file: " + outputFile, ApplicationLog.LogEntryType.InformationEvent, False)
                    End If
                Else
                    MessageBox.Show("Error generating file: " + outputFile, "ElmeRix", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    ApplicationLog.WriteMessage("Error generating file: " + outputFile, ApplicationLog.LogEntryType.InformationEvent, False)
                End If
            Else
                ApplicationLog.WriteMessage("Output file was set to nothing in GenerateXMLData", ApplicationLog.LogEntryType.InformationEvent, False)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Follows the same chain as GenerateXMLData, calling CreateJSONFile with the same indent flag
    ''' and progress controls.
    ''' </summary>
    Private Sub GenerateJSONData(outputFile As String, view As GlobalDefine.OutputView, style As GlobalDefine.OutputStyle, latestDate As String, oldestDate As String, Optional indentOutput As Boolean = True)
        Dim symbolIds As List(Of Integer) = _marketIndicator.GetFilteredSymbolList(latestDate, oldestDate, Nothing, Nothing)
        If (symbolIds IsNot Nothing AndAlso symbolIds.Count > 0) Then
            If (outputFile IsNot Nothing) Then
                ApplicationLog.WriteMessage("Generating Data File: " + outputFile, ApplicationLog.LogEntryType.InformationEvent, False)
                If Library.JSON.JSONModule.CreateJSONFile(outputFile, symbolIds, view, style, _marketIndicator, _marketPriceMap, indentOutput, True, _runFlag, ProgressBar, ProgressPercent) Then
                    If (Library.Utilities.Utilities.FileExists(outputFile)) Then
                        ApplicationLog.WriteMessage("Successfully saved file: " + outputFile, ApplicationLog.LogEntryType.InformationEvent, False)
                    Else
                        MessageBox.Show("Error saving file: " + outputFile, "ElmeRix", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                        ApplicationLog.WriteMessage("Error saving file: " + outputFile, ApplicationLog.LogEntryType.InformationEvent, False)
                    End If
                Else
                    MessageBox.Show("Error generating file: " + outputFile, "ElmeRix", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    ApplicationLog.WriteMessage("Error generating file: " + outputFile, ApplicationLog.LogEntryType.InformationEvent, False)
                End If
            Else
                ApplicationLog.WriteMessage("Output file was set to nothing in GenerateJSONData", ApplicationLog.LogEntryType.InformationEvent, False)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Follows the same chain, passing the separator to CreateCSVFile. Callers pass the default
    ''' ",", the European ";", or the Delimiter property on the RunScript path.
    ''' </summary>
    Private Sub GenerateCSVData(outputFile As String, view As GlobalDefine.OutputView, style As GlobalDefine.OutputStyle, latestDate As String, oldestDate As String, Optional separator As String = ",")
        Dim symbolIds As List(Of Integer) = _marketIndicator.GetFilteredSymbolList(latestDate, oldestDate, Nothing, Nothing)
        If (symbolIds IsNot Nothing AndAlso symbolIds.Count > 0) Then
            If (outputFile IsNot Nothing) Then
                ApplicationLog.WriteMessage("Generating Data File: " + outputFile, ApplicationLog.LogEntryType.InformationEvent, False)
                If Library.CSV.CSVModule.CreateCSVFile(outputFile, symbolIds, view, style, _marketIndicator, _marketPriceMap, separator, True, _runFlag, ProgressBar, ProgressPercent) Then
                    If (Library.Utilities.Utilities.FileExists(outputFile)) Then
                        ApplicationLog.WriteMessage("Successfully saved file: " + outputFile, ApplicationLog.LogEntryType.InformationEvent, False)
                    Else
                        MessageBox.Show("Error saving file: " + outputFile, "ElmeRix", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                        ApplicationLog.WriteMessage("Error saving file: " + outputFile, ApplicationLog.LogEntryType.InformationEvent, False)
                    End If
                Else
                    MessageBox.Show("Error generating file: " + outputFile, "ElmeRix", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    ApplicationLog.WriteMessage("Error generating file: " + outputFile, ApplicationLog.LogEntryType.InformationEvent, False)
                End If
            Else
                ApplicationLog.WriteMessage("Output file was set to nothing in GenerateCSVDataUSFormat", ApplicationLog.LogEntryType.InformationEvent, False)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs on every close, including after Cancel. It pumps 5001 DoEvents passes so queued
    ''' messages, the final 100% bar's paint among them, are handled before the form goes. A
    ''' ProgressBar.Refresh in each pass hung Mono's GDI+ inside this loop. The count is fixed, not a
    ''' time span, so how long it takes depends on the machine.
    ''' </summary>
    Private Sub ElmeRixTaskForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Wait for form to come down
        For waitLoop As Integer = 0 To 5000
            ' e.Cancel is never set, so the close always goes ahead once the loop ends.
            Application.DoEvents()
        Next
    End Sub


End Class
End Namespace
