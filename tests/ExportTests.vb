Imports System.IO
Imports System.Xml.Linq
Imports Newtonsoft.Json.Linq
Imports SELVEREN.Form.Task

''' <summary>
''' File > Export as the menu runs it: TaskForm set up with the loaded data and the selected date,
''' shown modally; it closes itself when done. Display date 12/10/2026 holds the sample rows of
''' 12/09/2026, where CL's R row (CR+) lies between UP and DIR.
''' </summary>
Public Class ExportTests
    ''' <summary>
    ''' It is used as both the oldest and the latest date, so the export covers a single day's rows.
    ''' </summary>
    Private Const SelectedDate As String = "12/10/2026"
    ''' <summary>
    ''' The expected symbol order of the exported records.
    ''' </summary>
    Private ReadOnly Symbols As String() = {"ES", "NQ", "GC", "CL", "SPY"}

    ''' <summary>Runs the export into a file that already exists, as the menu may be asked to, or into the path given.</summary>
    Private Shared Function Export(task As TaskForm.TaskType, extension As String, Optional onProgress As Action(Of TaskForm, String) = Nothing, Optional file As String = Nothing) As String
        ' Without a given path, a new temporary file is filled with 200000 characters first, so
        ' any leftover content would break the line and parse checks that follow.
        If file Is Nothing Then
            file = Path.Combine(Path.GetTempPath(), "ElmeRixExport_" & Guid.NewGuid().ToString("N") & extension)
            IO.File.WriteAllText(file, New String("Z"c, 200000))
        End If
        Dim sample = TestData.LoadSample()
        Using form As New TaskForm
            form.MarketIndicator = sample.Item1
            form.MarketPriceMap = sample.Item2
            form.DateLatest = SelectedDate
            form.DateOldest = SelectedDate
            form.FileName = file
            form.TaskToRun = task
            If onProgress IsNot Nothing Then
                ' The progress label is found by name anywhere in the form's control tree; each
                ' change of its text is passed to the callback together with the form.
                Dim percent = form.Controls.Find("ProgressPercent", True).Single()
                AddHandler percent.TextChanged, Sub() onProgress(form, percent.Text)
            End If
            ' ShowDialog blocks until the task form closes itself after the export, or after a
            ' cancel or an error.
            form.ShowDialog()
        End Using
        Return file
    End Function

    Private Sub AssertCsv(file As String, separator As Char)
        Dim lines = IO.File.ReadAllLines(file)
        Dim header = lines(0).Split(separator).ToList()
        ' Field 1 of each data row is the symbol, and the header row is skipped.
        Assert.Equal(Symbols, lines.Skip(1).Select(Function(l) l.Split(separator)(1)).ToArray())
        ' Row 4 is the fourth data record, CL.
        Dim cl = lines(4).Split(separator)
        Assert.Equal(SelectedDate, cl(header.IndexOf("DATE")))
        Assert.Equal({"UPP", "1", "-12", "4", "1"}, {cl(header.IndexOf("MCS")), cl(header.IndexOf("MCV")), cl(header.IndexOf("MCC")), cl(header.IndexOf("MAC")), cl(header.IndexOf("DMI"))})
        ' R 67.84 lies below UP 68.25 and above DIR 67.43, the case named in the class summary.
        Assert.Equal({"67.84", "72.35", "68.25", "67.43", "66.61", "62.51", "27X"}, {cl(header.IndexOf("R")), cl(header.IndexOf("UL09")), cl(header.IndexOf("UP")), cl(header.IndexOf("DIR")), cl(header.IndexOf("DP")), cl(header.IndexOf("DL09")), cl(header.IndexOf("MSB"))})
    End Sub

    <Fact>
    Public Sub XmlExportHoldsTheSelectedDatesRows()
        Dim doc = XDocument.Load(Export(TaskForm.TaskType.Export_2_XML, ".xml"))
        ' Elements are matched by local name, so the test holds whatever namespace the writer
        ' uses.
        Dim contracts = doc.Descendants().Where(Function(e) e.Name.LocalName = "Contract").ToList()
        Assert.Equal(Symbols, contracts.Select(Function(c) c.Elements().First(Function(e) e.Name.LocalName = "Symbol").Value).ToArray())
        Assert.All(contracts, Sub(c) Assert.Equal(SelectedDate, c.Elements().First(Function(e) e.Name.LocalName = "Date").Value))
        ' Index 3 is CL; every Value element is keyed by its Name attribute, and ToDictionary
        ' throws if a name occurs twice.
        Dim cl = contracts(3).Descendants().Where(Function(e) e.Name.LocalName = "Value").ToDictionary(Function(v) v.Attribute("Name").Value, Function(v) v.Value)
        Assert.Equal({"UPP", "1", "-12", "67.84", "72.35", "62.51", "27X"}, {cl("MCS"), cl("MCV"), cl("MCC"), cl("R"), cl("UL09"), cl("DL09"), cl("MSB")})
    End Sub

    <Fact>
    Public Sub JsonExportHoldsTheSelectedDatesRows()
        Dim json = JObject.Parse(File.ReadAllText(Export(TaskForm.TaskType.Export_2_JSON, ".json")))
        Dim contracts = json("JSData")("Contracts")("Contract").ToList()
        Assert.Equal(Symbols, contracts.Select(Function(c) c("Symbol").ToString()).ToArray())
        Assert.All(contracts, Sub(c) Assert.Equal(SelectedDate, c("Date").ToString()))
        ' The values of all indicators are flattened into one dictionary keyed by Name, so one
        ' lookup reaches any field.
        Dim cl = contracts(3)("Indicators")("Indicator").SelectMany(Function(i) i("Values")("Value")).ToDictionary(Function(v) v("Name").ToString(), Function(v) v("Content").ToString())
        Assert.Equal({"UPP", "1", "-12", "67.84", "72.35", "62.51", "27X"}, {cl("MCS"), cl("MCV"), cl("MCC"), cl("R"), cl("UL09"), cl("DL09"), cl("MSB")})
    End Sub

    <Fact>
    Public Sub UsCsvExportHoldsTheSelectedDatesRows()
        AssertCsv(Export(TaskForm.TaskType.Export_2_US_CSV, ".csv"), ","c)
    End Sub

    <Fact>
    Public Sub EuropeanCsvExportHoldsTheSelectedDatesRows()
        ' Only the separator changes; the decimal values asserted in AssertCsv are the same text
        ' with a point.
        AssertCsv(Export(TaskForm.TaskType.Export_2_Eurpean_CSV, ".csv"), ";"c)
    End Sub

    <Fact>
    Public Sub CancelStopsTheRows()
        ' Cancel is pressed once the first of the five rows is done.
        Dim file = Export(TaskForm.TaskType.Export_2_US_CSV, ".csv",
                          Sub(form, percent)
                              ' With five rows, "20%" is reached after the first row, so the click
                              ' comes while the export is still running.
                              If percent = "20%" Then CType(form.Controls.Find("Button1_Cancel", True).Single(), Button).PerformClick()
                          End Sub)
        Dim lines = IO.File.ReadAllLines(file)
        ' Only the header and the ES row are written.
        Assert.Equal(2, lines.Length)
        Assert.StartsWith(SelectedDate & ",ES,", lines(1))
    End Sub

    <Fact>
    Public Sub ExportIntoAPathThatCannotBeWrittenShowsItsErrorBox()
        ' A folder stands where the file would go.
        Dim folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "ElmeRixExport_" & Guid.NewGuid().ToString("N"))).FullName
        For Each task In {TaskForm.TaskType.Export_2_XML, TaskForm.TaskType.Export_2_JSON, TaskForm.TaskType.Export_2_US_CSV}
            Dim shown As Windows.Forms.Form = Nothing
            ' The predicate leaves out the task form and the main form, so the callback receives
            ' the error box, records it and closes it so the modal flow can go on.
            WhenShown(Of Windows.Forms.Form)(Sub(box)
                                                 shown = box
                                                 box.Close()
                                             End Sub, Function(f) Not TypeOf f Is TaskForm AndAlso Not TypeOf f Is ElmeRixForm)
            Export(task, "", file:=folder)
            Assert.NotNull(shown)
            ' A ThreadExceptionDialog would mean the error was not handled by the export; its
            ' title is passed as the failure message.
            Assert.False(TypeOf shown Is ThreadExceptionDialog, shown.Text)
        Next
        ' The export leaves the folder that blocked the file where it was.
        Assert.True(Directory.Exists(folder))
    End Sub

End Class
