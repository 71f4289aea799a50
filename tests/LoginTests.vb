Imports System.Diagnostics
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports SELVEREN.Form.Login
Imports SELVEREN.Library.Registry

''' <summary>
''' The data server stand-in (stubs/ftpserver.py) on a free port, serving a copy of the sample set
''' without SPY (so a reload is seen to replace the sample data), with the program's ServerAddress
''' and stored credentials pointed at it for the run, and put back afterwards.
''' </summary>
Public Class StandInServer
    Implements IDisposable

    ''' <summary>
    ''' The script is started with these credentials, and they are also written into the program's
    ''' settings.
    ''' </summary>
    Public Const User As String = "trader"
    Public Const Secret As String = "secret"
    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "ElmeRixFtp_" & Guid.NewGuid().ToString("N"))
    Public ReadOnly Address As String
    Private ReadOnly _server As Process
    Private ReadOnly _saved As New Dictionary(Of ApplicationSetting.RegistryValue, String)

    Public Sub New()
        Directory.CreateDirectory(Path.Combine(Folder, "MarketData"))
        ' Item2 is the zero-based position of the symbol among the pipe-separated fields: 2 in the
        ' indicator file and 3 in the price map. Lines whose symbol is SPY are dropped.
        For Each kind In {Tuple.Create(TestData.IndicatorFile, 2), Tuple.Create(TestData.PriceMapFile, 3)}
            File.WriteAllLines(Path.Combine(Folder, "MarketData", Path.GetFileName(kind.Item1)),
                               File.ReadAllLines(kind.Item1).Where(Function(l) l.Split("|"c)(kind.Item2) <> "SPY"))
        Next
        ' Binding to port 0 makes the system pick a free port; the listener is stopped again so
        ' that the script can bind to that port.
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim port As Integer = CType(listener.LocalEndpoint, IPEndPoint).Port
        listener.Stop()
        Dim script As String = Path.Combine(Path.GetDirectoryName(TestData.SampleDirectory), "ftpserver.py")
        ' The paths are quoted so that spaces in them survive as single arguments.
        _server = Process.Start(New ProcessStartInfo("/usr/bin/python3", $"""{script}"" {port} {User} {Secret} ""{Folder}""") With {.UseShellExecute = False, .RedirectStandardError = True})
        ' Reading the redirected error stream asynchronously keeps the child process from blocking
        ' on a full pipe.
        _server.BeginErrorReadLine()
        Address = "127.0.0.1:" & port
        ' Connection attempts are made up to 100 times, 100 ms apart (about ten seconds in all),
        ' until the server accepts one; if it never does, the loop just ends.
        For tries As Integer = 1 To 100
            Try
                Using client As New TcpClient("127.0.0.1", port)
                End Using
                Exit For
            Catch ex As SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
        ' The four values are saved before any is changed so that Dispose can restore them;
        ' OutputSet is not changed here but is included because Reload writes it.
        For Each setting In {ApplicationSetting.RegistryValue.ServerAddress, ApplicationSetting.RegistryValue.OutputSet,
                             ApplicationSetting.RegistryValue.Username, ApplicationSetting.RegistryValue.Password}
            _saved(setting) = ApplicationSetting.Load(ApplicationSetting.RegistryPath.ElmeRix, setting)
        Next
        ApplicationSetting.Save(ApplicationSetting.RegistryPath.ElmeRix, ApplicationSetting.RegistryValue.ServerAddress, Address)
        ApplicationSetting.Save(ApplicationSetting.RegistryPath.ElmeRix, ApplicationSetting.RegistryValue.Username, User)
        ApplicationSetting.Save(ApplicationSetting.RegistryPath.ElmeRix, ApplicationSetting.RegistryValue.Password, Secret)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each setting In _saved
            ' A value that was Nothing is written back as an empty string.
            ApplicationSetting.Save(ApplicationSetting.RegistryPath.ElmeRix, setting.Key, If(setting.Value, ""))
        Next
        ' The process is waited on after Kill so that it no longer holds the folder when the
        ' folder is deleted.
        _server.Kill()
        _server.WaitForExit()
        Directory.Delete(Folder, True)
    End Sub
End Class

''' <summary>
''' As a class fixture, one server is started for all tests in this class and disposed after the
''' last of them.
''' </summary>
Public Class LoginTests
    Implements IClassFixture(Of StandInServer)

    Private ReadOnly _server As StandInServer
    ''' <summary>
    ''' LoadApplicationData is a private instance method, so it is looked up once with non-public
    ''' binding and invoked with True.
    ''' </summary>
    Private Shared ReadOnly LoadData As MethodInfo = GetType(ElmeRixForm).GetMethod("LoadApplicationData", BindingFlags.Instance Or BindingFlags.NonPublic)

    Public Sub New(server As StandInServer)
        _server = server
    End Sub

    ''' <summary>A login dialog on the default set, its fields prefilled as the program does.</summary>
    Private Function NewDialog(password As String, downloadDirectory As String) As LoginForm
        Directory.CreateDirectory(downloadDirectory)
        ' The server's file names belong to set 00000010; the downloads are saved under the short
        ' names i.csv and p.csv in the given folder.
        Return New LoginForm() With {.Username = StandInServer.User, .Password = password, .ServerAddress = _server.Address,
            .IndicatorFilename = "JSData_00000010_indicator.csv", .PriceMapFilename = "JSData_00000010_pmap.csv",
            .DownloadTmpDirectory = downloadDirectory, .DownloadTmpIndicatorFilename = "i.csv", .DownloadTmpPriceMapFilename = "p.csv"}
    End Function

    ''' <summary>
    ''' Runs the program's reload (what File > Refresh Data, the refresh button and the timer call) in
    ''' a folder with no local data files, so it goes through the login dialog; then loads the sample
    ''' from .\Data again for the other tests.
    ''' </summary>
    Private Sub Reload(Optional outputSet As String = "00000010")
        Dim form As ElmeRixForm = TestData.StartedForm()
        Dim dataFolder As String = Environment.CurrentDirectory
        ' A dialog still open after 30 s (a failed login) is closed, so the test fails instead of hanging.
        Dim watchdog As New Timer() With {.Interval = 30000}
        AddHandler watchdog.Tick, Sub() Application.OpenForms.OfType(Of LoginForm)().ToList().ForEach(Sub(f) f.Close())
        ApplicationSetting.Save(ApplicationSetting.RegistryPath.ElmeRix, ApplicationSetting.RegistryValue.OutputSet, outputSet)
        ' With the current directory on an empty folder, no local data files are found, so the
        ' reload has to log in and download.
        Environment.CurrentDirectory = Directory.CreateDirectory(Path.Combine(_server.Folder, "empty")).FullName
        watchdog.Start()
        Try
            LoadData.Invoke(form, {True})
        Finally
            watchdog.Dispose()
            ' Restoring the current directory in Finally lets later loads find the sample data
            ' again even if the reload throws.
            Environment.CurrentDirectory = dataFolder
        End Try
    End Sub

    Private Sub ReloadSample()
        ' With the sample data folder current again, the reload reads the local sample files.
        LoadData.Invoke(TestData.StartedForm(), {True})
    End Sub

    <Fact>
    Public Sub GoodLoginDownloadsBothFilesAndClosesTheDialog()
        Dim folder As String = Path.Combine(_server.Folder, "download")
        Using dialog As LoginForm = NewDialog(StandInServer.Secret, folder)
            ' The click happens only once the dialog is visible, which is when the real dialog
            ' would take input.
            AddHandler dialog.Shown, Sub() dialog.LoginButton.PerformClick()
            dialog.ShowDialog()

            ' In these tests a DownloadStatus of 1 follows a successful download and 2 follows
            ' rejected credentials.
            Assert.Equal(1, dialog.DownloadStatus)
            Assert.False(dialog.QuitButtonPressed)
            Assert.False(dialog.Visible)
        End Using
        ' Each downloaded file must match the server's copy as text.
        Assert.Equal(File.ReadAllText(Path.Combine(_server.Folder, "MarketData", "JSData_00000010_indicator.csv")), File.ReadAllText(Path.Combine(folder, "i.csv")))
        Assert.Equal(File.ReadAllText(Path.Combine(_server.Folder, "MarketData", "JSData_00000010_pmap.csv")), File.ReadAllText(Path.Combine(folder, "p.csv")))
    End Sub

    <Fact>
    Public Sub WrongPasswordShowsInvalidCredentialsAndTheDialogStays()
        Using dialog As LoginForm = NewDialog("wrong", Path.Combine(_server.Folder, "download"))
            Dim status As String = Nothing, stillOpen As Boolean
            dialog.ReloadFlag = True
            ' Runs after the dialog's own Shown handler has tried the login.
            AddHandler dialog.Shown, Sub()
                                         status = dialog.StatusTextBox.Text
                                         ' The dialog counts as still open only if it is visible
                                         ' and its Login button can be pressed again.
                                         stillOpen = dialog.Visible AndAlso dialog.LoginButton.Enabled
                                         dialog.Close()
                                     End Sub
            dialog.ShowDialog()

            Assert.Equal(2, dialog.DownloadStatus)
            Assert.Equal("Invalid credentials.", status)
            Assert.True(stillOpen)
        End Using
    End Sub

    <Fact>
    Public Sub ReloadReplacesTheLoadedData()
        ' With the debug setting on, the downloaded files stay in the download folder.
        Dim downloads As DirectoryInfo = Directory.CreateDirectory(GlobalDefine.DownloadTmpDirectory)
        ' Files already kept from earlier runs are counted, so the test expects exactly one more
        ' after its reload.
        Dim kept As Integer = downloads.GetFiles("*_indicator.csv").Length
        Assert.True(ApplicationSetting.Save(ApplicationSetting.RegistryPath.ElmeRix, ApplicationSetting.RegistryValue.SaveTempDownloadDataFiles, "True"))
        Try
            Reload()
            Assert.Equal(kept + 1, downloads.GetFiles("*_indicator.csv").Length)

            Dim form As ElmeRixForm = TestData.StartedForm()
            ' The server's copy has no SPY, so four symbols show that the downloaded data replaced
            ' the five-symbol sample.
            Assert.Equal({"CL", "ES", "GC", "NQ"}, form.ComboBox12_Futures_Symbols.Items.Cast(Of String)().OrderBy(Function(s) s).ToArray())
            Assert.Equal(4, ApplicationDefine.MarketIndicator.GetSymbolCount())
            Assert.Equal("Default", ApplicationDefine.MarketIndicator.SetID)
            Assert.Equal("Ready.", form.StatusStrip1_Status.Text)
        Finally
            ApplicationSetting.Save(ApplicationSetting.RegistryPath.ElmeRix, ApplicationSetting.RegistryValue.SaveTempDownloadDataFiles, "False")
            ReloadSample()
        End Try
        ' Back on the sample data, SPY is present again and the count is five.
        Assert.Equal(5, ApplicationDefine.MarketIndicator.GetSymbolCount())
    End Sub

    <Fact>
    Public Sub SetTheServerLacksFallsBackToTheDefaultSet()
        Try
            ' Set 00000099 does not exist on the server, so the reload is expected to fall back to
            ' the default set and its four symbols.
            ApplicationDefine.MarketIndicator.SetID = "00000099"
            Reload("00000099")

            Assert.Equal("Default", ApplicationDefine.MarketIndicator.SetID)
            Assert.Equal(4, ApplicationDefine.MarketIndicator.GetSymbolCount())
        Finally
            ReloadSample()
        End Try
    End Sub

End Class
