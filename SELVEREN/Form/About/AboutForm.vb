Namespace Form.About
''' <summary>
''' About Interface
''' </summary>
''' <remarks> 
''' </remarks>
Public Class AboutForm
    ''' <summary>
    ''' Desktop Interface ID
    ''' </summary>
    ''' <remarks></remarks>
    Public Const ID As String = "{59C58921-54B4-490D-B4E4-53516BEBE94B}"
    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.ApplicationTitle = "Application Name"
        ' These defaults replace the designer text, so callers must set real values after
        ' construction.
        Me.ApplicationVersion = "0.0.0"
        Me.ApplicationRelease = "0 (Dev)"
    End Sub
    ''' <summary>
    ''' Application Title
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ApplicationTitle As String
        Get
            Return Me.ApplicationNameLabel.Text
        End Get
        Set(ByVal value As String)
            ' The title is stored without a prefix, so the getter returns exactly what was set.
            Me.ApplicationNameLabel.Text = value
        End Set
    End Property
    ''' <summary>
    ''' Application Version
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ApplicationVersion As String
        Get
            Return Me.ApplicationVersionLabel.Text
        End Get
        Set(ByVal value As String)
            ' The getter returns the label text with this prefix, so setting "1.2.3" reads back as
            ' "Version: 1.2.3", not the value that was set.
            Me.ApplicationVersionLabel.Text = "Version: " & value
        End Set
    End Property
    ''' <summary>
    ''' Application Release
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ApplicationRelease As String
        Get
            Return Me.ApplicationReleaseLabel.Text
        End Get
        Set(ByVal value As String)
            ' The getter returns the prefixed text, so setting "5" reads back as "Release: 5".
            Me.ApplicationReleaseLabel.Text = "Release: " & value
        End Set
    End Property
    ''' <summary>
    ''' Procedure triggered upon load event of this interface
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub AboutForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim dt As DateTime = DateTime.Now()
        'Close Button            
        Me.CloseButton.BackColor = Drawing.Color.Silver
        Me.CloseButton.FlatStyle = FlatStyle.Flat
        ' A zero border with a matching colour leaves the flat button without a visible outline.
        Me.CloseButton.FlatAppearance.BorderSize = 0
        Me.CloseButton.FlatAppearance.BorderColor = Drawing.Color.Silver
        'Copyright Notice textbox
        Me.CopyrightNoticeTextBox.Text = "Copyright © " & dt.Year.ToString() & " Example Holdings, Inc. All rights reserved. Please contact Example Holdings if you have any copyright related questions. Unauthorized distribution of this application and its data is strictly prohibited."
        'Size of border
        Me.Size = New System.Drawing.Size(300, 280)
    End Sub
    ''' <summary>
    ''' Link label clicked event
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TermsLinkLabel_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles TermsLinkLabel.LinkClicked
        Dim termsForm As SELVEREN.Form.Terms.TermsForm = New SELVEREN.Form.Terms.TermsForm()
        termsForm.StartPosition = FormStartPosition.CenterParent
        ' ShowDialog blocks here until the terms form is closed.
        termsForm.ShowDialog()
        termsForm.Dispose()
    End Sub
    ''' <summary>
    ''' Request event to close this interface
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        Application.DoEvents()
        Me.Close()
    End Sub
End Class
End Namespace
