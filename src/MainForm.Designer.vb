Imports System.ComponentModel
Imports Resources

Partial Class MainForm
    Inherits Form

    <DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As ComponentResourceManager = New ComponentResourceManager(GetType(MainForm))
        Me.StatusLabel1 = New ToolStripStatusLabel()
        Me.ProgressBar1 = New ToolStripProgressBar()
        Me.StatusLabel2 = New ToolStripStatusLabel()
        Me.MenuItem1 = New ToolStripMenuItem()
        Me.MenuItem2 = New ToolStripMenuItem()
        Me.MenuItem3 = New ToolStripMenuItem()
        Me.Label1 = New Label()
        Me.Label2 = New Label()
        Me.OpenFileDialog1 = New OpenFileDialog()
        Me.FolderBrowserDialog1 = New FolderBrowserDialog()
        Me.StatusStrip1 = New StatusStrip()
        Me.ProgressLabel = New ToolStripStatusLabel()
        Me.StatusLabel = New ToolStripStatusLabel()
        Me.SwatchPanel = New Panel()
        Me.HuePanel = New Panel()
        Me.SaturationPanel = New Panel()
        Me.BrightnessPanel = New Panel()
        Me.SwatchTopPanel = New Panel()
        Me.HexRadio = New RadioButton()
        Me.PickerPanel = New Panel()
        Me.CancelButton = New Button()
        Me.OkButton = New Button()
        Me.ButtonPanel = New Panel()
        Me.PreviewLabel = New Label()
        Me.AlphaRadio = New RadioButton()
        Me.TintRadio = New RadioButton()
        Me.Panel1 = New Panel()
        Me.ToolbarPanel = New Panel()
        Me.StatusPanel = New Panel()
        Me.SidebarPanel = New Panel()
        Me.FooterPanel = New Panel()
        Me.Label3 = New Label()
        Me.StatusDividerPanel = New Panel()
        Me.Button1 = New Button()
        Me.Button2 = New Button()
        Me.Panel2 = New Panel()
        Me.Label4 = New Label()
        Me.Panel3 = New Panel()
        Me.Label5 = New Label()
        Me.Panel4 = New Panel()
        Me.Label6 = New Label()
        Me.Label7 = New Label()
        Me.Label8 = New Label()
        Me.Label9 = New Label()
        Me.Label10 = New Label()
        Me.Label11 = New Label()
        Me.Label12 = New Label()
        Me.Label13 = New Label()
        Me.Panel5 = New Panel()
        Me.Label14 = New Label()
        Me.Label15 = New Label()
        Me.Label16 = New Label()
        Me.Panel6 = New Panel()
        Me.Panel7 = New Panel()
        Me.Label17 = New Label()
        Me.Label18 = New Label()
        Me.Panel8 = New Panel()
        Me.BackgroundWorker1 = New BackgroundWorker()
        Me.BackgroundWorker2 = New BackgroundWorker()
        Me.TableLayoutPanel1 = New TableLayoutPanel()
        Me.DetailSplitter = New SplitContainer()
        Me.ButtonLayout = New TableLayoutPanel()
        Me.HeaderLabel = New Label()
        Me.MainSplitter = New SplitContainer()
        Me.LayoutPanel = New TableLayoutPanel()
        Me.FileList = New ListView()
        Me.FileNameColumn = New ColumnHeader()
        Me.FileTypeColumn = New ColumnHeader()
        Me.SizeColumn = New ColumnHeader()
        Me.DateColumn = New ColumnHeader()
        Me.SavedPathHeader = New ColumnHeader()
        Me.LeftPanel = New Panel()
        Me.FilterLayout = New TableLayoutPanel()
        Me.FilterCancelButton = New Button()
        Me.FilterOkButton = New Button()
        Me.HelpButton = New Button()
        Me.ResetButton = New Button()
        Me.RightPanel = New Panel()
        Me.RightDividerPanel = New Panel()
        Me.BrowseButton = New Button()
        Me.RightTopBorderPanel = New Panel()
        Me.DetailsPanel = New Panel()
        Me.ContentPanel = New Panel()
        Me.ListPanel = New Panel()
        Me.PathLabel = New Label()
        Me.CountLabel = New Label()
        Me.SizeLabel = New Label()
        Me.SideLayoutPanel = New TableLayoutPanel()
        Me.MainLayout = New TableLayoutPanel()
        Me.TypingErrorCheckBox = New CheckBox()
        Me.MaintainFormattingCheckBox = New CheckBox()
        Me.IncludeSubfoldersCheck = New CheckBox()
        Me.OptionOneCheck = New CheckBox()
        Me.OptionTwoCheck = New CheckBox()
        Me.HintLabel = New Label()
        Me.FooterLabel = New Label()
        Me.FooterLayout = New TableLayoutPanel()
        Me.FooterApplyButton = New Button()
        Me.MainSplitContainer = New SplitContainer()
        Me.FontList = New ListBox()
        Me.HeaderPanel = New Panel()
        Me.MainToolStrip = New ToolStrip()
        Me.OpenButton = New ToolStripButton()
        Me.SaveButton = New ToolStripButton()
        Me.FirstSeparator2 = New ToolStripSeparator()
        Me.ExportButton = New ToolStripButton()
        Me.ClearEmailsButton = New ToolStripButton()
        Me.SecondSeparator2 = New ToolStripSeparator()
        Me.RefreshButton = New ToolStripButton()
        Me.FirstButton = New ToolStripButton()
        Me.SecondSeparator = New ToolStripSeparator()
        Me.CloseButton = New ToolStripButton()
        Me.FontLabel = New ToolStripLabel()
        Me.FontNameCombo = New ToolStripComboBox()
        Me.FirstSeparator = New ToolStripSeparator()
        Me.AddFontButton = New ToolStripButton()
        Me.TargetFontLabel = New ToolStripLabel()
        Me.TargetFontCombo = New ToolStripComboBox()
        Me.ThirdSeparator = New ToolStripSeparator()
        Me.Panel9 = New Panel()
        Me.ColorGroup = New GroupBox()
        Me.FormatCombo = New ComboBox()
        Me.ShowAlphaCheck = New CheckBox()
        Me.ApplyButton = New Button()
        Me.RgbRadio = New RadioButton()
        Me.HsvRadio = New RadioButton()
        Me.PreviewPanel = New Panel()
        Me.Label21 = New Label()
        Me.Label20 = New Label()
        Me.ShowHintsCheck = New CheckBox()
        Me.CheckBox1 = New CheckBox()
        Me.Panel10 = New Panel()
        Me.Panel11 = New Panel()
        Me.Panel12 = New Panel()
        Me.Panel13 = New Panel()
        Me.Panel14 = New Panel()
        Me.Panel15 = New Panel()
        Me.Button3 = New Button()
        Me.Button4 = New Button()
        Me.Panel16 = New Panel()
        Me.Label19 = New Label()
        Me.NameColumn = New ColumnHeader()
        Me.ValueColumn = New ColumnHeader()
        Me.RedColumn = New ColumnHeader()
        Me.GreenColumn = New ColumnHeader()
        Me.BlueColumn = New ColumnHeader()
        Me.AlphaColumn = New ColumnHeader()
        Me.HexColumn = New ColumnHeader()
        Me.HueColumn = New ColumnHeader()
        Me.SaturationColumn = New ColumnHeader()
        Me.BrightnessColumn = New ColumnHeader()
        Me.RgbColumn = New ColumnHeader()
        Me.HsvColumn = New ColumnHeader()
        Me.CodeColumn = New ColumnHeader()
        Me.TitleColumn = New ColumnHeader()
        Me.LabelColumn = New ColumnHeader()
        Me.DescriptionColumn = New ColumnHeader()
        Me.IndexColumn = New ColumnHeader()
        Me.WidthColumn = New ColumnHeader()
        Me.OrderColumn = New ColumnHeader()
        Me.TypeColumn = New ColumnHeader()
        Me.SourceColumn = New ColumnHeader()
        Me.TargetColumn = New ColumnHeader()
        Me.ScopeColumn = New ColumnHeader()
        Me.StateColumn = New ColumnHeader()
        Me.ModeColumn = New ColumnHeader()
        Me.LevelColumn = New ColumnHeader()
        Me.ExtraColumn = New ColumnHeader()
        Me.PaletteDialog = New ColorDialog()
        Me.SaveDialog = New SaveFileDialog()
        Me.NavigationPanel = New Panel()
        Me.TreePanel = New Panel()
        Me.SearchPanel = New Panel()
        Me.SettingsPanel2 = New Panel()
        Me.GroupPanel = New Panel()
        Me.InfoPanel = New Panel()
        Me.InfoLabel = New Label()
        Me.FilterTextBox = New TextBox()
        Me.SuffixLabel = New Label()
        Me.SettingsPanel = New Panel()
        Me.TitleLabel = New Label()
        Me.FontPanel = New Panel()
        Me.TargetPanel = New Panel()
        Me.OverwriteCheckBox = New CheckBox()
        Me.SameFolderCheckBox = New CheckBox()
        Me.CancelButton2 = New Button()
        Me.TargetFolderButton = New Button()
        Me.ProcessButton = New Button()
        Me.TargetFolderText = New TextBox()
        Me.TargetFolderCheckBox = New CheckBox()
        Me.SplitButton1 = New ToolStripSplitButton()
        Me.OtpPanel = New Panel()
        Me.FirstLabel = New Label()
        Me.SecondLabel = New Label()
        Me.StatusStrip1.SuspendLayout()
        Me.SwatchPanel.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.DetailSplitter, ISupportInitialize).BeginInit()
        Me.DetailSplitter.Panel1.SuspendLayout()
        Me.DetailSplitter.Panel2.SuspendLayout()
        Me.DetailSplitter.SuspendLayout()
        Me.ButtonLayout.SuspendLayout()
        CType(Me.MainSplitter, ISupportInitialize).BeginInit()
        Me.MainSplitter.Panel1.SuspendLayout()
        Me.MainSplitter.Panel2.SuspendLayout()
        Me.MainSplitter.SuspendLayout()
        Me.LayoutPanel.SuspendLayout()
        Me.LeftPanel.SuspendLayout()
        Me.FilterLayout.SuspendLayout()
        Me.RightPanel.SuspendLayout()
        Me.SideLayoutPanel.SuspendLayout()
        Me.MainLayout.SuspendLayout()
        Me.FooterLayout.SuspendLayout()
        CType(Me.MainSplitContainer, ISupportInitialize).BeginInit()
        Me.MainSplitContainer.Panel1.SuspendLayout()
        Me.MainSplitContainer.SuspendLayout()
        Me.HeaderPanel.SuspendLayout()
        Me.MainToolStrip.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.ColorGroup.SuspendLayout()
        Me.NavigationPanel.SuspendLayout()
        Me.OtpPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusLabel1
        '
        Me.StatusLabel1.AutoSize = False
        Me.StatusLabel1.Name = StringTable.GetString560()
        Me.StatusLabel1.Size = New Size(467, 17)
        Me.StatusLabel1.Text = StringTable.GetString561()
        Me.StatusLabel1.TextAlign = ContentAlignment.MiddleLeft
        '
        'ProgressBar1
        '
        Me.ProgressBar1.AutoSize = False
        Me.ProgressBar1.Name = StringTable.GetString562()
        Me.ProgressBar1.Size = New Size(150, 16)
        '
        'StatusLabel2
        '
        Me.StatusLabel2.Font = New Font(StringTable.GetString563(), 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.StatusLabel2.ForeColor = Color.DarkBlue
        Me.StatusLabel2.Name = StringTable.GetString564()
        Me.StatusLabel2.Size = New Size(81, 17)
        Me.StatusLabel2.Text = StringTable.GetString565()
        '
        'MenuItem1
        '
        Me.MenuItem1.Name = StringTable.GetString566()
        Me.MenuItem1.Size = New Size(152, 22)
        Me.MenuItem1.Text = StringTable.GetString567()
        '
        'MenuItem2
        '
        Me.MenuItem2.Name = StringTable.GetString568()
        Me.MenuItem2.Size = New Size(152, 22)
        Me.MenuItem2.Text = StringTable.GetString51()
        '
        'MenuItem3
        '
        Me.MenuItem3.Name = StringTable.GetString569()
        Me.MenuItem3.Size = New Size(152, 22)
        Me.MenuItem3.Text = StringTable.GetString570()
        '
        'Label1
        '
        Me.Label1.BackColor = Color.Transparent
        Me.Label1.Cursor = Cursors.Hand
        Me.Label1.Location = New Point(1327, 13)
        Me.Label1.Margin = New Padding(4, 0, 4, 0)
        Me.Label1.Name = StringTable.GetString571()
        Me.Label1.Size = New Size(37, 24)
        Me.Label1.TabIndex = 19
        '
        'Label2
        '
        Me.Label2.BackColor = Color.Transparent
        Me.Label2.Cursor = Cursors.Hand
        Me.Label2.Location = New Point(1368, 13)
        Me.Label2.Margin = New Padding(4, 0, 4, 0)
        Me.Label2.Name = StringTable.GetString572()
        Me.Label2.Size = New Size(37, 24)
        Me.Label2.TabIndex = 18
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = StringTable.GetString573()
        Me.OpenFileDialog1.Multiselect = True
        '
        'FolderBrowserDialog1
        '
        Me.FolderBrowserDialog1.ShowNewFolderButton = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = Color.Transparent
        Me.StatusStrip1.Dock = DockStyle.Fill
        Me.StatusStrip1.Items.AddRange(New ToolStripItem() {Me.ProgressLabel, Me.StatusLabel})
        Me.StatusStrip1.Location = New Point(0, 625)
        Me.StatusStrip1.Name = StringTable.GetString574()
        Me.StatusStrip1.Padding = New Padding(1, 0, 19, 0)
        Me.StatusStrip1.RenderMode = ToolStripRenderMode.Professional
        Me.StatusStrip1.Size = New Size(1012, 20)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 77
        Me.StatusStrip1.Text = StringTable.GetString574()
        '
        'ProgressLabel
        '
        Me.ProgressLabel.AutoSize = False
        Me.ProgressLabel.Font = New Font(StringTable.GetString575(), 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.ProgressLabel.Name = StringTable.GetString576()
        Me.ProgressLabel.Size = New Size(60, 15)
        Me.ProgressLabel.Text = StringTable.GetString577()
        Me.ProgressLabel.TextAlign = ContentAlignment.MiddleLeft
        '
        'StatusLabel
        '
        Me.StatusLabel.AutoSize = False
        Me.StatusLabel.BorderSides = ToolStripStatusLabelBorderSides.Right
        Me.StatusLabel.Font = New Font(StringTable.GetString575(), 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.StatusLabel.Name = StringTable.GetString578()
        Me.StatusLabel.Size = New Size(75, 15)
        Me.StatusLabel.TextAlign = ContentAlignment.MiddleLeft
        '
        'SwatchPanel
        '
        Me.SwatchPanel.BackColor = Color.WhiteSmoke
        Me.SwatchPanel.BorderStyle = BorderStyle.FixedSingle
        Me.SwatchPanel.Controls.Add(Me.HuePanel)
        Me.SwatchPanel.Controls.Add(Me.SaturationPanel)
        Me.SwatchPanel.Controls.Add(Me.BrightnessPanel)
        Me.SwatchPanel.Controls.Add(Me.SwatchTopPanel)
        Me.SwatchPanel.Controls.Add(Me.HexRadio)
        Me.SwatchPanel.Controls.Add(Me.PickerPanel)
        Me.SwatchPanel.Controls.Add(Me.CancelButton)
        Me.SwatchPanel.Controls.Add(Me.OkButton)
        Me.SwatchPanel.Controls.Add(Me.ButtonPanel)
        Me.SwatchPanel.Controls.Add(Me.PreviewLabel)
        Me.SwatchPanel.Controls.Add(Me.AlphaRadio)
        Me.SwatchPanel.Controls.Add(Me.TintRadio)
        Me.SwatchPanel.Location = New Point(111, 210)
        Me.SwatchPanel.Name = StringTable.GetString579()
        Me.SwatchPanel.Size = New Size(281, 198)
        Me.SwatchPanel.TabIndex = 79
        Me.SwatchPanel.Visible = False
        '
        'HuePanel
        '
        Me.HuePanel.BackColor = Color.LightSteelBlue
        Me.HuePanel.Dock = DockStyle.Bottom
        Me.HuePanel.Location = New Point(3, 194)
        Me.HuePanel.Margin = New Padding(4, 3, 4, 3)
        Me.HuePanel.Name = StringTable.GetString580()
        Me.HuePanel.Size = New Size(273, 2)
        Me.HuePanel.TabIndex = 75
        '
        'SaturationPanel
        '
        Me.SaturationPanel.BackColor = Color.LightSteelBlue
        Me.SaturationPanel.Dock = DockStyle.Left
        Me.SaturationPanel.Location = New Point(0, 2)
        Me.SaturationPanel.Margin = New Padding(4, 3, 4, 3)
        Me.SaturationPanel.Name = StringTable.GetString581()
        Me.SaturationPanel.Size = New Size(3, 194)
        Me.SaturationPanel.TabIndex = 74
        '
        'BrightnessPanel
        '
        Me.BrightnessPanel.BackColor = Color.LightSteelBlue
        Me.BrightnessPanel.Dock = DockStyle.Right
        Me.BrightnessPanel.Location = New Point(276, 2)
        Me.BrightnessPanel.Margin = New Padding(4, 3, 4, 3)
        Me.BrightnessPanel.Name = StringTable.GetString582()
        Me.BrightnessPanel.Size = New Size(3, 194)
        Me.BrightnessPanel.TabIndex = 73
        '
        'SwatchTopPanel
        '
        Me.SwatchTopPanel.BackColor = Color.LightSteelBlue
        Me.SwatchTopPanel.Dock = DockStyle.Top
        Me.SwatchTopPanel.Location = New Point(0, 0)
        Me.SwatchTopPanel.Margin = New Padding(4, 3, 4, 3)
        Me.SwatchTopPanel.Name = StringTable.GetString28()
        Me.SwatchTopPanel.Size = New Size(279, 2)
        Me.SwatchTopPanel.TabIndex = 72
        '
        'HexRadio
        '
        Me.HexRadio.AutoSize = True
        Me.HexRadio.Font = New Font(StringTable.GetString583(), 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.HexRadio.ForeColor = Color.Indigo
        Me.HexRadio.Location = New Point(38, 80)
        Me.HexRadio.Name = StringTable.GetString584()
        Me.HexRadio.Size = New Size(113, 22)
        Me.HexRadio.TabIndex = 32
        Me.HexRadio.Text = StringTable.GetString585()
        Me.HexRadio.UseVisualStyleBackColor = True
        '
        'PickerPanel
        '
        Me.PickerPanel.BackColor = Color.Lavender
        Me.PickerPanel.BorderStyle = BorderStyle.FixedSingle
        Me.PickerPanel.Location = New Point(20, 148)
        Me.PickerPanel.Name = StringTable.GetString586()
        Me.PickerPanel.Size = New Size(247, 1)
        Me.PickerPanel.TabIndex = 31
        '
        'CancelButton
        '
        Me.CancelButton.Font = New Font(StringTable.GetString575(), 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.CancelButton.ForeColor = Color.Maroon
        Me.CancelButton.Location = New Point(142, 153)
        Me.CancelButton.Name = StringTable.GetString587()
        Me.CancelButton.Size = New Size(107, 22)
        Me.CancelButton.TabIndex = 30
        Me.CancelButton.Text = StringTable.GetString588()
        Me.CancelButton.UseVisualStyleBackColor = True
        '
        'OkButton
        '
        Me.OkButton.Font = New Font(StringTable.GetString575(), 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.OkButton.ForeColor = Color.Maroon
        Me.OkButton.Location = New Point(37, 153)
        Me.OkButton.Name = StringTable.GetString589()
        Me.OkButton.Size = New Size(100, 22)
        Me.OkButton.TabIndex = 29
        Me.OkButton.Text = StringTable.GetString590()
        Me.OkButton.UseVisualStyleBackColor = True
        '
        'ButtonPanel
        '
        Me.ButtonPanel.BackColor = Color.Lavender
        Me.ButtonPanel.BorderStyle = BorderStyle.FixedSingle
        Me.ButtonPanel.Location = New Point(20, 36)
        Me.ButtonPanel.Name = StringTable.GetString591()
        Me.ButtonPanel.Size = New Size(247, 1)
        Me.ButtonPanel.TabIndex = 5
        '
        'PreviewLabel
        '
        Me.PreviewLabel.AutoSize = True
        Me.PreviewLabel.Font = New Font(StringTable.GetString583(), 15.75!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.PreviewLabel.ForeColor = Color.Maroon
        Me.PreviewLabel.Location = New Point(12, 7)
        Me.PreviewLabel.Name = StringTable.GetString592()
        Me.PreviewLabel.Size = New Size(170, 27)
        Me.PreviewLabel.TabIndex = 4
        Me.PreviewLabel.Text = StringTable.GetString593()
        '
        'AlphaRadio
        '
        Me.AlphaRadio.AutoSize = True
        Me.AlphaRadio.Font = New Font(StringTable.GetString583(), 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.AlphaRadio.ForeColor = Color.Indigo
        Me.AlphaRadio.Location = New Point(38, 109)
        Me.AlphaRadio.Name = StringTable.GetString594()
        Me.AlphaRadio.Size = New Size(135, 22)
        Me.AlphaRadio.TabIndex = 1
        Me.AlphaRadio.Text = StringTable.GetString595()
        Me.AlphaRadio.UseVisualStyleBackColor = True
        '
        'TintRadio
        '
        Me.TintRadio.AutoSize = True
        Me.TintRadio.Checked = True
        Me.TintRadio.Font = New Font(StringTable.GetString583(), 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.TintRadio.ForeColor = Color.Indigo
        Me.TintRadio.Location = New Point(38, 48)
        Me.TintRadio.Name = StringTable.GetString596()
        Me.TintRadio.Size = New Size(128, 22)
        Me.TintRadio.TabIndex = 0
        Me.TintRadio.TabStop = True
        Me.TintRadio.Text = StringTable.GetString597()
        Me.TintRadio.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = Color.WhiteSmoke
        Me.Panel1.BorderStyle = BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.ToolbarPanel)
        Me.Panel1.Controls.Add(Me.StatusPanel)
        Me.Panel1.Controls.Add(Me.SidebarPanel)
        Me.Panel1.Controls.Add(Me.FooterPanel)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.StatusDividerPanel)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Location = New Point(106, 234)
        Me.Panel1.Name = StringTable.GetString598()
        Me.Panel1.Size = New Size(281, 135)
        Me.Panel1.TabIndex = 108
        Me.Panel1.Visible = False
        '
        'ToolbarPanel
        '
        Me.ToolbarPanel.BackColor = Color.LightSteelBlue
        Me.ToolbarPanel.Dock = DockStyle.Top
        Me.ToolbarPanel.Location = New Point(3, 0)
        Me.ToolbarPanel.Margin = New Padding(4, 3, 4, 3)
        Me.ToolbarPanel.Name = StringTable.GetString599()
        Me.ToolbarPanel.Size = New Size(273, 2)
        Me.ToolbarPanel.TabIndex = 72
        '
        'StatusPanel
        '
        Me.StatusPanel.BackColor = Color.LightSteelBlue
        Me.StatusPanel.Dock = DockStyle.Bottom
        Me.StatusPanel.Location = New Point(3, 131)
        Me.StatusPanel.Margin = New Padding(4, 3, 4, 3)
        Me.StatusPanel.Name = StringTable.GetString600()
        Me.StatusPanel.Size = New Size(273, 2)
        Me.StatusPanel.TabIndex = 71
        '
        'SidebarPanel
        '
        Me.SidebarPanel.BackColor = Color.LightSteelBlue
        Me.SidebarPanel.Dock = DockStyle.Left
        Me.SidebarPanel.Location = New Point(0, 0)
        Me.SidebarPanel.Margin = New Padding(4, 3, 4, 3)
        Me.SidebarPanel.Name = StringTable.GetString601()
        Me.SidebarPanel.Size = New Size(3, 133)
        Me.SidebarPanel.TabIndex = 68
        '
        'FooterPanel
        '
        Me.FooterPanel.BackColor = Color.LightSteelBlue
        Me.FooterPanel.Dock = DockStyle.Right
        Me.FooterPanel.Location = New Point(276, 0)
        Me.FooterPanel.Margin = New Padding(4, 3, 4, 3)
        Me.FooterPanel.Name = StringTable.GetString602()
        Me.FooterPanel.Size = New Size(3, 133)
        Me.FooterPanel.TabIndex = 67
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New Font(StringTable.GetString583(), 11.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = Color.Indigo
        Me.Label3.Location = New Point(49, 52)
        Me.Label3.Name = StringTable.GetString603()
        Me.Label3.Size = New Size(153, 20)
        Me.Label3.TabIndex = 32
        Me.Label3.Text = StringTable.GetString604()
        '
        'StatusDividerPanel
        '
        Me.StatusDividerPanel.BackColor = Color.Lavender
        Me.StatusDividerPanel.BorderStyle = BorderStyle.FixedSingle
        Me.StatusDividerPanel.Location = New Point(14, 85)
        Me.StatusDividerPanel.Name = StringTable.GetString4()
        Me.StatusDividerPanel.Size = New Size(252, 1)
        Me.StatusDividerPanel.TabIndex = 31
        '
        'Button1
        '
        Me.Button1.Font = New Font(StringTable.GetString575(), 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = Color.Maroon
        Me.Button1.Location = New Point(145, 95)
        Me.Button1.Name = StringTable.GetString605()
        Me.Button1.Size = New Size(50, 22)
        Me.Button1.TabIndex = 30
        Me.Button1.Text = StringTable.GetString606()
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New Font(StringTable.GetString575(), 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = Color.Maroon
        Me.Button2.Location = New Point(82, 95)
        Me.Button2.Name = StringTable.GetString607()
        Me.Button2.Size = New Size(61, 22)
        Me.Button2.TabIndex = 29
        Me.Button2.Text = StringTable.GetString608()
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = Color.Lavender
        Me.Panel2.BorderStyle = BorderStyle.FixedSingle
        Me.Panel2.Location = New Point(14, 36)
        Me.Panel2.Name = StringTable.GetString609()
        Me.Panel2.Size = New Size(254, 1)
        Me.Panel2.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New Font(StringTable.GetString583(), 15.75!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = Color.Maroon
        Me.Label4.Image = CType(ImageResources.ReportImage, Image)
        Me.Label4.ImageAlign = ContentAlignment.MiddleLeft
        Me.Label4.Location = New Point(14, 6)
        Me.Label4.Name = StringTable.GetString610()
        Me.Label4.Size = New Size(194, 27)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = StringTable.GetString611()
        '
        'Panel3
        '
        Me.Panel3.BackColor = Color.Maroon
        Me.Panel3.Location = New Point(13, 79)
        Me.Panel3.Margin = New Padding(4, 3, 4, 3)
        Me.Panel3.Name = StringTable.GetString612()
        Me.Panel3.Size = New Size(270, 1)
        Me.Panel3.TabIndex = 18
        '
        'Label5
        '
        Me.Label5.Font = New Font(StringTable.GetString9(), 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New Point(12, 25)
        Me.Label5.Margin = New Padding(4, 0, 4, 0)
        Me.Label5.Name = StringTable.GetString613()
        Me.Label5.Size = New Size(147, 14)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = StringTable.GetString614()
        Me.Label5.TextAlign = ContentAlignment.MiddleRight
        '
        'Panel4
        '
        Me.Panel4.BackColor = Color.Maroon
        Me.Panel4.Location = New Point(13, 41)
        Me.Panel4.Margin = New Padding(4, 3, 4, 3)
        Me.Panel4.Name = StringTable.GetString615()
        Me.Panel4.Size = New Size(270, 1)
        Me.Panel4.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.Font = New Font(StringTable.GetString9(), 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New Point(160, 101)
        Me.Label6.Margin = New Padding(4, 0, 4, 0)
        Me.Label6.Name = StringTable.GetString616()
        Me.Label6.Size = New Size(125, 14)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = StringTable.GetString617()
        Me.Label6.TextAlign = ContentAlignment.MiddleLeft
        Me.Label6.UseMnemonic = False
        '
        'Label7
        '
        Me.Label7.Font = New Font(StringTable.GetString9(), 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New Point(160, 82)
        Me.Label7.Margin = New Padding(4, 0, 4, 0)
        Me.Label7.Name = StringTable.GetString618()
        Me.Label7.Size = New Size(117, 14)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = StringTable.GetString617()
        Me.Label7.TextAlign = ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Font = New Font(StringTable.GetString9(), 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New Point(160, 63)
        Me.Label8.Margin = New Padding(4, 0, 4, 0)
        Me.Label8.Name = StringTable.GetString619()
        Me.Label8.Size = New Size(117, 14)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = StringTable.GetString617()
        Me.Label8.TextAlign = ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Font = New Font(StringTable.GetString9(), 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New Point(160, 120)
        Me.Label9.Margin = New Padding(4, 0, 4, 0)
        Me.Label9.Name = StringTable.GetString620()
        Me.Label9.Size = New Size(117, 15)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = StringTable.GetString617()
        Me.Label9.TextAlign = ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Font = New Font(StringTable.GetString9(), 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New Point(7, 82)
        Me.Label10.Margin = New Padding(4, 0, 4, 0)
        Me.Label10.Name = StringTable.GetString621()
        Me.Label10.Size = New Size(152, 14)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = StringTable.GetString622()
        Me.Label10.TextAlign = ContentAlignment.MiddleRight
        Me.Label10.UseMnemonic = False
        '
        'Label11
        '
        Me.Label11.Font = New Font(StringTable.GetString9(), 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New Point(160, 44)
        Me.Label11.Margin = New Padding(4, 0, 4, 0)
        Me.Label11.Name = StringTable.GetString623()
        Me.Label11.Size = New Size(117, 14)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = StringTable.GetString617()
        Me.Label11.TextAlign = ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.Font = New Font(StringTable.GetString9(), 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New Point(12, 44)
        Me.Label12.Margin = New Padding(4, 0, 4, 0)
        Me.Label12.Name = StringTable.GetString624()
        Me.Label12.Size = New Size(147, 14)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = StringTable.GetString625()
        Me.Label12.TextAlign = ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Font = New Font(StringTable.GetString9(), 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New Point(160, 140)
        Me.Label13.Margin = New Padding(4, 0, 4, 0)
        Me.Label13.Name = StringTable.GetString626()
        Me.Label13.Size = New Size(117, 14)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = StringTable.GetString617()
        Me.Label13.TextAlign = ContentAlignment.MiddleLeft
        '
        'Panel5
        '
        Me.Panel5.BackColor = Color.Maroon
        Me.Panel5.Location = New Point(13, 137)
        Me.Panel5.Margin = New Padding(4, 3, 4, 3)
        Me.Panel5.Name = StringTable.GetString627()
        Me.Panel5.Size = New Size(270, 1)
        Me.Panel5.TabIndex = 15
        '
        'Label14
        '
        Me.Label14.Font = New Font(StringTable.GetString9(), 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New Point(160, 25)
        Me.Label14.Margin = New Padding(4, 0, 4, 0)
        Me.Label14.Name = StringTable.GetString628()
        Me.Label14.Size = New Size(117, 14)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = StringTable.GetString617()
        Me.Label14.TextAlign = ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.Font = New Font(StringTable.GetString9(), 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New Point(12, 63)
        Me.Label15.Margin = New Padding(4, 0, 4, 0)
        Me.Label15.Name = StringTable.GetString629()
        Me.Label15.Size = New Size(147, 14)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = StringTable.GetString630()
        Me.Label15.TextAlign = ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.Font = New Font(StringTable.GetString9(), 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New Point(12, 140)
        Me.Label16.Margin = New Padding(4, 0, 4, 0)
        Me.Label16.Name = StringTable.GetString631()
        Me.Label16.Size = New Size(147, 14)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = StringTable.GetString632()
        Me.Label16.TextAlign = ContentAlignment.MiddleRight
        '
        'Panel6
        '
        Me.Panel6.BackColor = Color.Maroon
        Me.Panel6.Location = New Point(13, 117)
        Me.Panel6.Margin = New Padding(4, 3, 4, 3)
        Me.Panel6.Name = StringTable.GetString633()
        Me.Panel6.Size = New Size(270, 1)
        Me.Panel6.TabIndex = 14
        '
        'Panel7
        '
        Me.Panel7.BackColor = Color.Maroon
        Me.Panel7.Location = New Point(13, 60)
        Me.Panel7.Margin = New Padding(4, 3, 4, 3)
        Me.Panel7.Name = StringTable.GetString634()
        Me.Panel7.Size = New Size(270, 1)
        Me.Panel7.TabIndex = 12
        '
        'Label17
        '
        Me.Label17.Font = New Font(StringTable.GetString9(), 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New Point(4, 101)
        Me.Label17.Margin = New Padding(4, 0, 4, 0)
        Me.Label17.Name = StringTable.GetString635()
        Me.Label17.Size = New Size(155, 14)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = StringTable.GetString636()
        Me.Label17.TextAlign = ContentAlignment.MiddleRight
        Me.Label17.UseMnemonic = False
        '
        'Label18
        '
        Me.Label18.Font = New Font(StringTable.GetString9(), 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New Point(12, 120)
        Me.Label18.Margin = New Padding(4, 0, 4, 0)
        Me.Label18.Name = StringTable.GetString637()
        Me.Label18.Size = New Size(147, 15)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = StringTable.GetString638()
        Me.Label18.TextAlign = ContentAlignment.MiddleRight
        '
        'Panel8
        '
        Me.Panel8.BackColor = Color.Maroon
        Me.Panel8.Location = New Point(13, 98)
        Me.Panel8.Margin = New Padding(4, 3, 4, 3)
        Me.Panel8.Name = StringTable.GetString639()
        Me.Panel8.Size = New Size(270, 1)
        Me.Panel8.TabIndex = 13
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.StatusStrip1, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.DetailSplitter, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.HeaderPanel, 0, 0)
        Me.TableLayoutPanel1.Dock = DockStyle.Fill
        Me.TableLayoutPanel1.GrowStyle = TableLayoutPanelGrowStyle.FixedSize
        Me.TableLayoutPanel1.Location = New Point(0, 0)
        Me.TableLayoutPanel1.Name = StringTable.GetString640()
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Absolute, 31.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New Size(1012, 645)
        Me.TableLayoutPanel1.TabIndex = 109
        '
        'DetailSplitter
        '
        Me.DetailSplitter.Dock = DockStyle.Fill
        Me.DetailSplitter.Location = New Point(3, 34)
        Me.DetailSplitter.Name = StringTable.GetString641()
        '
        'DetailSplitter.Panel1
        '
        Me.DetailSplitter.Panel1.Controls.Add(Me.ButtonLayout)
        '
        'DetailSplitter.Panel2
        '
        Me.DetailSplitter.Panel2.Controls.Add(Me.SideLayoutPanel)
        Me.DetailSplitter.Size = New Size(1006, 588)
        Me.DetailSplitter.SplitterDistance = 658
        Me.DetailSplitter.TabIndex = 114
        '
        'ButtonLayout
        '
        Me.ButtonLayout.ColumnCount = 1
        Me.ButtonLayout.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50.0!))
        Me.ButtonLayout.Controls.Add(Me.HeaderLabel, 0, 0)
        Me.ButtonLayout.Controls.Add(Me.MainSplitter, 0, 1)
        Me.ButtonLayout.Dock = DockStyle.Fill
        Me.ButtonLayout.Location = New Point(0, 0)
        Me.ButtonLayout.Name = StringTable.GetString642()
        Me.ButtonLayout.RowCount = 2
        Me.ButtonLayout.RowStyles.Add(New RowStyle(SizeType.Percent, 6.378987!))
        Me.ButtonLayout.RowStyles.Add(New RowStyle(SizeType.Percent, 93.62101!))
        Me.ButtonLayout.RowStyles.Add(New RowStyle(SizeType.Absolute, 20.0!))
        Me.ButtonLayout.RowStyles.Add(New RowStyle(SizeType.Absolute, 20.0!))
        Me.ButtonLayout.Size = New Size(658, 588)
        Me.ButtonLayout.TabIndex = 0
        '
        'HeaderLabel
        '
        Me.HeaderLabel.BackColor = Color.Transparent
        Me.HeaderLabel.Dock = DockStyle.Fill
        Me.HeaderLabel.Font = New Font(StringTable.GetString583(), 12.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.HeaderLabel.ForeColor = Color.Firebrick
        Me.HeaderLabel.Image = CType(ImageResources.FilesImage, Image)
        Me.HeaderLabel.ImageAlign = ContentAlignment.MiddleLeft
        Me.HeaderLabel.Location = New Point(4, 0)
        Me.HeaderLabel.Margin = New Padding(4, 0, 4, 0)
        Me.HeaderLabel.Name = StringTable.GetString643()
        Me.HeaderLabel.Size = New Size(650, 37)
        Me.HeaderLabel.TabIndex = 110
        Me.HeaderLabel.Text = StringTable.GetString644()
        Me.HeaderLabel.TextAlign = ContentAlignment.MiddleLeft
        '
        'MainSplitter
        '
        Me.MainSplitter.Dock = DockStyle.Fill
        Me.MainSplitter.Location = New Point(3, 40)
        Me.MainSplitter.Name = StringTable.GetString645()
        Me.MainSplitter.Orientation = Orientation.Horizontal
        '
        'MainSplitter.Panel1
        '
        Me.MainSplitter.Panel1.Controls.Add(Me.LayoutPanel)
        Me.MainSplitter.Panel1MinSize = 80
        '
        'MainSplitter.Panel2
        '
        Me.MainSplitter.Panel2.Controls.Add(Me.LeftPanel)
        Me.MainSplitter.Panel2MinSize = 20
        Me.MainSplitter.Size = New Size(652, 545)
        Me.MainSplitter.SplitterDistance = 497
        Me.MainSplitter.TabIndex = 112
        '
        'LayoutPanel
        '
        Me.LayoutPanel.ColumnCount = 1
        Me.LayoutPanel.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100.0!))
        Me.LayoutPanel.Controls.Add(Me.FileList, 0, 0)
        Me.LayoutPanel.Dock = DockStyle.Fill
        Me.LayoutPanel.Location = New Point(0, 0)
        Me.LayoutPanel.Name = StringTable.GetString646()
        Me.LayoutPanel.RowCount = 1
        Me.LayoutPanel.RowStyles.Add(New RowStyle(SizeType.Percent, 100.0!))
        Me.LayoutPanel.Size = New Size(652, 497)
        Me.LayoutPanel.TabIndex = 0
        '
        'FileList
        '
        Me.FileList.Columns.AddRange(New ColumnHeader() {Me.FileNameColumn, Me.FileTypeColumn, Me.SizeColumn, Me.DateColumn, Me.SavedPathHeader})
        Me.FileList.Dock = DockStyle.Fill
        Me.FileList.Font = New Font(StringTable.GetString9(), 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.FileList.FullRowSelect = True
        Me.FileList.GridLines = True
        Me.FileList.Location = New Point(4, 3)
        Me.FileList.Margin = New Padding(4, 3, 4, 3)
        Me.FileList.Name = StringTable.GetString647()
        Me.FileList.Size = New Size(644, 491)
        Me.FileList.TabIndex = 114
        Me.FileList.UseCompatibleStateImageBehavior = False
        Me.FileList.View = View.Details
        '
        'FileNameColumn
        '
        Me.FileNameColumn.Text = StringTable.GetString648()
        Me.FileNameColumn.Width = 225
        '
        'FileTypeColumn
        '
        Me.FileTypeColumn.Text = StringTable.GetString649()
        Me.FileTypeColumn.Width = 0
        '
        'SizeColumn
        '
        Me.SizeColumn.Text = StringTable.GetString650()
        Me.SizeColumn.Width = 98
        '
        'DateColumn
        '
        Me.DateColumn.Text = StringTable.GetString651()
        Me.DateColumn.Width = 201
        '
        'SavedPathHeader
        '
        Me.SavedPathHeader.Text = StringTable.GetString652()
        Me.SavedPathHeader.Width = 0
        '
        'LeftPanel
        '
        Me.LeftPanel.Controls.Add(Me.FilterLayout)
        Me.LeftPanel.Controls.Add(Me.RightPanel)
        Me.LeftPanel.Dock = DockStyle.Fill
        Me.LeftPanel.Location = New Point(0, 0)
        Me.LeftPanel.Name = StringTable.GetString653()
        Me.LeftPanel.Size = New Size(652, 44)
        Me.LeftPanel.TabIndex = 0
        '
        'FilterLayout
        '
        Me.FilterLayout.ColumnCount = 4
        Me.FilterLayout.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 22.33607!))
        Me.FilterLayout.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 23.56557!))
        Me.FilterLayout.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 22.04409!))
        Me.FilterLayout.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 32.26453!))
        Me.FilterLayout.Controls.Add(Me.FilterCancelButton, 0, 0)
        Me.FilterLayout.Controls.Add(Me.FilterOkButton, 0, 0)
        Me.FilterLayout.Controls.Add(Me.HelpButton, 0, 0)
        Me.FilterLayout.Controls.Add(Me.ResetButton, 3, 0)
        Me.FilterLayout.Dock = DockStyle.Fill
        Me.FilterLayout.Location = New Point(0, 0)
        Me.FilterLayout.Name = StringTable.GetString1()
        Me.FilterLayout.RowCount = 1
        Me.FilterLayout.RowStyles.Add(New RowStyle(SizeType.Percent, 100.0!))
        Me.FilterLayout.Size = New Size(652, 44)
        Me.FilterLayout.TabIndex = 111
        '
        'FilterCancelButton
        '
        Me.FilterCancelButton.Dock = DockStyle.Fill
        Me.FilterCancelButton.Font = New Font(StringTable.GetString9(), 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.FilterCancelButton.ForeColor = Color.Indigo
        Me.FilterCancelButton.Image = CType(ImageResources.ToolImage, Image)
        Me.FilterCancelButton.Location = New Point(301, 3)
        Me.FilterCancelButton.Name = StringTable.GetString654()
        Me.FilterCancelButton.Size = New Size(137, 38)
        Me.FilterCancelButton.TabIndex = 14
        Me.FilterCancelButton.Text = StringTable.GetString655()
        Me.FilterCancelButton.TextImageRelation = TextImageRelation.ImageBeforeText
        Me.FilterCancelButton.UseVisualStyleBackColor = True
        '
        'FilterOkButton
        '
        Me.FilterOkButton.BackColor = SystemColors.Control
        Me.FilterOkButton.Dock = DockStyle.Fill
        Me.FilterOkButton.FlatAppearance.BorderColor = Color.Silver
        Me.FilterOkButton.FlatAppearance.MouseOverBackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.FilterOkButton.Font = New Font(StringTable.GetString9(), 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.FilterOkButton.ForeColor = Color.Indigo
        Me.FilterOkButton.Image = CType(ImageResources.DeleteImage, Image)
        Me.FilterOkButton.Location = New Point(148, 3)
        Me.FilterOkButton.Name = StringTable.GetString656()
        Me.FilterOkButton.Size = New Size(147, 38)
        Me.FilterOkButton.TabIndex = 11
        Me.FilterOkButton.Text = StringTable.GetString657()
        Me.FilterOkButton.TextImageRelation = TextImageRelation.ImageBeforeText
        Me.FilterOkButton.UseVisualStyleBackColor = True
        '
        'HelpButton
        '
        Me.HelpButton.AutoEllipsis = True
        Me.HelpButton.BackColor = SystemColors.Control
        Me.HelpButton.BackgroundImageLayout = ImageLayout.Center
        Me.HelpButton.Dock = DockStyle.Fill
        Me.HelpButton.FlatAppearance.BorderColor = Color.Silver
        Me.HelpButton.FlatAppearance.MouseOverBackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.HelpButton.Font = New Font(StringTable.GetString9(), 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.HelpButton.ForeColor = Color.Indigo
        Me.HelpButton.Image = CType(resources.GetObject(StringTable.GetString658()), Image)
        Me.HelpButton.Location = New Point(3, 3)
        Me.HelpButton.Name = StringTable.GetString659()
        Me.HelpButton.Size = New Size(139, 38)
        Me.HelpButton.TabIndex = 10
        Me.HelpButton.Tag = StringTable.GetString34()
        Me.HelpButton.Text = StringTable.GetString660()
        Me.HelpButton.TextImageRelation = TextImageRelation.ImageBeforeText
        Me.HelpButton.UseMnemonic = False
        Me.HelpButton.UseVisualStyleBackColor = True
        '
        'ResetButton
        '
        Me.ResetButton.Dock = DockStyle.Fill
        Me.ResetButton.Font = New Font(StringTable.GetString9(), 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.ResetButton.ForeColor = Color.Indigo
        Me.ResetButton.Image = CType(ImageResources.AddImage, Image)
        Me.ResetButton.ImageAlign = ContentAlignment.MiddleRight
        Me.ResetButton.Location = New Point(444, 3)
        Me.ResetButton.Name = StringTable.GetString661()
        Me.ResetButton.Size = New Size(205, 38)
        Me.ResetButton.TabIndex = 13
        Me.ResetButton.Text = StringTable.GetString662()
        Me.ResetButton.TextImageRelation = TextImageRelation.ImageBeforeText
        Me.ResetButton.UseVisualStyleBackColor = True
        '
        'RightPanel
        '
        Me.RightPanel.BackColor = Color.White
        Me.RightPanel.Controls.Add(Me.RightDividerPanel)
        Me.RightPanel.Controls.Add(Me.BrowseButton)
        Me.RightPanel.Controls.Add(Me.RightTopBorderPanel)
        Me.RightPanel.Controls.Add(Me.DetailsPanel)
        Me.RightPanel.Controls.Add(Me.ContentPanel)
        Me.RightPanel.Controls.Add(Me.ListPanel)
        Me.RightPanel.Controls.Add(Me.PathLabel)
        Me.RightPanel.Controls.Add(Me.CountLabel)
        Me.RightPanel.Controls.Add(Me.SizeLabel)
        Me.RightPanel.Dock = DockStyle.Fill
        Me.RightPanel.Location = New Point(0, 0)
        Me.RightPanel.Margin = New Padding(4, 3, 4, 3)
        Me.RightPanel.Name = StringTable.GetString663()
        Me.RightPanel.Size = New Size(652, 44)
        Me.RightPanel.TabIndex = 112
        Me.RightPanel.Visible = False
        '
        'RightDividerPanel
        '
        Me.RightDividerPanel.BackColor = Color.DarkGray
        Me.RightDividerPanel.Location = New Point(219, 6)
        Me.RightDividerPanel.Margin = New Padding(4, 3, 4, 3)
        Me.RightDividerPanel.Name = StringTable.GetString664()
        Me.RightDividerPanel.Size = New Size(1, 32)
        Me.RightDividerPanel.TabIndex = 72
        '
        'BrowseButton
        '
        Me.BrowseButton.Font = New Font(StringTable.GetString9(), 9.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.BrowseButton.ForeColor = Color.DarkRed
        Me.BrowseButton.Location = New Point(120, 5)
        Me.BrowseButton.Margin = New Padding(4, 3, 4, 3)
        Me.BrowseButton.Name = StringTable.GetString665()
        Me.BrowseButton.Size = New Size(87, 33)
        Me.BrowseButton.TabIndex = 13
        Me.BrowseButton.Text = StringTable.GetString666()
        Me.BrowseButton.UseVisualStyleBackColor = True
        '
        'RightTopBorderPanel
        '
        Me.RightTopBorderPanel.BackColor = Color.AliceBlue
        Me.RightTopBorderPanel.Dock = DockStyle.Top
        Me.RightTopBorderPanel.Location = New Point(1, 0)
        Me.RightTopBorderPanel.Margin = New Padding(4, 3, 4, 3)
        Me.RightTopBorderPanel.Name = StringTable.GetString667()
        Me.RightTopBorderPanel.Size = New Size(650, 1)
        Me.RightTopBorderPanel.TabIndex = 71
        '
        'DetailsPanel
        '
        Me.DetailsPanel.BackColor = Color.AliceBlue
        Me.DetailsPanel.Dock = DockStyle.Bottom
        Me.DetailsPanel.Location = New Point(1, 43)
        Me.DetailsPanel.Margin = New Padding(4, 3, 4, 3)
        Me.DetailsPanel.Name = StringTable.GetString668()
        Me.DetailsPanel.Size = New Size(650, 1)
        Me.DetailsPanel.TabIndex = 70
        '
        'ContentPanel
        '
        Me.ContentPanel.BackColor = Color.AliceBlue
        Me.ContentPanel.Dock = DockStyle.Right
        Me.ContentPanel.Location = New Point(651, 0)
        Me.ContentPanel.Margin = New Padding(4, 3, 4, 3)
        Me.ContentPanel.Name = StringTable.GetString669()
        Me.ContentPanel.Size = New Size(1, 44)
        Me.ContentPanel.TabIndex = 66
        '
        'ListPanel
        '
        Me.ListPanel.BackColor = Color.AliceBlue
        Me.ListPanel.Dock = DockStyle.Left
        Me.ListPanel.Location = New Point(0, 0)
        Me.ListPanel.Margin = New Padding(4, 3, 4, 3)
        Me.ListPanel.Name = StringTable.GetString670()
        Me.ListPanel.Size = New Size(1, 44)
        Me.ListPanel.TabIndex = 65
        '
        'PathLabel
        '
        Me.PathLabel.BackColor = Color.Transparent
        Me.PathLabel.Font = New Font(StringTable.GetString575(), 9.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.PathLabel.ForeColor = Color.IndianRed
        Me.PathLabel.Image = CType(ImageResources.TipImage, Image)
        Me.PathLabel.Location = New Point(1, 22)
        Me.PathLabel.Margin = New Padding(4, 0, 4, 0)
        Me.PathLabel.Name = StringTable.GetString671()
        Me.PathLabel.Size = New Size(115, 16)
        Me.PathLabel.TabIndex = 23
        '
        'CountLabel
        '
        Me.CountLabel.BackColor = Color.Transparent
        Me.CountLabel.Font = New Font(StringTable.GetString575(), 9.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.CountLabel.ForeColor = Color.IndianRed
        Me.CountLabel.ImageAlign = ContentAlignment.MiddleRight
        Me.CountLabel.Location = New Point(4, 3)
        Me.CountLabel.Margin = New Padding(4, 0, 4, 0)
        Me.CountLabel.Name = StringTable.GetString672()
        Me.CountLabel.Size = New Size(133, 16)
        Me.CountLabel.TabIndex = 23
        Me.CountLabel.Text = StringTable.GetString673()
        '
        'SizeLabel
        '
        Me.SizeLabel.AutoSize = True
        Me.SizeLabel.BackColor = Color.Transparent
        Me.SizeLabel.Font = New Font(StringTable.GetString575(), 9.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.SizeLabel.ForeColor = Color.IndianRed
        Me.SizeLabel.ImageAlign = ContentAlignment.MiddleRight
        Me.SizeLabel.Location = New Point(237, 10)
        Me.SizeLabel.Margin = New Padding(4, 0, 4, 0)
        Me.SizeLabel.Name = StringTable.GetString674()
        Me.SizeLabel.Size = New Size(84, 14)
        Me.SizeLabel.TabIndex = 23
        Me.SizeLabel.Text = StringTable.GetString403()
        '
        'SideLayoutPanel
        '
        Me.SideLayoutPanel.ColumnCount = 1
        Me.SideLayoutPanel.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100.0!))
        Me.SideLayoutPanel.Controls.Add(Me.MainLayout, 0, 3)
        Me.SideLayoutPanel.Controls.Add(Me.HintLabel, 0, 2)
        Me.SideLayoutPanel.Controls.Add(Me.FooterLabel, 0, 0)
        Me.SideLayoutPanel.Controls.Add(Me.FooterLayout, 0, 4)
        Me.SideLayoutPanel.Controls.Add(Me.MainSplitContainer, 0, 1)
        Me.SideLayoutPanel.Dock = DockStyle.Fill
        Me.SideLayoutPanel.Location = New Point(0, 0)
        Me.SideLayoutPanel.Name = StringTable.GetString675()
        Me.SideLayoutPanel.RowCount = 5
        Me.SideLayoutPanel.RowStyles.Add(New RowStyle(SizeType.Percent, 11.76471!))
        Me.SideLayoutPanel.RowStyles.Add(New RowStyle(SizeType.Percent, 88.23529!))
        Me.SideLayoutPanel.RowStyles.Add(New RowStyle(SizeType.Absolute, 33.0!))
        Me.SideLayoutPanel.RowStyles.Add(New RowStyle(SizeType.Absolute, 236.0!))
        Me.SideLayoutPanel.RowStyles.Add(New RowStyle(SizeType.Absolute, 43.0!))
        Me.SideLayoutPanel.RowStyles.Add(New RowStyle(SizeType.Absolute, 20.0!))
        Me.SideLayoutPanel.Size = New Size(344, 588)
        Me.SideLayoutPanel.TabIndex = 110
        '
        'MainLayout
        '
        Me.MainLayout.ColumnCount = 1
        Me.MainLayout.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100.0!))
        Me.MainLayout.Controls.Add(Me.TypingErrorCheckBox, 0, 4)
        Me.MainLayout.Controls.Add(Me.MaintainFormattingCheckBox, 0, 3)
        Me.MainLayout.Controls.Add(Me.IncludeSubfoldersCheck, 0, 2)
        Me.MainLayout.Controls.Add(Me.OptionOneCheck, 0, 0)
        Me.MainLayout.Controls.Add(Me.OptionTwoCheck, 0, 1)
        Me.MainLayout.Dock = DockStyle.Fill
        Me.MainLayout.Location = New Point(3, 311)
        Me.MainLayout.Name = StringTable.GetString676()
        Me.MainLayout.RowCount = 5
        Me.MainLayout.RowStyles.Add(New RowStyle(SizeType.Percent, 20.0!))
        Me.MainLayout.RowStyles.Add(New RowStyle(SizeType.Percent, 20.0!))
        Me.MainLayout.RowStyles.Add(New RowStyle(SizeType.Percent, 20.0!))
        Me.MainLayout.RowStyles.Add(New RowStyle(SizeType.Percent, 20.0!))
        Me.MainLayout.RowStyles.Add(New RowStyle(SizeType.Percent, 20.0!))
        Me.MainLayout.Size = New Size(338, 230)
        Me.MainLayout.TabIndex = 18
        '
        'TypingErrorCheckBox
        '
        Me.TypingErrorCheckBox.Checked = True
        Me.TypingErrorCheckBox.CheckState = CheckState.Checked
        Me.TypingErrorCheckBox.Dock = DockStyle.Fill
        Me.TypingErrorCheckBox.ForeColor = Color.Maroon
        Me.TypingErrorCheckBox.Location = New Point(3, 187)
        Me.TypingErrorCheckBox.Name = StringTable.GetString677()
        Me.TypingErrorCheckBox.Size = New Size(332, 40)
        Me.TypingErrorCheckBox.TabIndex = 19
        Me.TypingErrorCheckBox.Text = StringTable.GetString678()
        Me.TypingErrorCheckBox.UseMnemonic = False
        Me.TypingErrorCheckBox.UseVisualStyleBackColor = True
        '
        'MaintainFormattingCheckBox
        '
        Me.MaintainFormattingCheckBox.Checked = True
        Me.MaintainFormattingCheckBox.CheckState = CheckState.Checked
        Me.MaintainFormattingCheckBox.Dock = DockStyle.Fill
        Me.MaintainFormattingCheckBox.ForeColor = Color.Maroon
        Me.MaintainFormattingCheckBox.Location = New Point(3, 141)
        Me.MaintainFormattingCheckBox.Name = StringTable.GetString679()
        Me.MaintainFormattingCheckBox.Size = New Size(332, 40)
        Me.MaintainFormattingCheckBox.TabIndex = 18
        Me.MaintainFormattingCheckBox.Text = StringTable.GetString680()
        Me.MaintainFormattingCheckBox.UseMnemonic = False
        Me.MaintainFormattingCheckBox.UseVisualStyleBackColor = True
        '
        'IncludeSubfoldersCheck
        '
        Me.IncludeSubfoldersCheck.Checked = True
        Me.IncludeSubfoldersCheck.CheckState = CheckState.Checked
        Me.IncludeSubfoldersCheck.Dock = DockStyle.Fill
        Me.IncludeSubfoldersCheck.ForeColor = Color.Maroon
        Me.IncludeSubfoldersCheck.Location = New Point(3, 95)
        Me.IncludeSubfoldersCheck.Name = StringTable.GetString681()
        Me.IncludeSubfoldersCheck.Size = New Size(332, 40)
        Me.IncludeSubfoldersCheck.TabIndex = 17
        Me.IncludeSubfoldersCheck.Text = StringTable.GetString682()
        Me.IncludeSubfoldersCheck.UseMnemonic = False
        Me.IncludeSubfoldersCheck.UseVisualStyleBackColor = True
        '
        'OptionOneCheck
        '
        Me.OptionOneCheck.AutoSize = True
        Me.OptionOneCheck.Dock = DockStyle.Fill
        Me.OptionOneCheck.ForeColor = Color.Maroon
        Me.OptionOneCheck.Location = New Point(3, 3)
        Me.OptionOneCheck.Name = StringTable.GetString683()
        Me.OptionOneCheck.Size = New Size(332, 40)
        Me.OptionOneCheck.TabIndex = 16
        Me.OptionOneCheck.Text = StringTable.GetString684()
        Me.OptionOneCheck.UseVisualStyleBackColor = True
        '
        'OptionTwoCheck
        '
        Me.OptionTwoCheck.Checked = True
        Me.OptionTwoCheck.CheckState = CheckState.Checked
        Me.OptionTwoCheck.Dock = DockStyle.Fill
        Me.OptionTwoCheck.ForeColor = Color.Maroon
        Me.OptionTwoCheck.Location = New Point(3, 49)
        Me.OptionTwoCheck.Name = StringTable.GetString685()
        Me.OptionTwoCheck.Size = New Size(332, 40)
        Me.OptionTwoCheck.TabIndex = 15
        Me.OptionTwoCheck.Text = StringTable.GetString686()
        Me.OptionTwoCheck.UseMnemonic = False
        Me.OptionTwoCheck.UseVisualStyleBackColor = True
        '
        'HintLabel
        '
        Me.HintLabel.BackColor = Color.Transparent
        Me.HintLabel.Dock = DockStyle.Fill
        Me.HintLabel.Font = New Font(StringTable.GetString583(), 12.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.HintLabel.ForeColor = Color.Firebrick
        Me.HintLabel.Image = CType(ImageResources.ReplaceImage, Image)
        Me.HintLabel.ImageAlign = ContentAlignment.MiddleLeft
        Me.HintLabel.Location = New Point(4, 275)
        Me.HintLabel.Margin = New Padding(4, 0, 4, 0)
        Me.HintLabel.Name = StringTable.GetString687()
        Me.HintLabel.Size = New Size(336, 33)
        Me.HintLabel.TabIndex = 113
        Me.HintLabel.Text = StringTable.GetString688()
        Me.HintLabel.TextAlign = ContentAlignment.MiddleLeft
        '
        'FooterLabel
        '
        Me.FooterLabel.BackColor = Color.Transparent
        Me.FooterLabel.Dock = DockStyle.Fill
        Me.FooterLabel.Font = New Font(StringTable.GetString583(), 12.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.FooterLabel.ForeColor = Color.Firebrick
        Me.FooterLabel.Image = CType(ImageResources.OutputImage, Image)
        Me.FooterLabel.ImageAlign = ContentAlignment.MiddleLeft
        Me.FooterLabel.Location = New Point(4, 0)
        Me.FooterLabel.Margin = New Padding(4, 0, 4, 0)
        Me.FooterLabel.Name = StringTable.GetString689()
        Me.FooterLabel.Size = New Size(336, 32)
        Me.FooterLabel.TabIndex = 111
        Me.FooterLabel.Text = StringTable.GetString690()
        Me.FooterLabel.TextAlign = ContentAlignment.MiddleLeft
        '
        'FooterLayout
        '
        Me.FooterLayout.ColumnCount = 1
        Me.FooterLayout.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100.0!))
        Me.FooterLayout.Controls.Add(Me.FooterApplyButton, 0, 0)
        Me.FooterLayout.Dock = DockStyle.Fill
        Me.FooterLayout.Location = New Point(3, 547)
        Me.FooterLayout.Name = StringTable.GetString691()
        Me.FooterLayout.RowCount = 1
        Me.FooterLayout.RowStyles.Add(New RowStyle(SizeType.Percent, 100.0!))
        Me.FooterLayout.Size = New Size(338, 38)
        Me.FooterLayout.TabIndex = 117
        '
        'FooterApplyButton
        '
        Me.FooterApplyButton.AutoEllipsis = True
        Me.FooterApplyButton.BackColor = SystemColors.Control
        Me.FooterApplyButton.BackgroundImageLayout = ImageLayout.Center
        Me.FooterApplyButton.Dock = DockStyle.Fill
        Me.FooterApplyButton.FlatAppearance.BorderColor = Color.Silver
        Me.FooterApplyButton.FlatAppearance.MouseOverBackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.FooterApplyButton.Font = New Font(StringTable.GetString9(), 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.FooterApplyButton.ForeColor = Color.Black
        Me.FooterApplyButton.Image = CType(ImageResources.ReportImage, Image)
        Me.FooterApplyButton.Location = New Point(3, 3)
        Me.FooterApplyButton.Name = StringTable.GetString692()
        Me.FooterApplyButton.Size = New Size(332, 32)
        Me.FooterApplyButton.TabIndex = 114
        Me.FooterApplyButton.Tag = StringTable.GetString34()
        Me.FooterApplyButton.Text = StringTable.GetString693()
        Me.FooterApplyButton.TextImageRelation = TextImageRelation.ImageBeforeText
        Me.FooterApplyButton.UseMnemonic = False
        Me.FooterApplyButton.UseVisualStyleBackColor = True
        '
        'MainSplitContainer
        '
        Me.MainSplitContainer.Dock = DockStyle.Fill
        Me.MainSplitContainer.Location = New Point(3, 35)
        Me.MainSplitContainer.Name = StringTable.GetString694()
        Me.MainSplitContainer.Orientation = Orientation.Horizontal
        '
        'MainSplitContainer.Panel1
        '
        Me.MainSplitContainer.Panel1.Controls.Add(Me.FontList)
        Me.MainSplitContainer.Panel2MinSize = 0
        Me.MainSplitContainer.Size = New Size(338, 237)
        Me.MainSplitContainer.SplitterDistance = 208
        Me.MainSplitContainer.TabIndex = 118
        '
        'FontList
        '
        Me.FontList.Dock = DockStyle.Fill
        Me.FontList.FormattingEnabled = True
        Me.FontList.Location = New Point(0, 0)
        Me.FontList.Name = StringTable.GetString695()
        Me.FontList.ScrollAlwaysVisible = True
        Me.FontList.Size = New Size(338, 208)
        Me.FontList.TabIndex = 119
        '
        'HeaderPanel
        '
        Me.HeaderPanel.Controls.Add(Me.MainToolStrip)
        Me.HeaderPanel.Dock = DockStyle.Top
        Me.HeaderPanel.Location = New Point(3, 3)
        Me.HeaderPanel.Name = StringTable.GetString696()
        Me.HeaderPanel.Size = New Size(1006, 25)
        Me.HeaderPanel.TabIndex = 115
        '
        'MainToolStrip
        '
        Me.MainToolStrip.BackColor = Color.Transparent
        Me.MainToolStrip.Items.AddRange(New ToolStripItem() {Me.OpenButton, Me.SaveButton, Me.FirstSeparator2, Me.ExportButton, Me.ClearEmailsButton, Me.SecondSeparator2, Me.RefreshButton, Me.FirstButton, Me.SecondSeparator, Me.CloseButton, Me.FontLabel, Me.FontNameCombo, Me.FirstSeparator, Me.AddFontButton, Me.TargetFontLabel, Me.TargetFontCombo, Me.ThirdSeparator})
        Me.MainToolStrip.Location = New Point(0, 0)
        Me.MainToolStrip.Name = StringTable.GetString697()
        Me.MainToolStrip.RenderMode = ToolStripRenderMode.Professional
        Me.MainToolStrip.Size = New Size(1006, 25)
        Me.MainToolStrip.TabIndex = 113
        Me.MainToolStrip.Text = StringTable.GetString697()
        '
        'OpenButton
        '
        Me.OpenButton.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.OpenButton.Image = CType(ImageResources.NewImage, Image)
        Me.OpenButton.ImageTransparentColor = Color.Magenta
        Me.OpenButton.Name = StringTable.GetString698()
        Me.OpenButton.Size = New Size(23, 22)
        Me.OpenButton.Text = StringTable.GetString699()
        Me.OpenButton.ToolTipText = StringTable.GetString660()
        '
        'SaveButton
        '
        Me.SaveButton.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.SaveButton.Image = CType(ImageResources.DeleteImage, Image)
        Me.SaveButton.ImageTransparentColor = Color.Magenta
        Me.SaveButton.Name = StringTable.GetString700()
        Me.SaveButton.Size = New Size(23, 22)
        Me.SaveButton.Text = StringTable.GetString701()
        Me.SaveButton.ToolTipText = StringTable.GetString702()
        '
        'FirstSeparator2
        '
        Me.FirstSeparator2.Name = StringTable.GetString703()
        Me.FirstSeparator2.Size = New Size(6, 25)
        '
        'ExportButton
        '
        Me.ExportButton.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.ExportButton.Image = CType(ImageResources.OpenImage, Image)
        Me.ExportButton.ImageTransparentColor = Color.Magenta
        Me.ExportButton.Name = StringTable.GetString704()
        Me.ExportButton.Size = New Size(23, 22)
        Me.ExportButton.Text = StringTable.GetString705()
        Me.ExportButton.ToolTipText = StringTable.GetString706()
        '
        'ClearEmailsButton
        '
        Me.ClearEmailsButton.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.ClearEmailsButton.Image = CType(ImageResources.FolderImage, Image)
        Me.ClearEmailsButton.ImageTransparentColor = Color.Magenta
        Me.ClearEmailsButton.Name = StringTable.GetString707()
        Me.ClearEmailsButton.Size = New Size(23, 22)
        Me.ClearEmailsButton.Text = StringTable.GetString708()
        Me.ClearEmailsButton.ToolTipText = StringTable.GetString709()
        '
        'SecondSeparator2
        '
        Me.SecondSeparator2.Name = StringTable.GetString710()
        Me.SecondSeparator2.Size = New Size(6, 25)
        '
        'RefreshButton
        '
        Me.RefreshButton.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.RefreshButton.Image = CType(ImageResources.HomeImage, Image)
        Me.RefreshButton.ImageTransparentColor = Color.Magenta
        Me.RefreshButton.Name = StringTable.GetString711()
        Me.RefreshButton.Size = New Size(23, 22)
        Me.RefreshButton.Text = StringTable.GetString712()
        Me.RefreshButton.ToolTipText = StringTable.GetString713()
        '
        'FirstButton
        '
        Me.FirstButton.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.FirstButton.Image = CType(ImageResources.ModuleImage, Image)
        Me.FirstButton.ImageTransparentColor = Color.Magenta
        Me.FirstButton.Name = StringTable.GetString714()
        Me.FirstButton.Size = New Size(23, 22)
        Me.FirstButton.Text = StringTable.GetString33()
        '
        'SecondSeparator
        '
        Me.SecondSeparator.Name = StringTable.GetString715()
        Me.SecondSeparator.Size = New Size(6, 25)
        '
        'CloseButton
        '
        Me.CloseButton.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.CloseButton.Image = CType(ImageResources.AddImage, Image)
        Me.CloseButton.ImageTransparentColor = Color.Magenta
        Me.CloseButton.Name = StringTable.GetString716()
        Me.CloseButton.Size = New Size(23, 22)
        Me.CloseButton.Text = StringTable.GetString717()
        Me.CloseButton.ToolTipText = StringTable.GetString718()
        '
        'FontLabel
        '
        Me.FontLabel.Name = StringTable.GetString719()
        Me.FontLabel.Size = New Size(111, 22)
        Me.FontLabel.Text = StringTable.GetString720()
        '
        'FontNameCombo
        '
        Me.FontNameCombo.AutoSize = False
        Me.FontNameCombo.Font = New Font(StringTable.GetString563(), 8.25!)
        Me.FontNameCombo.Name = StringTable.GetString721()
        Me.FontNameCombo.Size = New Size(146, 21)
        Me.FontNameCombo.Text = StringTable.GetString722()
        Me.FontNameCombo.ToolTipText = StringTable.GetString723()
        '
        'FirstSeparator
        '
        Me.FirstSeparator.Name = StringTable.GetString724()
        Me.FirstSeparator.Size = New Size(6, 25)
        '
        'AddFontButton
        '
        Me.AddFontButton.Image = CType(ImageResources.ContinueImage, Image)
        Me.AddFontButton.ImageTransparentColor = Color.Magenta
        Me.AddFontButton.Name = StringTable.GetString725()
        Me.AddFontButton.Size = New Size(111, 22)
        Me.AddFontButton.Text = StringTable.GetString726()
        '
        'TargetFontLabel
        '
        Me.TargetFontLabel.Name = StringTable.GetString727()
        Me.TargetFontLabel.Size = New Size(100, 22)
        Me.TargetFontLabel.Text = StringTable.GetString728()
        '
        'TargetFontCombo
        '
        Me.TargetFontCombo.AutoSize = False
        Me.TargetFontCombo.Font = New Font(StringTable.GetString563(), 8.25!)
        Me.TargetFontCombo.Items.AddRange(New Object() {StringTable.GetString729(), StringTable.GetString730()})
        Me.TargetFontCombo.Name = StringTable.GetString731()
        Me.TargetFontCombo.Size = New Size(146, 21)
        Me.TargetFontCombo.ToolTipText = StringTable.GetString723()
        '
        'ThirdSeparator
        '
        Me.ThirdSeparator.Name = StringTable.GetString732()
        Me.ThirdSeparator.Size = New Size(6, 25)
        '
        'Panel9
        '
        Me.Panel9.BackColor = Color.WhiteSmoke
        Me.Panel9.BorderStyle = BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.ColorGroup)
        Me.Panel9.Controls.Add(Me.ApplyButton)
        Me.Panel9.Controls.Add(Me.RgbRadio)
        Me.Panel9.Controls.Add(Me.HsvRadio)
        Me.Panel9.Controls.Add(Me.PreviewPanel)
        Me.Panel9.Controls.Add(Me.Label21)
        Me.Panel9.Controls.Add(Me.Label20)
        Me.Panel9.Controls.Add(Me.ShowHintsCheck)
        Me.Panel9.Controls.Add(Me.CheckBox1)
        Me.Panel9.Controls.Add(Me.Panel10)
        Me.Panel9.Controls.Add(Me.Panel11)
        Me.Panel9.Controls.Add(Me.Panel12)
        Me.Panel9.Controls.Add(Me.Panel13)
        Me.Panel9.Controls.Add(Me.Panel14)
        Me.Panel9.Controls.Add(Me.Panel15)
        Me.Panel9.Controls.Add(Me.Button3)
        Me.Panel9.Controls.Add(Me.Button4)
        Me.Panel9.Controls.Add(Me.Panel16)
        Me.Panel9.Controls.Add(Me.Label19)
        Me.Panel9.Location = New Point(225, 181)
        Me.Panel9.Name = StringTable.GetString733()
        Me.Panel9.Size = New Size(361, 289)
        Me.Panel9.TabIndex = 111
        Me.Panel9.Visible = False
        '
        'ColorGroup
        '
        Me.ColorGroup.Controls.Add(Me.FormatCombo)
        Me.ColorGroup.Controls.Add(Me.ShowAlphaCheck)
        Me.ColorGroup.Font = New Font(StringTable.GetString583(), 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.ColorGroup.ForeColor = Color.Maroon
        Me.ColorGroup.Location = New Point(11, 160)
        Me.ColorGroup.Name = StringTable.GetString734()
        Me.ColorGroup.Size = New Size(154, 59)
        Me.ColorGroup.TabIndex = 84
        Me.ColorGroup.TabStop = False
        '
        'FormatCombo
        '
        Me.FormatCombo.DropDownStyle = ComboBoxStyle.DropDownList
        Me.FormatCombo.Enabled = False
        Me.FormatCombo.FormattingEnabled = True
        Me.FormatCombo.Items.AddRange(New Object() {StringTable.GetString735(), StringTable.GetString736(), StringTable.GetString737(), StringTable.GetString738()})
        Me.FormatCombo.Location = New Point(35, 23)
        Me.FormatCombo.Margin = New Padding(4, 3, 4, 3)
        Me.FormatCombo.Name = StringTable.GetString739()
        Me.FormatCombo.Size = New Size(97, 24)
        Me.FormatCombo.TabIndex = 2
        '
        'ShowAlphaCheck
        '
        Me.ShowAlphaCheck.Font = New Font(StringTable.GetString583(), 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.ShowAlphaCheck.ForeColor = Color.Indigo
        Me.ShowAlphaCheck.Location = New Point(6, -2)
        Me.ShowAlphaCheck.Margin = New Padding(4, 3, 4, 3)
        Me.ShowAlphaCheck.Name = StringTable.GetString740()
        Me.ShowAlphaCheck.Size = New Size(100, 20)
        Me.ShowAlphaCheck.TabIndex = 80
        Me.ShowAlphaCheck.Text = StringTable.GetString741()
        Me.ShowAlphaCheck.UseVisualStyleBackColor = True
        '
        'ApplyButton
        '
        Me.ApplyButton.Font = New Font(StringTable.GetString575(), 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.ApplyButton.ForeColor = Color.Maroon
        Me.ApplyButton.Location = New Point(183, 39)
        Me.ApplyButton.Name = StringTable.GetString742()
        Me.ApplyButton.Size = New Size(167, 22)
        Me.ApplyButton.TabIndex = 83
        Me.ApplyButton.Text = StringTable.GetString743()
        Me.ApplyButton.UseVisualStyleBackColor = True
        '
        'RgbRadio
        '
        Me.RgbRadio.AutoSize = True
        Me.RgbRadio.Font = New Font(StringTable.GetString583(), 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.RgbRadio.ForeColor = Color.Indigo
        Me.RgbRadio.Location = New Point(159, 230)
        Me.RgbRadio.Name = StringTable.GetString744()
        Me.RgbRadio.Size = New Size(150, 22)
        Me.RgbRadio.TabIndex = 82
        Me.RgbRadio.Text = StringTable.GetString745()
        Me.RgbRadio.UseVisualStyleBackColor = True
        '
        'HsvRadio
        '
        Me.HsvRadio.AutoSize = True
        Me.HsvRadio.Checked = True
        Me.HsvRadio.Font = New Font(StringTable.GetString583(), 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.HsvRadio.ForeColor = Color.Indigo
        Me.HsvRadio.Location = New Point(18, 230)
        Me.HsvRadio.Name = StringTable.GetString746()
        Me.HsvRadio.Size = New Size(133, 22)
        Me.HsvRadio.TabIndex = 82
        Me.HsvRadio.TabStop = True
        Me.HsvRadio.Text = StringTable.GetString747()
        Me.HsvRadio.UseVisualStyleBackColor = True
        '
        'PreviewPanel
        '
        Me.PreviewPanel.BackColor = Color.Lavender
        Me.PreviewPanel.BorderStyle = BorderStyle.FixedSingle
        Me.PreviewPanel.Location = New Point(15, 227)
        Me.PreviewPanel.Name = StringTable.GetString748()
        Me.PreviewPanel.Size = New Size(335, 1)
        Me.PreviewPanel.TabIndex = 81
        '
        'Label21
        '
        Me.Label21.Font = New Font(StringTable.GetString9(), 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = Color.Maroon
        Me.Label21.Location = New Point(15, 64)
        Me.Label21.Margin = New Padding(4, 0, 4, 0)
        Me.Label21.Name = StringTable.GetString749()
        Me.Label21.Size = New Size(335, 31)
        Me.Label21.TabIndex = 80
        Me.Label21.Text = StringTable.GetString273()
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New Font(StringTable.GetString9(), 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = Color.Maroon
        Me.Label20.Location = New Point(15, 42)
        Me.Label20.Margin = New Padding(4, 0, 4, 0)
        Me.Label20.Name = StringTable.GetString750()
        Me.Label20.Size = New Size(146, 13)
        Me.Label20.TabIndex = 80
        Me.Label20.Text = StringTable.GetString751()
        '
        'ShowHintsCheck
        '
        Me.ShowHintsCheck.Checked = True
        Me.ShowHintsCheck.CheckState = CheckState.Checked
        Me.ShowHintsCheck.Font = New Font(StringTable.GetString583(), 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.ShowHintsCheck.ForeColor = Color.Indigo
        Me.ShowHintsCheck.Location = New Point(16, 102)
        Me.ShowHintsCheck.Margin = New Padding(4, 3, 4, 3)
        Me.ShowHintsCheck.Name = StringTable.GetString752()
        Me.ShowHintsCheck.Size = New Size(135, 22)
        Me.ShowHintsCheck.TabIndex = 79
        Me.ShowHintsCheck.Text = StringTable.GetString753()
        Me.ShowHintsCheck.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.Font = New Font(StringTable.GetString583(), 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.ForeColor = Color.Indigo
        Me.CheckBox1.Location = New Point(16, 127)
        Me.CheckBox1.Margin = New Padding(4, 3, 4, 3)
        Me.CheckBox1.Name = StringTable.GetString754()
        Me.CheckBox1.Size = New Size(220, 22)
        Me.CheckBox1.TabIndex = 79
        Me.CheckBox1.Text = StringTable.GetString755()
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Panel10
        '
        Me.Panel10.BackColor = Color.Lavender
        Me.Panel10.BorderStyle = BorderStyle.FixedSingle
        Me.Panel10.Location = New Point(15, 98)
        Me.Panel10.Name = StringTable.GetString756()
        Me.Panel10.Size = New Size(335, 1)
        Me.Panel10.TabIndex = 78
        '
        'Panel11
        '
        Me.Panel11.BackColor = Color.LightSteelBlue
        Me.Panel11.Dock = DockStyle.Bottom
        Me.Panel11.Location = New Point(3, 285)
        Me.Panel11.Margin = New Padding(4, 3, 4, 3)
        Me.Panel11.Name = StringTable.GetString757()
        Me.Panel11.Size = New Size(353, 2)
        Me.Panel11.TabIndex = 75
        '
        'Panel12
        '
        Me.Panel12.BackColor = Color.LightSteelBlue
        Me.Panel12.Dock = DockStyle.Left
        Me.Panel12.Location = New Point(0, 2)
        Me.Panel12.Margin = New Padding(4, 3, 4, 3)
        Me.Panel12.Name = StringTable.GetString758()
        Me.Panel12.Size = New Size(3, 285)
        Me.Panel12.TabIndex = 74
        '
        'Panel13
        '
        Me.Panel13.BackColor = Color.LightSteelBlue
        Me.Panel13.Dock = DockStyle.Right
        Me.Panel13.Location = New Point(356, 2)
        Me.Panel13.Margin = New Padding(4, 3, 4, 3)
        Me.Panel13.Name = StringTable.GetString759()
        Me.Panel13.Size = New Size(3, 285)
        Me.Panel13.TabIndex = 73
        '
        'Panel14
        '
        Me.Panel14.BackColor = Color.LightSteelBlue
        Me.Panel14.Dock = DockStyle.Top
        Me.Panel14.Location = New Point(0, 0)
        Me.Panel14.Margin = New Padding(4, 3, 4, 3)
        Me.Panel14.Name = StringTable.GetString760()
        Me.Panel14.Size = New Size(359, 2)
        Me.Panel14.TabIndex = 72
        '
        'Panel15
        '
        Me.Panel15.BackColor = Color.Lavender
        Me.Panel15.BorderStyle = BorderStyle.FixedSingle
        Me.Panel15.Location = New Point(15, 254)
        Me.Panel15.Name = StringTable.GetString761()
        Me.Panel15.Size = New Size(335, 1)
        Me.Panel15.TabIndex = 31
        '
        'Button3
        '
        Me.Button3.Font = New Font(StringTable.GetString575(), 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = Color.Maroon
        Me.Button3.Location = New Point(176, 259)
        Me.Button3.Name = StringTable.GetString762()
        Me.Button3.Size = New Size(107, 22)
        Me.Button3.TabIndex = 30
        Me.Button3.Text = StringTable.GetString588()
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Font = New Font(StringTable.GetString575(), 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = Color.Maroon
        Me.Button4.Location = New Point(70, 259)
        Me.Button4.Name = StringTable.GetString763()
        Me.Button4.Size = New Size(100, 22)
        Me.Button4.TabIndex = 29
        Me.Button4.Text = StringTable.GetString764()
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Panel16
        '
        Me.Panel16.BackColor = Color.Lavender
        Me.Panel16.BorderStyle = BorderStyle.FixedSingle
        Me.Panel16.Location = New Point(15, 36)
        Me.Panel16.Name = StringTable.GetString765()
        Me.Panel16.Size = New Size(335, 1)
        Me.Panel16.TabIndex = 5
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New Font(StringTable.GetString583(), 15.75!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = Color.Maroon
        Me.Label19.Location = New Point(11, 7)
        Me.Label19.Name = StringTable.GetString766()
        Me.Label19.Size = New Size(203, 27)
        Me.Label19.TabIndex = 4
        Me.Label19.Text = StringTable.GetString767()
        Me.Label19.UseMnemonic = False
        '
        'NameColumn
        '
        Me.NameColumn.DisplayIndex = 0
        Me.NameColumn.Text = StringTable.GetString648()
        Me.NameColumn.Width = 245
        '
        'ValueColumn
        '
        Me.ValueColumn.DisplayIndex = 1
        Me.ValueColumn.Text = StringTable.GetString649()
        Me.ValueColumn.Width = 0
        '
        'RedColumn
        '
        Me.RedColumn.DisplayIndex = 2
        Me.RedColumn.Text = StringTable.GetString768()
        Me.RedColumn.Width = 89
        '
        'GreenColumn
        '
        Me.GreenColumn.DisplayIndex = 3
        Me.GreenColumn.Text = StringTable.GetString769()
        Me.GreenColumn.Width = 78
        '
        'BlueColumn
        '
        Me.BlueColumn.DisplayIndex = 8
        Me.BlueColumn.Text = StringTable.GetString651()
        Me.BlueColumn.Width = 68
        '
        'AlphaColumn
        '
        Me.AlphaColumn.DisplayIndex = 4
        Me.AlphaColumn.Text = StringTable.GetString770()
        Me.AlphaColumn.Width = 70
        '
        'HexColumn
        '
        Me.HexColumn.DisplayIndex = 5
        Me.HexColumn.Text = StringTable.GetString771()
        Me.HexColumn.Width = 93
        '
        'HueColumn
        '
        Me.HueColumn.DisplayIndex = 7
        Me.HueColumn.Text = StringTable.GetString772()
        Me.HueColumn.Width = 74
        '
        'SaturationColumn
        '
        Me.SaturationColumn.DisplayIndex = 6
        Me.SaturationColumn.Text = StringTable.GetString773()
        Me.SaturationColumn.Width = 110
        '
        'BrightnessColumn
        '
        Me.BrightnessColumn.DisplayIndex = 0
        Me.BrightnessColumn.Text = StringTable.GetString648()
        Me.BrightnessColumn.Width = 245
        '
        'RgbColumn
        '
        Me.RgbColumn.DisplayIndex = 1
        Me.RgbColumn.Text = StringTable.GetString649()
        Me.RgbColumn.Width = 0
        '
        'HsvColumn
        '
        Me.HsvColumn.DisplayIndex = 2
        Me.HsvColumn.Text = StringTable.GetString768()
        Me.HsvColumn.Width = 89
        '
        'CodeColumn
        '
        Me.CodeColumn.DisplayIndex = 3
        Me.CodeColumn.Text = StringTable.GetString769()
        Me.CodeColumn.Width = 78
        '
        'TitleColumn
        '
        Me.TitleColumn.DisplayIndex = 8
        Me.TitleColumn.Text = StringTable.GetString651()
        Me.TitleColumn.Width = 68
        '
        'LabelColumn
        '
        Me.LabelColumn.DisplayIndex = 4
        Me.LabelColumn.Text = StringTable.GetString770()
        Me.LabelColumn.Width = 70
        '
        'DescriptionColumn
        '
        Me.DescriptionColumn.DisplayIndex = 5
        Me.DescriptionColumn.Text = StringTable.GetString771()
        Me.DescriptionColumn.Width = 93
        '
        'IndexColumn
        '
        Me.IndexColumn.DisplayIndex = 7
        Me.IndexColumn.Text = StringTable.GetString772()
        Me.IndexColumn.Width = 74
        '
        'WidthColumn
        '
        Me.WidthColumn.DisplayIndex = 6
        Me.WidthColumn.Text = StringTable.GetString773()
        Me.WidthColumn.Width = 110
        '
        'OrderColumn
        '
        Me.OrderColumn.DisplayIndex = 0
        Me.OrderColumn.Text = StringTable.GetString648()
        Me.OrderColumn.Width = 245
        '
        'TypeColumn
        '
        Me.TypeColumn.DisplayIndex = 1
        Me.TypeColumn.Text = StringTable.GetString649()
        Me.TypeColumn.Width = 0
        '
        'SourceColumn
        '
        Me.SourceColumn.DisplayIndex = 2
        Me.SourceColumn.Text = StringTable.GetString768()
        Me.SourceColumn.Width = 89
        '
        'TargetColumn
        '
        Me.TargetColumn.DisplayIndex = 3
        Me.TargetColumn.Text = StringTable.GetString769()
        Me.TargetColumn.Width = 78
        '
        'ScopeColumn
        '
        Me.ScopeColumn.DisplayIndex = 8
        Me.ScopeColumn.Text = StringTable.GetString651()
        Me.ScopeColumn.Width = 68
        '
        'StateColumn
        '
        Me.StateColumn.DisplayIndex = 4
        Me.StateColumn.Text = StringTable.GetString770()
        Me.StateColumn.Width = 70
        '
        'ModeColumn
        '
        Me.ModeColumn.DisplayIndex = 5
        Me.ModeColumn.Text = StringTable.GetString771()
        Me.ModeColumn.Width = 93
        '
        'LevelColumn
        '
        Me.LevelColumn.DisplayIndex = 7
        Me.LevelColumn.Text = StringTable.GetString772()
        Me.LevelColumn.Width = 74
        '
        'ExtraColumn
        '
        Me.ExtraColumn.DisplayIndex = 6
        Me.ExtraColumn.Text = StringTable.GetString773()
        Me.ExtraColumn.Width = 110
        '
        'PaletteDialog
        '
        Me.PaletteDialog.FullOpen = True
        '
        'NavigationPanel
        '
        Me.NavigationPanel.BackColor = Color.WhiteSmoke
        Me.NavigationPanel.Controls.Add(Me.TreePanel)
        Me.NavigationPanel.Controls.Add(Me.SearchPanel)
        Me.NavigationPanel.Controls.Add(Me.SettingsPanel2)
        Me.NavigationPanel.Controls.Add(Me.GroupPanel)
        Me.NavigationPanel.Controls.Add(Me.InfoPanel)
        Me.NavigationPanel.Controls.Add(Me.InfoLabel)
        Me.NavigationPanel.Controls.Add(Me.FilterTextBox)
        Me.NavigationPanel.Controls.Add(Me.SuffixLabel)
        Me.NavigationPanel.Controls.Add(Me.SettingsPanel)
        Me.NavigationPanel.Controls.Add(Me.TitleLabel)
        Me.NavigationPanel.Controls.Add(Me.FontPanel)
        Me.NavigationPanel.Controls.Add(Me.TargetPanel)
        Me.NavigationPanel.Controls.Add(Me.OverwriteCheckBox)
        Me.NavigationPanel.Controls.Add(Me.SameFolderCheckBox)
        Me.NavigationPanel.Controls.Add(Me.CancelButton2)
        Me.NavigationPanel.Controls.Add(Me.TargetFolderButton)
        Me.NavigationPanel.Controls.Add(Me.ProcessButton)
        Me.NavigationPanel.Controls.Add(Me.TargetFolderText)
        Me.NavigationPanel.Controls.Add(Me.TargetFolderCheckBox)
        Me.NavigationPanel.Location = New Point(73, 181)
        Me.NavigationPanel.Name = StringTable.GetString774()
        Me.NavigationPanel.Size = New Size(377, 240)
        Me.NavigationPanel.TabIndex = 112
        Me.NavigationPanel.Visible = False
        '
        'TreePanel
        '
        Me.TreePanel.BackColor = Color.LightSteelBlue
        Me.TreePanel.Location = New Point(-6, 114)
        Me.TreePanel.Name = StringTable.GetString775()
        Me.TreePanel.Size = New Size(390, 1)
        Me.TreePanel.TabIndex = 72
        '
        'SearchPanel
        '
        Me.SearchPanel.BackColor = Color.LightSteelBlue
        Me.SearchPanel.Dock = DockStyle.Top
        Me.SearchPanel.Location = New Point(3, 0)
        Me.SearchPanel.Name = StringTable.GetString776()
        Me.SearchPanel.Size = New Size(371, 3)
        Me.SearchPanel.TabIndex = 71
        '
        'SettingsPanel2
        '
        Me.SettingsPanel2.BackColor = Color.LightSteelBlue
        Me.SettingsPanel2.Dock = DockStyle.Bottom
        Me.SettingsPanel2.Location = New Point(3, 237)
        Me.SettingsPanel2.Name = StringTable.GetString777()
        Me.SettingsPanel2.Size = New Size(371, 3)
        Me.SettingsPanel2.TabIndex = 70
        '
        'GroupPanel
        '
        Me.GroupPanel.BackColor = Color.LightSteelBlue
        Me.GroupPanel.Dock = DockStyle.Right
        Me.GroupPanel.Location = New Point(374, 0)
        Me.GroupPanel.Name = StringTable.GetString778()
        Me.GroupPanel.Size = New Size(3, 240)
        Me.GroupPanel.TabIndex = 66
        '
        'InfoPanel
        '
        Me.InfoPanel.BackColor = Color.LightSteelBlue
        Me.InfoPanel.Dock = DockStyle.Left
        Me.InfoPanel.Location = New Point(0, 0)
        Me.InfoPanel.Name = StringTable.GetString779()
        Me.InfoPanel.Size = New Size(3, 240)
        Me.InfoPanel.TabIndex = 65
        '
        'InfoLabel
        '
        Me.InfoLabel.Font = New Font(StringTable.GetString9(), 6.75!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.InfoLabel.ForeColor = Color.DarkBlue
        Me.InfoLabel.Location = New Point(264, 158)
        Me.InfoLabel.Name = StringTable.GetString29()
        Me.InfoLabel.Size = New Size(91, 25)
        Me.InfoLabel.TabIndex = 27
        Me.InfoLabel.Text = StringTable.GetString780()
        '
        'FilterTextBox
        '
        Me.FilterTextBox.Location = New Point(169, 159)
        Me.FilterTextBox.Name = StringTable.GetString781()
        Me.FilterTextBox.Size = New Size(90, 21)
        Me.FilterTextBox.TabIndex = 26
        Me.FilterTextBox.Text = StringTable.GetString553()
        '
        'SuffixLabel
        '
        Me.SuffixLabel.AutoSize = True
        Me.SuffixLabel.Font = New Font(StringTable.GetString9(), 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.SuffixLabel.ForeColor = Color.DarkBlue
        Me.SuffixLabel.Location = New Point(25, 162)
        Me.SuffixLabel.Name = StringTable.GetString782()
        Me.SuffixLabel.Size = New Size(137, 14)
        Me.SuffixLabel.TabIndex = 25
        Me.SuffixLabel.Text = StringTable.GetString783()
        '
        'SettingsPanel
        '
        Me.SettingsPanel.BackColor = Color.LightSteelBlue
        Me.SettingsPanel.Location = New Point(-8, 153)
        Me.SettingsPanel.Name = StringTable.GetString784()
        Me.SettingsPanel.Size = New Size(390, 1)
        Me.SettingsPanel.TabIndex = 24
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.BackColor = Color.Transparent
        Me.TitleLabel.Font = New Font(StringTable.GetString583(), 14.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = Color.Indigo
        Me.TitleLabel.Location = New Point(24, 5)
        Me.TitleLabel.Name = StringTable.GetString785()
        Me.TitleLabel.Size = New Size(172, 24)
        Me.TitleLabel.TabIndex = 23
        Me.TitleLabel.Text = StringTable.GetString786()
        '
        'FontPanel
        '
        Me.FontPanel.BackColor = Color.LightSteelBlue
        Me.FontPanel.Location = New Point(-8, 30)
        Me.FontPanel.Name = StringTable.GetString8()
        Me.FontPanel.Size = New Size(390, 2)
        Me.FontPanel.TabIndex = 22
        '
        'TargetPanel
        '
        Me.TargetPanel.BackColor = Color.LightSteelBlue
        Me.TargetPanel.Location = New Point(2, 184)
        Me.TargetPanel.Name = StringTable.GetString787()
        Me.TargetPanel.Size = New Size(380, 1)
        Me.TargetPanel.TabIndex = 21
        '
        'OverwriteCheckBox
        '
        Me.OverwriteCheckBox.AutoSize = True
        Me.OverwriteCheckBox.Checked = True
        Me.OverwriteCheckBox.CheckState = CheckState.Checked
        Me.OverwriteCheckBox.Font = New Font(StringTable.GetString9(), 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.OverwriteCheckBox.ForeColor = Color.DarkBlue
        Me.OverwriteCheckBox.Location = New Point(47, 83)
        Me.OverwriteCheckBox.Name = StringTable.GetString788()
        Me.OverwriteCheckBox.Size = New Size(305, 30)
        Me.OverwriteCheckBox.TabIndex = 19
        Me.OverwriteCheckBox.Text = StringTable.GetString789()
        Me.OverwriteCheckBox.UseVisualStyleBackColor = True
        '
        'SameFolderCheckBox
        '
        Me.SameFolderCheckBox.AutoSize = True
        Me.SameFolderCheckBox.Checked = True
        Me.SameFolderCheckBox.CheckState = CheckState.Checked
        Me.SameFolderCheckBox.Font = New Font(StringTable.GetString9(), 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.SameFolderCheckBox.ForeColor = Color.DarkBlue
        Me.SameFolderCheckBox.Location = New Point(28, 125)
        Me.SameFolderCheckBox.Name = StringTable.GetString790()
        Me.SameFolderCheckBox.Size = New Size(225, 18)
        Me.SameFolderCheckBox.TabIndex = 17
        Me.SameFolderCheckBox.Text = StringTable.GetString791()
        Me.SameFolderCheckBox.UseVisualStyleBackColor = True
        '
        'CancelButton2
        '
        Me.CancelButton2.BackColor = Color.Transparent
        Me.CancelButton2.Font = New Font(StringTable.GetString583(), 12.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.CancelButton2.ForeColor = Color.SlateBlue
        Me.CancelButton2.Location = New Point(207, 192)
        Me.CancelButton2.Name = StringTable.GetString792()
        Me.CancelButton2.Size = New Size(146, 31)
        Me.CancelButton2.TabIndex = 13
        Me.CancelButton2.Text = StringTable.GetString588()
        Me.CancelButton2.UseVisualStyleBackColor = False
        '
        'TargetFolderButton
        '
        Me.TargetFolderButton.Font = New Font(StringTable.GetString9(), 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.TargetFolderButton.ForeColor = Color.Indigo
        Me.TargetFolderButton.Location = New Point(304, 58)
        Me.TargetFolderButton.Name = StringTable.GetString793()
        Me.TargetFolderButton.Size = New Size(58, 23)
        Me.TargetFolderButton.TabIndex = 16
        Me.TargetFolderButton.Text = StringTable.GetString794()
        Me.TargetFolderButton.UseVisualStyleBackColor = True
        '
        'ProcessButton
        '
        Me.ProcessButton.BackColor = Color.SlateBlue
        Me.ProcessButton.Font = New Font(StringTable.GetString583(), 12.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.ProcessButton.ForeColor = Color.Lavender
        Me.ProcessButton.Location = New Point(28, 192)
        Me.ProcessButton.Name = StringTable.GetString795()
        Me.ProcessButton.Size = New Size(175, 31)
        Me.ProcessButton.TabIndex = 13
        Me.ProcessButton.Text = StringTable.GetString718()
        Me.ProcessButton.UseVisualStyleBackColor = False
        '
        'TargetFolderText
        '
        Me.TargetFolderText.Font = New Font(StringTable.GetString9(), 6.75!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.TargetFolderText.Location = New Point(47, 60)
        Me.TargetFolderText.Name = StringTable.GetString796()
        Me.TargetFolderText.ReadOnly = True
        Me.TargetFolderText.Size = New Size(255, 18)
        Me.TargetFolderText.TabIndex = 15
        '
        'TargetFolderCheckBox
        '
        Me.TargetFolderCheckBox.AutoSize = True
        Me.TargetFolderCheckBox.Font = New Font(StringTable.GetString9(), 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.TargetFolderCheckBox.ForeColor = Color.DarkBlue
        Me.TargetFolderCheckBox.Location = New Point(28, 37)
        Me.TargetFolderCheckBox.Name = StringTable.GetString797()
        Me.TargetFolderCheckBox.Size = New Size(237, 18)
        Me.TargetFolderCheckBox.TabIndex = 12
        Me.TargetFolderCheckBox.Text = StringTable.GetString798()
        Me.TargetFolderCheckBox.UseVisualStyleBackColor = True
        '
        'SplitButton1
        '
        Me.SplitButton1.AutoSize = False
        Me.SplitButton1.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.SplitButton1.Image = CType(resources.GetObject(StringTable.GetString799()), Image)
        Me.SplitButton1.ImageTransparentColor = Color.Magenta
        Me.SplitButton1.Name = StringTable.GetString800()
        Me.SplitButton1.Size = New Size(48, 24)
        Me.SplitButton1.Text = StringTable.GetString800()
        '
        'OtpPanel
        '
        Me.OtpPanel.BorderStyle = BorderStyle.FixedSingle
        Me.OtpPanel.Controls.Add(Me.FirstLabel)
        Me.OtpPanel.Controls.Add(Me.SecondLabel)
        Me.OtpPanel.Location = New Point(400, 298)
        Me.OtpPanel.Name = StringTable.GetString52()
        Me.OtpPanel.Size = New Size(212, 48)
        Me.OtpPanel.TabIndex = 113
        Me.OtpPanel.Visible = False
        '
        'FirstLabel
        '
        Me.FirstLabel.AutoSize = True
        Me.FirstLabel.BackColor = Color.Transparent
        Me.FirstLabel.Font = New Font(StringTable.GetString9(), 8.25!)
        Me.FirstLabel.ForeColor = Color.Black
        Me.FirstLabel.ImeMode = ImeMode.NoControl
        Me.FirstLabel.Location = New Point(50, 17)
        Me.FirstLabel.Margin = New Padding(2, 0, 2, 0)
        Me.FirstLabel.Name = StringTable.GetString801()
        Me.FirstLabel.Size = New Size(79, 13)
        Me.FirstLabel.TabIndex = 60
        Me.FirstLabel.Text = StringTable.GetString54()
        '
        'SecondLabel
        '
        Me.SecondLabel.BackColor = Color.White
        Me.SecondLabel.BorderStyle = BorderStyle.FixedSingle
        Me.SecondLabel.Image = CType(resources.GetObject(StringTable.GetString802()), Image)
        Me.SecondLabel.ImeMode = ImeMode.NoControl
        Me.SecondLabel.Location = New Point(3, 3)
        Me.SecondLabel.Margin = New Padding(3, 4, 3, 4)
        Me.SecondLabel.Name = StringTable.GetString803()
        Me.SecondLabel.Size = New Size(40, 39)
        Me.SecondLabel.TabIndex = 59
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New SizeF(8.0!, 13.0!)
        Me.AutoScaleMode = AutoScaleMode.Font
        Me.BackColor = Color.WhiteSmoke
        Me.BackgroundImageLayout = ImageLayout.None
        Me.ClientSize = New Size(1012, 645)
        Me.Controls.Add(Me.OtpPanel)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.NavigationPanel)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.SwatchPanel)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.DoubleBuffered = True
        Me.Font = New Font(StringTable.GetString9(), 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject(StringTable.GetString804()), Icon)
        Me.Margin = New Padding(4, 3, 4, 3)
        Me.Name = StringTable.GetString805()
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = StringTable.GetString806()
        Me.WindowState = FormWindowState.Maximized
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.SwatchPanel.ResumeLayout(False)
        Me.SwatchPanel.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.DetailSplitter.Panel1.ResumeLayout(False)
        Me.DetailSplitter.Panel2.ResumeLayout(False)
        CType(Me.DetailSplitter, ISupportInitialize).EndInit()
        Me.DetailSplitter.ResumeLayout(False)
        Me.ButtonLayout.ResumeLayout(False)
        Me.MainSplitter.Panel1.ResumeLayout(False)
        Me.MainSplitter.Panel2.ResumeLayout(False)
        CType(Me.MainSplitter, ISupportInitialize).EndInit()
        Me.MainSplitter.ResumeLayout(False)
        Me.LayoutPanel.ResumeLayout(False)
        Me.LeftPanel.ResumeLayout(False)
        Me.FilterLayout.ResumeLayout(False)
        Me.RightPanel.ResumeLayout(False)
        Me.RightPanel.PerformLayout()
        Me.SideLayoutPanel.ResumeLayout(False)
        Me.MainLayout.ResumeLayout(False)
        Me.MainLayout.PerformLayout()
        Me.FooterLayout.ResumeLayout(False)
        Me.MainSplitContainer.Panel1.ResumeLayout(False)
        CType(Me.MainSplitContainer, ISupportInitialize).EndInit()
        Me.MainSplitContainer.ResumeLayout(False)
        Me.HeaderPanel.ResumeLayout(False)
        Me.HeaderPanel.PerformLayout()
        Me.MainToolStrip.ResumeLayout(False)
        Me.MainToolStrip.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.ColorGroup.ResumeLayout(False)
        Me.NavigationPanel.ResumeLayout(False)
        Me.NavigationPanel.PerformLayout()
        Me.OtpPanel.ResumeLayout(False)
        Me.OtpPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents StatusLabel1 As ToolStripStatusLabel
    Friend WithEvents ProgressBar1 As ToolStripProgressBar
    Friend WithEvents StatusLabel2 As ToolStripStatusLabel
    Friend WithEvents MenuItem1 As ToolStripMenuItem
    Friend WithEvents MenuItem2 As ToolStripMenuItem
    Friend WithEvents MenuItem3 As ToolStripMenuItem
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents ProgressLabel As ToolStripStatusLabel
    Friend StatusLabel As ToolStripStatusLabel
    Friend WithEvents SwatchPanel As Panel
    Friend WithEvents HuePanel As Panel
    Friend WithEvents SaturationPanel As Panel
    Friend WithEvents BrightnessPanel As Panel
    Friend WithEvents SwatchTopPanel As Panel
    Friend WithEvents HexRadio As RadioButton
    Friend WithEvents PickerPanel As Panel
    Friend WithEvents OkButton As Button
    Friend ButtonPanel As Panel
    Friend WithEvents PreviewLabel As Label
    Friend WithEvents AlphaRadio As RadioButton
    Friend WithEvents TintRadio As RadioButton
    Friend WithEvents Panel1 As Panel
    Friend WithEvents ToolbarPanel As Panel
    Friend StatusPanel As Panel
    Friend WithEvents SidebarPanel As Panel
    Friend WithEvents FooterPanel As Panel
    Friend WithEvents Label3 As Label
    Friend WithEvents StatusDividerPanel As Panel
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label4 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Label5 As Label
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Panel6 As Panel
    Friend WithEvents Panel7 As Panel
    Friend WithEvents Label17 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Panel8 As Panel
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundWorker2 As System.ComponentModel.BackgroundWorker
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents DetailSplitter As SplitContainer
    Friend ButtonLayout As TableLayoutPanel
    Friend WithEvents HeaderLabel As Label
    Friend MainSplitter As SplitContainer
    Friend WithEvents FileList As ListView
    Friend FileNameColumn As ColumnHeader
    Friend WithEvents FileTypeColumn As ColumnHeader
    Friend WithEvents SizeColumn As ColumnHeader
    Friend DateColumn As ColumnHeader
    Friend WithEvents LeftPanel As Panel
    Friend WithEvents FilterLayout As TableLayoutPanel
    Friend WithEvents FilterCancelButton As Button
    Friend WithEvents FilterOkButton As Button
    Friend Shadows WithEvents HelpButton As Button
    Friend WithEvents ResetButton As Button
    Friend WithEvents RightPanel As Panel
    Friend WithEvents RightDividerPanel As Panel
    Friend WithEvents BrowseButton As Button
    Friend WithEvents RightTopBorderPanel As Panel
    Friend WithEvents DetailsPanel As Panel
    Friend WithEvents ContentPanel As Panel
    Friend ListPanel As Panel
    Friend PathLabel As Label
    Friend WithEvents CountLabel As Label
    Friend SizeLabel As Label
    Friend WithEvents SideLayoutPanel As TableLayoutPanel
    Friend MainLayout As TableLayoutPanel
    Friend WithEvents IncludeSubfoldersCheck As CheckBox
    Friend WithEvents OptionOneCheck As CheckBox
    Friend WithEvents OptionTwoCheck As CheckBox
    Friend WithEvents HintLabel As Label
    Friend WithEvents FooterLabel As Label
    Friend WithEvents FooterLayout As TableLayoutPanel
    Friend WithEvents FooterApplyButton As Button
    Friend WithEvents MainToolStrip As ToolStrip
    Friend WithEvents OpenButton As ToolStripButton
    Friend WithEvents SaveButton As ToolStripButton
    Friend FirstSeparator2 As ToolStripSeparator
    Friend WithEvents ExportButton As ToolStripButton
    Friend SecondSeparator2 As ToolStripSeparator
    Friend WithEvents RefreshButton As ToolStripButton
    Friend WithEvents CloseButton As ToolStripButton
    Friend WithEvents Panel9 As Panel
    Friend WithEvents ColorGroup As GroupBox
    Friend WithEvents FormatCombo As ComboBox
    Friend WithEvents ShowAlphaCheck As CheckBox
    Friend WithEvents ApplyButton As Button
    Friend WithEvents RgbRadio As RadioButton
    Friend WithEvents HsvRadio As RadioButton
    Friend WithEvents PreviewPanel As Panel
    Friend WithEvents Label21 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents ShowHintsCheck As CheckBox
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents Panel10 As Panel
    Friend WithEvents Panel11 As Panel
    Friend WithEvents Panel12 As Panel
    Friend WithEvents Panel13 As Panel
    Friend WithEvents Panel14 As Panel
    Friend WithEvents Panel15 As Panel
    Friend WithEvents Button3 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents Panel16 As Panel
    Friend WithEvents Label19 As Label
    Friend NameColumn As ColumnHeader
    Friend WithEvents ValueColumn As ColumnHeader
    Friend WithEvents RedColumn As ColumnHeader
    Friend WithEvents GreenColumn As ColumnHeader
    Friend WithEvents BlueColumn As ColumnHeader
    Friend WithEvents AlphaColumn As ColumnHeader
    Friend WithEvents HexColumn As ColumnHeader
    Friend WithEvents HueColumn As ColumnHeader
    Friend WithEvents SaturationColumn As ColumnHeader
    Friend WithEvents BrightnessColumn As ColumnHeader
    Friend WithEvents RgbColumn As ColumnHeader
    Friend WithEvents HsvColumn As ColumnHeader
    Friend WithEvents CodeColumn As ColumnHeader
    Friend WithEvents TitleColumn As ColumnHeader
    Friend WithEvents LabelColumn As ColumnHeader
    Friend WithEvents DescriptionColumn As ColumnHeader
    Friend WithEvents IndexColumn As ColumnHeader
    Friend WithEvents WidthColumn As ColumnHeader
    Friend WithEvents OrderColumn As ColumnHeader
    Friend TypeColumn As ColumnHeader
    Friend SourceColumn As ColumnHeader
    Friend WithEvents TargetColumn As ColumnHeader
    Friend WithEvents ScopeColumn As ColumnHeader
    Friend WithEvents StateColumn As ColumnHeader
    Friend WithEvents ModeColumn As ColumnHeader
    Friend WithEvents LevelColumn As ColumnHeader
    Friend WithEvents ExtraColumn As ColumnHeader
    Friend WithEvents PaletteDialog As ColorDialog
    Friend WithEvents SaveDialog As SaveFileDialog
    Friend WithEvents NavigationPanel As Panel
    Friend WithEvents TreePanel As Panel
    Friend WithEvents SearchPanel As Panel
    Friend WithEvents SettingsPanel2 As Panel
    Friend WithEvents GroupPanel As Panel
    Friend InfoPanel As Panel
    Friend WithEvents InfoLabel As Label
    Friend WithEvents FilterTextBox As TextBox
    Friend WithEvents CancelButton2 As Button
    Friend WithEvents SplitButton1 As ToolStripSplitButton

End Class
