Imports System.Reflection

''' <summary>
''' Each test drives the shared started form as a user would: it picks a date and a symbol in the
''' two combo boxes, then runs one private click handler by reflection and reads the text boxes and
''' labels that the handler filled.
''' </summary>
Public Class CommentaryTests

    ''' <summary>
    ''' Sets the date before the symbol and then invokes the named handler on that selection; the
    ''' form returned is the same shared instance, so each call overwrites what the previous call
    ''' showed.
    ''' </summary>
    Private Shared Function ClickOn(symbol As String, dateText As String, handler As String) As ElmeRixForm
        Dim form As ElmeRixForm = TestData.StartedForm()
        form.ComboBox10_Futures_Date.SelectedItem = dateText
        form.ComboBox12_Futures_Symbols.SelectedItem = symbol
        ' The handlers are private instance methods, so both binding flags are needed; without
        ' them GetMethod returns Nothing and Invoke throws.
        GetType(ElmeRixForm).GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {Nothing, EventArgs.Empty})
        Return form
    End Function

    Private Shared Function Labels(form As ElmeRixForm) As String
        ' Joining the four label texts with single spaces lets one assertion check all four values
        ' and their order.
        Return String.Join(" ", form.Label81_APMD.Text, form.Label82_VAR.Text, form.Label83_AD.Text, form.Label84_MSD.Text)
    End Function

    <Fact>
    Public Sub MarketStructureShowsTheRowsStateAndLevelText()
        Dim form As ElmeRixForm = ClickOn("ES", "12/15/2026", "PictureBox_StructureCommentary_Click")
        Assert.Equal("R_109", form.RichTextBox_StructureCommentary.Text)
        Assert.Equal("18 2 4 8", Labels(form))

        form = ClickOn("GC", "12/08/2026", "PictureBox_StructureCommentary_Click")
        Assert.Equal("R_234", form.RichTextBox_StructureCommentary.Text)
        Assert.Equal("86 9 17 38", Labels(form))
    End Sub

    <Fact>
    Public Sub TechnicalOutlookShowsTheStateAndSignalScoreText()
        Dim form As ElmeRixForm = ClickOn("ES", "12/15/2026", "PictureBox_TechnicalOutlook_Click")
        Assert.Equal("TEC_100_Y", form.RichTextBox_StructureCommentary.Text)
        ' The same readings are shown as integers by the structure handler but with decimals here,
        ' two places for ES and one for GC, so the format depends on both the handler and the
        ' symbol.
        Assert.Equal("18.00 2.00 4.00 8.00", Labels(form))

        form = ClickOn("GC", "12/08/2026", "PictureBox_TechnicalOutlook_Click")
        ' The expected key keeps the row's number with its last digit set to 0, so 234 becomes
        ' 230; the trade handler below keeps the full number, while the hedge handler also ends in
        ' 0.
        Assert.Equal("TEC_230_A", form.RichTextBox_StructureCommentary.Text)
        Assert.Equal("86.0 9.0 17.0 38.0", Labels(form))
    End Sub

    <Fact>
    Public Sub TradeAndHedgeCommentaryShowTheRowsStateText()
        Assert.Equal("MKT_109", ClickOn("ES", "12/15/2026", "PictureBox_TradeCommentary_Click").RichTextBox31_Playbook.Text)
        Assert.Equal("MKT_361", ClickOn("CL", "12/08/2026", "PictureBox_TradeCommentary_Click").RichTextBox31_Playbook.Text)
        Assert.Equal("OPT_100", ClickOn("ES", "12/15/2026", "PictureBox_HedgeCommentary_Click").RichTextBox31_Playbook.Text)
        Assert.Equal("OPT_360", ClickOn("CL", "12/08/2026", "PictureBox_HedgeCommentary_Click").RichTextBox31_Playbook.Text)
    End Sub

End Class
