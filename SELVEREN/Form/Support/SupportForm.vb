' Shows a support dialog with version and release labels and with buttons to close it, send mail,
' open a remote assistance web page and browse a folder under the temp directory. Callers should
' set ApplicationTitle before ApplicationVersion or ApplicationRelease, because those setters read
' the stored title when they write the label text. Load styles the buttons and fixes the window
' size. When the mail or web handler fails to launch, the error goes to ApplicationLog under this
' form's ID.
Imports SELVEREN.Library.Debug

Namespace Form.Support
Public Class SupportForm

    '/// <summary>
    '/// Form ID
    '/// API responsibility: Unique ID for the form.
    '/// </summary>
    Public Const ID As String = "{6F7D16D3-3D52-432D-A1F1-81043C374758}"

    ''' <summary>
    ''' Stays Nothing until ApplicationTitle is set; while it is Nothing, the version and release
    ''' labels are written without a title prefix.
    ''' </summary>
    Private _applicationTitleValue As String = Nothing

    ''' <summary>
    ''' Placeholder label text is shown until a caller assigns ApplicationVersion or
    ''' ApplicationRelease.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        ApplicationVersionLabel.Text = "Version: 0.0.0"
        ApplicationReleaseLabel.Text = "Release: 0 (Dev)"

    End Sub

    ''' <summary>
    ''' Only stores the title; labels that were already written are not rewritten, so set this
    ''' first.
    ''' </summary>
    Public Property ApplicationTitle As String
        Get
            Return _applicationTitleValue
        End Get
        Set(value As String)
            _applicationTitleValue = value
        End Set
    End Property

    Public Property ApplicationVersion As String
        Get
            ' Returns the whole label rather than the assigned value: with title "Tool" and
            ' version "1.2", this yields "Tool Version: 1.2".
            Return ApplicationVersionLabel.Text
        End Get
        Set(value As String)
            If _applicationTitleValue IsNot Nothing Then
                ApplicationVersionLabel.Text = _applicationTitleValue & " Version: " & value
            Else
                ApplicationVersionLabel.Text = "Version: " & value
            End If
        End Set
    End Property

    Public Property ApplicationRelease As String
        Get
            Return ApplicationReleaseLabel.Text
        End Get
        Set(value As String)
            If _applicationTitleValue IsNot Nothing Then
                ApplicationReleaseLabel.Text = _applicationTitleValue & " Release: " & value
            Else
                ApplicationReleaseLabel.Text = "Release: " & value
            End If
        End Set
    End Property

    Private Sub Support_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        CloseButton.BackColor = Drawing.Color.Silver
        CloseButton.FlatStyle = FlatStyle.Flat
        CloseButton.FlatAppearance.BorderSize = 0
        CloseButton.FlatAppearance.BorderColor = Drawing.Color.Silver

        RemoteAssistanceButton.BackColor = Drawing.Color.DarkOrange
        RemoteAssistanceButton.FlatStyle = FlatStyle.Flat
        RemoteAssistanceButton.FlatAppearance.BorderSize = 0
        RemoteAssistanceButton.FlatAppearance.BorderColor = Drawing.Color.DarkOrange

        ApplicationDirectoryButton.BackColor = Drawing.Color.Sienna
        ApplicationDirectoryButton.FlatStyle = FlatStyle.Flat
        ApplicationDirectoryButton.FlatAppearance.BorderSize = 0
        ApplicationDirectoryButton.FlatAppearance.BorderColor = Drawing.Color.Sienna

        ' Width is 394 plus 16, which replaces the designer size each time the form loads.
        Me.Size = New Size(394 + 16, 300)

    End Sub

    Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        ' Processes pending window messages before the form closes.
        Application.DoEvents()
        Me.Close()
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Try
            System.Diagnostics.Process.Start("mailto:support@helpdesk.example")
        Catch ex As Exception
            ' The failure is logged with this form's ID and a fixed code string instead of being
            ' shown to the user.
            ApplicationLog.WriteException(ex, ID, "121", Nothing, False)
        End Try
    End Sub

    Private Sub RemoteAssistanceButton_Click(sender As Object, e As EventArgs) Handles RemoteAssistanceButton.Click
        Try
            System.Diagnostics.Process.Start("http://assist.remotehelp.example/")
        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "129", Nothing, False)
        End Try
    End Sub

    Private Sub ApplicationDirectoryButton_Click(sender As Object, e As EventArgs) Handles ApplicationDirectoryButton.Click

        Dim directoryValue As String
        ' GetTempPath returns the path with a trailing separator, so plain concatenation gives a
        ' subfolder path.
        directoryValue = System.IO.Path.GetTempPath() & "SelmeRo"

        Try
            ' A missing folder gets an error message box instead of opening Explorer.
            If System.IO.Directory.Exists(directoryValue) Then
                System.Diagnostics.Process.Start("explorer.exe", directoryValue)
            Else
                MessageBox.Show("Temp Directory Not Found", "Error", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            End If

        Catch ex As Exception

        End Try

    End Sub

End Class
End Namespace
