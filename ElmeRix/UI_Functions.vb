' Drives the main form's futures controls. PopulateUserInterfaceComponents fills the indicator,
' symbol and date combo boxes from fixed codes and MarketIndicator data.
' SetUserInterfaceInitialState then selects the first date, a symbol and "MCS" within those lists,
' so it depends on the lists being filled first. HideEmptyUserInterfaceParts and
' ShowUserInterfaceParts switch the desktop panel, menu and status area between hidden and
' visible. HasPriceMap, ResizeGridRows and CellBackgroundIsLight are lookup and layout helpers.
Imports SELVEREN.Library
Imports SELVEREN.Library.Debug
Imports System.Windows.Forms
Imports System.Drawing

Module UI_Functions
    'FUTURES-------------------------------------------------------------------------------
    Public Sub PopulateUserInterfaceComponents()
        Dim list As List(Of String)
        Dim symbol As String
        Dim i As Integer
        Try
            'FUTURES INDICATOR--------------------------------------------------------
            '   Template
            With ElmeRixForm.ComboBox11_Futures_Indicator
                .Items.Clear()
                .Items.Add("MCS")
                .Items.Add("MCV")
                .Items.Add("MCC")
                ' The dashed entries are ordinary string items that split the indicator codes into
                ' groups.
                .Items.Add("------------------------------------------------------------")
                .Items.Add("MAC")
                .Items.Add("DMI")
                .Items.Add("ADX")
                .Items.Add("RSI")
                .Items.Add("SSTOC")
                .Items.Add("DC")
                .Items.Add("------------------------------------------------------------")
                .Items.Add("R>UT1")
                .Items.Add("R=UT1")
                .Items.Add("R>UP")
                .Items.Add("R=UP")
                .Items.Add("R=DIR")
                .Items.Add("R=DP")
                .Items.Add("R<DP")
                .Items.Add("R=DT1")
                .Items.Add("R<DT1")
                .Items.Add("------------------------------------------------------------")
                .Items.Add("APMD")
            End With
            '----------------------------------------------------------------------
            'SYMBOLS
            With ElmeRixForm.ComboBox12_Futures_Symbols
                .Items.Clear()
                list = New List(Of String)
                ' The returned list replaces the one created on the line above. A Nothing result
                ' leaves the symbol box empty.
                list = ApplicationDefine.MarketIndicator.GetSymbolList(fullList:=False)
                If Not list Is Nothing Then
                    For Each symbol In list
                        ' Symbols are stored in upper case, so SetUserInterfaceInitialState also
                        ' upper-cases its symbol before it searches with FindStringExact.
                        .Items.Add(symbol.ToUpper)
                    Next
                End If
            End With
            'DAY VALUE-----------------------------------------------------------------------
            ElmeRixForm.ComboBox10_Futures_Date.Items.Clear()
            ' Entry 1 supplies the first date, and entry 0 is never read here. The loop adds later
            ' dates only while their MarketID matches entry 1. For example, IDs A, A, A, B at
            ' indices 1 to 4 add three dates and stop at index 4.
            ElmeRixForm.ComboBox10_Futures_Date.Items.Add(ApplicationDefine.MarketIndicator.DisplayDate(1))
            For i = 2 To ApplicationDefine.MarketIndicator.Count - 1
                If String.Compare(ApplicationDefine.MarketIndicator.MarketID(i), ApplicationDefine.MarketIndicator.MarketID(1)) <> 0 Then Exit For
                ElmeRixForm.ComboBox10_Futures_Date.Items.Add(ApplicationDefine.MarketIndicator.DisplayDate(i))
            Next
            '-----------------------------------------------------------------------------------
            ElmeRixForm.StatusStrip1_SetInfo.Text = "Set Size: " & ApplicationDefine.MarketIndicator.MarketCount.ToString
        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID)
        End Try
    End Sub

    'Purpose:   To make the form user interface parts look blank by making the parts not available for the time being.
    Public Sub HideEmptyUserInterfaceParts()
        ' Hides the desktop panel, menu and contract status strip together, and
        ' ShowUserInterfaceParts shows the same three again.
        Try
            ElmeRixForm.TableLayoutPanel1_Dekstop.Visible = False
            ElmeRixForm.MenuStrip1.Visible = False
            ElmeRixForm.StatusStrip1_ContractDescription.Visible = False
        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "382", Nothing, False)
        End Try
    End Sub

    'Purpose:   To make the form user interface parts visible.
    Public Sub ShowUserInterfaceParts()
        Try
            ElmeRixForm.MenuStrip1.Visible = True
            ElmeRixForm.TableLayoutPanel1_Dekstop.Visible = True
            ElmeRixForm.StatusStrip1_ContractDescription.Visible = True
        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "394", Nothing, False)
        End Try
    End Sub

    'Set Form Parameter at Initial State
    Public Sub SetUserInterfaceInitialState()
        Dim list As List(Of String)
        Try
            'SUMMARY PAGE-------------------------------------------------------------
            list = ApplicationDefine.MarketIndicator.GetSymbolList(False, 49)
            'FUTURES PAGE-------------------------------------------------------------
            ElmeRixForm.ComboBox10_Futures_Date.SelectedIndex = 0
            ' list.First throws on an empty list, and SelectedIndex = 0 throws when the date box
            ' is empty. Both cases are caught and logged with the code "408". A symbol missing
            ' from the box gives -1, which leaves the box with no selection.
            ElmeRixForm.ComboBox12_Futures_Symbols.SelectedIndex = ElmeRixForm.ComboBox12_Futures_Symbols.FindStringExact(list.First.ToUpper)
            ' Processes pending window messages between the selections, so that work raised by the
            ' date and symbol changes is handled before the indicator is selected.
            Application.DoEvents()
            ElmeRixForm.ComboBox11_Futures_Indicator.SelectedIndex = ElmeRixForm.ComboBox11_Futures_Indicator.FindStringExact("MCS")
            Application.DoEvents()
        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "408", Nothing, False)
        End Try
    End Sub

    'Purpose:   To Check for Price Map Availability
    Public Function HasPriceMap(selectedDate As String, selectedSymbol As String) As Boolean
        Dim msg As String = ""
        Dim index As Integer
        Try
            ' Any exception from the index lookup or from PmapStatus is logged and reported as
            ' False, which means no price map.
            index = ApplicationDefine.MarketIndicator.FindIndex(selectedDate, selectedSymbol)
            Return ApplicationDefine.MarketIndicator.PmapStatus(index)
        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID)
            Return False
        End Try
    End Function

    'Purpose:   To control the layout of a grid control used in a form
    Public Sub ResizeGridRows(ByRef gridControl As DataGridView, Optional margin As Integer = 0)
        Dim r As Integer
        Dim overflow As Integer
        Dim height As Integer
        Try
            height = 0
            overflow = 0             'Used to adjust rounding off difference
            ' Each row gets floor(grid height / row count), and the remainder is then added to the
            ' last row minus the margin. Example: a height of 100 with 3 rows gives 33 each, a
            ' total of 99 and an overflow of 1, so the last row becomes 34 - margin. With zero
            ' rows the loop is skipped, and Rows(-1) throws, which is caught and logged with the
            ' code "447".
            For r = 0 To gridControl.RowCount - 1
                gridControl.Rows(r).Height = CInt(Math.Floor((gridControl.Size.Height) / gridControl.RowCount))
                height = height + gridControl.Rows(r).Height
            Next
            overflow = gridControl.Size.Height - height
            'apply overflow error
            gridControl.Rows(gridControl.RowCount - 1).Height = gridControl.Rows(gridControl.RowCount - 1).Height + overflow - margin
        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "447", Nothing, False)
        End Try
    End Sub

    'Usage:     Indicator Techical Hit/Miss Status light. Technical Extreme Status Light.
    'Purpose:   To change the "on/off" color of the Technical Status Indicator of the indicator grid.
    Public Function CellBackgroundIsLight(cellBackgroundColor As Color) As Boolean
        ' Color equality also compares whether a color is named. A color built with FromArgb(255,
        ' 255, 0) therefore does not match Color.Yellow and falls through to False.
        Select Case cellBackgroundColor
            Case Color.Yellow
                Return True
            Case Color.Aqua
                Return True
            Case Color.SkyBlue
                Return True
            Case Color.LimeGreen
                Return True
            Case Color.White
                Return True
            ' The only unnamed entry. It matches only a color created by FromArgb with these same
            ' components and full alpha.
            Case Color.FromArgb(255, 192, 0)
                Return True
            Case Else
                Return False
        End Select
    End Function
End Module
