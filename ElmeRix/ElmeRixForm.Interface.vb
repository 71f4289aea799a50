' Lays out the form at run time, on top of whatever the form already holds. One method docks each
' nested TableLayoutPanel to fill its parent with no margin or padding, then sets the size type
' and size of chosen column and row styles. It then sets up the tab controls, data grids, combo
' boxes and the chart, and fills two grids with label rows. Every step sits in one Try block, so
' the first exception skips the remaining steps and goes to the application log instead of
' reaching the caller. Each control and each indexed style or tab page must already exist before
' the method runs.
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Imports System.Windows.Forms.DataVisualization.Charting

Imports SELVEREN.Library
Imports SELVEREN.Library.Debug
Imports SELVEREN.Library.Helpers
Imports SELVEREN.Library.Reports
Imports SELVEREN.Library.Chart
Imports SELVEREN.Library.Conversions
Imports SELVEREN.Library.DataGridView
Imports SELVEREN.Library.Mapping
Imports SELVEREN.Library.Common
Imports JS.DesktopGlobals

Partial Public Class ElmeRixForm
    Inherits System.Windows.Forms.Form

#Region "Interface    "

    ''' <summary>
    ''' Each call appends label rows to two grids, so a second call on the same form would add
    ''' duplicate rows. Styles are changed by index and not replaced, so running it again would only
    ''' reapply the same sizes.
    ''' </summary>
    Private Sub InitializeUserInterface()

        ' The identifier is passed with the exception to ApplicationLog.WriteException, together
        ' with the form's ID. This tags the log entry with this method.
        Const methodId As String = "2088"
        Try

            ' With no profile ID the title is just the application name. Otherwise the ID is
            ' appended after a dash, so a profile "P1" gives "ElmeRix - P1".
            If GlobalDefine.ProfileID _
                Is Nothing Then
                Me.Text = "ElmeRix"
            Else
                Me.Text = "ElmeRix" & " - " & GlobalDefine.ProfileID
            End If

            With Me.TableLayoutPanel1_Dekstop
                ' Fill docking sets the panel's bounds, and zero margin and padding make it sit
                ' flush inside its parent. The same four-line block is repeated for every panel
                ' below.
                .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
                .Dock = System.Windows.Forms.DockStyle.Fill
                .Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
                .Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
            End With
            ' The fixed columns are sized first and the 100% column takes whatever width is left.
            ' For example, a panel 1200 pixels wide gives 625 and 150 to columns 0 and 1 and 425
            ' to column 2. Below 775 pixels, column 2 shrinks to nothing.
            With Me.TableLayoutPanel1_Dekstop.ColumnStyles
                ' Each .Item(n) is the existing style object, changed in place. The designer must
                ' have defined at least three column styles here.
                With .Item(0)
                    .SizeType = SizeType.Absolute
                    .Width = 625
                End With
                With .Item(1)
                    .SizeType = SizeType.Absolute
                    .Width = 150
                End With
                With .Item(2)
                    .SizeType = SizeType.Percent
                    .Width = 100
                End With
            End With

            With Me.TableLayoutPanel11_Sybmols
                .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
                .Dock = System.Windows.Forms.DockStyle.Fill
                .Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
                .Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
            End With
            ' The first row stays 30 pixels high whatever the panel height, and the second row
            ' takes all the height that remains.
            With Me.TableLayoutPanel11_Sybmols.RowStyles
                With .Item(0)
                    .SizeType = SizeType.Absolute
                    .Height = 30
                End With
                With .Item(1)
                    .SizeType = SizeType.Percent
                    .Height = 100
                End With
            End With
            With Me.TableLayoutPanel111_Symbol
                .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
                .Dock = System.Windows.Forms.DockStyle.Fill
                .Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
                .Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
            End With
            ' The 28-pixel column 3 is reserved first, and the three percent columns split the
            ' rest in a 34:33:33 ratio. On a 400-pixel panel, 372 pixels remain, giving about 126,
            ' 123 and 123. The collection must hold at least four column styles, or .Item(3)
            ' throws and the rest of the setup is skipped.
            With Me.TableLayoutPanel111_Symbol.ColumnStyles
                With .Item(0)
                    .SizeType = SizeType.Percent
                    .Width = 34
                End With
                With .Item(1)
                    .SizeType = SizeType.Percent
                    .Width = 33
                End With
                With .Item(2)
                    .SizeType = SizeType.Percent
                    .Width = 33
                End With
                With .Item(3)
                    .SizeType = SizeType.Absolute
                    .Width = 28
                End With
            End With


            With Me.TableLayoutPanel21_PriceMap
                .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
                .Dock = System.Windows.Forms.DockStyle.Fill
                .Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
                .Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
            End With
            ' Same split as the symbols panel: a fixed 30-pixel first row with the second row
            ' filling the remaining height.
            With Me.TableLayoutPanel21_PriceMap.RowStyles
                With .Item(0)
                    .SizeType = SizeType.Absolute
                    .Height = 30
                End With
                With .Item(1)
                    .SizeType = SizeType.Percent
                    .Height = 100
                End With
            End With

            'Playbook
            With Me.TableLayoutPanel31_Playbook
                ' The block above sets the outer Playbook panel, and the ones below set its nested
                ' panels.
                .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
                .Dock = System.Windows.Forms.DockStyle.Fill
                .Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
                .Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
            End With
            ' Two fixed 30-pixel rows alternate with two percent rows, and the percent rows share
            ' the leftover height 55:45. On a 500-pixel panel, 440 pixels remain, giving 242 and
            ' 198. Four row styles must exist here.
            With Me.TableLayoutPanel31_Playbook.RowStyles
                With .Item(0)
                    .SizeType = SizeType.Absolute
                    .Height = 30
                End With
                With .Item(1)
                    .SizeType = SizeType.Percent
                    .Height = 55
                End With
                With .Item(2)
                    .SizeType = SizeType.Absolute
                    .Height = 30
                End With
                With .Item(3)
                    .SizeType = SizeType.Percent
                    .Height = 45
                End With
            End With
            With Me.TableLayoutPanel311_Playbook
                .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
                .Dock = System.Windows.Forms.DockStyle.Fill
                .Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
                .Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
            End With
            ' A single 100% column spans the full width of this panel.
            With Me.TableLayoutPanel311_Playbook.ColumnStyles
                With .Item(0)
                    .SizeType = SizeType.Percent
                    .Width = 100
                End With
            End With
            ' Only docking and spacing change for this panel; its column and row styles keep their
            ' existing settings.
            With Me.TableLayoutPanel312_Playbook
                .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
                .Dock = System.Windows.Forms.DockStyle.Fill
                .Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
                .Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
            End With
            With Me.TableLayoutPanel313_Playbook
                .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
                .Dock = System.Windows.Forms.DockStyle.Fill
                .Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
                .Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
            End With
            ' The two 50% columns split the width equally, so a 300-pixel panel gives each 150.
            With Me.TableLayoutPanel313_Playbook.ColumnStyles
                With .Item(0)
                    .SizeType = SizeType.Percent
                    .Width = 50
                End With
                With .Item(1)
                    .SizeType = SizeType.Percent
                    .Width = 50
                End With
            End With
            'End Playbook

            'TechnicalOutlook
            With Me.TableLayoutPanel32_TechnicalOutlook
                .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
                .Dock = System.Windows.Forms.DockStyle.Fill
                .Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
                .Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
            End With
            ' This repeats the Playbook row scheme exactly, so the two sections keep the same
            ' proportions when the form is resized.
            With Me.TableLayoutPanel32_TechnicalOutlook.RowStyles
                With .Item(0)
                    .SizeType = SizeType.Absolute
                    .Height = 30
                End With
                With .Item(1)
                    .SizeType = SizeType.Percent
                    .Height = 55
                End With
                With .Item(2)
                    .SizeType = SizeType.Absolute
                    .Height = 30
                End With
                With .Item(3)
                    .SizeType = SizeType.Percent
                    .Height = 45
                End With
            End With
            ' These nested panels get only docking and spacing; their styles are left as they
            ' already are.
            With Me.TableLayoutPanel321_TechnicalOutlook
                .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
                .Dock = System.Windows.Forms.DockStyle.Fill
                .Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
                .Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
            End With
            With Me.TableLayoutPanel323_TechnicalOutlook
                .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
                .Dock = System.Windows.Forms.DockStyle.Fill
                .Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
                .Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
            End With
            With Me.TableLayoutPanel324_TechnicalOutlook
                .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
                .Dock = System.Windows.Forms.DockStyle.Fill
                .Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
                .Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
            End With
            ' Quarter, quarter, half. An 800-pixel panel gives 200, 200 and 400, and at least
            ' three column styles must exist.
            With Me.TableLayoutPanel324_TechnicalOutlook.ColumnStyles
                With .Item(0)
                    .SizeType = SizeType.Percent
                    .Width = 25
                End With
                With .Item(1)
                    .SizeType = SizeType.Percent
                    .Width = 25
                End With
                With .Item(2)
                    .SizeType = SizeType.Percent
                    .Width = 50
                End With
            End With
            With Me.TableLayoutPanel325_TechnicalOutlook
                .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
                .Dock = System.Windows.Forms.DockStyle.Fill
                .Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
                .Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
            End With


            'MarketState
            With Me.TableLayoutPanel33_MarketState
                .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
                .Dock = System.Windows.Forms.DockStyle.Fill
                .Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
                .Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
            End With
            ' The same four-row scheme as Playbook and TechnicalOutlook: 30 fixed, 55%, 30 fixed,
            ' 45%.
            With Me.TableLayoutPanel33_MarketState.RowStyles
                With .Item(0)
                    .SizeType = SizeType.Absolute
                    .Height = 30
                End With
                With .Item(1)
                    .SizeType = SizeType.Percent
                    .Height = 55
                End With
                With .Item(2)
                    .SizeType = SizeType.Absolute
                    .Height = 30
                End With
                With .Item(3)
                    .SizeType = SizeType.Percent
                    .Height = 45
                End With
            End With

            With Me.TableLayoutPanel331_MarketState
                .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
                .Dock = System.Windows.Forms.DockStyle.Fill
                .Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
                .Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
            End With
            With Me.TableLayoutPanel332_MarketState
                .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
                .Dock = System.Windows.Forms.DockStyle.Fill
                .Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
                .Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
            End With
            ' Column 1 keeps its 195 pixels and column 0 takes the rest, so a 600-pixel panel
            ' leaves 405 for column 0. When the panel is narrower than 195, column 0 gets nothing.
            With Me.TableLayoutPanel332_MarketState.ColumnStyles
                With .Item(0)
                    .SizeType = SizeType.Percent
                    .Width = 100
                End With
                With .Item(1)
                    .SizeType = SizeType.Absolute
                    .Width = 195
                End With
            End With

            With Me.TableLayoutPanel333_MarketState
                .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
                .Dock = System.Windows.Forms.DockStyle.Fill
                .Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
                .Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
            End With
            With Me.TableLayoutPanel334_MarketState
                .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
                .Dock = System.Windows.Forms.DockStyle.Fill
                .Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
                .Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
            End With
            ' The two columns share the width equally.
            With Me.TableLayoutPanel334_MarketState.ColumnStyles
                With .Item(0)
                    .SizeType = SizeType.Percent
                    .Width = 50
                End With
                With .Item(1)
                    .SizeType = SizeType.Percent
                    .Width = 50
                End With
            End With
            'End MarketState

            With Me.TabControl1_MarketColorGrid
                ' Tab pages are reached by index, so the control must have at least one page. An
                ' out-of-range index throws, is logged by the handler below, and skips every later
                ' step.
                .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
                .Dock = System.Windows.Forms.DockStyle.Fill
                .Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
                ' FlatButtons draws the tab headers as flat buttons instead of standard tabs.
                .Appearance = System.Windows.Forms.TabAppearance.FlatButtons
                .TabPages(0).Text = "MarketColor"
                .TabPages(0).BackColor = Color.Transparent
                .TabPages(0).Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
                .TabPages(0).Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
            End With
            With Me.TabControl2_PriceMap
                .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
                .Dock = System.Windows.Forms.DockStyle.Fill
                .Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
                .Appearance = System.Windows.Forms.TabAppearance.FlatButtons
                .TabPages(0).Text = "PriceMap"
                .TabPages(0).BackColor = Color.SkyBlue
                .TabPages(0).BackColor = Color.Transparent
                .TabPages(0).Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
                .TabPages(0).Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
            End With
            With Me.TabControl3_Playbook
                ' This control is given three page titles by position, so it needs at least three
                ' pages. If the pages are reordered, the titles follow the positions, not the page
                ' contents.
                .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
                .Dock = System.Windows.Forms.DockStyle.Fill
                .Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
                .Appearance = System.Windows.Forms.TabAppearance.FlatButtons

                ' Each page also gets zero margin and padding, so the content inside touches the
                ' page edges.
                .TabPages(0).Text = "STATE"
                .TabPages(0).BackColor = Color.LightBlue
                .TabPages(0).BackColor = Color.Transparent
                .TabPages(0).Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
                .TabPages(0).Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)

                .TabPages(1).Text = "STRUCTURE"
                .TabPages(1).BackColor = Color.LightBlue
                .TabPages(1).BackColor = Color.Transparent
                .TabPages(1).Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
                .TabPages(1).Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)

                .TabPages(2).Text = "STRATEGY"
                .TabPages(2).BackColor = Color.LightBlue
                .TabPages(2).BackColor = Color.Transparent
                .TabPages(2).Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
                .TabPages(2).Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)

            End With

            With Me.DataGrid10_Futures
                ' Fill docking recomputes the bounds at layout, so this size holds only until the
                ' grid is first laid out inside its parent.
                .Size = New System.Drawing.Size(10, 520)
                ' Unlike the panels, this grid keeps a 3-pixel margin on every side, which leaves
                ' a gap between it and the neighbouring cells.
                .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
                .Dock = System.Windows.Forms.DockStyle.Fill
                .Margin = New System.Windows.Forms.Padding(3, 3, 3, 3)
                .Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
                .BorderStyle = System.Windows.Forms.BorderStyle.None
                .CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
                .BackgroundColor = SystemColors.Control
            End With
            DataGrid10_Futures.SetDoubleBuffered(True)


            With Me.DataGrid20_PriceMap
                .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
                .Dock = System.Windows.Forms.DockStyle.Fill
                .Margin = New System.Windows.Forms.Padding(3, 3, 3, 3)
                .Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
                .BorderStyle = System.Windows.Forms.BorderStyle.None
                ' Hiding both header bands leaves only the cells visible, so the grid displays
                ' plain values with no column titles or row selectors.
                .ColumnHeadersVisible = False
                .RowHeadersVisible = False
                .BackgroundColor = SystemColors.Control
                .BackgroundColor = Color.Gainsboro
            End With


            With Me.DataGrid32_MCCGrid
                .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
                .Dock = System.Windows.Forms.DockStyle.Fill
                ' Only the bottom margin is non-zero, giving a 3-pixel gap under this grid and
                ' nothing on the other sides.
                .Margin = New System.Windows.Forms.Padding(0, 0, 0, 3)
                .Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
                .BorderStyle = System.Windows.Forms.BorderStyle.None
                .ColumnHeadersVisible = False
                .RowHeadersVisible = False
                .BackgroundColor = SystemColors.Control
                .BackgroundColor = Color.Gainsboro
                ' The default cell colour matches the background colour, so the empty area and the
                ' cells look like one surface.
                .DefaultCellStyle.BackColor = Color.Gainsboro
            End With
            ' Each Rows.Add call fills cells from left to right, so the grid needs at least two
            ' columns. The label goes in the first cell and the second cell starts empty.
            ' String.Empty and "" are the same value, so all six rows start alike.
            Me.DataGrid32_MCCGrid.Rows.Add("MAC", "")
            Me.DataGrid32_MCCGrid.Rows.Add("DMI", System.String.Empty)
            Me.DataGrid32_MCCGrid.Rows.Add("ADX", "")
            Me.DataGrid32_MCCGrid.Rows.Add("RSI", "")
            Me.DataGrid32_MCCGrid.Rows.Add("SSTOC", "")
            Me.DataGrid32_MCCGrid.Rows.Add("DC", "")

            ' The same borderless, headerless look as the grid above, but without the bottom
            ' margin.
            With Me.DataGrid32_MCVGrid
                .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
                .Dock = System.Windows.Forms.DockStyle.Fill
                .Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
                .Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
                .BorderStyle = System.Windows.Forms.BorderStyle.None
                .ColumnHeadersVisible = False
                .RowHeadersVisible = False
                .BackgroundColor = SystemColors.Control
                .BackgroundColor = Color.Gainsboro
                .DefaultCellStyle.BackColor = Color.Gainsboro
            End With
            ' Three label rows in a fixed order. Code that reads or writes these rows by position
            ' depends on this order.
            Me.DataGrid32_MCVGrid.Rows.Add("MCS", String.Empty)
            Me.DataGrid32_MCVGrid.Rows.Add("MCV", String.Empty)
            Me.DataGrid32_MCVGrid.Rows.Add("MCC", String.Empty)


            ' The combo boxes are anchored on all four sides instead of docked, so they keep their
            ' place and stretch as their container resizes.
            With Me.ComboBox10_Futures_Date
                .BackColor = Color.Silver
                .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
            End With
            With Me.ComboBox11_Futures_Indicator
                .BackColor = Color.Silver
                .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
            End With
            With Me.ComboBox12_Futures_Symbols
                .BackColor = Color.Silver
                .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
            End With

            ' The chart finds the image by this name later, so the name given here and the one
            ' given to BackImage must match exactly.
            Dim icvColorGrid As New NamedImage("ColorGrid", Global.SELVEREN.My.Resources.Resource1.ColorGrid)
            ' The axis is fixed at -11 to 11 rather than auto-scaled. That is a span of 22 units,
            ' which an interval of 2 divides into 11 steps.
            Me.Chart32_MCVPlot.ChartAreas("ChartArea1").AxisY.Minimum = -11
            Me.Chart32_MCVPlot.ChartAreas("ChartArea1").AxisY.Maximum = 11
            Me.Chart32_MCVPlot.ChartAreas("ChartArea1").AxisY.Interval = 2
            ' The image is added to the chart's own image collection, which is where the BackImage
            ' name below is looked up.
            Me.Chart32_MCVPlot.Images.Add(icvColorGrid)


            ' Scaled wrap mode stretches the one image over the whole chart area. The image is
            ' therefore drawn over the same region as the fixed Y-axis range at any chart size.
            Me.Chart32_MCVPlot.ChartAreas("ChartArea1").BackImage = "ColorGrid"
            Me.Chart32_MCVPlot.ChartAreas("ChartArea1").BackImageWrapMode = ChartImageWrapMode.Scaled

            ' This runs last, so tooltips are added only when every earlier step finished without
            ' throwing.
            Tooltips.AddToolTips()

        Catch ex As Exception
            ' The exception is logged and not rethrown. The form carries on with the setup it
            ' finished before the failure, and the steps after the failing one stay at their
            ' previous settings.
            ApplicationLog.WriteException(ex, ID, methodId, Nothing, False)
        End Try

    End Sub

#End Region

End Class
