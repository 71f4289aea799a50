Imports SELVEREN.Form.About
Imports SELVEREN.Form.Support
Imports SELVEREN.Form.Terms
Imports SELVEREN.Library.Assembly

Public Class AboutTests
    ''' <summary>
    ''' Built from the assembly holding ElmeRixForm. Its Title, ApplicationVersion and
    ''' ApplicationRelease supply the expected label texts for both tests.
    ''' </summary>
    Private ReadOnly _expected As New AssemblyInformation(GetType(ElmeRixForm).Assembly)

    <Fact>
    Public Sub AboutShowsTheAssemblyTitleVersionAndReleaseAndOpensTheTerms()
        Dim shown As String() = Nothing
        Dim terms As String = Nothing
        ' The handlers are registered before the menu click that opens About. The About handler
        ' nests one for TermsForm, then raises the protected OnLinkClicked by reflection with the
        ' label's first link, so the link's click handling runs as on a real click.
        WhenShown(Of AboutForm)(Sub(about)
                                    shown = {about.ApplicationNameLabel.Text, about.ApplicationVersionLabel.Text, about.ApplicationReleaseLabel.Text}
                                    WhenShown(Of TermsForm)(Sub(termsForm)
                                                                terms = termsForm.TermsRichTextBox.Text
                                                                termsForm.Close()
                                                            End Sub)
                                    GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(about.TermsLinkLabel, {New LinkLabelLinkClickedEventArgs(about.TermsLinkLabel.Links(0))})
                                    about.Close()
                                End Sub)
        TestData.StartedForm().MenuItem33_About.PerformClick()

        Assert.Equal("ElmeRix", _expected.Title)
        Assert.Equal({"ElmeRix", "Version: " & _expected.ApplicationVersion, "Release: " & _expected.ApplicationRelease}, shown)
        ' Stripping the "{\rtf1\ansi " header and the closing braces from the TermsRTF resource
        ' gives the plain text the Terms box is expected to show, once trimmed.
        Assert.Equal(CStr(SELVEREN.My.Resources.Resource1.ResourceManager.GetObject("TermsRTF")).Replace("{\rtf1\ansi ", "").TrimEnd("}"c), terms.Trim())
    End Sub

    <Fact>
    Public Sub TechnicalSupportShowsTheAssemblyTitleVersionAndRelease()
        Dim shown As String() = Nothing
        WhenShown(Of SupportForm)(Sub(support)
                                      shown = {support.ApplicationVersionLabel.Text, support.ApplicationReleaseLabel.Text}
                                      support.Close()
                                  End Sub)
        TestData.StartedForm().MenuItem32_TechnicalSupport.PerformClick()

        ' Unlike the About form, both support labels carry the "ElmeRix " prefix in front of the
        ' version and release.
        Assert.Equal({"ElmeRix Version: " & _expected.ApplicationVersion, "ElmeRix Release: " & _expected.ApplicationRelease}, shown)
        ' The folder its Application Directory button hands off (else it shows "Temp Directory Not Found").
        Assert.True(IO.Directory.Exists(IO.Path.GetTempPath() & "SelmeRo"))
    End Sub

End Class
