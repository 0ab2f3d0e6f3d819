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
        Me.AboutItem = New ToolStripMenuItem()
        Me.RegisterItem = New ToolStripMenuItem()
        Me.HelpItem = New ToolStripMenuItem()
        Me.Label1 = New Label()
        Me.ExitLabel = New Label()
        Me.OpenFileDialog1 = New OpenFileDialog()
        Me.FolderBrowserDialog1 = New FolderBrowserDialog()
        Me.StatusStrip1 = New StatusStrip()
        Me.FileCountCaption = New ToolStripStatusLabel()
        Me.FileCountLabel = New ToolStripStatusLabel()
        Me.ViewOptionsPanel = New Panel()
        Me.HuePanel = New Panel()
        Me.SaturationPanel = New Panel()
        Me.BrightnessPanel = New Panel()
        Me.SwatchTopPanel = New Panel()
        Me.CompactRadio = New RadioButton()
        Me.PickerPanel = New Panel()
        Me.CancelButton = New Button()
        Me.OkButton = New Button()
        Me.ButtonPanel = New Panel()
        Me.ViewOptionsLabel = New Label()
        Me.DetailedRadio = New RadioButton()
        Me.DefaultRadio = New RadioButton()
        Me.InformationPanel = New Panel()
        Me.ToolbarPanel = New Panel()
        Me.StatusPanel = New Panel()
        Me.SidebarPanel = New Panel()
        Me.FooterPanel = New Panel()
        Me.ProjectPageLabel = New Label()
        Me.StatusDividerPanel = New Panel()
        Me.CloseInformationButton = New Button()
        Me.DocumentationButton = New Button()
        Me.Panel2 = New Panel()
        Me.InformationTitleLabel = New Label()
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
        Me.AddFilesWorker = New BackgroundWorker()
        Me.ConvertWorker = New BackgroundWorker()
        Me.WindowLayout = New TableLayoutPanel()
        Me.DetailSplitter = New SplitContainer()
        Me.FilesSectionLayout = New TableLayoutPanel()
        Me.HeaderLabel = New Label()
        Me.FileListSplitter = New SplitContainer()
        Me.FileListLayout = New TableLayoutPanel()
        Me.FileList = New ListView()
        Me.FileNameColumn = New ColumnHeader()
        Me.FilePathColumn = New ColumnHeader()
        Me.WordCountColumn = New ColumnHeader()
        Me.StatusColumn = New ColumnHeader()
        Me.SavedPathHeader = New ColumnHeader()
        Me.FileButtonsPanel = New Panel()
        Me.FileButtonLayout = New TableLayoutPanel()
        Me.ClearListButton = New Button()
        Me.RemoveSelectedButton = New Button()
        Me.SelectFilesButton = New Button()
        Me.ConvertFilesButton = New Button()
        Me.BusyPanel = New Panel()
        Me.RightDividerPanel = New Panel()
        Me.StopConvertButton = New Button()
        Me.RightTopBorderPanel = New Panel()
        Me.DetailsPanel = New Panel()
        Me.ContentPanel = New Panel()
        Me.ListPanel = New Panel()
        Me.PathLabel = New Label()
        Me.WaitLabel = New Label()
        Me.ActivityLabel = New Label()
        Me.SideLayoutPanel = New TableLayoutPanel()
        Me.OptionsLayout = New TableLayoutPanel()
        Me.TypingErrorCheckBox = New CheckBox()
        Me.MaintainFormattingCheckBox = New CheckBox()
        Me.AddDocumentFontsCheck = New CheckBox()
        Me.OpenConvertPanelCheck = New CheckBox()
        Me.ShowFolderOptionsCheck = New CheckBox()
        Me.OptionsLabel = New Label()
        Me.SourceFontsLabel = New Label()
        Me.SourceFontsLayout = New TableLayoutPanel()
        Me.InformationButton = New Button()
        Me.FontListSplitter = New SplitContainer()
        Me.FontList = New ListBox()
        Me.HeaderPanel = New Panel()
        Me.MainToolStrip = New ToolStrip()
        Me.AddFilesToolButton = New ToolStripButton()
        Me.RemoveToolButton = New ToolStripButton()
        Me.FirstSeparator2 = New ToolStripSeparator()
        Me.ClearListToolButton = New ToolStripButton()
        Me.AddFolderToolButton = New ToolStripButton()
        Me.SecondSeparator2 = New ToolStripSeparator()
        Me.HomepageToolButton = New ToolStripButton()
        Me.WindowColourToolButton = New ToolStripButton()
        Me.SecondSeparator = New ToolStripSeparator()
        Me.ConvertToolButton = New ToolStripButton()
        Me.FontLabel = New ToolStripLabel()
        Me.FontNameCombo = New ToolStripComboBox()
        Me.FirstSeparator = New ToolStripSeparator()
        Me.AddFontButton = New ToolStripButton()
        Me.TargetFontLabel = New ToolStripLabel()
        Me.TargetFontCombo = New ToolStripComboBox()
        Me.ThirdSeparator = New ToolStripSeparator()
        Me.FolderOptionsPanel = New Panel()
        Me.PatternGroup = New GroupBox()
        Me.PatternCombo = New ComboBox()
        Me.PatternCheck = New CheckBox()
        Me.ChooseOtherFolderButton = New Button()
        Me.ThisFolderOnlyRadio = New RadioButton()
        Me.SubfoldersRadio = New RadioButton()
        Me.PreviewPanel = New Panel()
        Me.SelectedFolderLabel = New Label()
        Me.SelectedFolderCaption = New Label()
        Me.AllWordFilesCheck = New CheckBox()
        Me.WordDocumentsCheck = New CheckBox()
        Me.Panel10 = New Panel()
        Me.Panel11 = New Panel()
        Me.Panel12 = New Panel()
        Me.Panel13 = New Panel()
        Me.Panel14 = New Panel()
        Me.Panel15 = New Panel()
        Me.CancelFolderButton = New Button()
        Me.AddFolderFilesButton = New Button()
        Me.Panel16 = New Panel()
        Me.FolderOptionsTitle = New Label()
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
        Me.ConvertPanel = New Panel()
        Me.TreePanel = New Panel()
        Me.SearchPanel = New Panel()
        Me.SettingsPanel2 = New Panel()
        Me.GroupPanel = New Panel()
        Me.InfoPanel = New Panel()
        Me.SuffixExampleLabel = New Label()
        Me.NameSuffixText = New TextBox()
        Me.SuffixLabel = New Label()
        Me.SettingsPanel = New Panel()
        Me.TitleLabel = New Label()
        Me.FontPanel = New Panel()
        Me.TargetPanel = New Panel()
        Me.TimestampFolderCheckBox = New CheckBox()
        Me.SameFolderCheckBox = New CheckBox()
        Me.CancelConvertButton = New Button()
        Me.TargetFolderButton = New Button()
        Me.ProcessButton = New Button()
        Me.TargetFolderText = New TextBox()
        Me.TargetFolderCheckBox = New CheckBox()
        Me.SettingsSplitButton = New ToolStripSplitButton()
        Me.OtpPanel = New Panel()
        Me.FirstLabel = New Label()
        Me.SecondLabel = New Label()
        Me.StatusStrip1.SuspendLayout()
        Me.ViewOptionsPanel.SuspendLayout()
        Me.InformationPanel.SuspendLayout()
        Me.WindowLayout.SuspendLayout()
        CType(Me.DetailSplitter, ISupportInitialize).BeginInit()
        Me.DetailSplitter.Panel1.SuspendLayout()
        Me.DetailSplitter.Panel2.SuspendLayout()
        Me.DetailSplitter.SuspendLayout()
        Me.FilesSectionLayout.SuspendLayout()
        CType(Me.FileListSplitter, ISupportInitialize).BeginInit()
        Me.FileListSplitter.Panel1.SuspendLayout()
        Me.FileListSplitter.Panel2.SuspendLayout()
        Me.FileListSplitter.SuspendLayout()
        Me.FileListLayout.SuspendLayout()
        Me.FileButtonsPanel.SuspendLayout()
        Me.FileButtonLayout.SuspendLayout()
        Me.BusyPanel.SuspendLayout()
        Me.SideLayoutPanel.SuspendLayout()
        Me.OptionsLayout.SuspendLayout()
        Me.SourceFontsLayout.SuspendLayout()
        CType(Me.FontListSplitter, ISupportInitialize).BeginInit()
        Me.FontListSplitter.Panel1.SuspendLayout()
        Me.FontListSplitter.SuspendLayout()
        Me.HeaderPanel.SuspendLayout()
        Me.MainToolStrip.SuspendLayout()
        Me.FolderOptionsPanel.SuspendLayout()
        Me.PatternGroup.SuspendLayout()
        Me.ConvertPanel.SuspendLayout()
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
        'AboutItem
        '
        Me.AboutItem.Name = StringTable.GetString566()
        Me.AboutItem.Size = New Size(152, 22)
        Me.AboutItem.Text = StringTable.GetString567()
        '
        'RegisterItem
        '
        Me.RegisterItem.Name = StringTable.GetString568()
        Me.RegisterItem.Size = New Size(152, 22)
        Me.RegisterItem.Text = StringTable.GetString51()
        '
        'HelpItem
        '
        Me.HelpItem.Name = StringTable.GetString569()
        Me.HelpItem.Size = New Size(152, 22)
        Me.HelpItem.Text = StringTable.GetString570()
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
        'ExitLabel
        '
        Me.ExitLabel.BackColor = Color.Transparent
        Me.ExitLabel.Cursor = Cursors.Hand
        Me.ExitLabel.Location = New Point(1368, 13)
        Me.ExitLabel.Margin = New Padding(4, 0, 4, 0)
        Me.ExitLabel.Name = StringTable.GetString572()
        Me.ExitLabel.Size = New Size(37, 24)
        Me.ExitLabel.TabIndex = 18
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
        Me.StatusStrip1.Items.AddRange(New ToolStripItem() {Me.FileCountCaption, Me.FileCountLabel})
        Me.StatusStrip1.Location = New Point(0, 625)
        Me.StatusStrip1.Name = StringTable.GetString574()
        Me.StatusStrip1.Padding = New Padding(1, 0, 19, 0)
        Me.StatusStrip1.RenderMode = ToolStripRenderMode.Professional
        Me.StatusStrip1.Size = New Size(1012, 20)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 77
        Me.StatusStrip1.Text = StringTable.GetString574()
        '
        'FileCountCaption
        '
        Me.FileCountCaption.AutoSize = False
        Me.FileCountCaption.Font = New Font(StringTable.GetString575(), 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.FileCountCaption.Name = StringTable.GetString576()
        Me.FileCountCaption.Size = New Size(60, 15)
        Me.FileCountCaption.Text = StringTable.GetString577()
        Me.FileCountCaption.TextAlign = ContentAlignment.MiddleLeft
        '
        'FileCountLabel
        '
        Me.FileCountLabel.AutoSize = False
        Me.FileCountLabel.BorderSides = ToolStripStatusLabelBorderSides.Right
        Me.FileCountLabel.Font = New Font(StringTable.GetString575(), 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.FileCountLabel.Name = StringTable.GetString578()
        Me.FileCountLabel.Size = New Size(75, 15)
        Me.FileCountLabel.TextAlign = ContentAlignment.MiddleLeft
        '
        'ViewOptionsPanel
        '
        Me.ViewOptionsPanel.BackColor = Color.WhiteSmoke
        Me.ViewOptionsPanel.BorderStyle = BorderStyle.FixedSingle
        Me.ViewOptionsPanel.Controls.Add(Me.HuePanel)
        Me.ViewOptionsPanel.Controls.Add(Me.SaturationPanel)
        Me.ViewOptionsPanel.Controls.Add(Me.BrightnessPanel)
        Me.ViewOptionsPanel.Controls.Add(Me.SwatchTopPanel)
        Me.ViewOptionsPanel.Controls.Add(Me.CompactRadio)
        Me.ViewOptionsPanel.Controls.Add(Me.PickerPanel)
        Me.ViewOptionsPanel.Controls.Add(Me.CancelButton)
        Me.ViewOptionsPanel.Controls.Add(Me.OkButton)
        Me.ViewOptionsPanel.Controls.Add(Me.ButtonPanel)
        Me.ViewOptionsPanel.Controls.Add(Me.ViewOptionsLabel)
        Me.ViewOptionsPanel.Controls.Add(Me.DetailedRadio)
        Me.ViewOptionsPanel.Controls.Add(Me.DefaultRadio)
        Me.ViewOptionsPanel.Location = New Point(111, 210)
        Me.ViewOptionsPanel.Name = StringTable.GetString579()
        Me.ViewOptionsPanel.Size = New Size(281, 198)
        Me.ViewOptionsPanel.TabIndex = 79
        Me.ViewOptionsPanel.Visible = False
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
        'CompactRadio
        '
        Me.CompactRadio.AutoSize = True
        Me.CompactRadio.Font = New Font(StringTable.GetString583(), 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.CompactRadio.ForeColor = Color.Indigo
        Me.CompactRadio.Location = New Point(38, 80)
        Me.CompactRadio.Name = StringTable.GetString584()
        Me.CompactRadio.Size = New Size(113, 22)
        Me.CompactRadio.TabIndex = 32
        Me.CompactRadio.Text = StringTable.GetString585()
        Me.CompactRadio.UseVisualStyleBackColor = True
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
        'ViewOptionsLabel
        '
        Me.ViewOptionsLabel.AutoSize = True
        Me.ViewOptionsLabel.Font = New Font(StringTable.GetString583(), 15.75!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.ViewOptionsLabel.ForeColor = Color.Maroon
        Me.ViewOptionsLabel.Location = New Point(12, 7)
        Me.ViewOptionsLabel.Name = StringTable.GetString592()
        Me.ViewOptionsLabel.Size = New Size(170, 27)
        Me.ViewOptionsLabel.TabIndex = 4
        Me.ViewOptionsLabel.Text = StringTable.GetString593()
        '
        'DetailedRadio
        '
        Me.DetailedRadio.AutoSize = True
        Me.DetailedRadio.Font = New Font(StringTable.GetString583(), 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.DetailedRadio.ForeColor = Color.Indigo
        Me.DetailedRadio.Location = New Point(38, 109)
        Me.DetailedRadio.Name = StringTable.GetString594()
        Me.DetailedRadio.Size = New Size(135, 22)
        Me.DetailedRadio.TabIndex = 1
        Me.DetailedRadio.Text = StringTable.GetString595()
        Me.DetailedRadio.UseVisualStyleBackColor = True
        '
        'DefaultRadio
        '
        Me.DefaultRadio.AutoSize = True
        Me.DefaultRadio.Checked = True
        Me.DefaultRadio.Font = New Font(StringTable.GetString583(), 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.DefaultRadio.ForeColor = Color.Indigo
        Me.DefaultRadio.Location = New Point(38, 48)
        Me.DefaultRadio.Name = StringTable.GetString596()
        Me.DefaultRadio.Size = New Size(128, 22)
        Me.DefaultRadio.TabIndex = 0
        Me.DefaultRadio.TabStop = True
        Me.DefaultRadio.Text = StringTable.GetString597()
        Me.DefaultRadio.UseVisualStyleBackColor = True
        '
        'InformationPanel
        '
        Me.InformationPanel.BackColor = Color.WhiteSmoke
        Me.InformationPanel.BorderStyle = BorderStyle.FixedSingle
        Me.InformationPanel.Controls.Add(Me.ToolbarPanel)
        Me.InformationPanel.Controls.Add(Me.StatusPanel)
        Me.InformationPanel.Controls.Add(Me.SidebarPanel)
        Me.InformationPanel.Controls.Add(Me.FooterPanel)
        Me.InformationPanel.Controls.Add(Me.ProjectPageLabel)
        Me.InformationPanel.Controls.Add(Me.StatusDividerPanel)
        Me.InformationPanel.Controls.Add(Me.CloseInformationButton)
        Me.InformationPanel.Controls.Add(Me.DocumentationButton)
        Me.InformationPanel.Controls.Add(Me.Panel2)
        Me.InformationPanel.Controls.Add(Me.InformationTitleLabel)
        Me.InformationPanel.Location = New Point(106, 234)
        Me.InformationPanel.Name = StringTable.GetString598()
        Me.InformationPanel.Size = New Size(281, 135)
        Me.InformationPanel.TabIndex = 108
        Me.InformationPanel.Visible = False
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
        'ProjectPageLabel
        '
        Me.ProjectPageLabel.AutoSize = True
        Me.ProjectPageLabel.Font = New Font(StringTable.GetString583(), 11.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.ProjectPageLabel.ForeColor = Color.Indigo
        Me.ProjectPageLabel.Location = New Point(49, 52)
        Me.ProjectPageLabel.Name = StringTable.GetString603()
        Me.ProjectPageLabel.Size = New Size(153, 20)
        Me.ProjectPageLabel.TabIndex = 32
        Me.ProjectPageLabel.Text = StringTable.GetString604()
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
        'CloseInformationButton
        '
        Me.CloseInformationButton.Font = New Font(StringTable.GetString575(), 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.CloseInformationButton.ForeColor = Color.Maroon
        Me.CloseInformationButton.Location = New Point(145, 95)
        Me.CloseInformationButton.Name = StringTable.GetString605()
        Me.CloseInformationButton.Size = New Size(50, 22)
        Me.CloseInformationButton.TabIndex = 30
        Me.CloseInformationButton.Text = StringTable.GetString606()
        Me.CloseInformationButton.UseVisualStyleBackColor = True
        '
        'DocumentationButton
        '
        Me.DocumentationButton.Font = New Font(StringTable.GetString575(), 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.DocumentationButton.ForeColor = Color.Maroon
        Me.DocumentationButton.Location = New Point(82, 95)
        Me.DocumentationButton.Name = StringTable.GetString607()
        Me.DocumentationButton.Size = New Size(61, 22)
        Me.DocumentationButton.TabIndex = 29
        Me.DocumentationButton.Text = StringTable.GetString608()
        Me.DocumentationButton.UseVisualStyleBackColor = True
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
        'InformationTitleLabel
        '
        Me.InformationTitleLabel.AutoSize = True
        Me.InformationTitleLabel.Font = New Font(StringTable.GetString583(), 15.75!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.InformationTitleLabel.ForeColor = Color.Maroon
        Me.InformationTitleLabel.Image = CType(ImageResources.ReportImage, Image)
        Me.InformationTitleLabel.ImageAlign = ContentAlignment.MiddleLeft
        Me.InformationTitleLabel.Location = New Point(14, 6)
        Me.InformationTitleLabel.Name = StringTable.GetString610()
        Me.InformationTitleLabel.Size = New Size(194, 27)
        Me.InformationTitleLabel.TabIndex = 4
        Me.InformationTitleLabel.Text = StringTable.GetString611()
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
        'WindowLayout
        '
        Me.WindowLayout.ColumnCount = 1
        Me.WindowLayout.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100.0!))
        Me.WindowLayout.Controls.Add(Me.StatusStrip1, 0, 2)
        Me.WindowLayout.Controls.Add(Me.DetailSplitter, 0, 1)
        Me.WindowLayout.Controls.Add(Me.HeaderPanel, 0, 0)
        Me.WindowLayout.Dock = DockStyle.Fill
        Me.WindowLayout.GrowStyle = TableLayoutPanelGrowStyle.FixedSize
        Me.WindowLayout.Location = New Point(0, 0)
        Me.WindowLayout.Name = StringTable.GetString640()
        Me.WindowLayout.RowCount = 3
        Me.WindowLayout.RowStyles.Add(New RowStyle(SizeType.Absolute, 31.0!))
        Me.WindowLayout.RowStyles.Add(New RowStyle(SizeType.Percent, 100.0!))
        Me.WindowLayout.RowStyles.Add(New RowStyle(SizeType.Absolute, 20.0!))
        Me.WindowLayout.RowStyles.Add(New RowStyle(SizeType.Absolute, 20.0!))
        Me.WindowLayout.Size = New Size(1012, 645)
        Me.WindowLayout.TabIndex = 109
        '
        'DetailSplitter
        '
        Me.DetailSplitter.Dock = DockStyle.Fill
        Me.DetailSplitter.Location = New Point(3, 34)
        Me.DetailSplitter.Name = StringTable.GetString641()
        '
        'DetailSplitter.Panel1
        '
        Me.DetailSplitter.Panel1.Controls.Add(Me.FilesSectionLayout)
        '
        'DetailSplitter.Panel2
        '
        Me.DetailSplitter.Panel2.Controls.Add(Me.SideLayoutPanel)
        Me.DetailSplitter.Size = New Size(1006, 588)
        Me.DetailSplitter.SplitterDistance = 658
        Me.DetailSplitter.TabIndex = 114
        '
        'FilesSectionLayout
        '
        Me.FilesSectionLayout.ColumnCount = 1
        Me.FilesSectionLayout.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50.0!))
        Me.FilesSectionLayout.Controls.Add(Me.HeaderLabel, 0, 0)
        Me.FilesSectionLayout.Controls.Add(Me.FileListSplitter, 0, 1)
        Me.FilesSectionLayout.Dock = DockStyle.Fill
        Me.FilesSectionLayout.Location = New Point(0, 0)
        Me.FilesSectionLayout.Name = StringTable.GetString642()
        Me.FilesSectionLayout.RowCount = 2
        Me.FilesSectionLayout.RowStyles.Add(New RowStyle(SizeType.Percent, 6.378987!))
        Me.FilesSectionLayout.RowStyles.Add(New RowStyle(SizeType.Percent, 93.62101!))
        Me.FilesSectionLayout.RowStyles.Add(New RowStyle(SizeType.Absolute, 20.0!))
        Me.FilesSectionLayout.RowStyles.Add(New RowStyle(SizeType.Absolute, 20.0!))
        Me.FilesSectionLayout.Size = New Size(658, 588)
        Me.FilesSectionLayout.TabIndex = 0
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
        'FileListSplitter
        '
        Me.FileListSplitter.Dock = DockStyle.Fill
        Me.FileListSplitter.Location = New Point(3, 40)
        Me.FileListSplitter.Name = StringTable.GetString645()
        Me.FileListSplitter.Orientation = Orientation.Horizontal
        '
        'FileListSplitter.Panel1
        '
        Me.FileListSplitter.Panel1.Controls.Add(Me.FileListLayout)
        Me.FileListSplitter.Panel1MinSize = 80
        '
        'FileListSplitter.Panel2
        '
        Me.FileListSplitter.Panel2.Controls.Add(Me.FileButtonsPanel)
        Me.FileListSplitter.Panel2MinSize = 20
        Me.FileListSplitter.Size = New Size(652, 545)
        Me.FileListSplitter.SplitterDistance = 497
        Me.FileListSplitter.TabIndex = 112
        '
        'FileListLayout
        '
        Me.FileListLayout.ColumnCount = 1
        Me.FileListLayout.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100.0!))
        Me.FileListLayout.Controls.Add(Me.FileList, 0, 0)
        Me.FileListLayout.Dock = DockStyle.Fill
        Me.FileListLayout.Location = New Point(0, 0)
        Me.FileListLayout.Name = StringTable.GetString646()
        Me.FileListLayout.RowCount = 1
        Me.FileListLayout.RowStyles.Add(New RowStyle(SizeType.Percent, 100.0!))
        Me.FileListLayout.Size = New Size(652, 497)
        Me.FileListLayout.TabIndex = 0
        '
        'FileList
        '
        Me.FileList.Columns.AddRange(New ColumnHeader() {Me.FileNameColumn, Me.FilePathColumn, Me.WordCountColumn, Me.StatusColumn, Me.SavedPathHeader})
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
        'FilePathColumn
        '
        Me.FilePathColumn.Text = StringTable.GetString649()
        Me.FilePathColumn.Width = 0
        '
        'WordCountColumn
        '
        Me.WordCountColumn.Text = StringTable.GetString650()
        Me.WordCountColumn.Width = 98
        '
        'StatusColumn
        '
        Me.StatusColumn.Text = StringTable.GetString651()
        Me.StatusColumn.Width = 201
        '
        'SavedPathHeader
        '
        Me.SavedPathHeader.Text = StringTable.GetString652()
        Me.SavedPathHeader.Width = 0
        '
        'FileButtonsPanel
        '
        Me.FileButtonsPanel.Controls.Add(Me.FileButtonLayout)
        Me.FileButtonsPanel.Controls.Add(Me.BusyPanel)
        Me.FileButtonsPanel.Dock = DockStyle.Fill
        Me.FileButtonsPanel.Location = New Point(0, 0)
        Me.FileButtonsPanel.Name = StringTable.GetString653()
        Me.FileButtonsPanel.Size = New Size(652, 44)
        Me.FileButtonsPanel.TabIndex = 0
        '
        'FileButtonLayout
        '
        Me.FileButtonLayout.ColumnCount = 4
        Me.FileButtonLayout.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 22.33607!))
        Me.FileButtonLayout.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 23.56557!))
        Me.FileButtonLayout.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 22.04409!))
        Me.FileButtonLayout.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 32.26453!))
        Me.FileButtonLayout.Controls.Add(Me.ClearListButton, 0, 0)
        Me.FileButtonLayout.Controls.Add(Me.RemoveSelectedButton, 0, 0)
        Me.FileButtonLayout.Controls.Add(Me.SelectFilesButton, 0, 0)
        Me.FileButtonLayout.Controls.Add(Me.ConvertFilesButton, 3, 0)
        Me.FileButtonLayout.Dock = DockStyle.Fill
        Me.FileButtonLayout.Location = New Point(0, 0)
        Me.FileButtonLayout.Name = StringTable.GetString1()
        Me.FileButtonLayout.RowCount = 1
        Me.FileButtonLayout.RowStyles.Add(New RowStyle(SizeType.Percent, 100.0!))
        Me.FileButtonLayout.Size = New Size(652, 44)
        Me.FileButtonLayout.TabIndex = 111
        '
        'ClearListButton
        '
        Me.ClearListButton.Dock = DockStyle.Fill
        Me.ClearListButton.Font = New Font(StringTable.GetString9(), 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.ClearListButton.ForeColor = Color.Indigo
        Me.ClearListButton.Image = CType(ImageResources.ToolImage, Image)
        Me.ClearListButton.Location = New Point(301, 3)
        Me.ClearListButton.Name = StringTable.GetString654()
        Me.ClearListButton.Size = New Size(137, 38)
        Me.ClearListButton.TabIndex = 14
        Me.ClearListButton.Text = StringTable.GetString655()
        Me.ClearListButton.TextImageRelation = TextImageRelation.ImageBeforeText
        Me.ClearListButton.UseVisualStyleBackColor = True
        '
        'RemoveSelectedButton
        '
        Me.RemoveSelectedButton.BackColor = SystemColors.Control
        Me.RemoveSelectedButton.Dock = DockStyle.Fill
        Me.RemoveSelectedButton.FlatAppearance.BorderColor = Color.Silver
        Me.RemoveSelectedButton.FlatAppearance.MouseOverBackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RemoveSelectedButton.Font = New Font(StringTable.GetString9(), 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.RemoveSelectedButton.ForeColor = Color.Indigo
        Me.RemoveSelectedButton.Image = CType(ImageResources.DeleteImage, Image)
        Me.RemoveSelectedButton.Location = New Point(148, 3)
        Me.RemoveSelectedButton.Name = StringTable.GetString656()
        Me.RemoveSelectedButton.Size = New Size(147, 38)
        Me.RemoveSelectedButton.TabIndex = 11
        Me.RemoveSelectedButton.Text = StringTable.GetString657()
        Me.RemoveSelectedButton.TextImageRelation = TextImageRelation.ImageBeforeText
        Me.RemoveSelectedButton.UseVisualStyleBackColor = True
        '
        'SelectFilesButton
        '
        Me.SelectFilesButton.AutoEllipsis = True
        Me.SelectFilesButton.BackColor = SystemColors.Control
        Me.SelectFilesButton.BackgroundImageLayout = ImageLayout.Center
        Me.SelectFilesButton.Dock = DockStyle.Fill
        Me.SelectFilesButton.FlatAppearance.BorderColor = Color.Silver
        Me.SelectFilesButton.FlatAppearance.MouseOverBackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SelectFilesButton.Font = New Font(StringTable.GetString9(), 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.SelectFilesButton.ForeColor = Color.Indigo
        Me.SelectFilesButton.Image = CType(resources.GetObject(StringTable.GetString658()), Image)
        Me.SelectFilesButton.Location = New Point(3, 3)
        Me.SelectFilesButton.Name = StringTable.GetString659()
        Me.SelectFilesButton.Size = New Size(139, 38)
        Me.SelectFilesButton.TabIndex = 10
        Me.SelectFilesButton.Tag = StringTable.GetString34()
        Me.SelectFilesButton.Text = StringTable.GetString660()
        Me.SelectFilesButton.TextImageRelation = TextImageRelation.ImageBeforeText
        Me.SelectFilesButton.UseMnemonic = False
        Me.SelectFilesButton.UseVisualStyleBackColor = True
        '
        'ConvertFilesButton
        '
        Me.ConvertFilesButton.Dock = DockStyle.Fill
        Me.ConvertFilesButton.Font = New Font(StringTable.GetString9(), 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.ConvertFilesButton.ForeColor = Color.Indigo
        Me.ConvertFilesButton.Image = CType(ImageResources.AddImage, Image)
        Me.ConvertFilesButton.ImageAlign = ContentAlignment.MiddleRight
        Me.ConvertFilesButton.Location = New Point(444, 3)
        Me.ConvertFilesButton.Name = StringTable.GetString661()
        Me.ConvertFilesButton.Size = New Size(205, 38)
        Me.ConvertFilesButton.TabIndex = 13
        Me.ConvertFilesButton.Text = StringTable.GetString662()
        Me.ConvertFilesButton.TextImageRelation = TextImageRelation.ImageBeforeText
        Me.ConvertFilesButton.UseVisualStyleBackColor = True
        '
        'BusyPanel
        '
        Me.BusyPanel.BackColor = Color.White
        Me.BusyPanel.Controls.Add(Me.RightDividerPanel)
        Me.BusyPanel.Controls.Add(Me.StopConvertButton)
        Me.BusyPanel.Controls.Add(Me.RightTopBorderPanel)
        Me.BusyPanel.Controls.Add(Me.DetailsPanel)
        Me.BusyPanel.Controls.Add(Me.ContentPanel)
        Me.BusyPanel.Controls.Add(Me.ListPanel)
        Me.BusyPanel.Controls.Add(Me.PathLabel)
        Me.BusyPanel.Controls.Add(Me.WaitLabel)
        Me.BusyPanel.Controls.Add(Me.ActivityLabel)
        Me.BusyPanel.Dock = DockStyle.Fill
        Me.BusyPanel.Location = New Point(0, 0)
        Me.BusyPanel.Margin = New Padding(4, 3, 4, 3)
        Me.BusyPanel.Name = StringTable.GetString663()
        Me.BusyPanel.Size = New Size(652, 44)
        Me.BusyPanel.TabIndex = 112
        Me.BusyPanel.Visible = False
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
        'StopConvertButton
        '
        Me.StopConvertButton.Font = New Font(StringTable.GetString9(), 9.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.StopConvertButton.ForeColor = Color.DarkRed
        Me.StopConvertButton.Location = New Point(120, 5)
        Me.StopConvertButton.Margin = New Padding(4, 3, 4, 3)
        Me.StopConvertButton.Name = StringTable.GetString665()
        Me.StopConvertButton.Size = New Size(87, 33)
        Me.StopConvertButton.TabIndex = 13
        Me.StopConvertButton.Text = StringTable.GetString666()
        Me.StopConvertButton.UseVisualStyleBackColor = True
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
        'WaitLabel
        '
        Me.WaitLabel.BackColor = Color.Transparent
        Me.WaitLabel.Font = New Font(StringTable.GetString575(), 9.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.WaitLabel.ForeColor = Color.IndianRed
        Me.WaitLabel.ImageAlign = ContentAlignment.MiddleRight
        Me.WaitLabel.Location = New Point(4, 3)
        Me.WaitLabel.Margin = New Padding(4, 0, 4, 0)
        Me.WaitLabel.Name = StringTable.GetString672()
        Me.WaitLabel.Size = New Size(133, 16)
        Me.WaitLabel.TabIndex = 23
        Me.WaitLabel.Text = StringTable.GetString673()
        '
        'ActivityLabel
        '
        Me.ActivityLabel.AutoSize = True
        Me.ActivityLabel.BackColor = Color.Transparent
        Me.ActivityLabel.Font = New Font(StringTable.GetString575(), 9.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.ActivityLabel.ForeColor = Color.IndianRed
        Me.ActivityLabel.ImageAlign = ContentAlignment.MiddleRight
        Me.ActivityLabel.Location = New Point(237, 10)
        Me.ActivityLabel.Margin = New Padding(4, 0, 4, 0)
        Me.ActivityLabel.Name = StringTable.GetString674()
        Me.ActivityLabel.Size = New Size(84, 14)
        Me.ActivityLabel.TabIndex = 23
        Me.ActivityLabel.Text = StringTable.GetString403()
        '
        'SideLayoutPanel
        '
        Me.SideLayoutPanel.ColumnCount = 1
        Me.SideLayoutPanel.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100.0!))
        Me.SideLayoutPanel.Controls.Add(Me.OptionsLayout, 0, 3)
        Me.SideLayoutPanel.Controls.Add(Me.OptionsLabel, 0, 2)
        Me.SideLayoutPanel.Controls.Add(Me.SourceFontsLabel, 0, 0)
        Me.SideLayoutPanel.Controls.Add(Me.SourceFontsLayout, 0, 4)
        Me.SideLayoutPanel.Controls.Add(Me.FontListSplitter, 0, 1)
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
        'OptionsLayout
        '
        Me.OptionsLayout.ColumnCount = 1
        Me.OptionsLayout.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100.0!))
        Me.OptionsLayout.Controls.Add(Me.TypingErrorCheckBox, 0, 4)
        Me.OptionsLayout.Controls.Add(Me.MaintainFormattingCheckBox, 0, 3)
        Me.OptionsLayout.Controls.Add(Me.AddDocumentFontsCheck, 0, 2)
        Me.OptionsLayout.Controls.Add(Me.OpenConvertPanelCheck, 0, 0)
        Me.OptionsLayout.Controls.Add(Me.ShowFolderOptionsCheck, 0, 1)
        Me.OptionsLayout.Dock = DockStyle.Fill
        Me.OptionsLayout.Location = New Point(3, 311)
        Me.OptionsLayout.Name = StringTable.GetString676()
        Me.OptionsLayout.RowCount = 5
        Me.OptionsLayout.RowStyles.Add(New RowStyle(SizeType.Percent, 20.0!))
        Me.OptionsLayout.RowStyles.Add(New RowStyle(SizeType.Percent, 20.0!))
        Me.OptionsLayout.RowStyles.Add(New RowStyle(SizeType.Percent, 20.0!))
        Me.OptionsLayout.RowStyles.Add(New RowStyle(SizeType.Percent, 20.0!))
        Me.OptionsLayout.RowStyles.Add(New RowStyle(SizeType.Percent, 20.0!))
        Me.OptionsLayout.Size = New Size(338, 230)
        Me.OptionsLayout.TabIndex = 18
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
        'AddDocumentFontsCheck
        '
        Me.AddDocumentFontsCheck.Checked = True
        Me.AddDocumentFontsCheck.CheckState = CheckState.Checked
        Me.AddDocumentFontsCheck.Dock = DockStyle.Fill
        Me.AddDocumentFontsCheck.ForeColor = Color.Maroon
        Me.AddDocumentFontsCheck.Location = New Point(3, 95)
        Me.AddDocumentFontsCheck.Name = StringTable.GetString681()
        Me.AddDocumentFontsCheck.Size = New Size(332, 40)
        Me.AddDocumentFontsCheck.TabIndex = 17
        Me.AddDocumentFontsCheck.Text = StringTable.GetString682()
        Me.AddDocumentFontsCheck.UseMnemonic = False
        Me.AddDocumentFontsCheck.UseVisualStyleBackColor = True
        '
        'OpenConvertPanelCheck
        '
        Me.OpenConvertPanelCheck.AutoSize = True
        Me.OpenConvertPanelCheck.Dock = DockStyle.Fill
        Me.OpenConvertPanelCheck.ForeColor = Color.Maroon
        Me.OpenConvertPanelCheck.Location = New Point(3, 3)
        Me.OpenConvertPanelCheck.Name = StringTable.GetString683()
        Me.OpenConvertPanelCheck.Size = New Size(332, 40)
        Me.OpenConvertPanelCheck.TabIndex = 16
        Me.OpenConvertPanelCheck.Text = StringTable.GetString684()
        Me.OpenConvertPanelCheck.UseVisualStyleBackColor = True
        '
        'ShowFolderOptionsCheck
        '
        Me.ShowFolderOptionsCheck.Checked = True
        Me.ShowFolderOptionsCheck.CheckState = CheckState.Checked
        Me.ShowFolderOptionsCheck.Dock = DockStyle.Fill
        Me.ShowFolderOptionsCheck.ForeColor = Color.Maroon
        Me.ShowFolderOptionsCheck.Location = New Point(3, 49)
        Me.ShowFolderOptionsCheck.Name = StringTable.GetString685()
        Me.ShowFolderOptionsCheck.Size = New Size(332, 40)
        Me.ShowFolderOptionsCheck.TabIndex = 15
        Me.ShowFolderOptionsCheck.Text = StringTable.GetString686()
        Me.ShowFolderOptionsCheck.UseMnemonic = False
        Me.ShowFolderOptionsCheck.UseVisualStyleBackColor = True
        '
        'OptionsLabel
        '
        Me.OptionsLabel.BackColor = Color.Transparent
        Me.OptionsLabel.Dock = DockStyle.Fill
        Me.OptionsLabel.Font = New Font(StringTable.GetString583(), 12.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.OptionsLabel.ForeColor = Color.Firebrick
        Me.OptionsLabel.Image = CType(ImageResources.ReplaceImage, Image)
        Me.OptionsLabel.ImageAlign = ContentAlignment.MiddleLeft
        Me.OptionsLabel.Location = New Point(4, 275)
        Me.OptionsLabel.Margin = New Padding(4, 0, 4, 0)
        Me.OptionsLabel.Name = StringTable.GetString687()
        Me.OptionsLabel.Size = New Size(336, 33)
        Me.OptionsLabel.TabIndex = 113
        Me.OptionsLabel.Text = StringTable.GetString688()
        Me.OptionsLabel.TextAlign = ContentAlignment.MiddleLeft
        '
        'SourceFontsLabel
        '
        Me.SourceFontsLabel.BackColor = Color.Transparent
        Me.SourceFontsLabel.Dock = DockStyle.Fill
        Me.SourceFontsLabel.Font = New Font(StringTable.GetString583(), 12.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.SourceFontsLabel.ForeColor = Color.Firebrick
        Me.SourceFontsLabel.Image = CType(ImageResources.OutputImage, Image)
        Me.SourceFontsLabel.ImageAlign = ContentAlignment.MiddleLeft
        Me.SourceFontsLabel.Location = New Point(4, 0)
        Me.SourceFontsLabel.Margin = New Padding(4, 0, 4, 0)
        Me.SourceFontsLabel.Name = StringTable.GetString689()
        Me.SourceFontsLabel.Size = New Size(336, 32)
        Me.SourceFontsLabel.TabIndex = 111
        Me.SourceFontsLabel.Text = StringTable.GetString690()
        Me.SourceFontsLabel.TextAlign = ContentAlignment.MiddleLeft
        '
        'SourceFontsLayout
        '
        Me.SourceFontsLayout.ColumnCount = 1
        Me.SourceFontsLayout.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100.0!))
        Me.SourceFontsLayout.Controls.Add(Me.InformationButton, 0, 0)
        Me.SourceFontsLayout.Dock = DockStyle.Fill
        Me.SourceFontsLayout.Location = New Point(3, 547)
        Me.SourceFontsLayout.Name = StringTable.GetString691()
        Me.SourceFontsLayout.RowCount = 1
        Me.SourceFontsLayout.RowStyles.Add(New RowStyle(SizeType.Percent, 100.0!))
        Me.SourceFontsLayout.Size = New Size(338, 38)
        Me.SourceFontsLayout.TabIndex = 117
        '
        'InformationButton
        '
        Me.InformationButton.AutoEllipsis = True
        Me.InformationButton.BackColor = SystemColors.Control
        Me.InformationButton.BackgroundImageLayout = ImageLayout.Center
        Me.InformationButton.Dock = DockStyle.Fill
        Me.InformationButton.FlatAppearance.BorderColor = Color.Silver
        Me.InformationButton.FlatAppearance.MouseOverBackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.InformationButton.Font = New Font(StringTable.GetString9(), 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.InformationButton.ForeColor = Color.Black
        Me.InformationButton.Image = CType(ImageResources.ReportImage, Image)
        Me.InformationButton.Location = New Point(3, 3)
        Me.InformationButton.Name = StringTable.GetString692()
        Me.InformationButton.Size = New Size(332, 32)
        Me.InformationButton.TabIndex = 114
        Me.InformationButton.Tag = StringTable.GetString34()
        Me.InformationButton.Text = StringTable.GetString693()
        Me.InformationButton.TextImageRelation = TextImageRelation.ImageBeforeText
        Me.InformationButton.UseMnemonic = False
        Me.InformationButton.UseVisualStyleBackColor = True
        '
        'FontListSplitter
        '
        Me.FontListSplitter.Dock = DockStyle.Fill
        Me.FontListSplitter.Location = New Point(3, 35)
        Me.FontListSplitter.Name = StringTable.GetString694()
        Me.FontListSplitter.Orientation = Orientation.Horizontal
        '
        'FontListSplitter.Panel1
        '
        Me.FontListSplitter.Panel1.Controls.Add(Me.FontList)
        Me.FontListSplitter.Panel2MinSize = 0
        Me.FontListSplitter.Size = New Size(338, 237)
        Me.FontListSplitter.SplitterDistance = 208
        Me.FontListSplitter.TabIndex = 118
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
        Me.MainToolStrip.Items.AddRange(New ToolStripItem() {Me.AddFilesToolButton, Me.RemoveToolButton, Me.FirstSeparator2, Me.ClearListToolButton, Me.AddFolderToolButton, Me.SecondSeparator2, Me.HomepageToolButton, Me.WindowColourToolButton, Me.SecondSeparator, Me.ConvertToolButton, Me.FontLabel, Me.FontNameCombo, Me.FirstSeparator, Me.AddFontButton, Me.TargetFontLabel, Me.TargetFontCombo, Me.ThirdSeparator})
        Me.MainToolStrip.Location = New Point(0, 0)
        Me.MainToolStrip.Name = StringTable.GetString697()
        Me.MainToolStrip.RenderMode = ToolStripRenderMode.Professional
        Me.MainToolStrip.Size = New Size(1006, 25)
        Me.MainToolStrip.TabIndex = 113
        Me.MainToolStrip.Text = StringTable.GetString697()
        '
        'AddFilesToolButton
        '
        Me.AddFilesToolButton.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.AddFilesToolButton.Image = CType(ImageResources.NewImage, Image)
        Me.AddFilesToolButton.ImageTransparentColor = Color.Magenta
        Me.AddFilesToolButton.Name = StringTable.GetString698()
        Me.AddFilesToolButton.Size = New Size(23, 22)
        Me.AddFilesToolButton.Text = StringTable.GetString699()
        Me.AddFilesToolButton.ToolTipText = StringTable.GetString660()
        '
        'RemoveToolButton
        '
        Me.RemoveToolButton.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.RemoveToolButton.Image = CType(ImageResources.DeleteImage, Image)
        Me.RemoveToolButton.ImageTransparentColor = Color.Magenta
        Me.RemoveToolButton.Name = StringTable.GetString700()
        Me.RemoveToolButton.Size = New Size(23, 22)
        Me.RemoveToolButton.Text = StringTable.GetString701()
        Me.RemoveToolButton.ToolTipText = StringTable.GetString702()
        '
        'FirstSeparator2
        '
        Me.FirstSeparator2.Name = StringTable.GetString703()
        Me.FirstSeparator2.Size = New Size(6, 25)
        '
        'ClearListToolButton
        '
        Me.ClearListToolButton.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.ClearListToolButton.Image = CType(ImageResources.OpenImage, Image)
        Me.ClearListToolButton.ImageTransparentColor = Color.Magenta
        Me.ClearListToolButton.Name = StringTable.GetString704()
        Me.ClearListToolButton.Size = New Size(23, 22)
        Me.ClearListToolButton.Text = StringTable.GetString705()
        Me.ClearListToolButton.ToolTipText = StringTable.GetString706()
        '
        'AddFolderToolButton
        '
        Me.AddFolderToolButton.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.AddFolderToolButton.Image = CType(ImageResources.FolderImage, Image)
        Me.AddFolderToolButton.ImageTransparentColor = Color.Magenta
        Me.AddFolderToolButton.Name = StringTable.GetString707()
        Me.AddFolderToolButton.Size = New Size(23, 22)
        Me.AddFolderToolButton.Text = StringTable.GetString708()
        Me.AddFolderToolButton.ToolTipText = StringTable.GetString709()
        '
        'SecondSeparator2
        '
        Me.SecondSeparator2.Name = StringTable.GetString710()
        Me.SecondSeparator2.Size = New Size(6, 25)
        '
        'HomepageToolButton
        '
        Me.HomepageToolButton.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.HomepageToolButton.Image = CType(ImageResources.HomeImage, Image)
        Me.HomepageToolButton.ImageTransparentColor = Color.Magenta
        Me.HomepageToolButton.Name = StringTable.GetString711()
        Me.HomepageToolButton.Size = New Size(23, 22)
        Me.HomepageToolButton.Text = StringTable.GetString712()
        Me.HomepageToolButton.ToolTipText = StringTable.GetString713()
        '
        'WindowColourToolButton
        '
        Me.WindowColourToolButton.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.WindowColourToolButton.Image = CType(ImageResources.ModuleImage, Image)
        Me.WindowColourToolButton.ImageTransparentColor = Color.Magenta
        Me.WindowColourToolButton.Name = StringTable.GetString714()
        Me.WindowColourToolButton.Size = New Size(23, 22)
        Me.WindowColourToolButton.Text = StringTable.GetString33()
        '
        'SecondSeparator
        '
        Me.SecondSeparator.Name = StringTable.GetString715()
        Me.SecondSeparator.Size = New Size(6, 25)
        '
        'ConvertToolButton
        '
        Me.ConvertToolButton.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.ConvertToolButton.Image = CType(ImageResources.AddImage, Image)
        Me.ConvertToolButton.ImageTransparentColor = Color.Magenta
        Me.ConvertToolButton.Name = StringTable.GetString716()
        Me.ConvertToolButton.Size = New Size(23, 22)
        Me.ConvertToolButton.Text = StringTable.GetString717()
        Me.ConvertToolButton.ToolTipText = StringTable.GetString718()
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
        'FolderOptionsPanel
        '
        Me.FolderOptionsPanel.BackColor = Color.WhiteSmoke
        Me.FolderOptionsPanel.BorderStyle = BorderStyle.FixedSingle
        Me.FolderOptionsPanel.Controls.Add(Me.PatternGroup)
        Me.FolderOptionsPanel.Controls.Add(Me.ChooseOtherFolderButton)
        Me.FolderOptionsPanel.Controls.Add(Me.ThisFolderOnlyRadio)
        Me.FolderOptionsPanel.Controls.Add(Me.SubfoldersRadio)
        Me.FolderOptionsPanel.Controls.Add(Me.PreviewPanel)
        Me.FolderOptionsPanel.Controls.Add(Me.SelectedFolderLabel)
        Me.FolderOptionsPanel.Controls.Add(Me.SelectedFolderCaption)
        Me.FolderOptionsPanel.Controls.Add(Me.AllWordFilesCheck)
        Me.FolderOptionsPanel.Controls.Add(Me.WordDocumentsCheck)
        Me.FolderOptionsPanel.Controls.Add(Me.Panel10)
        Me.FolderOptionsPanel.Controls.Add(Me.Panel11)
        Me.FolderOptionsPanel.Controls.Add(Me.Panel12)
        Me.FolderOptionsPanel.Controls.Add(Me.Panel13)
        Me.FolderOptionsPanel.Controls.Add(Me.Panel14)
        Me.FolderOptionsPanel.Controls.Add(Me.Panel15)
        Me.FolderOptionsPanel.Controls.Add(Me.CancelFolderButton)
        Me.FolderOptionsPanel.Controls.Add(Me.AddFolderFilesButton)
        Me.FolderOptionsPanel.Controls.Add(Me.Panel16)
        Me.FolderOptionsPanel.Controls.Add(Me.FolderOptionsTitle)
        Me.FolderOptionsPanel.Location = New Point(225, 181)
        Me.FolderOptionsPanel.Name = StringTable.GetString733()
        Me.FolderOptionsPanel.Size = New Size(361, 289)
        Me.FolderOptionsPanel.TabIndex = 111
        Me.FolderOptionsPanel.Visible = False
        '
        'PatternGroup
        '
        Me.PatternGroup.Controls.Add(Me.PatternCombo)
        Me.PatternGroup.Controls.Add(Me.PatternCheck)
        Me.PatternGroup.Font = New Font(StringTable.GetString583(), 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.PatternGroup.ForeColor = Color.Maroon
        Me.PatternGroup.Location = New Point(11, 160)
        Me.PatternGroup.Name = StringTable.GetString734()
        Me.PatternGroup.Size = New Size(154, 59)
        Me.PatternGroup.TabIndex = 84
        Me.PatternGroup.TabStop = False
        '
        'PatternCombo
        '
        Me.PatternCombo.DropDownStyle = ComboBoxStyle.DropDownList
        Me.PatternCombo.Enabled = False
        Me.PatternCombo.FormattingEnabled = True
        Me.PatternCombo.Items.AddRange(New Object() {StringTable.GetString735(), StringTable.GetString736(), StringTable.GetString737(), StringTable.GetString738()})
        Me.PatternCombo.Location = New Point(35, 23)
        Me.PatternCombo.Margin = New Padding(4, 3, 4, 3)
        Me.PatternCombo.Name = StringTable.GetString739()
        Me.PatternCombo.Size = New Size(97, 24)
        Me.PatternCombo.TabIndex = 2
        '
        'PatternCheck
        '
        Me.PatternCheck.Font = New Font(StringTable.GetString583(), 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.PatternCheck.ForeColor = Color.Indigo
        Me.PatternCheck.Location = New Point(6, -2)
        Me.PatternCheck.Margin = New Padding(4, 3, 4, 3)
        Me.PatternCheck.Name = StringTable.GetString740()
        Me.PatternCheck.Size = New Size(100, 20)
        Me.PatternCheck.TabIndex = 80
        Me.PatternCheck.Text = StringTable.GetString741()
        Me.PatternCheck.UseVisualStyleBackColor = True
        '
        'ChooseOtherFolderButton
        '
        Me.ChooseOtherFolderButton.Font = New Font(StringTable.GetString575(), 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.ChooseOtherFolderButton.ForeColor = Color.Maroon
        Me.ChooseOtherFolderButton.Location = New Point(183, 39)
        Me.ChooseOtherFolderButton.Name = StringTable.GetString742()
        Me.ChooseOtherFolderButton.Size = New Size(167, 22)
        Me.ChooseOtherFolderButton.TabIndex = 83
        Me.ChooseOtherFolderButton.Text = StringTable.GetString743()
        Me.ChooseOtherFolderButton.UseVisualStyleBackColor = True
        '
        'ThisFolderOnlyRadio
        '
        Me.ThisFolderOnlyRadio.AutoSize = True
        Me.ThisFolderOnlyRadio.Font = New Font(StringTable.GetString583(), 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.ThisFolderOnlyRadio.ForeColor = Color.Indigo
        Me.ThisFolderOnlyRadio.Location = New Point(159, 230)
        Me.ThisFolderOnlyRadio.Name = StringTable.GetString744()
        Me.ThisFolderOnlyRadio.Size = New Size(150, 22)
        Me.ThisFolderOnlyRadio.TabIndex = 82
        Me.ThisFolderOnlyRadio.Text = StringTable.GetString745()
        Me.ThisFolderOnlyRadio.UseVisualStyleBackColor = True
        '
        'SubfoldersRadio
        '
        Me.SubfoldersRadio.AutoSize = True
        Me.SubfoldersRadio.Checked = True
        Me.SubfoldersRadio.Font = New Font(StringTable.GetString583(), 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.SubfoldersRadio.ForeColor = Color.Indigo
        Me.SubfoldersRadio.Location = New Point(18, 230)
        Me.SubfoldersRadio.Name = StringTable.GetString746()
        Me.SubfoldersRadio.Size = New Size(133, 22)
        Me.SubfoldersRadio.TabIndex = 82
        Me.SubfoldersRadio.TabStop = True
        Me.SubfoldersRadio.Text = StringTable.GetString747()
        Me.SubfoldersRadio.UseVisualStyleBackColor = True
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
        'SelectedFolderLabel
        '
        Me.SelectedFolderLabel.Font = New Font(StringTable.GetString9(), 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.SelectedFolderLabel.ForeColor = Color.Maroon
        Me.SelectedFolderLabel.Location = New Point(15, 64)
        Me.SelectedFolderLabel.Margin = New Padding(4, 0, 4, 0)
        Me.SelectedFolderLabel.Name = StringTable.GetString749()
        Me.SelectedFolderLabel.Size = New Size(335, 31)
        Me.SelectedFolderLabel.TabIndex = 80
        Me.SelectedFolderLabel.Text = StringTable.GetString273()
        '
        'SelectedFolderCaption
        '
        Me.SelectedFolderCaption.AutoSize = True
        Me.SelectedFolderCaption.Font = New Font(StringTable.GetString9(), 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.SelectedFolderCaption.ForeColor = Color.Maroon
        Me.SelectedFolderCaption.Location = New Point(15, 42)
        Me.SelectedFolderCaption.Margin = New Padding(4, 0, 4, 0)
        Me.SelectedFolderCaption.Name = StringTable.GetString750()
        Me.SelectedFolderCaption.Size = New Size(146, 13)
        Me.SelectedFolderCaption.TabIndex = 80
        Me.SelectedFolderCaption.Text = StringTable.GetString751()
        '
        'AllWordFilesCheck
        '
        Me.AllWordFilesCheck.Checked = True
        Me.AllWordFilesCheck.CheckState = CheckState.Checked
        Me.AllWordFilesCheck.Font = New Font(StringTable.GetString583(), 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.AllWordFilesCheck.ForeColor = Color.Indigo
        Me.AllWordFilesCheck.Location = New Point(16, 102)
        Me.AllWordFilesCheck.Margin = New Padding(4, 3, 4, 3)
        Me.AllWordFilesCheck.Name = StringTable.GetString752()
        Me.AllWordFilesCheck.Size = New Size(135, 22)
        Me.AllWordFilesCheck.TabIndex = 79
        Me.AllWordFilesCheck.Text = StringTable.GetString753()
        Me.AllWordFilesCheck.UseVisualStyleBackColor = True
        '
        'WordDocumentsCheck
        '
        Me.WordDocumentsCheck.Font = New Font(StringTable.GetString583(), 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.WordDocumentsCheck.ForeColor = Color.Indigo
        Me.WordDocumentsCheck.Location = New Point(16, 127)
        Me.WordDocumentsCheck.Margin = New Padding(4, 3, 4, 3)
        Me.WordDocumentsCheck.Name = StringTable.GetString754()
        Me.WordDocumentsCheck.Size = New Size(220, 22)
        Me.WordDocumentsCheck.TabIndex = 79
        Me.WordDocumentsCheck.Text = StringTable.GetString755()
        Me.WordDocumentsCheck.UseVisualStyleBackColor = True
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
        'CancelFolderButton
        '
        Me.CancelFolderButton.Font = New Font(StringTable.GetString575(), 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.CancelFolderButton.ForeColor = Color.Maroon
        Me.CancelFolderButton.Location = New Point(176, 259)
        Me.CancelFolderButton.Name = StringTable.GetString762()
        Me.CancelFolderButton.Size = New Size(107, 22)
        Me.CancelFolderButton.TabIndex = 30
        Me.CancelFolderButton.Text = StringTable.GetString588()
        Me.CancelFolderButton.UseVisualStyleBackColor = True
        '
        'AddFolderFilesButton
        '
        Me.AddFolderFilesButton.Font = New Font(StringTable.GetString575(), 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.AddFolderFilesButton.ForeColor = Color.Maroon
        Me.AddFolderFilesButton.Location = New Point(70, 259)
        Me.AddFolderFilesButton.Name = StringTable.GetString763()
        Me.AddFolderFilesButton.Size = New Size(100, 22)
        Me.AddFolderFilesButton.TabIndex = 29
        Me.AddFolderFilesButton.Text = StringTable.GetString764()
        Me.AddFolderFilesButton.UseVisualStyleBackColor = True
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
        'FolderOptionsTitle
        '
        Me.FolderOptionsTitle.AutoSize = True
        Me.FolderOptionsTitle.Font = New Font(StringTable.GetString583(), 15.75!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.FolderOptionsTitle.ForeColor = Color.Maroon
        Me.FolderOptionsTitle.Location = New Point(11, 7)
        Me.FolderOptionsTitle.Name = StringTable.GetString766()
        Me.FolderOptionsTitle.Size = New Size(203, 27)
        Me.FolderOptionsTitle.TabIndex = 4
        Me.FolderOptionsTitle.Text = StringTable.GetString767()
        Me.FolderOptionsTitle.UseMnemonic = False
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
        'ConvertPanel
        '
        Me.ConvertPanel.BackColor = Color.WhiteSmoke
        Me.ConvertPanel.Controls.Add(Me.TreePanel)
        Me.ConvertPanel.Controls.Add(Me.SearchPanel)
        Me.ConvertPanel.Controls.Add(Me.SettingsPanel2)
        Me.ConvertPanel.Controls.Add(Me.GroupPanel)
        Me.ConvertPanel.Controls.Add(Me.InfoPanel)
        Me.ConvertPanel.Controls.Add(Me.SuffixExampleLabel)
        Me.ConvertPanel.Controls.Add(Me.NameSuffixText)
        Me.ConvertPanel.Controls.Add(Me.SuffixLabel)
        Me.ConvertPanel.Controls.Add(Me.SettingsPanel)
        Me.ConvertPanel.Controls.Add(Me.TitleLabel)
        Me.ConvertPanel.Controls.Add(Me.FontPanel)
        Me.ConvertPanel.Controls.Add(Me.TargetPanel)
        Me.ConvertPanel.Controls.Add(Me.TimestampFolderCheckBox)
        Me.ConvertPanel.Controls.Add(Me.SameFolderCheckBox)
        Me.ConvertPanel.Controls.Add(Me.CancelConvertButton)
        Me.ConvertPanel.Controls.Add(Me.TargetFolderButton)
        Me.ConvertPanel.Controls.Add(Me.ProcessButton)
        Me.ConvertPanel.Controls.Add(Me.TargetFolderText)
        Me.ConvertPanel.Controls.Add(Me.TargetFolderCheckBox)
        Me.ConvertPanel.Location = New Point(73, 181)
        Me.ConvertPanel.Name = StringTable.GetString774()
        Me.ConvertPanel.Size = New Size(377, 240)
        Me.ConvertPanel.TabIndex = 112
        Me.ConvertPanel.Visible = False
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
        'SuffixExampleLabel
        '
        Me.SuffixExampleLabel.Font = New Font(StringTable.GetString9(), 6.75!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.SuffixExampleLabel.ForeColor = Color.DarkBlue
        Me.SuffixExampleLabel.Location = New Point(264, 158)
        Me.SuffixExampleLabel.Name = StringTable.GetString29()
        Me.SuffixExampleLabel.Size = New Size(91, 25)
        Me.SuffixExampleLabel.TabIndex = 27
        Me.SuffixExampleLabel.Text = StringTable.GetString780()
        '
        'NameSuffixText
        '
        Me.NameSuffixText.Location = New Point(169, 159)
        Me.NameSuffixText.Name = StringTable.GetString781()
        Me.NameSuffixText.Size = New Size(90, 21)
        Me.NameSuffixText.TabIndex = 26
        Me.NameSuffixText.Text = StringTable.GetString553()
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
        'TimestampFolderCheckBox
        '
        Me.TimestampFolderCheckBox.AutoSize = True
        Me.TimestampFolderCheckBox.Checked = True
        Me.TimestampFolderCheckBox.CheckState = CheckState.Checked
        Me.TimestampFolderCheckBox.Font = New Font(StringTable.GetString9(), 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.TimestampFolderCheckBox.ForeColor = Color.DarkBlue
        Me.TimestampFolderCheckBox.Location = New Point(47, 83)
        Me.TimestampFolderCheckBox.Name = StringTable.GetString788()
        Me.TimestampFolderCheckBox.Size = New Size(305, 30)
        Me.TimestampFolderCheckBox.TabIndex = 19
        Me.TimestampFolderCheckBox.Text = StringTable.GetString789()
        Me.TimestampFolderCheckBox.UseVisualStyleBackColor = True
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
        'CancelConvertButton
        '
        Me.CancelConvertButton.BackColor = Color.Transparent
        Me.CancelConvertButton.Font = New Font(StringTable.GetString583(), 12.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.CancelConvertButton.ForeColor = Color.SlateBlue
        Me.CancelConvertButton.Location = New Point(207, 192)
        Me.CancelConvertButton.Name = StringTable.GetString792()
        Me.CancelConvertButton.Size = New Size(146, 31)
        Me.CancelConvertButton.TabIndex = 13
        Me.CancelConvertButton.Text = StringTable.GetString588()
        Me.CancelConvertButton.UseVisualStyleBackColor = False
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
        'SettingsSplitButton
        '
        Me.SettingsSplitButton.AutoSize = False
        Me.SettingsSplitButton.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.SettingsSplitButton.Image = CType(resources.GetObject(StringTable.GetString799()), Image)
        Me.SettingsSplitButton.ImageTransparentColor = Color.Magenta
        Me.SettingsSplitButton.Name = StringTable.GetString800()
        Me.SettingsSplitButton.Size = New Size(48, 24)
        Me.SettingsSplitButton.Text = StringTable.GetString800()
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
        Me.Controls.Add(Me.FolderOptionsPanel)
        Me.Controls.Add(Me.ConvertPanel)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ExitLabel)
        Me.Controls.Add(Me.ViewOptionsPanel)
        Me.Controls.Add(Me.InformationPanel)
        Me.Controls.Add(Me.WindowLayout)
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
        Me.ViewOptionsPanel.ResumeLayout(False)
        Me.ViewOptionsPanel.PerformLayout()
        Me.InformationPanel.ResumeLayout(False)
        Me.InformationPanel.PerformLayout()
        Me.WindowLayout.ResumeLayout(False)
        Me.WindowLayout.PerformLayout()
        Me.DetailSplitter.Panel1.ResumeLayout(False)
        Me.DetailSplitter.Panel2.ResumeLayout(False)
        CType(Me.DetailSplitter, ISupportInitialize).EndInit()
        Me.DetailSplitter.ResumeLayout(False)
        Me.FilesSectionLayout.ResumeLayout(False)
        Me.FileListSplitter.Panel1.ResumeLayout(False)
        Me.FileListSplitter.Panel2.ResumeLayout(False)
        CType(Me.FileListSplitter, ISupportInitialize).EndInit()
        Me.FileListSplitter.ResumeLayout(False)
        Me.FileListLayout.ResumeLayout(False)
        Me.FileButtonsPanel.ResumeLayout(False)
        Me.FileButtonLayout.ResumeLayout(False)
        Me.BusyPanel.ResumeLayout(False)
        Me.BusyPanel.PerformLayout()
        Me.SideLayoutPanel.ResumeLayout(False)
        Me.OptionsLayout.ResumeLayout(False)
        Me.OptionsLayout.PerformLayout()
        Me.SourceFontsLayout.ResumeLayout(False)
        Me.FontListSplitter.Panel1.ResumeLayout(False)
        CType(Me.FontListSplitter, ISupportInitialize).EndInit()
        Me.FontListSplitter.ResumeLayout(False)
        Me.HeaderPanel.ResumeLayout(False)
        Me.HeaderPanel.PerformLayout()
        Me.MainToolStrip.ResumeLayout(False)
        Me.MainToolStrip.PerformLayout()
        Me.FolderOptionsPanel.ResumeLayout(False)
        Me.FolderOptionsPanel.PerformLayout()
        Me.PatternGroup.ResumeLayout(False)
        Me.ConvertPanel.ResumeLayout(False)
        Me.ConvertPanel.PerformLayout()
        Me.OtpPanel.ResumeLayout(False)
        Me.OtpPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents StatusLabel1 As ToolStripStatusLabel
    Friend WithEvents ProgressBar1 As ToolStripProgressBar
    Friend WithEvents StatusLabel2 As ToolStripStatusLabel
    Friend WithEvents AboutItem As ToolStripMenuItem
    Friend WithEvents RegisterItem As ToolStripMenuItem
    Friend WithEvents HelpItem As ToolStripMenuItem
    Friend WithEvents Label1 As Label
    Friend WithEvents ExitLabel As Label
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents FileCountCaption As ToolStripStatusLabel
    Friend FileCountLabel As ToolStripStatusLabel
    Friend WithEvents ViewOptionsPanel As Panel
    Friend WithEvents HuePanel As Panel
    Friend WithEvents SaturationPanel As Panel
    Friend WithEvents BrightnessPanel As Panel
    Friend WithEvents SwatchTopPanel As Panel
    Friend WithEvents CompactRadio As RadioButton
    Friend WithEvents PickerPanel As Panel
    Friend WithEvents OkButton As Button
    Friend ButtonPanel As Panel
    Friend WithEvents ViewOptionsLabel As Label
    Friend WithEvents DetailedRadio As RadioButton
    Friend WithEvents DefaultRadio As RadioButton
    Friend WithEvents InformationPanel As Panel
    Friend WithEvents ToolbarPanel As Panel
    Friend StatusPanel As Panel
    Friend WithEvents SidebarPanel As Panel
    Friend WithEvents FooterPanel As Panel
    Friend WithEvents ProjectPageLabel As Label
    Friend WithEvents StatusDividerPanel As Panel
    Friend WithEvents CloseInformationButton As Button
    Friend WithEvents DocumentationButton As Button
    Friend WithEvents Panel2 As Panel
    Friend WithEvents InformationTitleLabel As Label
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
    Friend WithEvents AddFilesWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents ConvertWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents WindowLayout As TableLayoutPanel
    Friend WithEvents DetailSplitter As SplitContainer
    Friend FilesSectionLayout As TableLayoutPanel
    Friend WithEvents HeaderLabel As Label
    Friend FileListSplitter As SplitContainer
    Friend WithEvents FileList As ListView
    Friend FileNameColumn As ColumnHeader
    Friend WithEvents FilePathColumn As ColumnHeader
    Friend WithEvents WordCountColumn As ColumnHeader
    Friend StatusColumn As ColumnHeader
    Friend WithEvents FileButtonsPanel As Panel
    Friend WithEvents FileButtonLayout As TableLayoutPanel
    Friend WithEvents ClearListButton As Button
    Friend WithEvents RemoveSelectedButton As Button
    Friend WithEvents SelectFilesButton As Button
    Friend WithEvents ConvertFilesButton As Button
    Friend WithEvents BusyPanel As Panel
    Friend WithEvents RightDividerPanel As Panel
    Friend WithEvents StopConvertButton As Button
    Friend WithEvents RightTopBorderPanel As Panel
    Friend WithEvents DetailsPanel As Panel
    Friend WithEvents ContentPanel As Panel
    Friend ListPanel As Panel
    Friend PathLabel As Label
    Friend WithEvents WaitLabel As Label
    Friend ActivityLabel As Label
    Friend WithEvents SideLayoutPanel As TableLayoutPanel
    Friend OptionsLayout As TableLayoutPanel
    Friend WithEvents AddDocumentFontsCheck As CheckBox
    Friend WithEvents OpenConvertPanelCheck As CheckBox
    Friend WithEvents ShowFolderOptionsCheck As CheckBox
    Friend WithEvents OptionsLabel As Label
    Friend WithEvents SourceFontsLabel As Label
    Friend WithEvents SourceFontsLayout As TableLayoutPanel
    Friend WithEvents InformationButton As Button
    Friend WithEvents MainToolStrip As ToolStrip
    Friend WithEvents AddFilesToolButton As ToolStripButton
    Friend WithEvents RemoveToolButton As ToolStripButton
    Friend FirstSeparator2 As ToolStripSeparator
    Friend WithEvents ClearListToolButton As ToolStripButton
    Friend SecondSeparator2 As ToolStripSeparator
    Friend WithEvents HomepageToolButton As ToolStripButton
    Friend WithEvents ConvertToolButton As ToolStripButton
    Friend WithEvents FolderOptionsPanel As Panel
    Friend WithEvents PatternGroup As GroupBox
    Friend WithEvents PatternCombo As ComboBox
    Friend WithEvents PatternCheck As CheckBox
    Friend WithEvents ChooseOtherFolderButton As Button
    Friend WithEvents ThisFolderOnlyRadio As RadioButton
    Friend WithEvents SubfoldersRadio As RadioButton
    Friend WithEvents PreviewPanel As Panel
    Friend WithEvents SelectedFolderLabel As Label
    Friend WithEvents SelectedFolderCaption As Label
    Friend WithEvents AllWordFilesCheck As CheckBox
    Friend WithEvents WordDocumentsCheck As CheckBox
    Friend WithEvents Panel10 As Panel
    Friend WithEvents Panel11 As Panel
    Friend WithEvents Panel12 As Panel
    Friend WithEvents Panel13 As Panel
    Friend WithEvents Panel14 As Panel
    Friend WithEvents Panel15 As Panel
    Friend WithEvents CancelFolderButton As Button
    Friend WithEvents AddFolderFilesButton As Button
    Friend WithEvents Panel16 As Panel
    Friend WithEvents FolderOptionsTitle As Label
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
    Friend WithEvents ConvertPanel As Panel
    Friend WithEvents TreePanel As Panel
    Friend WithEvents SearchPanel As Panel
    Friend WithEvents SettingsPanel2 As Panel
    Friend WithEvents GroupPanel As Panel
    Friend InfoPanel As Panel
    Friend WithEvents SuffixExampleLabel As Label
    Friend WithEvents NameSuffixText As TextBox
    Friend WithEvents CancelConvertButton As Button
    Friend WithEvents SettingsSplitButton As ToolStripSplitButton

End Class
