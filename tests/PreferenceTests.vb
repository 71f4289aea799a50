Imports SELVEREN.Library.Registry

''' <summary>
''' Runs an action on the first open form of type T once it shows: the way these tests drive the
''' program's modal dialogs (the action must close the form). Also runs tests under a settings
''' profile of their own, so the default settings are left alone.
''' </summary>
Module Dialogs
    ''' <summary>
    ''' Profile name that InProfile writes into GlobalDefine.ProfileID while a test body runs.
    ''' ScriptTests also passes it to LogTests.ProfileLogFile to find that profile's log.
    ''' </summary>
    Public Const TestProfile As String = "ElmeRixTests"

    ''' <summary>
    ''' Sets up a polling check before the call that opens a modal dialog, because ShowDialog blocks
    ''' its caller. The optional accept filter narrows which open form counts; for example, it can
    ''' exclude the dialog under test so that only a message box matches.
    ''' </summary>
    Public Sub WhenShown(Of T As Windows.Forms.Form)(action As Action(Of T), Optional accept As Func(Of T, Boolean) = Nothing)
        ' Polls every 100 ms. A Windows Forms timer's Tick runs on the UI thread inside the
        ' dialog's message loop, so the handler can read and close forms directly.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   ' Takes the first open form of type T that passes the filter.
                                   ' When accept is Nothing, any form of type T qualifies.
                                   Dim found As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) accept Is Nothing OrElse accept(f))
                                   ' Requiring Visible makes the action wait until the form is
                                   ' actually shown, not just created.
                                   If found IsNot Nothing AndAlso found.Visible Then
                                       ' The timer stops before the action runs, so a later tick
                                       ' cannot match again while the action is still working.
                                       timer.Stop()
                                       action(found)
                                   End If
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>
    ''' The main form is started before the profile is switched, so its one-time startup does not
    ''' run under the test profile. The Finally clears ProfileID even when an assertion fails, so
    ''' later code does not keep the test profile.
    ''' </summary>
    Public Sub InProfile(body As Action)
        TestData.StartedForm()
        GlobalDefine.ProfileID = TestProfile
        Try
            body()
        Finally
            GlobalDefine.ProfileID = Nothing
        End Try
    End Sub
End Module

''' <summary>
''' Drives the preferences dialog through its own controls and checks what reaches the stored
''' settings and the main menu.
''' </summary>
Public Class PreferenceTests

    <Fact>
    Public Sub SavedPreferencesComeBackAndRenameTheScriptMenu()
        ' WhenShown must be set up before the menu click, because the click blocks in the modal
        ' dialog until Save closes it.
        InProfile(Sub()
                      Dim form As ElmeRixForm = TestData.StartedForm()
                      ' Snapshot of the stored output set ID, compared at the end to show that
                      ' saving the other preferences left it unchanged.
                      Dim setID As String = ApplicationSetting.Load(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.OutputSet)
                      WhenShown(Of ElmeRixPreferenceForm)(Sub(dialog)
                                                              dialog.TextBox1_ServerAddress.Text = "127.0.0.1:2121"
                                                              dialog.CheckBox2_ShowGridIndicators.Checked = False
                                                              dialog.TextBox11_Script1_Name.Text = "My CSV Script"
                                                              dialog.TextBox12_Script1_Arguments.Text = "-outputView=11 -outputType=csv"
                                                              dialog.CheckBox11_Script1_Refresh.Checked = True
                                                              dialog.Button2_Save.PerformClick()
                                                          End Sub)
                      form.MenuItem12_Preferences.PerformClick()

                      ' The script menu caption follows the saved name as soon as the dialog has
                      ' closed.
                      Assert.Equal("My CSV Script", form.MenuItem431_Script1.Text)
                      ' A new dialog instance reads the settings back when shown, so these asserts
                      ' check the stored values rather than the edited form.
                      Dim fresh As New ElmeRixPreferenceForm()
                      fresh.Show()
                      Assert.Equal("127.0.0.1:2121", fresh.TextBox1_ServerAddress.Text)
                      Assert.False(fresh.CheckBox2_ShowGridIndicators.Checked)
                      Assert.Equal("-outputView=11 -outputType=csv", fresh.TextBox12_Script1_Arguments.Text)
                      Assert.True(fresh.CheckBox11_Script1_Refresh.Checked)
                      ' The tab caption stays the fixed placeholder even though the script was
                      ' saved under a different name.
                      Assert.Equal("<< Integration Script 1 >>", fresh.TabPage1.Text)
                      fresh.Close()
                      Assert.Equal(setID, ApplicationSetting.Load(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.OutputSet))
                  End Sub)
    End Sub

    <Fact>
    Public Sub SetIDNeedsEightCharactersNotStartingWithZeroOrF()
        ' Seeds a valid ID first, so each refusal can be detected by the stored value staying
        ' "00000010".
        InProfile(Sub()
                      ApplicationSetting.Save(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.OutputSet, "00000010")
                      Dim dialog As New ElmeRixPreferenceForm()
                      dialog.Show()
                      ' The three refused inputs are seven characters, a leading zero and a
                      ' leading F.
                      For Each refused In {"1234567", "01234567", "F1234567"}
                          dialog.TextBox1_OutputSet.Text = refused
                          ' A refused save opens a modal box, and this closes the first new form
                          ' that is neither the dialog nor the main window. It is set up again on
                          ' each pass because WhenShown stops after one match.
                          WhenShown(Of Windows.Forms.Form)(Sub(box) box.Close(), Function(f) f IsNot dialog AndAlso Not TypeOf f Is ElmeRixForm)
                          dialog.Button2_Save.PerformClick()
                          ' The dialog staying visible shows that Save refused the value and kept
                          ' the dialog open.
                          Assert.True(dialog.Visible)
                          Assert.Equal("00000010", ApplicationSetting.Load(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.OutputSet))
                      Next

                      dialog.TextBox1_OutputSet.Text = "12345678"
                      dialog.Button2_Save.PerformClick()

                      Assert.False(dialog.Visible)
                      ' An accepted ID closes the dialog, sets RefreshData and is stored.
                      Assert.True(dialog.RefreshData)
                      Assert.Equal("12345678", ApplicationSetting.Load(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.OutputSet))

                      ' A box of spaces is a blank box: it saves, and the dialog opens again showing it blank.
                      ApplicationSetting.Save(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.Script1Name, "Kept Script")
                      ' A new instance is needed because the accepted Save closed the previous
                      ' one.
                      dialog = New ElmeRixPreferenceForm()
                      dialog.Show()
                      dialog.TextBox1_OutputSet.Text = "   "
                      dialog.Button2_Save.PerformClick()
                      Assert.False(dialog.Visible)
                      Dim reopened As New ElmeRixPreferenceForm()
                      reopened.Show()
                      Assert.Equal("", reopened.TextBox1_OutputSet.Text)
                      Assert.Equal("Kept Script", reopened.TextBox11_Script1_Name.Text)
                      reopened.Close()
                      ' Restores the seeded ID so later tests start from the same stored value.
                      ApplicationSetting.Save(ApplicationSetting.RegistryPath.Application, ApplicationSetting.RegistryValue.OutputSet, "00000010")
                  End Sub)
    End Sub

End Class
