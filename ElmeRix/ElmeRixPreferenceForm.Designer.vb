<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ElmeRixPreferenceForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ElmeRixPreferenceForm))
        Me.Button1_Cancel = New System.Windows.Forms.Button()
        Me.Button2_Save = New System.Windows.Forms.Button()
        Me.ServerAddressLabel = New System.Windows.Forms.Label()
        Me.TextBox1_ServerAddress = New System.Windows.Forms.TextBox()
        Me.CheckBox1_SaveCredentials = New System.Windows.Forms.CheckBox()
        Me.CheckBox2_ShowGridIndicators = New System.Windows.Forms.CheckBox()
        Me.CheckBox4_AutoRefresh = New System.Windows.Forms.CheckBox()
        Me.DateTimePicker4_AutoRefreshTime = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox12_Script1_Arguments = New System.Windows.Forms.TextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.PictureBox10_Script1_Reset = New System.Windows.Forms.PictureBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBox11_Script1_Name = New System.Windows.Forms.TextBox()
        Me.PictureBox12_Script1_Run = New System.Windows.Forms.PictureBox()
        Me.CheckBox11_Script1_Refresh = New System.Windows.Forms.CheckBox()
        Me.PictureBox11_Script1_Validate = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.PictureBox20_Script2_Reset = New System.Windows.Forms.PictureBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBox21_Script2_Name = New System.Windows.Forms.TextBox()
        Me.CheckBox21_Script2_Refresh = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox22_Script2_Arguments = New System.Windows.Forms.TextBox()
        Me.PictureBox22_Script2_Run = New System.Windows.Forms.PictureBox()
        Me.PictureBox21_Script2_Validate = New System.Windows.Forms.PictureBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.PictureBox30_Script3_Reset = New System.Windows.Forms.PictureBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBox31_Script3_Name = New System.Windows.Forms.TextBox()
        Me.CheckBox31_Script3_Refresh = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox32_Script3_Arguments = New System.Windows.Forms.TextBox()
        Me.PictureBox32_Script3_Run = New System.Windows.Forms.PictureBox()
        Me.PictureBox31_Script3_Validate = New System.Windows.Forms.PictureBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.PictureBox40_Script4_Reset = New System.Windows.Forms.PictureBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBox41_Script4_Name = New System.Windows.Forms.TextBox()
        Me.CheckBox41_Script4_Refresh = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBox42_Script4_Arguments = New System.Windows.Forms.TextBox()
        Me.PictureBox42_Script4_Run = New System.Windows.Forms.PictureBox()
        Me.PictureBox41_Script4_Validate = New System.Windows.Forms.PictureBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.PictureBox50_Script5_Reset = New System.Windows.Forms.PictureBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBox51_Script5_Name = New System.Windows.Forms.TextBox()
        Me.CheckBox51_Script5_Refresh = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBox52_Script5_Arguments = New System.Windows.Forms.TextBox()
        Me.PictureBox52_Script5_Run = New System.Windows.Forms.PictureBox()
        Me.PictureBox51_Script5_Validate = New System.Windows.Forms.PictureBox()
        Me.TextBox1_OutputSet = New System.Windows.Forms.TextBox()
        Me.OutputSetLabel = New System.Windows.Forms.Label()
        Me.CheckBox1_AutoRefreshStart = New System.Windows.Forms.CheckBox()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.PictureBox10_Script1_Reset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12_Script1_Run, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11_Script1_Validate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.PictureBox20_Script2_Reset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox22_Script2_Run, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox21_Script2_Validate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.PictureBox30_Script3_Reset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox32_Script3_Run, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox31_Script3_Validate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.PictureBox40_Script4_Reset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox42_Script4_Run, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox41_Script4_Validate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        CType(Me.PictureBox50_Script5_Reset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox52_Script5_Run, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox51_Script5_Validate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1_Cancel
        '
        Me.Button1_Cancel.BackColor = System.Drawing.Color.Silver
        Me.Button1_Cancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1_Cancel.ForeColor = System.Drawing.Color.Black
        Me.Button1_Cancel.Location = New System.Drawing.Point(561, 310)
        Me.Button1_Cancel.Name = "Button1_Cancel"
        Me.Button1_Cancel.Size = New System.Drawing.Size(147, 23)
        Me.Button1_Cancel.TabIndex = 11
        Me.Button1_Cancel.Text = "Cancel"
        Me.Button1_Cancel.UseVisualStyleBackColor = False
        '
        'Button2_Save
        '
        Me.Button2_Save.BackColor = System.Drawing.Color.Silver
        Me.Button2_Save.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2_Save.ForeColor = System.Drawing.Color.Black
        Me.Button2_Save.Location = New System.Drawing.Point(399, 310)
        Me.Button2_Save.Name = "Button2_Save"
        Me.Button2_Save.Size = New System.Drawing.Size(147, 23)
        Me.Button2_Save.TabIndex = 12
        Me.Button2_Save.Text = "Save"
        Me.Button2_Save.UseVisualStyleBackColor = False
        '
        'ServerAddressLabel
        '
        Me.ServerAddressLabel.AutoSize = True
        Me.ServerAddressLabel.Location = New System.Drawing.Point(12, 17)
        Me.ServerAddressLabel.Name = "ServerAddressLabel"
        Me.ServerAddressLabel.Size = New System.Drawing.Size(82, 13)
        Me.ServerAddressLabel.TabIndex = 104
        Me.ServerAddressLabel.Text = "Server Address:"
        '
        'TextBox1_ServerAddress
        '
        Me.TextBox1_ServerAddress.Location = New System.Drawing.Point(15, 36)
        Me.TextBox1_ServerAddress.Name = "TextBox1_ServerAddress"
        Me.TextBox1_ServerAddress.Size = New System.Drawing.Size(320, 20)
        Me.TextBox1_ServerAddress.TabIndex = 1
        '
        'CheckBox1_SaveCredentials
        '
        Me.CheckBox1_SaveCredentials.AutoSize = True
        Me.CheckBox1_SaveCredentials.Location = New System.Drawing.Point(421, 82)
        Me.CheckBox1_SaveCredentials.Name = "CheckBox1_SaveCredentials"
        Me.CheckBox1_SaveCredentials.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CheckBox1_SaveCredentials.Size = New System.Drawing.Size(135, 17)
        Me.CheckBox1_SaveCredentials.TabIndex = 7
        Me.CheckBox1_SaveCredentials.TabStop = False
        Me.CheckBox1_SaveCredentials.Text = "Save Login Credentials"
        Me.CheckBox1_SaveCredentials.UseVisualStyleBackColor = True
        '
        'CheckBox2_ShowGridIndicators
        '
        Me.CheckBox2_ShowGridIndicators.AutoSize = True
        Me.CheckBox2_ShowGridIndicators.Location = New System.Drawing.Point(575, 82)
        Me.CheckBox2_ShowGridIndicators.Name = "CheckBox2_ShowGridIndicators"
        Me.CheckBox2_ShowGridIndicators.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CheckBox2_ShowGridIndicators.Size = New System.Drawing.Size(124, 17)
        Me.CheckBox2_ShowGridIndicators.TabIndex = 5
        Me.CheckBox2_ShowGridIndicators.Text = "Show Grid Indicators"
        Me.CheckBox2_ShowGridIndicators.UseVisualStyleBackColor = True
        '
        'CheckBox4_AutoRefresh
        '
        Me.CheckBox4_AutoRefresh.AutoSize = True
        Me.CheckBox4_AutoRefresh.Location = New System.Drawing.Point(16, 82)
        Me.CheckBox4_AutoRefresh.Name = "CheckBox4_AutoRefresh"
        Me.CheckBox4_AutoRefresh.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CheckBox4_AutoRefresh.Size = New System.Drawing.Size(125, 17)
        Me.CheckBox4_AutoRefresh.TabIndex = 3
        Me.CheckBox4_AutoRefresh.Text = "Enable Daily Refresh"
        Me.CheckBox4_AutoRefresh.UseVisualStyleBackColor = True
        '
        'DateTimePicker4_AutoRefreshTime
        '
        Me.DateTimePicker4_AutoRefreshTime.CustomFormat = "HH:mm:ss"
        Me.DateTimePicker4_AutoRefreshTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker4_AutoRefreshTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker4_AutoRefreshTime.Location = New System.Drawing.Point(266, 79)
        Me.DateTimePicker4_AutoRefreshTime.Name = "DateTimePicker4_AutoRefreshTime"
        Me.DateTimePicker4_AutoRefreshTime.ShowUpDown = True
        Me.DateTimePicker4_AutoRefreshTime.Size = New System.Drawing.Size(65, 20)
        Me.DateTimePicker4_AutoRefreshTime.TabIndex = 4
        Me.DateTimePicker4_AutoRefreshTime.Value = New Date(2015, 4, 1, 0, 0, 0, 0)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(164, 83)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(99, 13)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Daily Refresh Time:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(264, 107)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 12)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "* 24-hour format"
        '
        'TextBox12_Script1_Arguments
        '
        Me.TextBox12_Script1_Arguments.Location = New System.Drawing.Point(20, 51)
        Me.TextBox12_Script1_Arguments.MaxLength = 250
        Me.TextBox12_Script1_Arguments.Multiline = True
        Me.TextBox12_Script1_Arguments.Name = "TextBox12_Script1_Arguments"
        Me.TextBox12_Script1_Arguments.Size = New System.Drawing.Size(651, 35)
        Me.TextBox12_Script1_Arguments.TabIndex = 7
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Location = New System.Drawing.Point(15, 141)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(700, 141)
        Me.TabControl1.TabIndex = 46
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.PictureBox10_Script1_Reset)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.TextBox11_Script1_Name)
        Me.TabPage1.Controls.Add(Me.PictureBox12_Script1_Run)
        Me.TabPage1.Controls.Add(Me.CheckBox11_Script1_Refresh)
        Me.TabPage1.Controls.Add(Me.PictureBox11_Script1_Validate)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.TextBox12_Script1_Arguments)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(692, 115)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Integration Script 1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'PictureBox10_Script1_Reset
        '
        Me.PictureBox10_Script1_Reset.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox10_Script1_Reset.Image = CType(resources.GetObject("PictureBox10_Script1_Reset.Image"), System.Drawing.Image)
        Me.PictureBox10_Script1_Reset.Location = New System.Drawing.Point(586, 17)
        Me.PictureBox10_Script1_Reset.Name = "PictureBox10_Script1_Reset"
        Me.PictureBox10_Script1_Reset.Size = New System.Drawing.Size(23, 24)
        Me.PictureBox10_Script1_Reset.TabIndex = 54
        Me.PictureBox10_Script1_Reset.TabStop = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(141, 21)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(68, 13)
        Me.Label9.TabIndex = 53
        Me.Label9.Text = "Script Name:"
        '
        'TextBox11_Script1_Name
        '
        Me.TextBox11_Script1_Name.Location = New System.Drawing.Point(209, 18)
        Me.TextBox11_Script1_Name.MaxLength = 50
        Me.TextBox11_Script1_Name.Name = "TextBox11_Script1_Name"
        Me.TextBox11_Script1_Name.Size = New System.Drawing.Size(200, 20)
        Me.TextBox11_Script1_Name.TabIndex = 6
        '
        'PictureBox12_Script1_Run
        '
        Me.PictureBox12_Script1_Run.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox12_Script1_Run.Image = CType(resources.GetObject("PictureBox12_Script1_Run.Image"), System.Drawing.Image)
        Me.PictureBox12_Script1_Run.Location = New System.Drawing.Point(644, 17)
        Me.PictureBox12_Script1_Run.Name = "PictureBox12_Script1_Run"
        Me.PictureBox12_Script1_Run.Size = New System.Drawing.Size(23, 24)
        Me.PictureBox12_Script1_Run.TabIndex = 51
        Me.PictureBox12_Script1_Run.TabStop = False
        '
        'CheckBox11_Script1_Refresh
        '
        Me.CheckBox11_Script1_Refresh.AutoSize = True
        Me.CheckBox11_Script1_Refresh.Location = New System.Drawing.Point(429, 20)
        Me.CheckBox11_Script1_Refresh.Name = "CheckBox11_Script1_Refresh"
        Me.CheckBox11_Script1_Refresh.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CheckBox11_Script1_Refresh.Size = New System.Drawing.Size(138, 17)
        Me.CheckBox11_Script1_Refresh.TabIndex = 6
        Me.CheckBox11_Script1_Refresh.Text = "Include in Daily Refresh"
        Me.CheckBox11_Script1_Refresh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox11_Script1_Refresh.UseVisualStyleBackColor = True
        '
        'PictureBox11_Script1_Validate
        '
        Me.PictureBox11_Script1_Validate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox11_Script1_Validate.Image = CType(resources.GetObject("PictureBox11_Script1_Validate.Image"), System.Drawing.Image)
        Me.PictureBox11_Script1_Validate.Location = New System.Drawing.Point(615, 17)
        Me.PictureBox11_Script1_Validate.Name = "PictureBox11_Script1_Validate"
        Me.PictureBox11_Script1_Validate.Size = New System.Drawing.Size(23, 24)
        Me.PictureBox11_Script1_Validate.TabIndex = 50
        Me.PictureBox11_Script1_Validate.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(17, 21)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(92, 13)
        Me.Label4.TabIndex = 31
        Me.Label4.Text = "JSGet Arguments:"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.PictureBox20_Script2_Reset)
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Controls.Add(Me.TextBox21_Script2_Name)
        Me.TabPage2.Controls.Add(Me.CheckBox21_Script2_Refresh)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.TextBox22_Script2_Arguments)
        Me.TabPage2.Controls.Add(Me.PictureBox22_Script2_Run)
        Me.TabPage2.Controls.Add(Me.PictureBox21_Script2_Validate)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(692, 115)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Integration Script 2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'PictureBox20_Script2_Reset
        '
        Me.PictureBox20_Script2_Reset.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox20_Script2_Reset.Image = CType(resources.GetObject("PictureBox20_Script2_Reset.Image"), System.Drawing.Image)
        Me.PictureBox20_Script2_Reset.Location = New System.Drawing.Point(586, 17)
        Me.PictureBox20_Script2_Reset.Name = "PictureBox20_Script2_Reset"
        Me.PictureBox20_Script2_Reset.Size = New System.Drawing.Size(23, 24)
        Me.PictureBox20_Script2_Reset.TabIndex = 57
        Me.PictureBox20_Script2_Reset.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(141, 21)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(68, 13)
        Me.Label10.TabIndex = 56
        Me.Label10.Text = "Script Name:"
        '
        'TextBox21_Script2_Name
        '
        Me.TextBox21_Script2_Name.Location = New System.Drawing.Point(209, 18)
        Me.TextBox21_Script2_Name.MaxLength = 50
        Me.TextBox21_Script2_Name.Name = "TextBox21_Script2_Name"
        Me.TextBox21_Script2_Name.Size = New System.Drawing.Size(200, 20)
        Me.TextBox21_Script2_Name.TabIndex = 7
        '
        'CheckBox21_Script2_Refresh
        '
        Me.CheckBox21_Script2_Refresh.AutoSize = True
        Me.CheckBox21_Script2_Refresh.Location = New System.Drawing.Point(429, 20)
        Me.CheckBox21_Script2_Refresh.Name = "CheckBox21_Script2_Refresh"
        Me.CheckBox21_Script2_Refresh.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CheckBox21_Script2_Refresh.Size = New System.Drawing.Size(138, 17)
        Me.CheckBox21_Script2_Refresh.TabIndex = 9
        Me.CheckBox21_Script2_Refresh.Text = "Include in Daily Refresh"
        Me.CheckBox21_Script2_Refresh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox21_Script2_Refresh.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(17, 21)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(92, 13)
        Me.Label5.TabIndex = 36
        Me.Label5.Text = "JSGet Arguments:"
        '
        'TextBox22_Script2_Arguments
        '
        Me.TextBox22_Script2_Arguments.Location = New System.Drawing.Point(20, 51)
        Me.TextBox22_Script2_Arguments.MaxLength = 250
        Me.TextBox22_Script2_Arguments.Multiline = True
        Me.TextBox22_Script2_Arguments.Name = "TextBox22_Script2_Arguments"
        Me.TextBox22_Script2_Arguments.Size = New System.Drawing.Size(651, 35)
        Me.TextBox22_Script2_Arguments.TabIndex = 10
        '
        'PictureBox22_Script2_Run
        '
        Me.PictureBox22_Script2_Run.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox22_Script2_Run.Image = CType(resources.GetObject("PictureBox22_Script2_Run.Image"), System.Drawing.Image)
        Me.PictureBox22_Script2_Run.Location = New System.Drawing.Point(644, 17)
        Me.PictureBox22_Script2_Run.Name = "PictureBox22_Script2_Run"
        Me.PictureBox22_Script2_Run.Size = New System.Drawing.Size(23, 24)
        Me.PictureBox22_Script2_Run.TabIndex = 35
        Me.PictureBox22_Script2_Run.TabStop = False
        '
        'PictureBox21_Script2_Validate
        '
        Me.PictureBox21_Script2_Validate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox21_Script2_Validate.Image = CType(resources.GetObject("PictureBox21_Script2_Validate.Image"), System.Drawing.Image)
        Me.PictureBox21_Script2_Validate.Location = New System.Drawing.Point(615, 17)
        Me.PictureBox21_Script2_Validate.Name = "PictureBox21_Script2_Validate"
        Me.PictureBox21_Script2_Validate.Size = New System.Drawing.Size(23, 24)
        Me.PictureBox21_Script2_Validate.TabIndex = 34
        Me.PictureBox21_Script2_Validate.TabStop = False
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.PictureBox30_Script3_Reset)
        Me.TabPage3.Controls.Add(Me.Label11)
        Me.TabPage3.Controls.Add(Me.TextBox31_Script3_Name)
        Me.TabPage3.Controls.Add(Me.CheckBox31_Script3_Refresh)
        Me.TabPage3.Controls.Add(Me.Label6)
        Me.TabPage3.Controls.Add(Me.TextBox32_Script3_Arguments)
        Me.TabPage3.Controls.Add(Me.PictureBox32_Script3_Run)
        Me.TabPage3.Controls.Add(Me.PictureBox31_Script3_Validate)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(692, 115)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Integration Script 3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'PictureBox30_Script3_Reset
        '
        Me.PictureBox30_Script3_Reset.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox30_Script3_Reset.Image = CType(resources.GetObject("PictureBox30_Script3_Reset.Image"), System.Drawing.Image)
        Me.PictureBox30_Script3_Reset.Location = New System.Drawing.Point(586, 17)
        Me.PictureBox30_Script3_Reset.Name = "PictureBox30_Script3_Reset"
        Me.PictureBox30_Script3_Reset.Size = New System.Drawing.Size(23, 24)
        Me.PictureBox30_Script3_Reset.TabIndex = 58
        Me.PictureBox30_Script3_Reset.TabStop = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(141, 21)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(68, 13)
        Me.Label11.TabIndex = 56
        Me.Label11.Text = "Script Name:"
        '
        'TextBox31_Script3_Name
        '
        Me.TextBox31_Script3_Name.Location = New System.Drawing.Point(209, 18)
        Me.TextBox31_Script3_Name.MaxLength = 50
        Me.TextBox31_Script3_Name.Name = "TextBox31_Script3_Name"
        Me.TextBox31_Script3_Name.Size = New System.Drawing.Size(200, 20)
        Me.TextBox31_Script3_Name.TabIndex = 8
        '
        'CheckBox31_Script3_Refresh
        '
        Me.CheckBox31_Script3_Refresh.AutoSize = True
        Me.CheckBox31_Script3_Refresh.Location = New System.Drawing.Point(429, 20)
        Me.CheckBox31_Script3_Refresh.Name = "CheckBox31_Script3_Refresh"
        Me.CheckBox31_Script3_Refresh.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CheckBox31_Script3_Refresh.Size = New System.Drawing.Size(138, 17)
        Me.CheckBox31_Script3_Refresh.TabIndex = 12
        Me.CheckBox31_Script3_Refresh.Text = "Include in Daily Refresh"
        Me.CheckBox31_Script3_Refresh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox31_Script3_Refresh.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(17, 21)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(92, 13)
        Me.Label6.TabIndex = 41
        Me.Label6.Text = "JSGet Arguments:"
        '
        'TextBox32_Script3_Arguments
        '
        Me.TextBox32_Script3_Arguments.Location = New System.Drawing.Point(20, 51)
        Me.TextBox32_Script3_Arguments.MaxLength = 250
        Me.TextBox32_Script3_Arguments.Multiline = True
        Me.TextBox32_Script3_Arguments.Name = "TextBox32_Script3_Arguments"
        Me.TextBox32_Script3_Arguments.Size = New System.Drawing.Size(651, 35)
        Me.TextBox32_Script3_Arguments.TabIndex = 13
        '
        'PictureBox32_Script3_Run
        '
        Me.PictureBox32_Script3_Run.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox32_Script3_Run.Image = CType(resources.GetObject("PictureBox32_Script3_Run.Image"), System.Drawing.Image)
        Me.PictureBox32_Script3_Run.Location = New System.Drawing.Point(644, 17)
        Me.PictureBox32_Script3_Run.Name = "PictureBox32_Script3_Run"
        Me.PictureBox32_Script3_Run.Size = New System.Drawing.Size(23, 24)
        Me.PictureBox32_Script3_Run.TabIndex = 40
        Me.PictureBox32_Script3_Run.TabStop = False
        '
        'PictureBox31_Script3_Validate
        '
        Me.PictureBox31_Script3_Validate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox31_Script3_Validate.Image = CType(resources.GetObject("PictureBox31_Script3_Validate.Image"), System.Drawing.Image)
        Me.PictureBox31_Script3_Validate.Location = New System.Drawing.Point(615, 17)
        Me.PictureBox31_Script3_Validate.Name = "PictureBox31_Script3_Validate"
        Me.PictureBox31_Script3_Validate.Size = New System.Drawing.Size(23, 24)
        Me.PictureBox31_Script3_Validate.TabIndex = 39
        Me.PictureBox31_Script3_Validate.TabStop = False
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.PictureBox40_Script4_Reset)
        Me.TabPage4.Controls.Add(Me.Label12)
        Me.TabPage4.Controls.Add(Me.TextBox41_Script4_Name)
        Me.TabPage4.Controls.Add(Me.CheckBox41_Script4_Refresh)
        Me.TabPage4.Controls.Add(Me.Label7)
        Me.TabPage4.Controls.Add(Me.TextBox42_Script4_Arguments)
        Me.TabPage4.Controls.Add(Me.PictureBox42_Script4_Run)
        Me.TabPage4.Controls.Add(Me.PictureBox41_Script4_Validate)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(692, 115)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Integration Script 4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'PictureBox40_Script4_Reset
        '
        Me.PictureBox40_Script4_Reset.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox40_Script4_Reset.Image = CType(resources.GetObject("PictureBox40_Script4_Reset.Image"), System.Drawing.Image)
        Me.PictureBox40_Script4_Reset.Location = New System.Drawing.Point(586, 17)
        Me.PictureBox40_Script4_Reset.Name = "PictureBox40_Script4_Reset"
        Me.PictureBox40_Script4_Reset.Size = New System.Drawing.Size(23, 24)
        Me.PictureBox40_Script4_Reset.TabIndex = 59
        Me.PictureBox40_Script4_Reset.TabStop = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(141, 21)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(68, 13)
        Me.Label12.TabIndex = 56
        Me.Label12.Text = "Script Name:"
        '
        'TextBox41_Script4_Name
        '
        Me.TextBox41_Script4_Name.Location = New System.Drawing.Point(209, 18)
        Me.TextBox41_Script4_Name.MaxLength = 50
        Me.TextBox41_Script4_Name.Name = "TextBox41_Script4_Name"
        Me.TextBox41_Script4_Name.Size = New System.Drawing.Size(200, 20)
        Me.TextBox41_Script4_Name.TabIndex = 9
        '
        'CheckBox41_Script4_Refresh
        '
        Me.CheckBox41_Script4_Refresh.AutoSize = True
        Me.CheckBox41_Script4_Refresh.Location = New System.Drawing.Point(429, 20)
        Me.CheckBox41_Script4_Refresh.Name = "CheckBox41_Script4_Refresh"
        Me.CheckBox41_Script4_Refresh.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CheckBox41_Script4_Refresh.Size = New System.Drawing.Size(138, 17)
        Me.CheckBox41_Script4_Refresh.TabIndex = 15
        Me.CheckBox41_Script4_Refresh.Text = "Include in Daily Refresh"
        Me.CheckBox41_Script4_Refresh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox41_Script4_Refresh.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(17, 21)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(92, 13)
        Me.Label7.TabIndex = 46
        Me.Label7.Text = "JSGet Arguments:"
        '
        'TextBox42_Script4_Arguments
        '
        Me.TextBox42_Script4_Arguments.Location = New System.Drawing.Point(20, 51)
        Me.TextBox42_Script4_Arguments.MaxLength = 250
        Me.TextBox42_Script4_Arguments.Multiline = True
        Me.TextBox42_Script4_Arguments.Name = "TextBox42_Script4_Arguments"
        Me.TextBox42_Script4_Arguments.Size = New System.Drawing.Size(651, 35)
        Me.TextBox42_Script4_Arguments.TabIndex = 16
        '
        'PictureBox42_Script4_Run
        '
        Me.PictureBox42_Script4_Run.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox42_Script4_Run.Image = CType(resources.GetObject("PictureBox42_Script4_Run.Image"), System.Drawing.Image)
        Me.PictureBox42_Script4_Run.Location = New System.Drawing.Point(644, 17)
        Me.PictureBox42_Script4_Run.Name = "PictureBox42_Script4_Run"
        Me.PictureBox42_Script4_Run.Size = New System.Drawing.Size(23, 24)
        Me.PictureBox42_Script4_Run.TabIndex = 45
        Me.PictureBox42_Script4_Run.TabStop = False
        '
        'PictureBox41_Script4_Validate
        '
        Me.PictureBox41_Script4_Validate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox41_Script4_Validate.Image = CType(resources.GetObject("PictureBox41_Script4_Validate.Image"), System.Drawing.Image)
        Me.PictureBox41_Script4_Validate.Location = New System.Drawing.Point(615, 17)
        Me.PictureBox41_Script4_Validate.Name = "PictureBox41_Script4_Validate"
        Me.PictureBox41_Script4_Validate.Size = New System.Drawing.Size(23, 24)
        Me.PictureBox41_Script4_Validate.TabIndex = 44
        Me.PictureBox41_Script4_Validate.TabStop = False
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.PictureBox50_Script5_Reset)
        Me.TabPage5.Controls.Add(Me.Label13)
        Me.TabPage5.Controls.Add(Me.TextBox51_Script5_Name)
        Me.TabPage5.Controls.Add(Me.CheckBox51_Script5_Refresh)
        Me.TabPage5.Controls.Add(Me.Label8)
        Me.TabPage5.Controls.Add(Me.TextBox52_Script5_Arguments)
        Me.TabPage5.Controls.Add(Me.PictureBox52_Script5_Run)
        Me.TabPage5.Controls.Add(Me.PictureBox51_Script5_Validate)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(692, 115)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Integration Script 5"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'PictureBox50_Script5_Reset
        '
        Me.PictureBox50_Script5_Reset.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox50_Script5_Reset.Image = CType(resources.GetObject("PictureBox50_Script5_Reset.Image"), System.Drawing.Image)
        Me.PictureBox50_Script5_Reset.Location = New System.Drawing.Point(586, 17)
        Me.PictureBox50_Script5_Reset.Name = "PictureBox50_Script5_Reset"
        Me.PictureBox50_Script5_Reset.Size = New System.Drawing.Size(23, 24)
        Me.PictureBox50_Script5_Reset.TabIndex = 152
        Me.PictureBox50_Script5_Reset.TabStop = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(141, 21)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(68, 13)
        Me.Label13.TabIndex = 56
        Me.Label13.Text = "Script Name:"
        '
        'TextBox51_Script5_Name
        '
        Me.TextBox51_Script5_Name.Location = New System.Drawing.Point(209, 18)
        Me.TextBox51_Script5_Name.MaxLength = 50
        Me.TextBox51_Script5_Name.Name = "TextBox51_Script5_Name"
        Me.TextBox51_Script5_Name.Size = New System.Drawing.Size(200, 20)
        Me.TextBox51_Script5_Name.TabIndex = 10
        '
        'CheckBox51_Script5_Refresh
        '
        Me.CheckBox51_Script5_Refresh.AutoSize = True
        Me.CheckBox51_Script5_Refresh.Location = New System.Drawing.Point(429, 20)
        Me.CheckBox51_Script5_Refresh.Name = "CheckBox51_Script5_Refresh"
        Me.CheckBox51_Script5_Refresh.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CheckBox51_Script5_Refresh.Size = New System.Drawing.Size(138, 17)
        Me.CheckBox51_Script5_Refresh.TabIndex = 18
        Me.CheckBox51_Script5_Refresh.Text = "Include in Daily Refresh"
        Me.CheckBox51_Script5_Refresh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox51_Script5_Refresh.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(17, 21)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(92, 13)
        Me.Label8.TabIndex = 151
        Me.Label8.Text = "JSGet Arguments:"
        '
        'TextBox52_Script5_Arguments
        '
        Me.TextBox52_Script5_Arguments.Location = New System.Drawing.Point(20, 51)
        Me.TextBox52_Script5_Arguments.MaxLength = 250
        Me.TextBox52_Script5_Arguments.Multiline = True
        Me.TextBox52_Script5_Arguments.Name = "TextBox52_Script5_Arguments"
        Me.TextBox52_Script5_Arguments.Size = New System.Drawing.Size(651, 35)
        Me.TextBox52_Script5_Arguments.TabIndex = 19
        '
        'PictureBox52_Script5_Run
        '
        Me.PictureBox52_Script5_Run.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox52_Script5_Run.Image = CType(resources.GetObject("PictureBox52_Script5_Run.Image"), System.Drawing.Image)
        Me.PictureBox52_Script5_Run.Location = New System.Drawing.Point(644, 17)
        Me.PictureBox52_Script5_Run.Name = "PictureBox52_Script5_Run"
        Me.PictureBox52_Script5_Run.Size = New System.Drawing.Size(23, 24)
        Me.PictureBox52_Script5_Run.TabIndex = 50
        Me.PictureBox52_Script5_Run.TabStop = False
        '
        'PictureBox51_Script5_Validate
        '
        Me.PictureBox51_Script5_Validate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox51_Script5_Validate.Image = CType(resources.GetObject("PictureBox51_Script5_Validate.Image"), System.Drawing.Image)
        Me.PictureBox51_Script5_Validate.Location = New System.Drawing.Point(615, 17)
        Me.PictureBox51_Script5_Validate.Name = "PictureBox51_Script5_Validate"
        Me.PictureBox51_Script5_Validate.Size = New System.Drawing.Size(23, 24)
        Me.PictureBox51_Script5_Validate.TabIndex = 49
        Me.PictureBox51_Script5_Validate.TabStop = False
        '
        'TextBox1_OutputSet
        '
        Me.TextBox1_OutputSet.Location = New System.Drawing.Point(388, 36)
        Me.TextBox1_OutputSet.Name = "TextBox1_OutputSet"
        Me.TextBox1_OutputSet.Size = New System.Drawing.Size(320, 20)
        Me.TextBox1_OutputSet.TabIndex = 2
        '
        'OutputSetLabel
        '
        Me.OutputSetLabel.AutoSize = True
        Me.OutputSetLabel.Location = New System.Drawing.Point(386, 17)
        Me.OutputSetLabel.Name = "OutputSetLabel"
        Me.OutputSetLabel.Size = New System.Drawing.Size(37, 13)
        Me.OutputSetLabel.TabIndex = 113
        Me.OutputSetLabel.Text = "SetID:"
        '
        'CheckBox1_AutoRefreshStart
        '
        Me.CheckBox1_AutoRefreshStart.AutoSize = True
        Me.CheckBox1_AutoRefreshStart.Location = New System.Drawing.Point(380, 102)
        Me.CheckBox1_AutoRefreshStart.Name = "CheckBox1_AutoRefreshStart"
        Me.CheckBox1_AutoRefreshStart.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CheckBox1_AutoRefreshStart.Size = New System.Drawing.Size(176, 17)
        Me.CheckBox1_AutoRefreshStart.TabIndex = 114
        Me.CheckBox1_AutoRefreshStart.Text = "Enable Refresh Scripts On Start"
        Me.CheckBox1_AutoRefreshStart.UseVisualStyleBackColor = True
        '
        'ElmeRixPreferenceForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(735, 355)
        Me.ControlBox = False
        Me.Controls.Add(Me.CheckBox1_AutoRefreshStart)
        Me.Controls.Add(Me.OutputSetLabel)
        Me.Controls.Add(Me.TextBox1_OutputSet)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DateTimePicker4_AutoRefreshTime)
        Me.Controls.Add(Me.CheckBox4_AutoRefresh)
        Me.Controls.Add(Me.CheckBox2_ShowGridIndicators)
        Me.Controls.Add(Me.CheckBox1_SaveCredentials)
        Me.Controls.Add(Me.TextBox1_ServerAddress)
        Me.Controls.Add(Me.ServerAddressLabel)
        Me.Controls.Add(Me.Button2_Save)
        Me.Controls.Add(Me.Button1_Cancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ElmeRixPreferenceForm"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Preferences"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.PictureBox10_Script1_Reset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12_Script1_Run, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11_Script1_Validate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.PictureBox20_Script2_Reset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox22_Script2_Run, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox21_Script2_Validate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.PictureBox30_Script3_Reset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox32_Script3_Run, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox31_Script3_Validate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.PictureBox40_Script4_Reset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox42_Script4_Run, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox41_Script4_Validate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        CType(Me.PictureBox50_Script5_Reset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox52_Script5_Run, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox51_Script5_Validate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1_Cancel As System.Windows.Forms.Button
    Friend WithEvents Button2_Save As System.Windows.Forms.Button
    Friend WithEvents ServerAddressLabel As System.Windows.Forms.Label
    Friend WithEvents TextBox1_ServerAddress As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox1_SaveCredentials As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2_ShowGridIndicators As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4_AutoRefresh As System.Windows.Forms.CheckBox
    Friend WithEvents DateTimePicker4_AutoRefreshTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox12_Script1_Arguments As System.Windows.Forms.TextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox22_Script2_Arguments As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox22_Script2_Run As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox21_Script2_Validate As System.Windows.Forms.PictureBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox32_Script3_Arguments As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox32_Script3_Run As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox31_Script3_Validate As System.Windows.Forms.PictureBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox42_Script4_Arguments As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox42_Script4_Run As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox41_Script4_Validate As System.Windows.Forms.PictureBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBox52_Script5_Arguments As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox52_Script5_Run As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox51_Script5_Validate As System.Windows.Forms.PictureBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBox11_Script1_Name As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox12_Script1_Run As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBox11_Script1_Refresh As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox11_Script1_Validate As System.Windows.Forms.PictureBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBox21_Script2_Name As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox21_Script2_Refresh As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBox31_Script3_Name As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox31_Script3_Refresh As System.Windows.Forms.CheckBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBox41_Script4_Name As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox41_Script4_Refresh As System.Windows.Forms.CheckBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBox51_Script5_Name As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox51_Script5_Refresh As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox1_OutputSet As System.Windows.Forms.TextBox
    Friend WithEvents OutputSetLabel As System.Windows.Forms.Label
    Friend WithEvents CheckBox1_AutoRefreshStart As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox10_Script1_Reset As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox20_Script2_Reset As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox30_Script3_Reset As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox40_Script4_Reset As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox50_Script5_Reset As System.Windows.Forms.PictureBox
End Class
