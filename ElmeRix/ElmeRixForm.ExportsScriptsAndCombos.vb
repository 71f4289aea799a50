' Runs the main form's export menu items, integration-script menu items and Exit, and keeps the
' futures combo boxes and price-map grid in step with the playbook, price map and market grid. The
' four export handlers share one flow. Each fills a TaskForm with the market indicator, the price
' map and the selected futures date, then asks for a destination through the shared
' SaveFileDialog1. It deletes any existing file at that path and runs the export task modally. The
' script handlers read a path, display name and hide flag from registry settings and hand them to
' ScriptExecute. Every handler but the grid click logs exceptions through ApplicationLog with the
' form's ID and its own code string.
Imports System.IO
Imports SELVEREN.Form.Task.TaskForm
Imports SELVEREN.Library.Debug
Imports SELVEREN.Library.Registry
Imports SELVEREN.Library.Registry.ApplicationSetting
Imports SELVEREN.Library.Task
Imports SELVEREN.Library.Utilities

Partial Public Class ElmeRixForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' If no futures date is selected, SelectedItem is Nothing and the ToString call below throws.
    ''' The Catch then logs it, so no dialog appears.
    ''' </summary>
    Private Sub MenuItem_Export_XML_Click(sender As Object, e As EventArgs) Handles MenuItem_Export_XML.Click
        Try
            Using TaskForm As New SELVEREN.Form.Task.TaskForm
                TaskForm.MarketIndicator = ApplicationDefine.MarketIndicator
                TaskForm.MarketPriceMap = ApplicationDefine.MarketPriceMap
                ' DateLatest and DateOldest both receive the same selected date string, so the
                ' task is given a one-date range.
                TaskForm.DateLatest = ComboBox10_Futures_Date.SelectedItem.ToString
                TaskForm.DateOldest = ComboBox10_Futures_Date.SelectedItem.ToString
                ' The SelmeRo subfolder is only used if it already exists; it is never created here.
                ' Otherwise the dialog opens in My Documents.
                If Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\SelmeRo") Then
                    SaveFileDialog1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\SelmeRo"
                Else
                    SaveFileDialog1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
                End If
                ' The name is "JSData_" followed by month, day and four-digit year, then 24-hour
                ' hours, minutes, seconds and milliseconds. The extension comes from DefaultExt.
                ' Every export format uses the same "JSData_" prefix.
                SaveFileDialog1.FileName = "JSData_" + Date.Now.ToString("MMddyyyy_HHmmss_fff")
                SaveFileDialog1.Title = "Save Export Data File"
                ' The user may type a new file name, but CheckPathExists requires its folder to
                ' exist already.
                SaveFileDialog1.CheckFileExists = False
                SaveFileDialog1.CheckPathExists = True
                ' SaveFileDialog1 is shared by all four export handlers, so DefaultExt, Filter and
                ' the other properties are set again on every click. Otherwise the previous
                ' export's extension and filter would carry over.
                SaveFileDialog1.DefaultExt = "xml"
                SaveFileDialog1.Filter = "XML Files (*.xml)|*.xml"
                SaveFileDialog1.FilterIndex = 1
                ' RestoreDirectory puts the process's current directory back after the dialog
                ' closes, so a relative path used elsewhere is not affected by where the user
                ' browsed.
                SaveFileDialog1.RestoreDirectory = True
                If SaveFileDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    ' The dialog's overwrite prompt is on by default, so reaching this point means
                    ' the user already agreed to replace the file. It is deleted first so the task
                    ' starts from no file.
                    If Utilities.FileExists(SaveFileDialog1.FileName) Then
                        ' If Utilities.RemoveFile returns False, the export task is not started
                        ' and only the error message is shown.
                        If Utilities.RemoveFile(SaveFileDialog1.FileName) Then
                            TaskForm.FileName = SaveFileDialog1.FileName
                            TaskForm.TaskToRun = TaskType.Export_2_XML
                            ' The TaskForm is shown modally without an owner. It is disposed at
                            ' End Using only after the task window closes.
                            TaskForm.ShowDialog()
                        Else
                            MessageBox.Show("Error: Cannot save to file: " & SaveFileDialog1.FileName & " Please make sure no other applications are using the file.", "ElmeRix", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    Else
                        ' When no file exists at the chosen path, the task runs directly with no
                        ' deletion step.
                        TaskForm.FileName = SaveFileDialog1.FileName
                        TaskForm.TaskToRun = TaskType.Export_2_XML
                        TaskForm.ShowDialog()
                    End If
                End If
            End Using
        Catch ex As Exception
            ' Each handler in this file passes a different code string along with the form's ID to
            ' ApplicationLog.WriteException.
            ApplicationLog.WriteException(ex, ID, "562", Nothing, False)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same flow as the XML export. Only DefaultExt, Filter, the task type
    ''' Export_2_JSON and the log code differ.
    ''' </summary>
    Private Sub MenuItem_Export_JSON_Click(sender As Object, e As EventArgs) Handles MenuItem_Export_JSON.Click
        Try
            Using TaskForm As New SELVEREN.Form.Task.TaskForm
                TaskForm.MarketIndicator = ApplicationDefine.MarketIndicator
                TaskForm.MarketPriceMap = ApplicationDefine.MarketPriceMap
                TaskForm.DateLatest = ComboBox10_Futures_Date.SelectedItem.ToString
                TaskForm.DateOldest = ComboBox10_Futures_Date.SelectedItem.ToString
                If Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\SelmeRo") Then
                    SaveFileDialog1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\SelmeRo"
                Else
                    SaveFileDialog1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
                End If
                SaveFileDialog1.FileName = "JSData_" + Date.Now.ToString("MMddyyyy_HHmmss_fff")
                SaveFileDialog1.Title = "Save Export Data File"
                SaveFileDialog1.CheckFileExists = False
                SaveFileDialog1.CheckPathExists = True
                SaveFileDialog1.DefaultExt = "json"
                SaveFileDialog1.Filter = "JSON Files (*.json)|*.json"
                SaveFileDialog1.FilterIndex = 1
                SaveFileDialog1.RestoreDirectory = True
                If SaveFileDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    If Utilities.FileExists(SaveFileDialog1.FileName) Then
                        If Utilities.RemoveFile(SaveFileDialog1.FileName) Then
                            TaskForm.FileName = SaveFileDialog1.FileName
                            TaskForm.TaskToRun = TaskType.Export_2_JSON
                            TaskForm.ShowDialog()
                        Else
                            MessageBox.Show("Error: Cannot save to file: " & SaveFileDialog1.FileName & " Please make sure no other applications are using the file.", "ElmeRix", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    Else
                        TaskForm.FileName = SaveFileDialog1.FileName
                        TaskForm.TaskToRun = TaskType.Export_2_JSON
                        TaskForm.ShowDialog()
                    End If
                End If
            End Using
        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "612", Nothing, False)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same flow as the XML export, using the csv extension and filter and
    ''' TaskType.Export_2_US_CSV.
    ''' </summary>
    Private Sub MenuItem_Export_CSV_US_Click(sender As Object, e As EventArgs) Handles MenuItem_Export_CSV_US.Click
        Try
            Using TaskForm As New SELVEREN.Form.Task.TaskForm
                TaskForm.MarketIndicator = ApplicationDefine.MarketIndicator
                TaskForm.MarketPriceMap = ApplicationDefine.MarketPriceMap
                TaskForm.DateLatest = ComboBox10_Futures_Date.SelectedItem.ToString
                TaskForm.DateOldest = ComboBox10_Futures_Date.SelectedItem.ToString
                If Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\SelmeRo") Then
                    SaveFileDialog1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\SelmeRo"
                Else
                    SaveFileDialog1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
                End If
                SaveFileDialog1.FileName = "JSData_" + Date.Now.ToString("MMddyyyy_HHmmss_fff")
                SaveFileDialog1.Title = "Save Export Data File"
                SaveFileDialog1.CheckFileExists = False
                SaveFileDialog1.CheckPathExists = True
                SaveFileDialog1.DefaultExt = "csv"
                SaveFileDialog1.Filter = "CSV Files (*.csv)|*.csv"
                SaveFileDialog1.FilterIndex = 1
                SaveFileDialog1.RestoreDirectory = True
                If SaveFileDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    If Utilities.FileExists(SaveFileDialog1.FileName) Then
                        If Utilities.RemoveFile(SaveFileDialog1.FileName) Then
                            TaskForm.FileName = SaveFileDialog1.FileName
                            TaskForm.TaskToRun = TaskType.Export_2_US_CSV
                            TaskForm.ShowDialog()
                        Else
                            MessageBox.Show("Error: Cannot save to file: " & SaveFileDialog1.FileName & " Please make sure no other applications are using the file.", "ElmeRix", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    Else
                        TaskForm.FileName = SaveFileDialog1.FileName
                        TaskForm.TaskToRun = TaskType.Export_2_US_CSV
                        TaskForm.ShowDialog()
                    End If
                End If
            End Using
        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "662", Nothing, False)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same csv extension and filter as the US export. Only TaskType.Export_2_Eurpean_CSV
    ''' and the log code distinguish the two.
    ''' </summary>
    Private Sub MenuItem_Export_CSV_Eurpean_Click(sender As Object, e As EventArgs) Handles MenuItem_Export_CSV_Eurpean.Click
        Try
            Using TaskForm As New SELVEREN.Form.Task.TaskForm
                TaskForm.MarketIndicator = ApplicationDefine.MarketIndicator
                TaskForm.MarketPriceMap = ApplicationDefine.MarketPriceMap
                TaskForm.DateLatest = ComboBox10_Futures_Date.SelectedItem.ToString
                TaskForm.DateOldest = ComboBox10_Futures_Date.SelectedItem.ToString
                If Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\SelmeRo") Then
                    SaveFileDialog1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\SelmeRo"
                Else
                    SaveFileDialog1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
                End If
                SaveFileDialog1.FileName = "JSData_" + Date.Now.ToString("MMddyyyy_HHmmss_fff")
                SaveFileDialog1.Title = "Save Export Data File"
                SaveFileDialog1.CheckFileExists = False
                SaveFileDialog1.CheckPathExists = True
                SaveFileDialog1.DefaultExt = "csv"
                SaveFileDialog1.Filter = "CSV Files (*.csv)|*.csv"
                SaveFileDialog1.FilterIndex = 1
                SaveFileDialog1.RestoreDirectory = True
                If SaveFileDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    If Utilities.FileExists(SaveFileDialog1.FileName) Then
                        If Utilities.RemoveFile(SaveFileDialog1.FileName) Then
                            TaskForm.FileName = SaveFileDialog1.FileName
                            TaskForm.TaskToRun = TaskType.Export_2_Eurpean_CSV
                            TaskForm.ShowDialog()
                        Else
                            MessageBox.Show("Error: Cannot save to file: " & SaveFileDialog1.FileName & " Please make sure no other applications are using the file.", "ElmeRix", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    Else
                        TaskForm.FileName = SaveFileDialog1.FileName
                        TaskForm.TaskToRun = TaskType.Export_2_Eurpean_CSV
                        TaskForm.ShowDialog()
                    End If
                End If
            End Using
        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "712", Nothing, False)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the first script's path, display name and hide flag from the MarketConnectionParameter
    ''' registry location and passes them to ScriptExecute with the current market indicator and
    ''' price map.
    ''' </summary>
    Private Sub MenuItem431_Script1_Click(sender As Object, e As EventArgs) Handles MenuItem431_Script1.Click
        Try
            Dim ScriptPath = ApplicationSetting.Load(RegistryPath.MarketConnectionParameter, RegistryValue.ScriptPath1)
            Dim ScriptDisplay = ApplicationSetting.Load(RegistryPath.MarketConnectionParameter, RegistryValue.ScriptDisplay1)
            ' A stored hide value that CBool cannot convert throws here. The exception is logged
            ' and the script is not run.
            Dim ScriptHide = CBool(ApplicationSetting.Load(RegistryPath.MarketConnectionParameter, RegistryValue.ScriptHide1))
            ' A display name that is Nothing, empty or only whitespace falls back to the numbered
            ' default label.
            If String.IsNullOrWhiteSpace(ScriptDisplay) Then ScriptDisplay = "Integration Script 1"
            ' The final argument is passed as False by all five script handlers.
            ScriptExecute(ScriptDisplay, ScriptPath, ScriptHide, ApplicationDefine.MarketIndicator, ApplicationDefine.MarketPriceMap, False)
        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "732", Nothing, False)
        End Try
    End Sub

    ''' <summary>
    ''' Same as script 1, but reads the settings numbered 2 and falls back to the label "Integration
    ''' Script 2".
    ''' </summary>
    Private Sub MenuItem432_Script2_Click(sender As Object, e As EventArgs) Handles MenuItem432_Script2.Click
        Try
            Dim ScriptPath = ApplicationSetting.Load(RegistryPath.MarketConnectionParameter, RegistryValue.ScriptPath2)
            Dim ScriptDisplay = ApplicationSetting.Load(RegistryPath.MarketConnectionParameter, RegistryValue.ScriptDisplay2)
            Dim ScriptHide = CBool(ApplicationSetting.Load(RegistryPath.MarketConnectionParameter, RegistryValue.ScriptHide2))
            If String.IsNullOrWhiteSpace(ScriptDisplay) Then ScriptDisplay = "Integration Script 2"
            ScriptExecute(ScriptDisplay, ScriptPath, ScriptHide, ApplicationDefine.MarketIndicator, ApplicationDefine.MarketPriceMap, False)
        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "752", Nothing, False)
        End Try
    End Sub

    ''' <summary>
    ''' Same as script 1, but reads the settings numbered 3 and falls back to the label "Integration
    ''' Script 3".
    ''' </summary>
    Private Sub MenuItem433_Script3_Click(sender As Object, e As EventArgs) Handles MenuItem433_Script3.Click
        Try
            Dim ScriptPath = ApplicationSetting.Load(RegistryPath.MarketConnectionParameter, RegistryValue.ScriptPath3)
            Dim ScriptDisplay = ApplicationSetting.Load(RegistryPath.MarketConnectionParameter, RegistryValue.ScriptDisplay3)
            Dim ScriptHide = CBool(ApplicationSetting.Load(RegistryPath.MarketConnectionParameter, RegistryValue.ScriptHide3))
            If String.IsNullOrWhiteSpace(ScriptDisplay) Then ScriptDisplay = "Integration Script 3"
            ScriptExecute(ScriptDisplay, ScriptPath, ScriptHide, ApplicationDefine.MarketIndicator, ApplicationDefine.MarketPriceMap, False)
        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "772", Nothing, False)
        End Try
    End Sub

    ''' <summary>
    ''' Same as script 1, but reads the settings numbered 4 and falls back to the label "Integration
    ''' Script 4".
    ''' </summary>
    Private Sub MenuItem434_Script4_Click(sender As Object, e As EventArgs) Handles MenuItem434_Script4.Click
        Try
            Dim ScriptPath = ApplicationSetting.Load(RegistryPath.MarketConnectionParameter, RegistryValue.ScriptPath4)
            Dim ScriptDisplay = ApplicationSetting.Load(RegistryPath.MarketConnectionParameter, RegistryValue.ScriptDisplay4)
            Dim ScriptHide = CBool(ApplicationSetting.Load(RegistryPath.MarketConnectionParameter, RegistryValue.ScriptHide4))
            If String.IsNullOrWhiteSpace(ScriptDisplay) Then ScriptDisplay = "Integration Script 4"
            ScriptExecute(ScriptDisplay, ScriptPath, ScriptHide, ApplicationDefine.MarketIndicator, ApplicationDefine.MarketPriceMap, False)
        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "792", Nothing, False)
        End Try
    End Sub

    ''' <summary>
    ''' Same as script 1, but reads the settings numbered 5 and falls back to the label "Integration
    ''' Script 5".
    ''' </summary>
    Private Sub MenuItem435_Script5_Click(sender As Object, e As EventArgs) Handles MenuItem435_Script5.Click
        Try
            Dim ScriptPath = ApplicationSetting.Load(RegistryPath.MarketConnectionParameter, RegistryValue.ScriptPath5)
            Dim ScriptDisplay = ApplicationSetting.Load(RegistryPath.MarketConnectionParameter, RegistryValue.ScriptDisplay5)
            Dim ScriptHide = CBool(ApplicationSetting.Load(RegistryPath.MarketConnectionParameter, RegistryValue.ScriptHide5))
            If String.IsNullOrWhiteSpace(ScriptDisplay) Then ScriptDisplay = "Integration Script 5"
            ScriptExecute(ScriptDisplay, ScriptPath, ScriptHide, ApplicationDefine.MarketIndicator, ApplicationDefine.MarketPriceMap, False)
        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "812", Nothing, False)
        End Try
    End Sub

    Private Sub MenuItem45_Exit_Click(sender As Object, e As EventArgs) Handles MenuItem45_Exit.Click
        ' Application.Exit closes all of the application's forms and ends their message loops
        ' instead of closing only this form.
        Application.Exit()
    End Sub

#Region " Combo Box Action Event "

    ''' <summary>
    ''' A date change can feed both views, and the two checks are independent. The playbook and
    ''' price map need a symbol and a date; the market grid needs an indicator and a date. With all
    ''' three selected, all three refresh.
    ''' </summary>
    Private Sub ComboBox10_Futures_Date_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox10_Futures_Date.SelectedIndexChanged
        Try
            If Not ComboBox12_Futures_Symbols.SelectedIndex = -1 And Not ComboBox10_Futures_Date.SelectedIndex = -1 Then
                ' In both combo handlers the playbook is refreshed before the price map. The price
                ' map gets the date and symbol as their display strings.
                Call Update_Playbook.UpdatePlaybook()
                Call Update_PriceMap.UpdatePriceMap(ComboBox10_Futures_Date.SelectedItem.ToString, ComboBox12_Futures_Symbols.SelectedItem.ToString)
            End If
            If Not ComboBox11_Futures_Indicator.SelectedIndex = -1 And Not ComboBox10_Futures_Date.SelectedIndex = -1 Then
                Call Update_MarketGrid.UpdateMarketGrid()
            End If
        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "837", Nothing, False)
        End Try
    End Sub

    ''' <summary>
    ''' Indicator changes are acted on only while a date is selected. Without a date,
    ''' CurrentIndicatorSelectIndex is not updated and the grid is not refreshed.
    ''' </summary>
    Private Sub ComboBox11_Futures_Indicator_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox11_Futures_Indicator.SelectedIndexChanged
        Try
            If Not ComboBox11_Futures_Indicator.SelectedIndex = -1 And Not ComboBox10_Futures_Date.SelectedIndex = -1 Then
                ' Indices 3, 10 and 20 cannot stay selected. Choosing one puts the combo back to
                ' the last accepted index. For example, with 5 stored, picking 3 sets the index
                ' back to 5. That raises this event again, which takes the Else branch, stores 5
                ' again and refreshes the grid.
                If ComboBox11_Futures_Indicator.SelectedIndex = 3 Or ComboBox11_Futures_Indicator.SelectedIndex = 10 Or ComboBox11_Futures_Indicator.SelectedIndex = 20 Then
                    ComboBox11_Futures_Indicator.SelectedIndex = CurrentIndicatorSelectIndex
                Else
                    ' Only indices that pass the check above are stored, which keeps the revert
                    ' target out of the rejected set once an index has been accepted.
                    CurrentIndicatorSelectIndex = ComboBox11_Futures_Indicator.SelectedIndex
                    Call Update_MarketGrid.UpdateMarketGrid()
                End If
            End If
        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "311", Nothing, False)
        End Try
    End Sub

    ''' <summary>
    ''' A symbol change refreshes only the playbook and price map, and only while a date is also
    ''' selected. The market grid depends on the indicator and is not touched here.
    ''' </summary>
    Private Sub ComboBox12_Futures_Symbols_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox12_Futures_Symbols.SelectedIndexChanged
        Try
            If Not ComboBox12_Futures_Symbols.SelectedIndex = -1 And Not ComboBox10_Futures_Date.SelectedIndex = -1 Then
                Call Update_Playbook.UpdatePlaybook()
                Call Update_PriceMap.UpdatePriceMap(ComboBox10_Futures_Date.SelectedItem.ToString, ComboBox12_Futures_Symbols.SelectedItem.ToString)
            End If
        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "323", Nothing, False)
        End Try
    End Sub

#End Region

#Region " Price Map Click Event "

    ''' <summary>
    ''' A header click gives RowIndex or ColumnIndex -1. The Rows or Cells lookup then throws, and
    ''' the empty Catch ends the handler without logging.
    ''' </summary>
    Private Sub DataGrid10_Futures_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid10_Futures.CellClick
        Try
            ' Cells that are empty or hold "N/A" are ignored. VB's string comparison treats a
            ' Nothing value as an empty string, so that comparison does not throw for empty cells.
            If Not DataGrid10_Futures.Rows(e.RowIndex).Cells(e.ColumnIndex).Value Is Nothing And Not CType(DataGrid10_Futures.Rows(e.RowIndex).Cells(e.ColumnIndex).Value, String) = "N/A" Then
                ' The cell text must match a symbol item exactly. When there is no match,
                ' FindStringExact returns -1, which clears the symbol selection and leads to the
                ' hidden-panels branch below. Changing SelectedIndex also raises the symbol
                ' combo's own handler, which may refresh the playbook and price map before this
                ' method does.
                ComboBox12_Futures_Symbols.SelectedIndex = ComboBox12_Futures_Symbols.FindStringExact(CType(DataGrid10_Futures.Rows(e.RowIndex).Cells(e.ColumnIndex).Value, String))
                ' Without both a date and a symbol, the price map tabs, playbook tabs and contract
                ' description strip are hidden rather than left showing data for a previous
                ' selection.
                If ComboBox10_Futures_Date.SelectedItem Is Nothing Or ComboBox12_Futures_Symbols.SelectedItem Is Nothing Then
                    TabControl2_PriceMap.Visible = False
                    TabControl3_Playbook.Visible = False
                    StatusStrip1_ContractDescription.Visible = False
                Else
                    ' Here the price map is refreshed before the playbook, the reverse of the
                    ' combo handlers. The panels are made visible only after both updates return
                    ' without throwing.
                    Call Update_PriceMap.UpdatePriceMap(ComboBox10_Futures_Date.SelectedItem.ToString, ComboBox12_Futures_Symbols.SelectedItem.ToString)
                    Call Update_Playbook.UpdatePlaybook()
                    TabControl2_PriceMap.Visible = True
                    TabControl3_Playbook.Visible = True
                    StatusStrip1_ContractDescription.Visible = True
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region " Form Designer Defined "

    ''' <summary>
    ''' The form's identifier passed to every ApplicationLog.WriteException call in this file.
    ''' </summary>
    Public Const ID As String = "{82217279-17D9-4957-A357-DE51ABBFAF9B}"

#End Region

End Class
