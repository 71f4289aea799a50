Partial Class ElmeRixForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea
        Dim DataGridViewCellStyle1, DataGridViewCellStyle2, DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ElmeRixForm))
        ChartArea1 = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        DataGridViewCellStyle1 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle2 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle3 = New System.Windows.Forms.DataGridViewCellStyle()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MenuItem4_File = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem41_Export = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Export_Excel = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Export_XML = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Export_JSON = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Export_CSV = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Export_CSV_US = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Export_CSV_Eurpean = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem42_Report = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Report_TraderSheetEssentialStandard = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Report_TraderSheetCompleteStandard = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Report_TraderSheetCompleteWhole = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Report_TraderSheetCompleteDecimal = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem_Report_AnalystSheetCompleteStandard = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem43_Run = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem431_Script1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem432_Script2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem433_Script3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem434_Script4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem435_Script5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem43_RefreshData = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem45_Exit = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem1_View = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem10_Calculator = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem13_Layout = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem131_FullView = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem132_PriceMapView = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem133_MarketColorView = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem12_Preferences = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem3_Help = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem30_OpenHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem31_CheckUpdates = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem32_TechnicalSupport = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem33_About = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.StatusStrip1_Status = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip1_SetInfo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip1_ContractDescription = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TableLayoutPanel1_Dekstop = New System.Windows.Forms.TableLayoutPanel()
        Me.TabControl2_PriceMap = New System.Windows.Forms.TabControl()
        Me.TabPage20_PriceMap = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel21_PriceMap = New System.Windows.Forms.TableLayoutPanel()
        Me.PictureBox21_Help_PriceMap = New System.Windows.Forms.PictureBox()
        Me.DataGrid20_PriceMap = New System.Windows.Forms.DataGridView()
        Me.TabControl3_Playbook = New System.Windows.Forms.TabControl()
        Me.TabPage32_State = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel33_MarketState = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel334_MarketState = New System.Windows.Forms.TableLayoutPanel()
        Me.PictureBox37_MarketState = New System.Windows.Forms.PictureBox()
        Me.PictureBox38_MarketAttributes = New System.Windows.Forms.PictureBox()
        Me.TableLayoutPanel332_MarketState = New System.Windows.Forms.TableLayoutPanel()
        Me.RichTextBox33_MaketState = New System.Windows.Forms.RichTextBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.PictureBox39_MarketIcon = New System.Windows.Forms.PictureBox()
        Me.Label40_MSB = New System.Windows.Forms.Label()
        Me.TableLayoutPanel333_MarketState = New System.Windows.Forms.TableLayoutPanel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PictureBox33_Help_MarketAttributes = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PictureBox33_Help_MarketExpectations = New System.Windows.Forms.PictureBox()
        Me.TableLayoutPanel331_MarketState = New System.Windows.Forms.TableLayoutPanel()
        Me.PictureBox33_Help_MarketState = New System.Windows.Forms.PictureBox()
        Me.Label_State_ContractDescription = New System.Windows.Forms.Label()
        Me.TabPage31_Structure = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel32_TechnicalOutlook = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel324_TechnicalOutlook = New System.Windows.Forms.TableLayoutPanel()
        Me.Chart32_MCVPlot = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.PictureBox32_MarketStateDescription = New System.Windows.Forms.PictureBox()
        Me.TableLayoutPanel325_TechnicalOutlook = New System.Windows.Forms.TableLayoutPanel()
        Me.DataGrid32_MCCGrid = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label32_MCValue = New System.Windows.Forms.Label()
        Me.Label32_MarketColor = New System.Windows.Forms.Label()
        Me.DataGrid32_MCVGrid = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TableLayoutPanel323_TechnicalOutlook = New System.Windows.Forms.TableLayoutPanel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PictureBox32_Help_MCVPlot = New System.Windows.Forms.PictureBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.PictureBox32_Help_PriceMapStructure = New System.Windows.Forms.PictureBox()
        Me.PictureBox32_Help_MarketColor = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel321_TechnicalOutlook = New System.Windows.Forms.TableLayoutPanel()
        Me.PictureBox_TechnicalOutlook = New System.Windows.Forms.PictureBox()
        Me.PictureBox_StructureCommentary = New System.Windows.Forms.PictureBox()
        Me.Label_Structure_ContractDescription = New System.Windows.Forms.Label()
        Me.PictureBox32_Help_MarketStructure = New System.Windows.Forms.PictureBox()
        Me.TableLayoutPanel322_TechnicalOutlook = New System.Windows.Forms.TableLayoutPanel()
        Me.RichTextBox_StructureCommentary = New System.Windows.Forms.RichTextBox()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label82_VAR = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label81_APMD = New System.Windows.Forms.Label()
        Me.Label84_MSD = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label83_AD = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox32_Help_MarketMetrics = New System.Windows.Forms.PictureBox()
        Me.TabPage30_Strategy = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel31_Playbook = New System.Windows.Forms.TableLayoutPanel()
        Me.RichTextBox31_Playbook = New System.Windows.Forms.RichTextBox()
        Me.TableLayoutPanel311_Playbook = New System.Windows.Forms.TableLayoutPanel()
        Me.PictureBox_HedgeCommentary = New System.Windows.Forms.PictureBox()
        Me.PictureBox_TradeCommentary = New System.Windows.Forms.PictureBox()
        Me.Label_Strategy_ContractDescription = New System.Windows.Forms.Label()
        Me.PictureBox31_Help_MarketStrategy = New System.Windows.Forms.PictureBox()
        Me.TableLayoutPanel312_Playbook = New System.Windows.Forms.TableLayoutPanel()
        Me.PictureBox31_Help_OptimalStrategy = New System.Windows.Forms.PictureBox()
        Me.Label311_OptimalStrategy = New System.Windows.Forms.Label()
        Me.PictureBox31_Help_HedgeStrategy = New System.Windows.Forms.PictureBox()
        Me.Label312_HedgeStrategy = New System.Windows.Forms.Label()
        Me.TableLayoutPanel313_Playbook = New System.Windows.Forms.TableLayoutPanel()
        Me.PictureBox31_HedgeStrategy = New System.Windows.Forms.PictureBox()
        Me.PictureBox31_OptimalStrategy = New System.Windows.Forms.PictureBox()
        Me.TabControl1_MarketColorGrid = New System.Windows.Forms.TabControl()
        Me.TabPage10_Grid1 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel11_Sybmols = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel111_Symbol = New System.Windows.Forms.TableLayoutPanel()
        Me.ComboBox10_Futures_Date = New System.Windows.Forms.ComboBox()
        Me.PictureBox11_Help_Indicator = New System.Windows.Forms.PictureBox()
        Me.ComboBox11_Futures_Indicator = New System.Windows.Forms.ComboBox()
        Me.ComboBox12_Futures_Symbols = New System.Windows.Forms.ComboBox()
        Me.RefreshDataPictureBox = New System.Windows.Forms.PictureBox()
        Me.DataGrid10_Futures = New System.Windows.Forms.DataGridView()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.TableLayoutPanel1_Dekstop.SuspendLayout()
        Me.TabControl2_PriceMap.SuspendLayout()
        Me.TabPage20_PriceMap.SuspendLayout()
        Me.TableLayoutPanel21_PriceMap.SuspendLayout()
        CType(Me.PictureBox21_Help_PriceMap, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGrid20_PriceMap, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl3_Playbook.SuspendLayout()
        Me.TabPage32_State.SuspendLayout()
        Me.TableLayoutPanel33_MarketState.SuspendLayout()
        Me.TableLayoutPanel334_MarketState.SuspendLayout()
        CType(Me.PictureBox37_MarketState, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox38_MarketAttributes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel332_MarketState.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.PictureBox39_MarketIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel333_MarketState.SuspendLayout()
        CType(Me.PictureBox33_Help_MarketAttributes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox33_Help_MarketExpectations, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel331_MarketState.SuspendLayout()
        CType(Me.PictureBox33_Help_MarketState, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage31_Structure.SuspendLayout()
        Me.TableLayoutPanel32_TechnicalOutlook.SuspendLayout()
        Me.TableLayoutPanel324_TechnicalOutlook.SuspendLayout()
        CType(Me.Chart32_MCVPlot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox32_MarketStateDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel325_TechnicalOutlook.SuspendLayout()
        CType(Me.DataGrid32_MCCGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGrid32_MCVGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel323_TechnicalOutlook.SuspendLayout()
        CType(Me.PictureBox32_Help_MCVPlot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox32_Help_PriceMapStructure, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox32_Help_MarketColor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel321_TechnicalOutlook.SuspendLayout()
        CType(Me.PictureBox_TechnicalOutlook, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_StructureCommentary, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox32_Help_MarketStructure, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel322_TechnicalOutlook.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.PictureBox32_Help_MarketMetrics, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage30_Strategy.SuspendLayout()
        Me.TableLayoutPanel31_Playbook.SuspendLayout()
        Me.TableLayoutPanel311_Playbook.SuspendLayout()
        CType(Me.PictureBox_HedgeCommentary, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_TradeCommentary, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox31_Help_MarketStrategy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel312_Playbook.SuspendLayout()
        CType(Me.PictureBox31_Help_OptimalStrategy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox31_Help_HedgeStrategy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel313_Playbook.SuspendLayout()
        CType(Me.PictureBox31_HedgeStrategy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox31_OptimalStrategy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1_MarketColorGrid.SuspendLayout()
        Me.TabPage10_Grid1.SuspendLayout()
        Me.TableLayoutPanel11_Sybmols.SuspendLayout()
        Me.TableLayoutPanel111_Symbol.SuspendLayout()
        CType(Me.PictureBox11_Help_Indicator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RefreshDataPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGrid10_Futures, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem4_File, Me.MenuItem1_View, Me.MenuItem3_Help})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1384, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        Me.MenuItem4_File.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem41_Export, Me.MenuItem42_Report, Me.MenuItem43_Run, Me.ToolStripMenuItem1, Me.MenuItem43_RefreshData, Me.ToolStripMenuItem3, Me.MenuItem45_Exit})
        Me.MenuItem4_File.Name = "MenuItem4_File"
        Me.MenuItem4_File.Size = New System.Drawing.Size(37, 20)
        Me.MenuItem4_File.Text = "File"
        Me.MenuItem41_Export.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_Export_Excel, Me.MenuItem_Export_XML, Me.MenuItem_Export_JSON, Me.MenuItem_Export_CSV})
        Me.MenuItem41_Export.Name = "MenuItem41_Export"
        Me.MenuItem41_Export.Size = New System.Drawing.Size(140, 22)
        Me.MenuItem41_Export.Text = "Export"
        Me.MenuItem_Export_Excel.Name = "MenuItem_Export_Excel"
        Me.MenuItem_Export_Excel.Size = New System.Drawing.Size(150, 22)
        Me.MenuItem_Export_Excel.Text = "Excel Data File"
        Me.MenuItem_Export_XML.Name = "MenuItem_Export_XML"
        Me.MenuItem_Export_XML.Size = New System.Drawing.Size(150, 22)
        Me.MenuItem_Export_XML.Text = "XML Data File"
        Me.MenuItem_Export_JSON.Name = "MenuItem_Export_JSON"
        Me.MenuItem_Export_JSON.Size = New System.Drawing.Size(150, 22)
        Me.MenuItem_Export_JSON.Text = "JSON Data File"
        Me.MenuItem_Export_CSV.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_Export_CSV_US, Me.MenuItem_Export_CSV_Eurpean})
        Me.MenuItem_Export_CSV.Name = "MenuItem_Export_CSV"
        Me.MenuItem_Export_CSV.Size = New System.Drawing.Size(150, 22)
        Me.MenuItem_Export_CSV.Text = "CSV Data File"
        Me.MenuItem_Export_CSV_US.Name = "MenuItem_Export_CSV_US"
        Me.MenuItem_Export_CSV_US.Size = New System.Drawing.Size(165, 22)
        Me.MenuItem_Export_CSV_US.Text = "US Format"
        Me.MenuItem_Export_CSV_Eurpean.Name = "MenuItem_Export_CSV_Eurpean"
        Me.MenuItem_Export_CSV_Eurpean.Size = New System.Drawing.Size(165, 22)
        Me.MenuItem_Export_CSV_Eurpean.Text = "European Format"
        Me.MenuItem42_Report.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_Report_TraderSheetEssentialStandard, Me.ToolStripMenuItem6, Me.ToolStripMenuItem5, Me.MenuItem_Report_AnalystSheetCompleteStandard})
        Me.MenuItem42_Report.Name = "MenuItem42_Report"
        Me.MenuItem42_Report.Size = New System.Drawing.Size(140, 22)
        Me.MenuItem42_Report.Text = "Report"
        Me.MenuItem_Report_TraderSheetEssentialStandard.Name = "MenuItem_Report_TraderSheetEssentialStandard"
        Me.MenuItem_Report_TraderSheetEssentialStandard.Size = New System.Drawing.Size(200, 22)
        Me.MenuItem_Report_TraderSheetEssentialStandard.Text = "Trader Sheet Essential"
        Me.ToolStripMenuItem6.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_Report_TraderSheetCompleteStandard, Me.MenuItem_Report_TraderSheetCompleteWhole, Me.MenuItem_Report_TraderSheetCompleteDecimal})
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(200, 22)
        Me.ToolStripMenuItem6.Text = "Trader Sheet Complete"
        Me.MenuItem_Report_TraderSheetCompleteStandard.Name = "MenuItem_Report_TraderSheetCompleteStandard"
        Me.MenuItem_Report_TraderSheetCompleteStandard.Size = New System.Drawing.Size(205, 22)
        Me.MenuItem_Report_TraderSheetCompleteStandard.Text = "Standard Format"
        Me.MenuItem_Report_TraderSheetCompleteWhole.Name = "MenuItem_Report_TraderSheetCompleteWhole"
        Me.MenuItem_Report_TraderSheetCompleteWhole.Size = New System.Drawing.Size(205, 22)
        Me.MenuItem_Report_TraderSheetCompleteWhole.Text = "Whole Number Format"
        Me.MenuItem_Report_TraderSheetCompleteDecimal.Name = "MenuItem_Report_TraderSheetCompleteDecimal"
        Me.MenuItem_Report_TraderSheetCompleteDecimal.Size = New System.Drawing.Size(205, 22)
        Me.MenuItem_Report_TraderSheetCompleteDecimal.Text = "Decimal Number Format"
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(197, 6)
        Me.MenuItem_Report_AnalystSheetCompleteStandard.Name = "MenuItem_Report_AnalystSheetCompleteStandard"
        Me.MenuItem_Report_AnalystSheetCompleteStandard.Size = New System.Drawing.Size(200, 22)
        Me.MenuItem_Report_AnalystSheetCompleteStandard.Text = "Analyst Sheet Complete"
        Me.MenuItem43_Run.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem431_Script1, Me.MenuItem432_Script2, Me.MenuItem433_Script3, Me.MenuItem434_Script4, Me.MenuItem435_Script5})
        Me.MenuItem43_Run.Name = "MenuItem43_Run"
        Me.MenuItem43_Run.Size = New System.Drawing.Size(140, 22)
        Me.MenuItem43_Run.Text = "Run Script"
        Me.MenuItem431_Script1.Name = "MenuItem431_Script1"
        Me.MenuItem431_Script1.Size = New System.Drawing.Size(174, 22)
        Me.MenuItem431_Script1.Text = "Integration Script 1"
        Me.MenuItem432_Script2.Name = "MenuItem432_Script2"
        Me.MenuItem432_Script2.Size = New System.Drawing.Size(174, 22)
        Me.MenuItem432_Script2.Text = "Integration Script 2"
        Me.MenuItem433_Script3.Name = "MenuItem433_Script3"
        Me.MenuItem433_Script3.Size = New System.Drawing.Size(174, 22)
        Me.MenuItem433_Script3.Text = "Integration Script 3"
        Me.MenuItem434_Script4.Name = "MenuItem434_Script4"
        Me.MenuItem434_Script4.Size = New System.Drawing.Size(174, 22)
        Me.MenuItem434_Script4.Text = "Integration Script 4"
        Me.MenuItem435_Script5.Name = "MenuItem435_Script5"
        Me.MenuItem435_Script5.Size = New System.Drawing.Size(174, 22)
        Me.MenuItem435_Script5.Text = "Integration Script 5"
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(137, 6)
        Me.MenuItem43_RefreshData.Image = CType(resources.GetObject("MenuItem43_RefreshData.Image"), System.Drawing.Image)
        Me.MenuItem43_RefreshData.Name = "MenuItem43_RefreshData"
        Me.MenuItem43_RefreshData.Size = New System.Drawing.Size(140, 22)
        Me.MenuItem43_RefreshData.Text = "Refresh Data"
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(137, 6)
        Me.MenuItem45_Exit.Name = "MenuItem45_Exit"
        Me.MenuItem45_Exit.Size = New System.Drawing.Size(140, 22)
        Me.MenuItem45_Exit.Text = "Exit"
        Me.MenuItem1_View.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem10_Calculator, Me.MenuItem13_Layout, Me.ToolStripMenuItem4, Me.MenuItem12_Preferences})
        Me.MenuItem1_View.Name = "MenuItem1_View"
        Me.MenuItem1_View.Size = New System.Drawing.Size(44, 20)
        Me.MenuItem1_View.Text = "View"
        Me.MenuItem10_Calculator.Name = "MenuItem10_Calculator"
        Me.MenuItem10_Calculator.Size = New System.Drawing.Size(135, 22)
        Me.MenuItem10_Calculator.Text = "Calculator"
        Me.MenuItem13_Layout.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem131_FullView, Me.MenuItem132_PriceMapView, Me.MenuItem133_MarketColorView})
        Me.MenuItem13_Layout.Name = "MenuItem13_Layout"
        Me.MenuItem13_Layout.Size = New System.Drawing.Size(135, 22)
        Me.MenuItem13_Layout.Text = "Layout"
        Me.MenuItem131_FullView.Name = "MenuItem131_FullView"
        Me.MenuItem131_FullView.Size = New System.Drawing.Size(168, 22)
        Me.MenuItem131_FullView.Text = "Full View"
        Me.MenuItem132_PriceMapView.Name = "MenuItem132_PriceMapView"
        Me.MenuItem132_PriceMapView.Size = New System.Drawing.Size(168, 22)
        Me.MenuItem132_PriceMapView.Text = "PriceMap View"
        Me.MenuItem133_MarketColorView.Name = "MenuItem133_MarketColorView"
        Me.MenuItem133_MarketColorView.Size = New System.Drawing.Size(168, 22)
        Me.MenuItem133_MarketColorView.Text = "MarketColor View"
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(132, 6)
        Me.MenuItem12_Preferences.Image = CType(resources.GetObject("MenuItem12_Preferences.Image"), System.Drawing.Image)
        Me.MenuItem12_Preferences.Name = "MenuItem12_Preferences"
        Me.MenuItem12_Preferences.Size = New System.Drawing.Size(135, 22)
        Me.MenuItem12_Preferences.Text = "Preferences"
        Me.MenuItem3_Help.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem30_OpenHelp, Me.MenuItem31_CheckUpdates, Me.MenuItem32_TechnicalSupport, Me.ToolStripMenuItem2, Me.MenuItem33_About})
        Me.MenuItem3_Help.Name = "MenuItem3_Help"
        Me.MenuItem3_Help.Size = New System.Drawing.Size(44, 20)
        Me.MenuItem3_Help.Text = "Help"
        Me.MenuItem30_OpenHelp.Image = CType(resources.GetObject("MenuItem30_OpenHelp.Image"), System.Drawing.Image)
        Me.MenuItem30_OpenHelp.Name = "MenuItem30_OpenHelp"
        Me.MenuItem30_OpenHelp.Size = New System.Drawing.Size(171, 22)
        Me.MenuItem30_OpenHelp.Text = "Application Help"
        Me.MenuItem31_CheckUpdates.Name = "MenuItem31_CheckUpdates"
        Me.MenuItem31_CheckUpdates.Size = New System.Drawing.Size(171, 22)
        Me.MenuItem31_CheckUpdates.Text = "Check for Updates"
        Me.MenuItem32_TechnicalSupport.Image = CType(resources.GetObject("MenuItem32_TechnicalSupport.Image"), System.Drawing.Image)
        Me.MenuItem32_TechnicalSupport.Name = "MenuItem32_TechnicalSupport"
        Me.MenuItem32_TechnicalSupport.Size = New System.Drawing.Size(171, 22)
        Me.MenuItem32_TechnicalSupport.Text = "Technical Support"
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(168, 6)
        Me.MenuItem33_About.Image = CType(resources.GetObject("MenuItem33_About.Image"), System.Drawing.Image)
        Me.MenuItem33_About.Name = "MenuItem33_About"
        Me.MenuItem33_About.Size = New System.Drawing.Size(171, 22)
        Me.MenuItem33_About.Text = "About ElmeRix"
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusStrip1_Status, Me.StatusStrip1_SetInfo, Me.StatusStrip1_ContractDescription})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 639)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1384, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "Status."
        Me.StatusStrip1_Status.AutoSize = False
        Me.StatusStrip1_Status.Name = "StatusStrip1_Status"
        Me.StatusStrip1_Status.Size = New System.Drawing.Size(500, 17)
        Me.StatusStrip1_Status.Text = "Status."
        Me.StatusStrip1_Status.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.StatusStrip1_SetInfo.AutoSize = False
        Me.StatusStrip1_SetInfo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusStrip1_SetInfo.Name = "StatusStrip1_SetInfo"
        Me.StatusStrip1_SetInfo.Size = New System.Drawing.Size(130, 17)
        Me.StatusStrip1_ContractDescription.BackColor = System.Drawing.SystemColors.Control
        Me.StatusStrip1_ContractDescription.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusStrip1_ContractDescription.Name = "StatusStrip1_ContractDescription"
        Me.StatusStrip1_ContractDescription.Size = New System.Drawing.Size(739, 17)
        Me.StatusStrip1_ContractDescription.Spring = True
        Me.StatusStrip1_ContractDescription.Text = "S&P 500 Futures"
        Me.StatusStrip1_ContractDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TableLayoutPanel1_Dekstop.BackColor = System.Drawing.SystemColors.Control
        Me.TableLayoutPanel1_Dekstop.ColumnCount = 3
        Me.TableLayoutPanel1_Dekstop.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 625.0!))
        Me.TableLayoutPanel1_Dekstop.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.TableLayoutPanel1_Dekstop.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1_Dekstop.Controls.Add(Me.TabControl2_PriceMap, 1, 0)
        Me.TableLayoutPanel1_Dekstop.Controls.Add(Me.TabControl3_Playbook, 2, 0)
        Me.TableLayoutPanel1_Dekstop.Controls.Add(Me.TabControl1_MarketColorGrid, 0, 0)
        Me.TableLayoutPanel1_Dekstop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1_Dekstop.Location = New System.Drawing.Point(0, 24)
        Me.TableLayoutPanel1_Dekstop.Name = "TableLayoutPanel1_Dekstop"
        Me.TableLayoutPanel1_Dekstop.RowCount = 1
        Me.TableLayoutPanel1_Dekstop.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1_Dekstop.Size = New System.Drawing.Size(1384, 615)
        Me.TableLayoutPanel1_Dekstop.TabIndex = 6
        Me.TabControl2_PriceMap.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl2_PriceMap.Controls.Add(Me.TabPage20_PriceMap)
        Me.TabControl2_PriceMap.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2_PriceMap.Location = New System.Drawing.Point(625, 0)
        Me.TabControl2_PriceMap.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl2_PriceMap.Name = "TabControl2_PriceMap"
        Me.TabControl2_PriceMap.SelectedIndex = 0
        Me.TabControl2_PriceMap.Size = New System.Drawing.Size(150, 615)
        Me.TabControl2_PriceMap.TabIndex = 7
        Me.TabPage20_PriceMap.Controls.Add(Me.TableLayoutPanel21_PriceMap)
        Me.TabPage20_PriceMap.Location = New System.Drawing.Point(4, 25)
        Me.TabPage20_PriceMap.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage20_PriceMap.Name = "TabPage20_PriceMap"
        Me.TabPage20_PriceMap.Size = New System.Drawing.Size(142, 586)
        Me.TabPage20_PriceMap.TabIndex = 0
        Me.TabPage20_PriceMap.Text = "PriceMap"
        Me.TabPage20_PriceMap.UseVisualStyleBackColor = True
        Me.TableLayoutPanel21_PriceMap.ColumnCount = 1
        Me.TableLayoutPanel21_PriceMap.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel21_PriceMap.Controls.Add(Me.PictureBox21_Help_PriceMap, 0, 0)
        Me.TableLayoutPanel21_PriceMap.Controls.Add(Me.DataGrid20_PriceMap, 0, 1)
        Me.TableLayoutPanel21_PriceMap.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel21_PriceMap.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel21_PriceMap.Name = "TableLayoutPanel21_PriceMap"
        Me.TableLayoutPanel21_PriceMap.RowCount = 2
        Me.TableLayoutPanel21_PriceMap.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 49.0!))
        Me.TableLayoutPanel21_PriceMap.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel21_PriceMap.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel21_PriceMap.Size = New System.Drawing.Size(142, 586)
        Me.TableLayoutPanel21_PriceMap.TabIndex = 0
        Me.PictureBox21_Help_PriceMap.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.PictureBox21_Help_PriceMap.Image = CType(resources.GetObject("PictureBox21_Help_PriceMap.Image"), System.Drawing.Image)
        Me.PictureBox21_Help_PriceMap.Location = New System.Drawing.Point(115, 5)
        Me.PictureBox21_Help_PriceMap.Margin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.PictureBox21_Help_PriceMap.Name = "PictureBox21_Help_PriceMap"
        Me.PictureBox21_Help_PriceMap.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox21_Help_PriceMap.TabIndex = 7
        Me.PictureBox21_Help_PriceMap.TabStop = False
        Me.DataGrid20_PriceMap.AllowUserToAddRows = False
        Me.DataGrid20_PriceMap.AllowUserToDeleteRows = False
        Me.DataGrid20_PriceMap.AllowUserToResizeColumns = False
        Me.DataGrid20_PriceMap.AllowUserToResizeRows = False
        Me.DataGrid20_PriceMap.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGrid20_PriceMap.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGrid20_PriceMap.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGrid20_PriceMap.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataGrid20_PriceMap.Location = New System.Drawing.Point(3, 52)
        Me.DataGrid20_PriceMap.MultiSelect = False
        Me.DataGrid20_PriceMap.Name = "DataGrid20_PriceMap"
        Me.DataGrid20_PriceMap.ReadOnly = True
        Me.DataGrid20_PriceMap.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.DataGrid20_PriceMap.RowHeadersVisible = False
        Me.DataGrid20_PriceMap.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DataGrid20_PriceMap.Size = New System.Drawing.Size(136, 531)
        Me.DataGrid20_PriceMap.TabIndex = 1
        Me.TabControl3_Playbook.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl3_Playbook.Controls.Add(Me.TabPage32_State)
        Me.TabControl3_Playbook.Controls.Add(Me.TabPage31_Structure)
        Me.TabControl3_Playbook.Controls.Add(Me.TabPage30_Strategy)
        Me.TabControl3_Playbook.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl3_Playbook.Location = New System.Drawing.Point(775, 0)
        Me.TabControl3_Playbook.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl3_Playbook.Name = "TabControl3_Playbook"
        Me.TabControl3_Playbook.SelectedIndex = 0
        Me.TabControl3_Playbook.Size = New System.Drawing.Size(609, 615)
        Me.TabControl3_Playbook.TabIndex = 8
        Me.TabPage32_State.Controls.Add(Me.TableLayoutPanel33_MarketState)
        Me.TabPage32_State.Location = New System.Drawing.Point(4, 25)
        Me.TabPage32_State.Name = "TabPage32_State"
        Me.TabPage32_State.Size = New System.Drawing.Size(601, 586)
        Me.TabPage32_State.TabIndex = 2
        Me.TabPage32_State.Text = "State"
        Me.TabPage32_State.UseVisualStyleBackColor = True
        Me.TableLayoutPanel33_MarketState.ColumnCount = 1
        Me.TableLayoutPanel33_MarketState.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel33_MarketState.Controls.Add(Me.TableLayoutPanel334_MarketState, 0, 3)
        Me.TableLayoutPanel33_MarketState.Controls.Add(Me.TableLayoutPanel332_MarketState, 0, 1)
        Me.TableLayoutPanel33_MarketState.Controls.Add(Me.TableLayoutPanel333_MarketState, 0, 2)
        Me.TableLayoutPanel33_MarketState.Controls.Add(Me.TableLayoutPanel331_MarketState, 0, 0)
        Me.TableLayoutPanel33_MarketState.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel33_MarketState.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel33_MarketState.Name = "TableLayoutPanel33_MarketState"
        Me.TableLayoutPanel33_MarketState.RowCount = 4
        Me.TableLayoutPanel33_MarketState.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel33_MarketState.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 55.0!))
        Me.TableLayoutPanel33_MarketState.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel33_MarketState.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.0!))
        Me.TableLayoutPanel33_MarketState.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel33_MarketState.Size = New System.Drawing.Size(601, 586)
        Me.TableLayoutPanel33_MarketState.TabIndex = 1
        Me.TableLayoutPanel334_MarketState.ColumnCount = 2
        Me.TableLayoutPanel334_MarketState.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel334_MarketState.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel334_MarketState.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel334_MarketState.Controls.Add(Me.PictureBox37_MarketState, 1, 0)
        Me.TableLayoutPanel334_MarketState.Controls.Add(Me.PictureBox38_MarketAttributes, 0, 0)
        Me.TableLayoutPanel334_MarketState.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel334_MarketState.Location = New System.Drawing.Point(3, 370)
        Me.TableLayoutPanel334_MarketState.Name = "TableLayoutPanel334_MarketState"
        Me.TableLayoutPanel334_MarketState.RowCount = 1
        Me.TableLayoutPanel334_MarketState.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel334_MarketState.Size = New System.Drawing.Size(595, 213)
        Me.TableLayoutPanel334_MarketState.TabIndex = 3
        Me.PictureBox37_MarketState.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.PictureBox37_MarketState.Location = New System.Drawing.Point(302, 5)
        Me.PictureBox37_MarketState.Margin = New System.Windows.Forms.Padding(5)
        Me.PictureBox37_MarketState.Name = "PictureBox37_MarketState"
        Me.PictureBox37_MarketState.Size = New System.Drawing.Size(288, 203)
        Me.PictureBox37_MarketState.TabIndex = 23
        Me.PictureBox37_MarketState.TabStop = False
        Me.PictureBox38_MarketAttributes.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.PictureBox38_MarketAttributes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox38_MarketAttributes.Location = New System.Drawing.Point(5, 5)
        Me.PictureBox38_MarketAttributes.Margin = New System.Windows.Forms.Padding(5)
        Me.PictureBox38_MarketAttributes.Name = "PictureBox38_MarketAttributes"
        Me.PictureBox38_MarketAttributes.Size = New System.Drawing.Size(287, 203)
        Me.PictureBox38_MarketAttributes.TabIndex = 30
        Me.PictureBox38_MarketAttributes.TabStop = False
        Me.TableLayoutPanel332_MarketState.BackColor = System.Drawing.SystemColors.Control
        Me.TableLayoutPanel332_MarketState.ColumnCount = 2
        Me.TableLayoutPanel332_MarketState.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel332_MarketState.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 195.0!))
        Me.TableLayoutPanel332_MarketState.Controls.Add(Me.RichTextBox33_MaketState, 0, 0)
        Me.TableLayoutPanel332_MarketState.Controls.Add(Me.TableLayoutPanel1, 1, 0)
        Me.TableLayoutPanel332_MarketState.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel332_MarketState.Location = New System.Drawing.Point(0, 50)
        Me.TableLayoutPanel332_MarketState.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel332_MarketState.Name = "TableLayoutPanel332_MarketState"
        Me.TableLayoutPanel332_MarketState.RowCount = 1
        Me.TableLayoutPanel332_MarketState.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel332_MarketState.Size = New System.Drawing.Size(601, 267)
        Me.TableLayoutPanel332_MarketState.TabIndex = 2
        Me.RichTextBox33_MaketState.BackColor = System.Drawing.SystemColors.Control
        Me.RichTextBox33_MaketState.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox33_MaketState.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox33_MaketState.Location = New System.Drawing.Point(3, 10)
        Me.RichTextBox33_MaketState.Margin = New System.Windows.Forms.Padding(3, 10, 3, 10)
        Me.RichTextBox33_MaketState.Name = "RichTextBox33_MaketState"
        Me.RichTextBox33_MaketState.ReadOnly = True
        Me.RichTextBox33_MaketState.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedBoth
        Me.RichTextBox33_MaketState.ShortcutsEnabled = False
        Me.RichTextBox33_MaketState.Size = New System.Drawing.Size(400, 247)
        Me.RichTextBox33_MaketState.TabIndex = 30
        Me.RichTextBox33_MaketState.Text = ""
        Me.TableLayoutPanel1.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox39_MarketIcon, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label40_MSB, 0, 2)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(409, 3)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 195.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(189, 261)
        Me.TableLayoutPanel1.TabIndex = 31
        Me.PictureBox39_MarketIcon.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.PictureBox39_MarketIcon.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox39_MarketIcon.Name = "PictureBox39_MarketIcon"
        Me.PictureBox39_MarketIcon.Size = New System.Drawing.Size(183, 189)
        Me.PictureBox39_MarketIcon.TabIndex = 31
        Me.PictureBox39_MarketIcon.TabStop = False
        Me.Label40_MSB.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.Label40_MSB.AutoSize = True
        Me.Label40_MSB.BackColor = System.Drawing.Color.White
        Me.Label40_MSB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label40_MSB.Font = New System.Drawing.Font("Calibri", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40_MSB.ForeColor = System.Drawing.Color.Black
        Me.Label40_MSB.Location = New System.Drawing.Point(8, 208)
        Me.Label40_MSB.Margin = New System.Windows.Forms.Padding(8)
        Me.Label40_MSB.Name = "Label40_MSB"
        Me.Label40_MSB.Padding = New System.Windows.Forms.Padding(2)
        Me.Label40_MSB.Size = New System.Drawing.Size(173, 40)
        Me.Label40_MSB.TabIndex = 33
        Me.Label40_MSB.Text = "000"
        Me.Label40_MSB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TableLayoutPanel333_MarketState.ColumnCount = 4
        Me.TableLayoutPanel333_MarketState.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 47.36842!))
        Me.TableLayoutPanel333_MarketState.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.263158!))
        Me.TableLayoutPanel333_MarketState.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 47.36842!))
        Me.TableLayoutPanel333_MarketState.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.TableLayoutPanel333_MarketState.Controls.Add(Me.Label4, 0, 0)
        Me.TableLayoutPanel333_MarketState.Controls.Add(Me.PictureBox33_Help_MarketAttributes, 1, 0)
        Me.TableLayoutPanel333_MarketState.Controls.Add(Me.Label5, 2, 0)
        Me.TableLayoutPanel333_MarketState.Controls.Add(Me.PictureBox33_Help_MarketExpectations, 3, 0)
        Me.TableLayoutPanel333_MarketState.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel333_MarketState.Location = New System.Drawing.Point(3, 320)
        Me.TableLayoutPanel333_MarketState.Name = "TableLayoutPanel333_MarketState"
        Me.TableLayoutPanel333_MarketState.RowCount = 1
        Me.TableLayoutPanel333_MarketState.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel333_MarketState.Size = New System.Drawing.Size(595, 44)
        Me.TableLayoutPanel333_MarketState.TabIndex = 0
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 26)
        Me.Label4.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(254, 15)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Market Attributes"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PictureBox33_Help_MarketAttributes.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.PictureBox33_Help_MarketAttributes.Image = CType(resources.GetObject("PictureBox33_Help_MarketAttributes.Image"), System.Drawing.Image)
        Me.PictureBox33_Help_MarketAttributes.Location = New System.Drawing.Point(263, 4)
        Me.PictureBox33_Help_MarketAttributes.Margin = New System.Windows.Forms.Padding(3, 4, 3, 3)
        Me.PictureBox33_Help_MarketAttributes.Name = "PictureBox33_Help_MarketAttributes"
        Me.PictureBox33_Help_MarketAttributes.Size = New System.Drawing.Size(22, 24)
        Me.PictureBox33_Help_MarketAttributes.TabIndex = 10
        Me.PictureBox33_Help_MarketAttributes.TabStop = False
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(291, 26)
        Me.Label5.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(254, 15)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Market Expectation"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PictureBox33_Help_MarketExpectations.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.PictureBox33_Help_MarketExpectations.Image = CType(resources.GetObject("PictureBox33_Help_MarketExpectations.Image"), System.Drawing.Image)
        Me.PictureBox33_Help_MarketExpectations.Location = New System.Drawing.Point(568, 4)
        Me.PictureBox33_Help_MarketExpectations.Margin = New System.Windows.Forms.Padding(3, 4, 3, 3)
        Me.PictureBox33_Help_MarketExpectations.Name = "PictureBox33_Help_MarketExpectations"
        Me.PictureBox33_Help_MarketExpectations.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox33_Help_MarketExpectations.TabIndex = 13
        Me.PictureBox33_Help_MarketExpectations.TabStop = False
        Me.TableLayoutPanel331_MarketState.ColumnCount = 2
        Me.TableLayoutPanel331_MarketState.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel331_MarketState.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel331_MarketState.Controls.Add(Me.PictureBox33_Help_MarketState, 1, 0)
        Me.TableLayoutPanel331_MarketState.Controls.Add(Me.Label_State_ContractDescription, 0, 0)
        Me.TableLayoutPanel331_MarketState.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel331_MarketState.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel331_MarketState.Name = "TableLayoutPanel331_MarketState"
        Me.TableLayoutPanel331_MarketState.RowCount = 1
        Me.TableLayoutPanel331_MarketState.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel331_MarketState.Size = New System.Drawing.Size(595, 44)
        Me.TableLayoutPanel331_MarketState.TabIndex = 4
        Me.PictureBox33_Help_MarketState.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.PictureBox33_Help_MarketState.Image = CType(resources.GetObject("PictureBox33_Help_MarketState.Image"), System.Drawing.Image)
        Me.PictureBox33_Help_MarketState.Location = New System.Drawing.Point(568, 3)
        Me.PictureBox33_Help_MarketState.Name = "PictureBox33_Help_MarketState"
        Me.PictureBox33_Help_MarketState.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox33_Help_MarketState.TabIndex = 10
        Me.PictureBox33_Help_MarketState.TabStop = False
        Me.Label_State_ContractDescription.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.Label_State_ContractDescription.AutoSize = True
        Me.Label_State_ContractDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_State_ContractDescription.Location = New System.Drawing.Point(3, 0)
        Me.Label_State_ContractDescription.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.Label_State_ContractDescription.Name = "Label_State_ContractDescription"
        Me.Label_State_ContractDescription.Size = New System.Drawing.Size(559, 41)
        Me.Label_State_ContractDescription.TabIndex = 14
        Me.Label_State_ContractDescription.Text = "Market State"
        Me.Label_State_ContractDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TabPage31_Structure.Controls.Add(Me.TableLayoutPanel32_TechnicalOutlook)
        Me.TabPage31_Structure.Location = New System.Drawing.Point(4, 25)
        Me.TabPage31_Structure.Name = "TabPage31_Structure"
        Me.TabPage31_Structure.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage31_Structure.Size = New System.Drawing.Size(601, 586)
        Me.TabPage31_Structure.TabIndex = 1
        Me.TabPage31_Structure.Text = "Structure"
        Me.TabPage31_Structure.UseVisualStyleBackColor = True
        Me.TableLayoutPanel32_TechnicalOutlook.ColumnCount = 1
        Me.TableLayoutPanel32_TechnicalOutlook.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel32_TechnicalOutlook.Controls.Add(Me.TableLayoutPanel324_TechnicalOutlook, 0, 3)
        Me.TableLayoutPanel32_TechnicalOutlook.Controls.Add(Me.TableLayoutPanel323_TechnicalOutlook, 0, 2)
        Me.TableLayoutPanel32_TechnicalOutlook.Controls.Add(Me.TableLayoutPanel321_TechnicalOutlook, 0, 0)
        Me.TableLayoutPanel32_TechnicalOutlook.Controls.Add(Me.TableLayoutPanel322_TechnicalOutlook, 0, 1)
        Me.TableLayoutPanel32_TechnicalOutlook.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel32_TechnicalOutlook.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel32_TechnicalOutlook.Name = "TableLayoutPanel32_TechnicalOutlook"
        Me.TableLayoutPanel32_TechnicalOutlook.RowCount = 4
        Me.TableLayoutPanel32_TechnicalOutlook.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel32_TechnicalOutlook.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.54546!))
        Me.TableLayoutPanel32_TechnicalOutlook.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel32_TechnicalOutlook.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.45454!))
        Me.TableLayoutPanel32_TechnicalOutlook.Size = New System.Drawing.Size(595, 580)
        Me.TableLayoutPanel32_TechnicalOutlook.TabIndex = 1
        Me.TableLayoutPanel324_TechnicalOutlook.ColumnCount = 3
        Me.TableLayoutPanel324_TechnicalOutlook.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel324_TechnicalOutlook.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel324_TechnicalOutlook.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel324_TechnicalOutlook.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel324_TechnicalOutlook.Controls.Add(Me.Chart32_MCVPlot, 1, 0)
        Me.TableLayoutPanel324_TechnicalOutlook.Controls.Add(Me.PictureBox32_MarketStateDescription, 2, 0)
        Me.TableLayoutPanel324_TechnicalOutlook.Controls.Add(Me.TableLayoutPanel325_TechnicalOutlook, 0, 0)
        Me.TableLayoutPanel324_TechnicalOutlook.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel324_TechnicalOutlook.Location = New System.Drawing.Point(3, 364)
        Me.TableLayoutPanel324_TechnicalOutlook.Name = "TableLayoutPanel324_TechnicalOutlook"
        Me.TableLayoutPanel324_TechnicalOutlook.RowCount = 1
        Me.TableLayoutPanel324_TechnicalOutlook.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel324_TechnicalOutlook.Size = New System.Drawing.Size(589, 213)
        Me.TableLayoutPanel324_TechnicalOutlook.TabIndex = 33
        Me.Chart32_MCVPlot.BackColor = System.Drawing.Color.Transparent
        ChartArea1.AxisX.LabelStyle.Enabled = False
        ChartArea1.AxisX.ScaleView.MinSize = 1.0R
        ChartArea1.AxisX.ScaleView.MinSizeType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea1.AxisY.IsLabelAutoFit = False
        ChartArea1.AxisY.MajorGrid.Interval = 1.0R
        ChartArea1.AxisY.MajorTickMark.Enabled = False
        ChartArea1.AxisY.MajorTickMark.Interval = 1.0R
        ChartArea1.AxisY.MajorTickMark.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea1.AxisY.MajorTickMark.TickMarkStyle = System.Windows.Forms.DataVisualization.Charting.TickMarkStyle.None
        ChartArea1.AxisY.Maximum = 11.0R
        ChartArea1.AxisY.Minimum = -11.0R
        ChartArea1.AxisY.MinorTickMark.Enabled = True
        ChartArea1.AxisY.TextOrientation = System.Windows.Forms.DataVisualization.Charting.TextOrientation.Rotated90
        ChartArea1.AxisY2.IsLabelAutoFit = False
        ChartArea1.BackColor = System.Drawing.SystemColors.ControlLight
        ChartArea1.Name = "ChartArea1"
        Me.Chart32_MCVPlot.ChartAreas.Add(ChartArea1)
        Me.Chart32_MCVPlot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Chart32_MCVPlot.Location = New System.Drawing.Point(152, 0)
        Me.Chart32_MCVPlot.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Chart32_MCVPlot.Name = "Chart32_MCVPlot"
        Me.Chart32_MCVPlot.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Bright
        Series1.BorderWidth = 4
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series1.Color = System.Drawing.Color.Black
        Series1.MarkerBorderWidth = 4
        Series1.Name = "Series1"
        Me.Chart32_MCVPlot.Series.Add(Series1)
        Me.Chart32_MCVPlot.Size = New System.Drawing.Size(137, 213)
        Me.Chart32_MCVPlot.TabIndex = 35
        Me.Chart32_MCVPlot.Text = "Chart1"
        Me.PictureBox32_MarketStateDescription.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.PictureBox32_MarketStateDescription.Location = New System.Drawing.Point(299, 5)
        Me.PictureBox32_MarketStateDescription.Margin = New System.Windows.Forms.Padding(5)
        Me.PictureBox32_MarketStateDescription.Name = "PictureBox32_MarketStateDescription"
        Me.PictureBox32_MarketStateDescription.Size = New System.Drawing.Size(285, 203)
        Me.PictureBox32_MarketStateDescription.TabIndex = 34
        Me.PictureBox32_MarketStateDescription.TabStop = False
        Me.TableLayoutPanel325_TechnicalOutlook.ColumnCount = 1
        Me.TableLayoutPanel325_TechnicalOutlook.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel325_TechnicalOutlook.Controls.Add(Me.DataGrid32_MCCGrid, 0, 4)
        Me.TableLayoutPanel325_TechnicalOutlook.Controls.Add(Me.Label32_MCValue, 0, 1)
        Me.TableLayoutPanel325_TechnicalOutlook.Controls.Add(Me.Label32_MarketColor, 0, 3)
        Me.TableLayoutPanel325_TechnicalOutlook.Controls.Add(Me.DataGrid32_MCVGrid, 0, 2)
        Me.TableLayoutPanel325_TechnicalOutlook.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel325_TechnicalOutlook.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel325_TechnicalOutlook.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel325_TechnicalOutlook.Name = "TableLayoutPanel325_TechnicalOutlook"
        Me.TableLayoutPanel325_TechnicalOutlook.RowCount = 5
        Me.TableLayoutPanel325_TechnicalOutlook.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel325_TechnicalOutlook.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel325_TechnicalOutlook.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.TableLayoutPanel325_TechnicalOutlook.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel325_TechnicalOutlook.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 65.0!))
        Me.TableLayoutPanel325_TechnicalOutlook.Size = New System.Drawing.Size(147, 213)
        Me.TableLayoutPanel325_TechnicalOutlook.TabIndex = 36
        Me.DataGrid32_MCCGrid.AllowUserToAddRows = False
        Me.DataGrid32_MCCGrid.AllowUserToDeleteRows = False
        Me.DataGrid32_MCCGrid.AllowUserToResizeColumns = False
        Me.DataGrid32_MCCGrid.AllowUserToResizeRows = False
        Me.DataGrid32_MCCGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGrid32_MCCGrid.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.DataGrid32_MCCGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGrid32_MCCGrid.ColumnHeadersVisible = False
        Me.DataGrid32_MCCGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGrid32_MCCGrid.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGrid32_MCCGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGrid32_MCCGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataGrid32_MCCGrid.Enabled = False
        Me.DataGrid32_MCCGrid.Location = New System.Drawing.Point(0, 107)
        Me.DataGrid32_MCCGrid.Margin = New System.Windows.Forms.Padding(0)
        Me.DataGrid32_MCCGrid.MultiSelect = False
        Me.DataGrid32_MCCGrid.Name = "DataGrid32_MCCGrid"
        Me.DataGrid32_MCCGrid.ReadOnly = True
        Me.DataGrid32_MCCGrid.RowHeadersVisible = False
        Me.DataGrid32_MCCGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGrid32_MCCGrid.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DataGrid32_MCCGrid.Size = New System.Drawing.Size(147, 106)
        Me.DataGrid32_MCCGrid.TabIndex = 33
        Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column1.HeaderText = "Column1"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column2.HeaderText = "Column2"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Label32_MCValue.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.Label32_MCValue.BackColor = System.Drawing.Color.Black
        Me.Label32_MCValue.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label32_MCValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32_MCValue.ForeColor = System.Drawing.Color.White
        Me.Label32_MCValue.Location = New System.Drawing.Point(0, 5)
        Me.Label32_MCValue.Margin = New System.Windows.Forms.Padding(0)
        Me.Label32_MCValue.Name = "Label32_MCValue"
        Me.Label32_MCValue.Size = New System.Drawing.Size(147, 23)
        Me.Label32_MCValue.TabIndex = 35
        Me.Label32_MCValue.Text = "State Indicators"
        Me.Label32_MCValue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label32_MarketColor.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.Label32_MarketColor.BackColor = System.Drawing.Color.Black
        Me.Label32_MarketColor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label32_MarketColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32_MarketColor.ForeColor = System.Drawing.Color.White
        Me.Label32_MarketColor.Location = New System.Drawing.Point(0, 84)
        Me.Label32_MarketColor.Margin = New System.Windows.Forms.Padding(0)
        Me.Label32_MarketColor.Name = "Label32_MarketColor"
        Me.Label32_MarketColor.Size = New System.Drawing.Size(147, 23)
        Me.Label32_MarketColor.TabIndex = 34
        Me.Label32_MarketColor.Text = "Technical Profile"
        Me.Label32_MarketColor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.DataGrid32_MCVGrid.AllowUserToAddRows = False
        Me.DataGrid32_MCVGrid.AllowUserToDeleteRows = False
        Me.DataGrid32_MCVGrid.AllowUserToResizeColumns = False
        Me.DataGrid32_MCVGrid.AllowUserToResizeRows = False
        Me.DataGrid32_MCVGrid.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.DataGrid32_MCVGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGrid32_MCVGrid.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGrid32_MCVGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGrid32_MCVGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGrid32_MCVGrid.ColumnHeadersVisible = False
        Me.DataGrid32_MCVGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGrid32_MCVGrid.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGrid32_MCVGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataGrid32_MCVGrid.Enabled = False
        Me.DataGrid32_MCVGrid.Location = New System.Drawing.Point(0, 28)
        Me.DataGrid32_MCVGrid.Margin = New System.Windows.Forms.Padding(0)
        Me.DataGrid32_MCVGrid.MultiSelect = False
        Me.DataGrid32_MCVGrid.Name = "DataGrid32_MCVGrid"
        Me.DataGrid32_MCVGrid.ReadOnly = True
        Me.DataGrid32_MCVGrid.RowHeadersVisible = False
        Me.DataGrid32_MCVGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGrid32_MCVGrid.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DataGrid32_MCVGrid.Size = New System.Drawing.Size(147, 56)
        Me.DataGrid32_MCVGrid.TabIndex = 36
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn1.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn2.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.TableLayoutPanel323_TechnicalOutlook.BackColor = System.Drawing.SystemColors.Control
        Me.TableLayoutPanel323_TechnicalOutlook.ColumnCount = 7
        Me.TableLayoutPanel323_TechnicalOutlook.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 21.05263!))
        Me.TableLayoutPanel323_TechnicalOutlook.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.263158!))
        Me.TableLayoutPanel323_TechnicalOutlook.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.263158!))
        Me.TableLayoutPanel323_TechnicalOutlook.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.78947!))
        Me.TableLayoutPanel323_TechnicalOutlook.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.263158!))
        Me.TableLayoutPanel323_TechnicalOutlook.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 47.36842!))
        Me.TableLayoutPanel323_TechnicalOutlook.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 47.0!))
        Me.TableLayoutPanel323_TechnicalOutlook.Controls.Add(Me.Label6, 5, 0)
        Me.TableLayoutPanel323_TechnicalOutlook.Controls.Add(Me.PictureBox32_Help_MCVPlot, 4, 0)
        Me.TableLayoutPanel323_TechnicalOutlook.Controls.Add(Me.Label7, 3, 0)
        Me.TableLayoutPanel323_TechnicalOutlook.Controls.Add(Me.PictureBox32_Help_PriceMapStructure, 6, 0)
        Me.TableLayoutPanel323_TechnicalOutlook.Controls.Add(Me.PictureBox32_Help_MarketColor, 1, 0)
        Me.TableLayoutPanel323_TechnicalOutlook.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel323_TechnicalOutlook.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel323_TechnicalOutlook.Location = New System.Drawing.Point(3, 314)
        Me.TableLayoutPanel323_TechnicalOutlook.Name = "TableLayoutPanel323_TechnicalOutlook"
        Me.TableLayoutPanel323_TechnicalOutlook.RowCount = 1
        Me.TableLayoutPanel323_TechnicalOutlook.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel323_TechnicalOutlook.Size = New System.Drawing.Size(589, 44)
        Me.TableLayoutPanel323_TechnicalOutlook.TabIndex = 32
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(286, 26)
        Me.Label6.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(250, 15)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Market Structure Bias"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PictureBox32_Help_MCVPlot.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.PictureBox32_Help_MCVPlot.Image = CType(resources.GetObject("PictureBox32_Help_MCVPlot.Image"), System.Drawing.Image)
        Me.PictureBox32_Help_MCVPlot.Location = New System.Drawing.Point(258, 4)
        Me.PictureBox32_Help_MCVPlot.Margin = New System.Windows.Forms.Padding(3, 4, 3, 3)
        Me.PictureBox32_Help_MCVPlot.Name = "PictureBox32_Help_MCVPlot"
        Me.PictureBox32_Help_MCVPlot.Size = New System.Drawing.Size(22, 24)
        Me.PictureBox32_Help_MCVPlot.TabIndex = 10
        Me.PictureBox32_Help_MCVPlot.TabStop = False
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(173, 26)
        Me.Label7.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(79, 15)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "MCV Plot"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PictureBox32_Help_PriceMapStructure.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.PictureBox32_Help_PriceMapStructure.Image = CType(resources.GetObject("PictureBox32_Help_PriceMapStructure.Image"), System.Drawing.Image)
        Me.PictureBox32_Help_PriceMapStructure.Location = New System.Drawing.Point(562, 4)
        Me.PictureBox32_Help_PriceMapStructure.Margin = New System.Windows.Forms.Padding(3, 4, 3, 3)
        Me.PictureBox32_Help_PriceMapStructure.Name = "PictureBox32_Help_PriceMapStructure"
        Me.PictureBox32_Help_PriceMapStructure.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox32_Help_PriceMapStructure.TabIndex = 14
        Me.PictureBox32_Help_PriceMapStructure.TabStop = False
        Me.PictureBox32_Help_MarketColor.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.PictureBox32_Help_MarketColor.Image = CType(resources.GetObject("PictureBox32_Help_MarketColor.Image"), System.Drawing.Image)
        Me.PictureBox32_Help_MarketColor.Location = New System.Drawing.Point(117, 4)
        Me.PictureBox32_Help_MarketColor.Margin = New System.Windows.Forms.Padding(3, 4, 3, 3)
        Me.PictureBox32_Help_MarketColor.Name = "PictureBox32_Help_MarketColor"
        Me.PictureBox32_Help_MarketColor.Size = New System.Drawing.Size(22, 24)
        Me.PictureBox32_Help_MarketColor.TabIndex = 9
        Me.PictureBox32_Help_MarketColor.TabStop = False
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 26)
        Me.Label1.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(108, 15)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Market State"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TableLayoutPanel321_TechnicalOutlook.ColumnCount = 5
        Me.TableLayoutPanel321_TechnicalOutlook.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel321_TechnicalOutlook.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel321_TechnicalOutlook.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel321_TechnicalOutlook.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel321_TechnicalOutlook.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel321_TechnicalOutlook.Controls.Add(Me.PictureBox_TechnicalOutlook, 0, 0)
        Me.TableLayoutPanel321_TechnicalOutlook.Controls.Add(Me.PictureBox_StructureCommentary, 0, 0)
        Me.TableLayoutPanel321_TechnicalOutlook.Controls.Add(Me.Label_Structure_ContractDescription, 0, 0)
        Me.TableLayoutPanel321_TechnicalOutlook.Controls.Add(Me.PictureBox32_Help_MarketStructure, 4, 0)
        Me.TableLayoutPanel321_TechnicalOutlook.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel321_TechnicalOutlook.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel321_TechnicalOutlook.Name = "TableLayoutPanel321_TechnicalOutlook"
        Me.TableLayoutPanel321_TechnicalOutlook.RowCount = 1
        Me.TableLayoutPanel321_TechnicalOutlook.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel321_TechnicalOutlook.Size = New System.Drawing.Size(589, 44)
        Me.TableLayoutPanel321_TechnicalOutlook.TabIndex = 34
        Me.PictureBox_TechnicalOutlook.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.PictureBox_TechnicalOutlook.Image = CType(resources.GetObject("PictureBox_TechnicalOutlook.Image"), System.Drawing.Image)
        Me.PictureBox_TechnicalOutlook.Location = New System.Drawing.Point(512, 3)
        Me.PictureBox_TechnicalOutlook.Name = "PictureBox_TechnicalOutlook"
        Me.PictureBox_TechnicalOutlook.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_TechnicalOutlook.TabIndex = 15
        Me.PictureBox_TechnicalOutlook.TabStop = False
        Me.PictureBox_StructureCommentary.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.PictureBox_StructureCommentary.Image = CType(resources.GetObject("PictureBox_StructureCommentary.Image"), System.Drawing.Image)
        Me.PictureBox_StructureCommentary.Location = New System.Drawing.Point(482, 3)
        Me.PictureBox_StructureCommentary.Name = "PictureBox_StructureCommentary"
        Me.PictureBox_StructureCommentary.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_StructureCommentary.TabIndex = 14
        Me.PictureBox_StructureCommentary.TabStop = False
        Me.Label_Structure_ContractDescription.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.Label_Structure_ContractDescription.AutoSize = True
        Me.Label_Structure_ContractDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Structure_ContractDescription.Location = New System.Drawing.Point(3, 0)
        Me.Label_Structure_ContractDescription.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.Label_Structure_ContractDescription.Name = "Label_Structure_ContractDescription"
        Me.Label_Structure_ContractDescription.Size = New System.Drawing.Size(473, 41)
        Me.Label_Structure_ContractDescription.TabIndex = 13
        Me.Label_Structure_ContractDescription.Text = "Market Structure"
        Me.Label_Structure_ContractDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PictureBox32_Help_MarketStructure.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.PictureBox32_Help_MarketStructure.Image = CType(resources.GetObject("PictureBox32_Help_MarketStructure.Image"), System.Drawing.Image)
        Me.PictureBox32_Help_MarketStructure.Location = New System.Drawing.Point(562, 3)
        Me.PictureBox32_Help_MarketStructure.Name = "PictureBox32_Help_MarketStructure"
        Me.PictureBox32_Help_MarketStructure.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox32_Help_MarketStructure.TabIndex = 11
        Me.PictureBox32_Help_MarketStructure.TabStop = False
        Me.TableLayoutPanel322_TechnicalOutlook.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.TableLayoutPanel322_TechnicalOutlook.ColumnCount = 1
        Me.TableLayoutPanel322_TechnicalOutlook.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel322_TechnicalOutlook.Controls.Add(Me.RichTextBox_StructureCommentary, 0, 0)
        Me.TableLayoutPanel322_TechnicalOutlook.Controls.Add(Me.TableLayoutPanel4, 0, 2)
        Me.TableLayoutPanel322_TechnicalOutlook.Controls.Add(Me.TableLayoutPanel2, 0, 1)
        Me.TableLayoutPanel322_TechnicalOutlook.Location = New System.Drawing.Point(0, 50)
        Me.TableLayoutPanel322_TechnicalOutlook.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel322_TechnicalOutlook.Name = "TableLayoutPanel322_TechnicalOutlook"
        Me.TableLayoutPanel322_TechnicalOutlook.RowCount = 3
        Me.TableLayoutPanel322_TechnicalOutlook.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 75.0!))
        Me.TableLayoutPanel322_TechnicalOutlook.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel322_TechnicalOutlook.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel322_TechnicalOutlook.Size = New System.Drawing.Size(595, 261)
        Me.TableLayoutPanel322_TechnicalOutlook.TabIndex = 36
        Me.RichTextBox_StructureCommentary.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.RichTextBox_StructureCommentary.BackColor = System.Drawing.SystemColors.Control
        Me.RichTextBox_StructureCommentary.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox_StructureCommentary.Location = New System.Drawing.Point(3, 10)
        Me.RichTextBox_StructureCommentary.Margin = New System.Windows.Forms.Padding(3, 10, 3, 10)
        Me.RichTextBox_StructureCommentary.Name = "RichTextBox_StructureCommentary"
        Me.RichTextBox_StructureCommentary.ReadOnly = True
        Me.RichTextBox_StructureCommentary.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedBoth
        Me.RichTextBox_StructureCommentary.ShortcutsEnabled = False
        Me.RichTextBox_StructureCommentary.Size = New System.Drawing.Size(589, 175)
        Me.RichTextBox_StructureCommentary.TabIndex = 32
        Me.RichTextBox_StructureCommentary.Text = ""
        Me.TableLayoutPanel4.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.TableLayoutPanel4.ColumnCount = 8
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.Label82_VAR, 3, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label16, 2, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label81_APMD, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label84_MSD, 7, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label13, 6, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label83_AD, 5, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label11, 4, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label9, 0, 0)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 224)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(589, 34)
        Me.TableLayoutPanel4.TabIndex = 0
        Me.Label82_VAR.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.Label82_VAR.AutoSize = True
        Me.Label82_VAR.BackColor = System.Drawing.Color.Gainsboro
        Me.Label82_VAR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82_VAR.Location = New System.Drawing.Point(207, 2)
        Me.Label82_VAR.Margin = New System.Windows.Forms.Padding(0, 2, 5, 2)
        Me.Label82_VAR.Name = "Label82_VAR"
        Me.Label82_VAR.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label82_VAR.Size = New System.Drawing.Size(82, 30)
        Me.Label82_VAR.TabIndex = 17
        Me.Label82_VAR.Text = "0"
        Me.Label82_VAR.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label16.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.LightGray
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(147, 2)
        Me.Label16.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.Label16.Name = "Label16"
        Me.Label16.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.Label16.Size = New System.Drawing.Size(60, 30)
        Me.Label16.TabIndex = 16
        Me.Label16.Text = "VAR:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label81_APMD.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.Label81_APMD.AutoSize = True
        Me.Label81_APMD.BackColor = System.Drawing.Color.Gainsboro
        Me.Label81_APMD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81_APMD.Location = New System.Drawing.Point(60, 2)
        Me.Label81_APMD.Margin = New System.Windows.Forms.Padding(0, 2, 5, 2)
        Me.Label81_APMD.Name = "Label81_APMD"
        Me.Label81_APMD.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label81_APMD.Size = New System.Drawing.Size(82, 30)
        Me.Label81_APMD.TabIndex = 15
        Me.Label81_APMD.Text = "0"
        Me.Label81_APMD.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label84_MSD.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.Label84_MSD.AutoSize = True
        Me.Label84_MSD.BackColor = System.Drawing.Color.Gainsboro
        Me.Label84_MSD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84_MSD.Location = New System.Drawing.Point(501, 2)
        Me.Label84_MSD.Margin = New System.Windows.Forms.Padding(0, 2, 5, 2)
        Me.Label84_MSD.Name = "Label84_MSD"
        Me.Label84_MSD.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label84_MSD.Size = New System.Drawing.Size(83, 30)
        Me.Label84_MSD.TabIndex = 14
        Me.Label84_MSD.Text = "0"
        Me.Label84_MSD.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label13.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.LightGray
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(441, 2)
        Me.Label13.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.Label13.Name = "Label13"
        Me.Label13.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.Label13.Size = New System.Drawing.Size(60, 30)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "MSD:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label83_AD.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.Label83_AD.AutoSize = True
        Me.Label83_AD.BackColor = System.Drawing.Color.Gainsboro
        Me.Label83_AD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83_AD.Location = New System.Drawing.Point(354, 2)
        Me.Label83_AD.Margin = New System.Windows.Forms.Padding(0, 2, 5, 2)
        Me.Label83_AD.Name = "Label83_AD"
        Me.Label83_AD.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label83_AD.Size = New System.Drawing.Size(82, 30)
        Me.Label83_AD.TabIndex = 12
        Me.Label83_AD.Text = "0"
        Me.Label83_AD.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.LightGray
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(294, 2)
        Me.Label11.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.Label11.Name = "Label11"
        Me.Label11.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.Label11.Size = New System.Drawing.Size(60, 30)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "AD:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.LightGray
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(0, 2)
        Me.Label9.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.Label9.Name = "Label9"
        Me.Label9.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.Label9.Size = New System.Drawing.Size(60, 30)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "APMD:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TableLayoutPanel2.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label2, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.PictureBox32_Help_MarketMetrics, 1, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 196)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(3, 1, 1, 1)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(591, 24)
        Me.TableLayoutPanel2.TabIndex = 33
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 6)
        Me.Label2.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(555, 15)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Market Metrics"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PictureBox32_Help_MarketMetrics.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.PictureBox32_Help_MarketMetrics.Image = CType(resources.GetObject("PictureBox32_Help_MarketMetrics.Image"), System.Drawing.Image)
        Me.PictureBox32_Help_MarketMetrics.Location = New System.Drawing.Point(567, 3)
        Me.PictureBox32_Help_MarketMetrics.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox32_Help_MarketMetrics.Name = "PictureBox32_Help_MarketMetrics"
        Me.PictureBox32_Help_MarketMetrics.Size = New System.Drawing.Size(24, 21)
        Me.PictureBox32_Help_MarketMetrics.TabIndex = 15
        Me.PictureBox32_Help_MarketMetrics.TabStop = False
        Me.TabPage30_Strategy.Controls.Add(Me.TableLayoutPanel31_Playbook)
        Me.TabPage30_Strategy.Location = New System.Drawing.Point(4, 25)
        Me.TabPage30_Strategy.Name = "TabPage30_Strategy"
        Me.TabPage30_Strategy.Size = New System.Drawing.Size(601, 586)
        Me.TabPage30_Strategy.TabIndex = 0
        Me.TabPage30_Strategy.Text = "Strategy"
        Me.TabPage30_Strategy.UseVisualStyleBackColor = True
        Me.TableLayoutPanel31_Playbook.ColumnCount = 1
        Me.TableLayoutPanel31_Playbook.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel31_Playbook.Controls.Add(Me.RichTextBox31_Playbook, 0, 1)
        Me.TableLayoutPanel31_Playbook.Controls.Add(Me.TableLayoutPanel311_Playbook, 0, 0)
        Me.TableLayoutPanel31_Playbook.Controls.Add(Me.TableLayoutPanel312_Playbook, 0, 2)
        Me.TableLayoutPanel31_Playbook.Controls.Add(Me.TableLayoutPanel313_Playbook, 0, 3)
        Me.TableLayoutPanel31_Playbook.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel31_Playbook.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel31_Playbook.Name = "TableLayoutPanel31_Playbook"
        Me.TableLayoutPanel31_Playbook.RowCount = 4
        Me.TableLayoutPanel31_Playbook.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel31_Playbook.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 55.0!))
        Me.TableLayoutPanel31_Playbook.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel31_Playbook.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.0!))
        Me.TableLayoutPanel31_Playbook.Size = New System.Drawing.Size(601, 586)
        Me.TableLayoutPanel31_Playbook.TabIndex = 0
        Me.RichTextBox31_Playbook.BackColor = System.Drawing.SystemColors.Control
        Me.RichTextBox31_Playbook.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox31_Playbook.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox31_Playbook.Location = New System.Drawing.Point(3, 60)
        Me.RichTextBox31_Playbook.Margin = New System.Windows.Forms.Padding(3, 10, 3, 10)
        Me.RichTextBox31_Playbook.Name = "RichTextBox31_Playbook"
        Me.RichTextBox31_Playbook.ReadOnly = True
        Me.RichTextBox31_Playbook.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedBoth
        Me.RichTextBox31_Playbook.ShortcutsEnabled = False
        Me.RichTextBox31_Playbook.Size = New System.Drawing.Size(595, 247)
        Me.RichTextBox31_Playbook.TabIndex = 32
        Me.RichTextBox31_Playbook.Text = ""
        Me.TableLayoutPanel311_Playbook.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.TableLayoutPanel311_Playbook.ColumnCount = 5
        Me.TableLayoutPanel311_Playbook.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel311_Playbook.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel311_Playbook.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel311_Playbook.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel311_Playbook.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel311_Playbook.Controls.Add(Me.PictureBox_HedgeCommentary, 0, 0)
        Me.TableLayoutPanel311_Playbook.Controls.Add(Me.PictureBox_TradeCommentary, 0, 0)
        Me.TableLayoutPanel311_Playbook.Controls.Add(Me.Label_Strategy_ContractDescription, 0, 0)
        Me.TableLayoutPanel311_Playbook.Controls.Add(Me.PictureBox31_Help_MarketStrategy, 4, 0)
        Me.TableLayoutPanel311_Playbook.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel311_Playbook.Name = "TableLayoutPanel311_Playbook"
        Me.TableLayoutPanel311_Playbook.RowCount = 1
        Me.TableLayoutPanel311_Playbook.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel311_Playbook.Size = New System.Drawing.Size(595, 44)
        Me.TableLayoutPanel311_Playbook.TabIndex = 0
        Me.PictureBox_HedgeCommentary.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.PictureBox_HedgeCommentary.Image = CType(resources.GetObject("PictureBox_HedgeCommentary.Image"), System.Drawing.Image)
        Me.PictureBox_HedgeCommentary.Location = New System.Drawing.Point(518, 3)
        Me.PictureBox_HedgeCommentary.Name = "PictureBox_HedgeCommentary"
        Me.PictureBox_HedgeCommentary.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_HedgeCommentary.TabIndex = 16
        Me.PictureBox_HedgeCommentary.TabStop = False
        Me.PictureBox_TradeCommentary.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.PictureBox_TradeCommentary.Image = CType(resources.GetObject("PictureBox_TradeCommentary.Image"), System.Drawing.Image)
        Me.PictureBox_TradeCommentary.Location = New System.Drawing.Point(488, 3)
        Me.PictureBox_TradeCommentary.Name = "PictureBox_TradeCommentary"
        Me.PictureBox_TradeCommentary.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_TradeCommentary.TabIndex = 15
        Me.PictureBox_TradeCommentary.TabStop = False
        Me.Label_Strategy_ContractDescription.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.Label_Strategy_ContractDescription.AutoSize = True
        Me.Label_Strategy_ContractDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Strategy_ContractDescription.Location = New System.Drawing.Point(3, 0)
        Me.Label_Strategy_ContractDescription.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.Label_Strategy_ContractDescription.Name = "Label_Strategy_ContractDescription"
        Me.Label_Strategy_ContractDescription.Size = New System.Drawing.Size(479, 41)
        Me.Label_Strategy_ContractDescription.TabIndex = 14
        Me.Label_Strategy_ContractDescription.Text = "Market Strategy"
        Me.Label_Strategy_ContractDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PictureBox31_Help_MarketStrategy.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.PictureBox31_Help_MarketStrategy.Image = CType(resources.GetObject("PictureBox31_Help_MarketStrategy.Image"), System.Drawing.Image)
        Me.PictureBox31_Help_MarketStrategy.Location = New System.Drawing.Point(568, 3)
        Me.PictureBox31_Help_MarketStrategy.Name = "PictureBox31_Help_MarketStrategy"
        Me.PictureBox31_Help_MarketStrategy.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox31_Help_MarketStrategy.TabIndex = 9
        Me.PictureBox31_Help_MarketStrategy.TabStop = False
        Me.TableLayoutPanel312_Playbook.ColumnCount = 4
        Me.TableLayoutPanel312_Playbook.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 47.36842!))
        Me.TableLayoutPanel312_Playbook.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.263158!))
        Me.TableLayoutPanel312_Playbook.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 47.36842!))
        Me.TableLayoutPanel312_Playbook.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.TableLayoutPanel312_Playbook.Controls.Add(Me.PictureBox31_Help_OptimalStrategy, 0, 0)
        Me.TableLayoutPanel312_Playbook.Controls.Add(Me.Label311_OptimalStrategy, 0, 0)
        Me.TableLayoutPanel312_Playbook.Controls.Add(Me.PictureBox31_Help_HedgeStrategy, 3, 0)
        Me.TableLayoutPanel312_Playbook.Controls.Add(Me.Label312_HedgeStrategy, 2, 0)
        Me.TableLayoutPanel312_Playbook.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel312_Playbook.Location = New System.Drawing.Point(3, 320)
        Me.TableLayoutPanel312_Playbook.Name = "TableLayoutPanel312_Playbook"
        Me.TableLayoutPanel312_Playbook.RowCount = 1
        Me.TableLayoutPanel312_Playbook.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel312_Playbook.Size = New System.Drawing.Size(595, 44)
        Me.TableLayoutPanel312_Playbook.TabIndex = 3
        Me.PictureBox31_Help_OptimalStrategy.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.PictureBox31_Help_OptimalStrategy.Image = CType(resources.GetObject("PictureBox31_Help_OptimalStrategy.Image"), System.Drawing.Image)
        Me.PictureBox31_Help_OptimalStrategy.Location = New System.Drawing.Point(263, 4)
        Me.PictureBox31_Help_OptimalStrategy.Margin = New System.Windows.Forms.Padding(3, 4, 3, 3)
        Me.PictureBox31_Help_OptimalStrategy.Name = "PictureBox31_Help_OptimalStrategy"
        Me.PictureBox31_Help_OptimalStrategy.Size = New System.Drawing.Size(22, 24)
        Me.PictureBox31_Help_OptimalStrategy.TabIndex = 12
        Me.PictureBox31_Help_OptimalStrategy.TabStop = False
        Me.Label311_OptimalStrategy.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.Label311_OptimalStrategy.AutoSize = True
        Me.Label311_OptimalStrategy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label311_OptimalStrategy.Location = New System.Drawing.Point(3, 26)
        Me.Label311_OptimalStrategy.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.Label311_OptimalStrategy.Name = "Label311_OptimalStrategy"
        Me.Label311_OptimalStrategy.Size = New System.Drawing.Size(254, 15)
        Me.Label311_OptimalStrategy.TabIndex = 10
        Me.Label311_OptimalStrategy.Text = "Optimal Strategy"
        Me.Label311_OptimalStrategy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PictureBox31_Help_HedgeStrategy.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.PictureBox31_Help_HedgeStrategy.Image = CType(resources.GetObject("PictureBox31_Help_HedgeStrategy.Image"), System.Drawing.Image)
        Me.PictureBox31_Help_HedgeStrategy.Location = New System.Drawing.Point(568, 4)
        Me.PictureBox31_Help_HedgeStrategy.Margin = New System.Windows.Forms.Padding(3, 4, 3, 3)
        Me.PictureBox31_Help_HedgeStrategy.Name = "PictureBox31_Help_HedgeStrategy"
        Me.PictureBox31_Help_HedgeStrategy.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox31_Help_HedgeStrategy.TabIndex = 13
        Me.PictureBox31_Help_HedgeStrategy.TabStop = False
        Me.Label312_HedgeStrategy.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.Label312_HedgeStrategy.AutoSize = True
        Me.Label312_HedgeStrategy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label312_HedgeStrategy.Location = New System.Drawing.Point(291, 26)
        Me.Label312_HedgeStrategy.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.Label312_HedgeStrategy.Name = "Label312_HedgeStrategy"
        Me.Label312_HedgeStrategy.Size = New System.Drawing.Size(254, 15)
        Me.Label312_HedgeStrategy.TabIndex = 11
        Me.Label312_HedgeStrategy.Text = "Hedge Strategy"
        Me.Label312_HedgeStrategy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TableLayoutPanel313_Playbook.ColumnCount = 3
        Me.TableLayoutPanel313_Playbook.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel313_Playbook.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel313_Playbook.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 0.0!))
        Me.TableLayoutPanel313_Playbook.Controls.Add(Me.PictureBox31_HedgeStrategy, 0, 0)
        Me.TableLayoutPanel313_Playbook.Controls.Add(Me.PictureBox31_OptimalStrategy, 0, 0)
        Me.TableLayoutPanel313_Playbook.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel313_Playbook.Location = New System.Drawing.Point(3, 370)
        Me.TableLayoutPanel313_Playbook.Name = "TableLayoutPanel313_Playbook"
        Me.TableLayoutPanel313_Playbook.RowCount = 1
        Me.TableLayoutPanel313_Playbook.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel313_Playbook.Size = New System.Drawing.Size(595, 213)
        Me.TableLayoutPanel313_Playbook.TabIndex = 2
        Me.PictureBox31_HedgeStrategy.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.PictureBox31_HedgeStrategy.Location = New System.Drawing.Point(302, 5)
        Me.PictureBox31_HedgeStrategy.Margin = New System.Windows.Forms.Padding(5)
        Me.PictureBox31_HedgeStrategy.Name = "PictureBox31_HedgeStrategy"
        Me.PictureBox31_HedgeStrategy.Size = New System.Drawing.Size(287, 203)
        Me.PictureBox31_HedgeStrategy.TabIndex = 19
        Me.PictureBox31_HedgeStrategy.TabStop = False
        Me.PictureBox31_OptimalStrategy.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.PictureBox31_OptimalStrategy.Location = New System.Drawing.Point(5, 5)
        Me.PictureBox31_OptimalStrategy.Margin = New System.Windows.Forms.Padding(5)
        Me.PictureBox31_OptimalStrategy.Name = "PictureBox31_OptimalStrategy"
        Me.PictureBox31_OptimalStrategy.Size = New System.Drawing.Size(287, 203)
        Me.PictureBox31_OptimalStrategy.TabIndex = 16
        Me.PictureBox31_OptimalStrategy.TabStop = False
        Me.TabControl1_MarketColorGrid.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl1_MarketColorGrid.Controls.Add(Me.TabPage10_Grid1)
        Me.TabControl1_MarketColorGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1_MarketColorGrid.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1_MarketColorGrid.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl1_MarketColorGrid.Name = "TabControl1_MarketColorGrid"
        Me.TabControl1_MarketColorGrid.SelectedIndex = 0
        Me.TabControl1_MarketColorGrid.Size = New System.Drawing.Size(625, 615)
        Me.TabControl1_MarketColorGrid.TabIndex = 9
        Me.TabPage10_Grid1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.TabPage10_Grid1.Controls.Add(Me.TableLayoutPanel11_Sybmols)
        Me.TabPage10_Grid1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage10_Grid1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage10_Grid1.Name = "TabPage10_Grid1"
        Me.TabPage10_Grid1.Size = New System.Drawing.Size(617, 586)
        Me.TabPage10_Grid1.TabIndex = 0
        Me.TabPage10_Grid1.Text = "MarketColor"
        Me.TabPage10_Grid1.UseVisualStyleBackColor = True
        Me.TableLayoutPanel11_Sybmols.ColumnCount = 1
        Me.TableLayoutPanel11_Sybmols.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel11_Sybmols.Controls.Add(Me.TableLayoutPanel111_Symbol, 0, 0)
        Me.TableLayoutPanel11_Sybmols.Controls.Add(Me.DataGrid10_Futures, 0, 1)
        Me.TableLayoutPanel11_Sybmols.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel11_Sybmols.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel11_Sybmols.Name = "TableLayoutPanel11_Sybmols"
        Me.TableLayoutPanel11_Sybmols.RowCount = 2
        Me.TableLayoutPanel11_Sybmols.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel11_Sybmols.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel11_Sybmols.Size = New System.Drawing.Size(617, 586)
        Me.TableLayoutPanel11_Sybmols.TabIndex = 9
        Me.TableLayoutPanel111_Symbol.ColumnCount = 5
        Me.TableLayoutPanel111_Symbol.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 47.93578!))
        Me.TableLayoutPanel111_Symbol.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 52.06422!))
        Me.TableLayoutPanel111_Symbol.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.TableLayoutPanel111_Symbol.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel111_Symbol.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel111_Symbol.Controls.Add(Me.ComboBox10_Futures_Date, 0, 0)
        Me.TableLayoutPanel111_Symbol.Controls.Add(Me.PictureBox11_Help_Indicator, 4, 0)
        Me.TableLayoutPanel111_Symbol.Controls.Add(Me.ComboBox11_Futures_Indicator, 1, 0)
        Me.TableLayoutPanel111_Symbol.Controls.Add(Me.ComboBox12_Futures_Symbols, 2, 0)
        Me.TableLayoutPanel111_Symbol.Controls.Add(Me.RefreshDataPictureBox, 3, 0)
        Me.TableLayoutPanel111_Symbol.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel111_Symbol.Name = "TableLayoutPanel111_Symbol"
        Me.TableLayoutPanel111_Symbol.RowCount = 1
        Me.TableLayoutPanel111_Symbol.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel111_Symbol.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel111_Symbol.Size = New System.Drawing.Size(601, 30)
        Me.TableLayoutPanel111_Symbol.TabIndex = 10
        Me.ComboBox10_Futures_Date.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.ComboBox10_Futures_Date.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox10_Futures_Date.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox10_Futures_Date.FormattingEnabled = True
        Me.ComboBox10_Futures_Date.Location = New System.Drawing.Point(3, 3)
        Me.ComboBox10_Futures_Date.Name = "ComboBox10_Futures_Date"
        Me.ComboBox10_Futures_Date.Size = New System.Drawing.Size(138, 21)
        Me.ComboBox10_Futures_Date.TabIndex = 8
        Me.PictureBox11_Help_Indicator.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.PictureBox11_Help_Indicator.Image = CType(resources.GetObject("PictureBox11_Help_Indicator.Image"), System.Drawing.Image)
        Me.PictureBox11_Help_Indicator.Location = New System.Drawing.Point(574, 3)
        Me.PictureBox11_Help_Indicator.Name = "PictureBox11_Help_Indicator"
        Me.PictureBox11_Help_Indicator.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox11_Help_Indicator.TabIndex = 6
        Me.PictureBox11_Help_Indicator.TabStop = False
        Me.ComboBox11_Futures_Indicator.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.ComboBox11_Futures_Indicator.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox11_Futures_Indicator.FormattingEnabled = True
        Me.ComboBox11_Futures_Indicator.Location = New System.Drawing.Point(147, 3)
        Me.ComboBox11_Futures_Indicator.Name = "ComboBox11_Futures_Indicator"
        Me.ComboBox11_Futures_Indicator.Size = New System.Drawing.Size(150, 21)
        Me.ComboBox11_Futures_Indicator.TabIndex = 7
        Me.ComboBox12_Futures_Symbols.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.ComboBox12_Futures_Symbols.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox12_Futures_Symbols.FormattingEnabled = True
        Me.ComboBox12_Futures_Symbols.Location = New System.Drawing.Point(303, 3)
        Me.ComboBox12_Futures_Symbols.Name = "ComboBox12_Futures_Symbols"
        Me.ComboBox12_Futures_Symbols.Size = New System.Drawing.Size(154, 21)
        Me.ComboBox12_Futures_Symbols.Sorted = True
        Me.ComboBox12_Futures_Symbols.TabIndex = 6
        Me.RefreshDataPictureBox.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.RefreshDataPictureBox.Image = CType(resources.GetObject("RefreshDataPictureBox.Image"), System.Drawing.Image)
        Me.RefreshDataPictureBox.Location = New System.Drawing.Point(473, 3)
        Me.RefreshDataPictureBox.Name = "RefreshDataPictureBox"
        Me.RefreshDataPictureBox.Size = New System.Drawing.Size(24, 24)
        Me.RefreshDataPictureBox.TabIndex = 9
        Me.RefreshDataPictureBox.TabStop = False
        Me.DataGrid10_Futures.AllowUserToAddRows = False
        Me.DataGrid10_Futures.AllowUserToDeleteRows = False
        Me.DataGrid10_Futures.AllowUserToResizeColumns = False
        Me.DataGrid10_Futures.AllowUserToResizeRows = False
        Me.DataGrid10_Futures.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGrid10_Futures.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.DataGrid10_Futures.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGrid10_Futures.ColumnHeadersVisible = False
        Me.DataGrid10_Futures.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGrid10_Futures.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataGrid10_Futures.GridColor = System.Drawing.Color.Black
        Me.DataGrid10_Futures.Location = New System.Drawing.Point(3, 53)
        Me.DataGrid10_Futures.Name = "DataGrid10_Futures"
        Me.DataGrid10_Futures.RowHeadersVisible = False
        Me.DataGrid10_Futures.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DataGrid10_Futures.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DataGrid10_Futures.Size = New System.Drawing.Size(611, 530)
        Me.DataGrid10_Futures.TabIndex = 1
        Me.Timer1.Interval = 1000
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1384, 661)
        Me.Controls.Add(Me.TableLayoutPanel1_Dekstop)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "ElmeRixForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ElmeRix"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.TableLayoutPanel1_Dekstop.ResumeLayout(False)
        Me.TabControl2_PriceMap.ResumeLayout(False)
        Me.TabPage20_PriceMap.ResumeLayout(False)
        Me.TableLayoutPanel21_PriceMap.ResumeLayout(False)
        CType(Me.PictureBox21_Help_PriceMap, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGrid20_PriceMap, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl3_Playbook.ResumeLayout(False)
        Me.TabPage32_State.ResumeLayout(False)
        Me.TableLayoutPanel33_MarketState.ResumeLayout(False)
        Me.TableLayoutPanel334_MarketState.ResumeLayout(False)
        CType(Me.PictureBox37_MarketState, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox38_MarketAttributes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel332_MarketState.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.PictureBox39_MarketIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel333_MarketState.ResumeLayout(False)
        Me.TableLayoutPanel333_MarketState.PerformLayout()
        CType(Me.PictureBox33_Help_MarketAttributes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox33_Help_MarketExpectations, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel331_MarketState.ResumeLayout(False)
        Me.TableLayoutPanel331_MarketState.PerformLayout()
        CType(Me.PictureBox33_Help_MarketState, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage31_Structure.ResumeLayout(False)
        Me.TableLayoutPanel32_TechnicalOutlook.ResumeLayout(False)
        Me.TableLayoutPanel324_TechnicalOutlook.ResumeLayout(False)
        CType(Me.Chart32_MCVPlot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox32_MarketStateDescription, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel325_TechnicalOutlook.ResumeLayout(False)
        CType(Me.DataGrid32_MCCGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGrid32_MCVGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel323_TechnicalOutlook.ResumeLayout(False)
        Me.TableLayoutPanel323_TechnicalOutlook.PerformLayout()
        CType(Me.PictureBox32_Help_MCVPlot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox32_Help_PriceMapStructure, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox32_Help_MarketColor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel321_TechnicalOutlook.ResumeLayout(False)
        Me.TableLayoutPanel321_TechnicalOutlook.PerformLayout()
        CType(Me.PictureBox_TechnicalOutlook, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_StructureCommentary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox32_Help_MarketStructure, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel322_TechnicalOutlook.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        CType(Me.PictureBox32_Help_MarketMetrics, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage30_Strategy.ResumeLayout(False)
        Me.TableLayoutPanel31_Playbook.ResumeLayout(False)
        Me.TableLayoutPanel311_Playbook.ResumeLayout(False)
        Me.TableLayoutPanel311_Playbook.PerformLayout()
        CType(Me.PictureBox_HedgeCommentary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_TradeCommentary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox31_Help_MarketStrategy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel312_Playbook.ResumeLayout(False)
        Me.TableLayoutPanel312_Playbook.PerformLayout()
        CType(Me.PictureBox31_Help_OptimalStrategy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox31_Help_HedgeStrategy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel313_Playbook.ResumeLayout(False)
        CType(Me.PictureBox31_HedgeStrategy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox31_OptimalStrategy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1_MarketColorGrid.ResumeLayout(False)
        Me.TabPage10_Grid1.ResumeLayout(False)
        Me.TableLayoutPanel11_Sybmols.ResumeLayout(False)
        Me.TableLayoutPanel111_Symbol.ResumeLayout(False)
        CType(Me.PictureBox11_Help_Indicator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RefreshDataPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGrid10_Futures, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
