Namespace Form.Login
Public Class LoginForm
    ''' <summary>
    ''' Identifier of this form, passed to WriteException together with a location code so that
    ''' logged exceptions can be traced back here.
    ''' </summary>
    Public Const ID As String = "{59C58921-54B4-490D-B4E4-53516BEBE94B}"
    Private _username As String = Nothing
    Private _password As String = Nothing
    Private _serverAddress As String = Nothing
    ''' <summary>
    ''' When set before the form is shown, the Shown handler runs LoginButton_Click at once, so a
    ''' download starts without the user pressing Log in.
    ''' </summary>
    Private _reloadFlag As Boolean = False
    Private _indicatorFilename As String = Nothing
    Private _priceMapFilename As String = Nothing
    ''' <summary>
    ''' Result code of the last DownloadFiles call. The code handles 1 as completed, 2 as invalid
    ''' credentials, -1 as an invalid output set and -2 as a connection error or abort. It is reset
    ''' to 0 before each attempt, so 0 remains if DownloadFiles throws.
    ''' </summary>
    Private _downloadStatus As Integer = 0
    Private _downloadTmpIndicatorFilename As String = Nothing
    Private _downloadTmpPriceMapFilename As String = Nothing
    Private _downloadTmpDirectory As String = Nothing
    ''' <summary>
    ''' Set the first time a -1 status is seen and never cleared inside this form, so callers can
    ''' tell that the default set was substituted.
    ''' </summary>
    Private _invalidSetID As Boolean = False
    ''' <summary>
    ''' Set by the Quit button or after a fatal error. The retry pause in LoginButton_Click polls it
    ''' to abandon further attempts.
    ''' </summary>
    Private _quitButtonPressed As Boolean = False
    ''' <summary>
    ''' Handed to DownloadFiles on each attempt and written to the log as the download size when the
    ''' final status is 1.
    ''' </summary>
    Private _totalBytesTransfered As Integer = 0
    Private _applicationNameValue As GlobalDefine.ApplicationName = GlobalDefine.ApplicationName.ElmeRix

    ''' <summary>
    ''' The optional argument defaults to the same value the field starts with, so omitting it
    ''' leaves the field unchanged.
    ''' </summary>
    Public Sub New(Optional ByVal callingApplication As GlobalDefine.ApplicationName = GlobalDefine.ApplicationName.ElmeRix)
        InitializeComponent()
        _applicationNameValue = callingApplication
    End Sub

    Public ReadOnly Property QuitButtonPressed() As Boolean
        Get
            Return _quitButtonPressed
        End Get
    End Property

    Public ReadOnly Property InvalidSetID() As Boolean
        Get
            Return _invalidSetID
        End Get
    End Property

    Public ReadOnly Property TotalBytesTransfered() As Integer
        Get
            Return _totalBytesTransfered
        End Get
    End Property

    Public ReadOnly Property DownloadStatus() As Integer
        Get
            Return _downloadStatus
        End Get
    End Property

    Public Property DownloadTmpIndicatorFilename() As String
        Get
            Return _downloadTmpIndicatorFilename
        End Get
        Set(value As String)
            _downloadTmpIndicatorFilename = value
        End Set
    End Property

    Public Property DownloadTmpPriceMapFilename() As String
        Get
            Return _downloadTmpPriceMapFilename
        End Get
        Set(value As String)
            _downloadTmpPriceMapFilename = value
        End Set
    End Property

    Public Property DownloadTmpDirectory() As String
        Get
            Return _downloadTmpDirectory
        End Get
        Set(value As String)
            _downloadTmpDirectory = value
        End Set
    End Property

    Public Property PriceMapFilename() As String
        Get
            Return _priceMapFilename
        End Get
        Set(value As String)
            _priceMapFilename = value
        End Set
    End Property

    Public Property IndicatorFilename() As String
        Get
            Return _indicatorFilename
        End Get
        Set(value As String)
            _indicatorFilename = value
        End Set
    End Property

    Public Property Username() As String
        Get
            Return _username
        End Get
        Set(value As String)
            _username = value
        End Set
    End Property

    Public Property Password() As String
        Get
            Return _password
        End Get
        Set(value As String)
            _password = value
        End Set
    End Property

    Public Property ServerAddress() As String
        Get
            Return _serverAddress
        End Get
        Set(value As String)
            _serverAddress = value
        End Set
    End Property

    Public Property ReloadFlag() As Boolean
        Get
            Return _reloadFlag
        End Get
        Set(value As Boolean)
            _reloadFlag = value
        End Set
    End Property

    ''' <summary>
    ''' Locks the same controls that LoginButton_Click locks directly at its start. EnableButtons
    ''' reverses it.
    ''' </summary>
    Public Sub DisableButtons()
        UsernameTextBox.ReadOnly = True
        PasswordTextBox.ReadOnly = True
        LoginButton.Enabled = False
        QuitButton.Enabled = False
        UsernameTextBox.Focus()
    End Sub

    Public Sub EnableButtons()
        UsernameTextBox.ReadOnly = False
        PasswordTextBox.ReadOnly = False
        LoginButton.Enabled = True
        QuitButton.Enabled = True
        UsernameTextBox.Focus()
    End Sub

    ''' <summary>
    ''' Copies Username and Password into the text boxes, so callers must set those properties
    ''' before the form loads for them to appear.
    ''' </summary>
    Private Sub LoginForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        StatusTextBox.Text = "Press log in to start..."
        StatusTextBox.ReadOnly = True
        LoginButton.BackColor = Color.Silver
        LoginButton.FlatStyle = FlatStyle.Flat
        LoginButton.FlatAppearance.BorderSize = 0
        LoginButton.FlatAppearance.BorderColor = Color.Silver
        QuitButton.BackColor = Color.Silver
        QuitButton.FlatStyle = FlatStyle.Flat
        QuitButton.FlatAppearance.BorderSize = 0
        QuitButton.FlatAppearance.BorderColor = Color.Silver
        UsernameTextBox.Text = Username
        PasswordTextBox.Text = Password
    End Sub

    Private Sub LoginForm_Shown(sender As System.Object, e As System.EventArgs) Handles Me.Shown
        ' Paints the form first, because an automatic login below runs on the UI thread and blocks
        ' repainting.
        Refresh()

        If ReloadFlag Then
            'Perform a login download session
            LoginButton_Click(LoginButton, EventArgs.Empty)
        End If

        TermsLinkLabel.TabStop = False
        ' Runs after any automatic login has returned. Focus goes to an empty username box,
        ' otherwise to the Log in button.
        If UsernameTextBox.Text.Trim = "" Then
            UsernameTextBox.Focus()
        Else
            LoginButton.Focus()
        End If
    End Sub

    Private Sub TermsLinkLabel_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles TermsLinkLabel.LinkClicked
        Try
            'Create the terms and conditions form
            Dim terms As New Form.Terms.TermsForm
            terms.StartPosition = FormStartPosition.CenterParent
            terms.ShowDialog()
            ' Disposed explicitly because a form shown with ShowDialog is not disposed when it
            ' closes.
            terms.Dispose()
        Catch ex As Exception
            Library.Debug.ApplicationLog.WriteException(ex, ID, "192", Nothing, False)
        End Try
    End Sub

    Private Sub QuitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuitButton.Click
        Close()
        ' Close is called first. When this runs from DoEvents inside the retry pause, the flag is
        ' still set before control returns to that pause loop, which checks it.
        _quitButtonPressed = True
    End Sub

    ''' <summary>
    ''' Runs the whole login and download: it locks the inputs, prepares the temp directory, reads
    ''' the retry limit, then calls DownloadFiles until success, a non-retryable status or the
    ''' limit. Status -1 swaps in the default set's filenames for the next try, and -2 simply
    ''' retries. The final status then decides whether to close, report bad credentials or ask for a
    ''' restart.
    ''' </summary>
    Private Sub LoginButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoginButton.Click
        Dim dlStopWatch As New Stopwatch
        Dim dlTime As Double = 0
        Dim loopCount As Integer = 1
        ' Maximum number of DownloadFiles attempts. loopCount counts attempts made, starting at 1.
        Dim errorRetry As Integer = 1
        Dim repeatDownload As Boolean = True
        UsernameTextBox.ReadOnly = True
        PasswordTextBox.ReadOnly = True
        LoginButton.Enabled = False
        QuitButton.Enabled = False
        Cursor = Cursors.WaitCursor

        'Prep temp directory
        Library.Download.Download.PrepDownloadDir(DownloadTmpDirectory)
        Library.Debug.ApplicationLog.WriteMessage("Download Directory: " + DownloadTmpDirectory, Library.Debug.ApplicationLog.LogEntryType.InformationEvent, False)

        Cursor = Cursors.Default

        Try
            ' Falls back to the registry default, and if that cannot be converted either, to a
            ' single attempt.
            errorRetry = CInt(Library.Registry.ApplicationSetting.Load(Library.Registry.ApplicationSetting.RegistryPath.ElmeRix, Library.Registry.ApplicationSetting.RegistryValue.ErrorRetry))
        Catch ex1 As Exception
            Try
                errorRetry = CInt(Library.Registry.ApplicationSetting.ErrorRetryRegistryValueDefault)
            Catch ex As Exception
                errorRetry = 1
            End Try
        End Try

        Try
            ' With errorRetry = 3 and status -2 every time, attempts 1 and 2 raise loopCount to 2
            ' and 3, and attempt 3 exits at the limit check. At most errorRetry attempts are made,
            ' and a value of 0 or below still gives one attempt.
            Do
                Library.Debug.ApplicationLog.WriteMessage("Server Indicator File: " + IndicatorFilename, Library.Debug.ApplicationLog.LogEntryType.InformationEvent, False)
                Library.Debug.ApplicationLog.WriteMessage("Server Pmap File: " + PriceMapFilename, Library.Debug.ApplicationLog.LogEntryType.InformationEvent, False)

                Cursor = Cursors.WaitCursor
                Library.Utilities.Utilities.StatusWrite("Authenticating...", False, StatusTextBox, False)
                QuitButton.Enabled = False

                'Pause for message to be displayed
                System.Threading.Thread.Sleep(1000)

                ' Start without Reset resumes the stopwatch, so the time logged after a later
                ' attempt is the total of all attempts so far.
                dlStopWatch.Start()

                _downloadStatus = 0
                repeatDownload = True

                ' Sends the raw, untrimmed text box contents, while the Username and Password
                ' properties later store trimmed values.
                _downloadStatus = Library.Download.Download.DownloadFiles(UsernameTextBox.Text, PasswordTextBox.Text, ServerAddress, IndicatorFilename, PriceMapFilename, DownloadTmpDirectory, DownloadTmpIndicatorFilename, DownloadTmpPriceMapFilename, _totalBytesTransfered, False, StatusTextBox)

                dlStopWatch.Stop()
                dlTime = Math.Round((CDbl(dlStopWatch.ElapsedMilliseconds) / 1000), 3)

                Library.Debug.ApplicationLog.WriteMessage("Download time: " + dlTime.ToString() + " (s)", Library.Debug.ApplicationLog.LogEntryType.InformationEvent, False)

                ' Checked before the status is inspected, so on the last allowed attempt a -1 or
                ' -2 is not handled here and falls through to the Select below.
                If loopCount >= errorRetry Then
                    Exit Do
                End If

                ' An invalid set counts as an attempt. The temp and server filenames are switched
                ' to the default output set, so the next DownloadFiles call fetches that set
                ' instead.
                If (_downloadStatus = -1) Then
                    loopCount += 1

                    Library.Utilities.Utilities.StatusWrite("Invalid output SetID.", True, StatusTextBox, False)
                    _invalidSetID = True

                    'Pause for message to be displayed
                    System.Threading.Thread.Sleep(1000)

                    Library.Utilities.Utilities.StatusWrite("Loading default set...", False, StatusTextBox, False)
                    Library.Debug.ApplicationLog.WriteMessage("Loading default set: 00000010", Library.Debug.ApplicationLog.LogEntryType.InformationEvent, False)

                    'Try to download the default set
                    DownloadTmpIndicatorFilename = Library.Utilities.Utilities.CreateTmpFilename(GlobalDefine.DefaultOutputSet, GlobalDefine.ProfileID, "indicator")
                    DownloadTmpPriceMapFilename = Library.Utilities.Utilities.CreateTmpFilename(GlobalDefine.DefaultOutputSet, GlobalDefine.ProfileID, "pmap")

                    IndicatorFilename = Library.Utilities.Utilities.CreateServerFilename(GlobalDefine.DefaultOutputSet, "indicator")
                    PriceMapFilename = Library.Utilities.Utilities.CreateServerFilename(GlobalDefine.DefaultOutputSet, "pmap")
                    ' Quit is enabled only during the pause before the next attempt and disabled
                    ' again at the top of the loop.
                    QuitButton.Enabled = True
                    Cursor = Cursors.Default
                ElseIf (_downloadStatus = -2) Then
                    'Connection error/aborted
                    loopCount = loopCount + 1
                    Library.Utilities.Utilities.StatusWrite("Download Reset.", True, StatusTextBox, False)

                    'Pause for message to be displayed
                    System.Threading.Thread.Sleep(1000)
                    Library.Utilities.Utilities.StatusWrite("Retry " + loopCount.ToString + " of " + errorRetry.ToString + ". Please wait...", False, StatusTextBox, False)

                    QuitButton.Enabled = True
                    Cursor = Cursors.Default
                Else
                    ' Any other status, including 1 and 2, ends the loop at once without retrying.
                    Exit Do
                End If

                'Pause then exit loop if user presses cancel
                For y As Integer = 1 To 200
                    ' 200 steps of 10 ms give about a two-second pause. DoEvents lets a Quit click
                    ' be processed, which ends the pause early.
                    System.Threading.Thread.Sleep(10)
                    System.Windows.Forms.Application.DoEvents()
                    If _quitButtonPressed Then
                        Exit For
                    End If
                Next

                If _quitButtonPressed Then
                    ' Leaves with the last status unchanged, so a quit after -1 or -2 reaches Case
                    ' Else.
                    Exit Do
                End If

            Loop While (loopCount <= errorRetry)

            ' Acts on the status of the final attempt only.
            Select Case _downloadStatus
                'Download completed, copy succeeded
                Case 1
                    Library.Debug.ApplicationLog.WriteMessage("Download size: " + CStr(TotalBytesTransfered) + " bytes", Library.Debug.ApplicationLog.LogEntryType.InformationEvent, False)
                    Library.Utilities.Utilities.StatusWrite("Download Completed.", False, StatusTextBox, False)

                    'Pause for message to be displayed
                    System.Threading.Thread.Sleep(1000)

                    ' Only stored on success, so a failed login leaves the properties holding
                    ' their earlier values.
                    Username = UsernameTextBox.Text.Trim
                    Password = PasswordTextBox.Text.Trim
                    Close()
                    Return

                'Invalid credentials
                Case 2
                    ' Wrong credentials are not retried. The inputs are unlocked so the user can
                    ' correct them and press Log in again.
                    Library.Utilities.Utilities.StatusWrite("Invalid credentials.", True, StatusTextBox, False)

                    'Pause for message to be displayed
                    System.Threading.Thread.Sleep(1000)

                    UsernameTextBox.ReadOnly = False
                    PasswordTextBox.ReadOnly = False
                    LoginButton.Enabled = True
                    QuitButton.Enabled = True
                    Return

                ' Covers -1 or -2 left after the retry limit or a quit, 0, and any other code. The
                ' inputs are re-enabled, but the message tells the user to restart.
                Case Else
                    Library.Utilities.Utilities.StatusWrite("Quit and restart application.", False, StatusTextBox, False)
                    UsernameTextBox.ReadOnly = False
                    PasswordTextBox.ReadOnly = False
                    LoginButton.Enabled = True
                    QuitButton.Enabled = True
                    Return
            End Select

        Catch ex As Exception
            Library.Debug.ApplicationLog.WriteException(ex, ID, "402", Nothing, False)
            ' Sets the quit flag after closing so the caller treats an unexpected failure the same
            ' as the user quitting.
            MessageBox.Show("Application load error. Please restart application, if problem continues please contact technical support. The application will now close.", "ElmeRix", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Close()
            _quitButtonPressed = True
            Return
        Finally
            ' Also runs on each Return above, so the wait cursor set inside the loop is always
            ' cleared.
            Cursor = Cursors.Default
        End Try

    End Sub

End Class
End Namespace
