<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents PrintDocument1 As Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As PrintPreviewDialog
    Friend WithEvents Timer2 As Windows.Forms.Timer
    Friend WithEvents Timer3 As Windows.Forms.Timer
    Friend WithEvents Label8 As Windows.Forms.Label
    Friend WithEvents BunifuDragControl1 As Bunifu.Framework.UI.BunifuDragControl
    Friend WithEvents Panel2 As Windows.Forms.Panel
    Friend WithEvents BunifuCustomLabel1 As Bunifu.Framework.UI.BunifuCustomLabel
    Friend WithEvents Panel1 As Windows.Forms.Panel
    Friend WithEvents Button2 As Windows.Forms.Button
    Friend WithEvents Button4 As Windows.Forms.Button
    Friend WithEvents BtClose As Windows.Forms.Button
    Friend WithEvents Panel3 As Windows.Forms.Panel
    Friend WithEvents Label56 As Windows.Forms.Label
    Friend WithEvents BindingSource1 As Windows.Forms.BindingSource
    Friend WithEvents BunifuFlatButton4 As Bunifu.Framework.UI.BunifuFlatButton
    Friend WithEvents Button1 As Windows.Forms.Button
    Friend WithEvents TabMain As Windows.Forms.TabControl
    Friend WithEvents TabAbout As Windows.Forms.TabPage
    Friend WithEvents TabDashboard As Windows.Forms.TabPage
    Friend WithEvents Label10 As Windows.Forms.Label
    Friend WithEvents Label24 As Windows.Forms.Label
    Friend WithEvents BunifuCircleProgressbar4 As Bunifu.Framework.UI.BunifuCircleProgressbar
    Friend WithEvents Panel17 As Windows.Forms.Panel
    Friend WithEvents Label82 As Windows.Forms.Label
    Friend WithEvents Label81 As Windows.Forms.Label
    Friend WithEvents Label80 As Windows.Forms.Label
    Friend WithEvents Label79 As Windows.Forms.Label
    Friend WithEvents Label78 As Windows.Forms.Label
    Friend WithEvents Label77 As Windows.Forms.Label
    Friend WithEvents Label42 As Windows.Forms.Label
    Friend WithEvents Label43 As Windows.Forms.Label
    Friend WithEvents Label44 As Windows.Forms.Label
    Friend WithEvents Label45 As Windows.Forms.Label
    Friend WithEvents Label47 As Windows.Forms.Label
    Friend WithEvents Label48 As Windows.Forms.Label
    Friend WithEvents Label49 As Windows.Forms.Label
    Friend WithEvents Label50 As Windows.Forms.Label
    Friend WithEvents Label51 As Windows.Forms.Label
    Friend WithEvents Label52 As Windows.Forms.Label
    Friend WithEvents Label53 As Windows.Forms.Label
    Friend WithEvents Label54 As Windows.Forms.Label
    Friend WithEvents Panel16 As Windows.Forms.Panel
    Friend WithEvents Label64 As Windows.Forms.Label
    Friend WithEvents Label46 As Windows.Forms.Label
    Friend WithEvents Label58 As Windows.Forms.Label
    Friend WithEvents Label60 As Windows.Forms.Label
    Friend WithEvents Label59 As Windows.Forms.Label
    Friend WithEvents BunifuCircleProgressbar3 As Bunifu.Framework.UI.BunifuCircleProgressbar
    Friend WithEvents Label61 As Windows.Forms.Label
    Friend WithEvents BunifuCircleProgressbar2 As Bunifu.Framework.UI.BunifuCircleProgressbar
    Friend WithEvents Panel14 As Windows.Forms.Panel
    Friend WithEvents Panel15 As Windows.Forms.Panel
    Friend WithEvents PictureBox7 As Windows.Forms.PictureBox
    Friend WithEvents Label75 As Windows.Forms.Label
    Friend WithEvents Label76 As Windows.Forms.Label
    Friend WithEvents Panel12 As Windows.Forms.Panel
    Friend WithEvents Panel13 As Windows.Forms.Panel
    Friend WithEvents PictureBox6 As Windows.Forms.PictureBox
    Friend WithEvents Label73 As Windows.Forms.Label
    Friend WithEvents Label74 As Windows.Forms.Label
    Friend WithEvents Panel10 As Windows.Forms.Panel
    Friend WithEvents Panel11 As Windows.Forms.Panel
    Friend WithEvents PictureBox3 As Windows.Forms.PictureBox
    Friend WithEvents Label69 As Windows.Forms.Label
    Friend WithEvents Label72 As Windows.Forms.Label
    Friend WithEvents Panel8 As Windows.Forms.Panel
    Friend WithEvents Panel9 As Windows.Forms.Panel
    Friend WithEvents PictureBox1 As Windows.Forms.PictureBox
    Friend WithEvents Label41 As Windows.Forms.Label
    Friend WithEvents Label40 As Windows.Forms.Label
    Friend WithEvents Panel6 As Windows.Forms.Panel
    Friend WithEvents Panel7 As Windows.Forms.Panel
    Friend WithEvents PictureBox4 As Windows.Forms.PictureBox
    Friend WithEvents Label38 As Windows.Forms.Label
    Friend WithEvents Label39 As Windows.Forms.Label
    Friend WithEvents Panel4 As Windows.Forms.Panel
    Friend WithEvents Panel5 As Windows.Forms.Panel
    Friend WithEvents PictureBox5 As Windows.Forms.PictureBox
    Friend WithEvents Label71 As Windows.Forms.Label
    Friend WithEvents Label70 As Windows.Forms.Label
    Friend WithEvents Label14 As Windows.Forms.Label
    Friend WithEvents Label37 As Windows.Forms.Label
    Friend WithEvents TabProfile As Windows.Forms.TabPage
    Friend WithEvents TabGenerate As Windows.Forms.TabPage
    Friend WithEvents TabControl3 As Windows.Forms.TabControl
    Friend WithEvents TabPage9 As Windows.Forms.TabPage
    Friend WithEvents TbQuota As Windows.Forms.TextBox
    Friend WithEvents ComboUserPerPass As Windows.Forms.ComboBox
    Friend WithEvents BtGenerate As Windows.Forms.Button
    Friend WithEvents Label84 As Windows.Forms.Label
    Friend WithEvents CbHsServer As Windows.Forms.ComboBox
    Friend WithEvents Label83 As Windows.Forms.Label
    Friend WithEvents CbTemplate As Windows.Forms.ComboBox
    Friend WithEvents Label7 As Windows.Forms.Label
    Friend WithEvents CbQuota As Windows.Forms.ComboBox
    Friend WithEvents CbLimitBytes As Windows.Forms.CheckBox
    Friend WithEvents TbUserPrefix As Bunifu.Framework.UI.BunifuMaterialTextbox
    Friend WithEvents TbVoucherCount As Bunifu.Framework.UI.BunifuMaterialTextbox
    Friend WithEvents Label17 As Windows.Forms.Label
    Friend WithEvents CbJam As Windows.Forms.ComboBox
    Friend WithEvents CbMinute As Windows.Forms.ComboBox
    Friend WithEvents Label1 As Windows.Forms.Label
    Friend WithEvents CbDay As Windows.Forms.ComboBox
    Friend WithEvents Label2 As Windows.Forms.Label
    Friend WithEvents Label16 As Windows.Forms.Label
    Friend WithEvents Label3 As Windows.Forms.Label
    Friend WithEvents CbUser As Windows.Forms.ComboBox
    Friend WithEvents Label15 As Windows.Forms.Label
    Friend WithEvents CbPassword As Windows.Forms.ComboBox
    Friend WithEvents CbModePass As Windows.Forms.ComboBox
    Friend WithEvents Label93 As Windows.Forms.Label
    Friend WithEvents Label5 As Windows.Forms.Label
    Friend WithEvents CbHsProfile As Windows.Forms.ComboBox
    Friend WithEvents CbProfileHotspot As Windows.Forms.ComboBox
    Friend WithEvents ListBox1 As Windows.Forms.ListBox
    Friend WithEvents CbUptime As Windows.Forms.CheckBox
    Friend WithEvents Label13 As Windows.Forms.Label
    Friend WithEvents Label12 As Windows.Forms.Label
    Friend WithEvents TabCustomHtml As Windows.Forms.TabPage
    Friend WithEvents TabControl2 As Windows.Forms.TabControl
    Friend WithEvents TabPage3 As Windows.Forms.TabPage
    Friend WithEvents Button5 As Windows.Forms.Button
    Friend WithEvents TbOutlet As Windows.Forms.TextBox
    Friend WithEvents Label23 As Windows.Forms.Label
    Friend WithEvents TabPage4 As Windows.Forms.TabPage
    Friend WithEvents Button11 As Windows.Forms.Button
    Friend WithEvents Label88 As Windows.Forms.Label
    Friend WithEvents TbPageBreak As Windows.Forms.TextBox
    Friend WithEvents Label22 As Windows.Forms.Label
    Friend WithEvents Label21 As Windows.Forms.Label
    Friend WithEvents Label20 As Windows.Forms.Label
    Friend WithEvents TbFooter As Windows.Forms.TextBox
    Friend WithEvents TbRow As Windows.Forms.TextBox
    Friend WithEvents TbHeader As Windows.Forms.TextBox
    Friend WithEvents TabGudang As Windows.Forms.TabPage
    Friend WithEvents TbHeadTemplate As Windows.Forms.TextBox
    Friend WithEvents TbColor As Windows.Forms.TextBox
    Friend WithEvents TbVal As Windows.Forms.TextBox
    Friend WithEvents TbRateLimit As Windows.Forms.TextBox
    Friend WithEvents TbCompileUptime As Windows.Forms.TextBox
    Friend WithEvents TbOnLogin1 As Windows.Forms.TextBox
    Friend WithEvents TbComment As Windows.Forms.TextBox
    Friend WithEvents TbOnLogin2 As Windows.Forms.TextBox
    Friend WithEvents TbRowQr2 As Windows.Forms.TextBox
    Friend WithEvents TbRowQr21 As Windows.Forms.TextBox
    Friend WithEvents TbRowQr11 As Windows.Forms.TextBox
    Friend WithEvents TbHeadQr2 As Windows.Forms.TextBox
    Friend WithEvents TbHeadQr1 As Windows.Forms.TextBox
    Friend WithEvents TbVoucherLength As Windows.Forms.TextBox
    Friend WithEvents TbUser As Windows.Forms.TextBox
    Friend WithEvents TbPass As Windows.Forms.TextBox
    Friend WithEvents TbResult As Windows.Forms.TextBox
    Friend WithEvents TbHtmlGen As Windows.Forms.TextBox
    Friend WithEvents TbCompile As Windows.Forms.TextBox
    Friend WithEvents Label18 As Windows.Forms.Label
    Friend WithEvents Label31 As Windows.Forms.Label
    Friend WithEvents TabUserSettings As Windows.Forms.TabPage
    Friend WithEvents TabHotspot As Windows.Forms.TabControl
    Friend WithEvents TabPage7 As Windows.Forms.TabPage
    Friend WithEvents LvHsActive As Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As Windows.Forms.ColumnHeader
    Friend WithEvents TabPage6 As Windows.Forms.TabPage
    Friend WithEvents CbExpiredUser As Windows.Forms.CheckBox
    Friend WithEvents CbAllUser As Windows.Forms.CheckBox
    Friend WithEvents LvHsUser As Windows.Forms.ListView
    Friend WithEvents TabPage8 As Windows.Forms.TabPage
    Friend WithEvents LvHsProfile As Windows.Forms.ListView
    Friend WithEvents CmsActiveUser As Windows.Forms.ContextMenuStrip
    Friend WithEvents KickUserMenuItem As Windows.Forms.ToolStripMenuItem
    Friend WithEvents CmsUser As Windows.Forms.ContextMenuStrip
    Friend WithEvents AddMenuItem As Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteUserMenuItem As Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnableMenuItem As Windows.Forms.ToolStripMenuItem
    Friend WithEvents DisableMenuItem As Windows.Forms.ToolStripMenuItem
    Friend WithEvents RechargeMenuItem As Windows.Forms.ToolStripMenuItem
    Friend WithEvents CmsProfile As Windows.Forms.ContextMenuStrip
    Friend WithEvents CreateProfileMenuItem As Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteProfMenuItem As Windows.Forms.ToolStripMenuItem
    Friend WithEvents CmsPppActive As Windows.Forms.ContextMenuStrip
    Friend WithEvents KickMenuItem As Windows.Forms.ToolStripMenuItem
    Friend WithEvents CmsPppSecrets As Windows.Forms.ContextMenuStrip
    Friend WithEvents AddSecretMenuItem As Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteSecretsMenuItem As Windows.Forms.ToolStripMenuItem
    Friend WithEvents CmsPppProfile As Windows.Forms.ContextMenuStrip
    Friend WithEvents NewPppProfileMenuItem As Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeletePppProfileMenuItem As Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabLog As Windows.Forms.TabPage
    Friend WithEvents LvLog As Windows.Forms.ListView
    Friend WithEvents ColumnHeader24 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader25 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader26 As Windows.Forms.ColumnHeader
    Friend WithEvents Button7 As Windows.Forms.Button
    Friend WithEvents Label27 As Windows.Forms.Label
    Friend WithEvents Label66 As Windows.Forms.Label
    Friend WithEvents CbDnsName As Windows.Forms.ComboBox
    Friend WithEvents PictureBox2 As Windows.Forms.PictureBox
    Friend WithEvents BunifuFlatButton1 As Bunifu.Framework.UI.BunifuFlatButton
    Friend WithEvents BunifuFlatButton9 As Bunifu.Framework.UI.BunifuFlatButton
    Friend WithEvents BunifuFlatButton8 As Bunifu.Framework.UI.BunifuFlatButton
    Friend WithEvents BunifuFlatButton7 As Bunifu.Framework.UI.BunifuFlatButton
    Friend WithEvents BunifuFlatButton12 As Bunifu.Framework.UI.BunifuFlatButton
    Friend WithEvents BunifuFlatButton11 As Bunifu.Framework.UI.BunifuFlatButton
    Friend WithEvents BunifuFlatButton10 As Bunifu.Framework.UI.BunifuFlatButton
    Friend WithEvents TabPage10 As Windows.Forms.TabPage
    Friend WithEvents LvOldVoucher As Windows.Forms.ListView
    Friend WithEvents ColumnHeader32 As Windows.Forms.ColumnHeader
    Friend WithEvents Label87 As Windows.Forms.Label
    Friend WithEvents CmsOldVoucher As Windows.Forms.ContextMenuStrip
    Friend WithEvents DisableUserMenuItem As Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label91 As Windows.Forms.Label
    Friend WithEvents ColumnHeader27 As Windows.Forms.ColumnHeader
    Friend WithEvents TbRowQr12 As Windows.Forms.TextBox
    Friend WithEvents CbOldVoucher As Windows.Forms.ComboBox
    Friend WithEvents Button3 As Windows.Forms.Button
    Friend WithEvents Label107 As Windows.Forms.Label
    Friend WithEvents Label108 As Windows.Forms.Label
    Friend WithEvents Label109 As Windows.Forms.Label
    Friend WithEvents Label110 As Windows.Forms.Label
    Friend WithEvents Label111 As Windows.Forms.Label
    Friend WithEvents Label112 As Windows.Forms.Label
    Friend WithEvents ColumnHeader29 As Windows.Forms.ColumnHeader
    Friend WithEvents TabControl1 As Windows.Forms.TabControl
    Friend WithEvents TabPage1 As Windows.Forms.TabPage
    Friend WithEvents Label101 As Windows.Forms.Label
    Friend WithEvents Label102 As Windows.Forms.Label
    Friend WithEvents LvPppActive As Windows.Forms.ListView
    Friend WithEvents ColumnHeader12 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader14 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader15 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader16 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As Windows.Forms.ColumnHeader
    Friend WithEvents TabPage2 As Windows.Forms.TabPage
    Friend WithEvents Label103 As Windows.Forms.Label
    Friend WithEvents Label104 As Windows.Forms.Label
    Friend WithEvents LvPppSecret As Windows.Forms.ListView
    Friend WithEvents TabPage5 As Windows.Forms.TabPage
    Friend WithEvents Label105 As Windows.Forms.Label
    Friend WithEvents Label106 As Windows.Forms.Label
    Friend WithEvents LvPppProfile As Windows.Forms.ListView
    Friend WithEvents ColumnHeader21 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader22 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader23 As Windows.Forms.ColumnHeader
    Friend WithEvents Label4 As Windows.Forms.Label
    Friend WithEvents Label95 As Windows.Forms.Label
    Friend WithEvents Label113 As Windows.Forms.Label
    Friend WithEvents Label100 As Windows.Forms.Label
    Friend WithEvents Label99 As Windows.Forms.Label
    Friend WithEvents Label92 As Windows.Forms.Label
    Friend WithEvents Timer4 As Windows.Forms.Timer
    Friend WithEvents Label114 As Windows.Forms.Label
    Friend WithEvents Label96 As Windows.Forms.Label
    Friend WithEvents Label94 As Windows.Forms.Label
    Friend WithEvents Button8 As Windows.Forms.Button
    Friend WithEvents TextBox2 As Windows.Forms.TextBox
    Friend WithEvents TextBox1 As Windows.Forms.TextBox
    Friend WithEvents CbProfSetting As Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As Windows.Forms.ComboBox
    Friend WithEvents TbOutletName As Windows.Forms.TextBox
    Friend WithEvents Label115 As Windows.Forms.Label
    Friend WithEvents Label11 As Windows.Forms.Label
    Friend WithEvents EnableMenuItem1 As Windows.Forms.ToolStripMenuItem
    Friend WithEvents DisableMenuItem1 As Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColumnHeader10 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader30 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader31 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader33 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader35 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader36 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader37 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader38 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader39 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader40 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader41 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader42 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader43 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader44 As Windows.Forms.ColumnHeader
    Friend WithEvents TbAbout As Windows.Forms.TextBox
    Friend WithEvents LinkLabel1 As Windows.Forms.LinkLabel
    Friend WithEvents Label6 As Windows.Forms.Label
    Friend WithEvents ResetUptimeMenuItem As Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResetCounterMenuItem As Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColumnHeader45 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader46 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader34 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader47 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader48 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader49 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader50 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader51 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader52 As Windows.Forms.ColumnHeader
    Friend WithEvents TbOldRow As Windows.Forms.TextBox
    Friend WithEvents TbOldHead As Windows.Forms.TextBox
    Friend WithEvents Label9 As Windows.Forms.Label
    Friend WithEvents CbVoucherColor As Windows.Forms.ComboBox
    Friend WithEvents TbVoucherColor As Windows.Forms.TextBox
    Friend WithEvents Label62 As Windows.Forms.Label
    Friend WithEvents Label63 As Windows.Forms.Label
    Friend WithEvents BunifuCircleProgressbar1 As Bunifu.Framework.UI.BunifuCircleProgressbar

    Private _numericSetting As Double
    Private _reader As IO.StreamReader
    Private _htmlTemplate As String

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.MainTabs = New System.Windows.Forms.TabControl()
        Me.InfoTab = New System.Windows.Forms.TabPage()
        Me.RemoteTextBox = New System.Windows.Forms.TextBox()
        Me.ProjectLink = New System.Windows.Forms.LinkLabel()
        Me.DashboardTab = New System.Windows.Forms.TabPage()
        Me.CountLabel2 = New System.Windows.Forms.Label()
        Me.BoardLabel = New System.Windows.Forms.Label()
        Me.AverageLabel = New System.Windows.Forms.Label()
        Me.GreetingLabel = New System.Windows.Forms.Label()
        Me.MinimumLabel = New System.Windows.Forms.Label()
        Me.SerialLabel = New System.Windows.Forms.Label()
        Me.MaximumLabel = New System.Windows.Forms.Label()
        Me.RouterOsLabel = New System.Windows.Forms.Label()
        Me.RangeLabel = New System.Windows.Forms.Label()
        Me.IdentityLabel = New System.Windows.Forms.Label()
        Me.DeviationLabel = New System.Windows.Forms.Label()
        Me.ReferenceLabel = New System.Windows.Forms.Label()
        Me.SumLabel = New System.Windows.Forms.Label()
        Me.DateLabel = New System.Windows.Forms.Label()
        Me.ItemsLabel = New System.Windows.Forms.Label()
        Me.SubtitleLabel2 = New System.Windows.Forms.Label()
        Me.ErrorLabel3 = New System.Windows.Forms.Label()
        Me.UnitLabel = New System.Windows.Forms.Label()
        Me.ValueLabel = New System.Windows.Forms.Label()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.NoteLabel2 = New System.Windows.Forms.Label()
        Me.TotalLabel3 = New System.Windows.Forms.Label()
        Me.TimeLabel = New System.Windows.Forms.Label()
        Me.ProfileLabel = New System.Windows.Forms.Label()
        Me.PercentLabel = New System.Windows.Forms.Label()
        Me.ResourceNameLabel = New System.Windows.Forms.Label()
        Me.LegendLabel = New System.Windows.Forms.Label()
        Me.MedianLabel = New System.Windows.Forms.Label()
        Me.BadgeLabel = New System.Windows.Forms.Label()
        Me.CaptionLabel = New System.Windows.Forms.Label()
        Me.CopyrightLabel = New System.Windows.Forms.Label()
        Me.ProgressRing = New Bunifu.Framework.UI.BunifuCircleProgressbar()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label06 = New System.Windows.Forms.Label()
        Me.WelcomeLabel = New System.Windows.Forms.Label()
        Me.TertiaryProgress = New Bunifu.Framework.UI.BunifuCircleProgressbar()
        Me.NameLabel = New System.Windows.Forms.Label()
        Me.Label04 = New System.Windows.Forms.Label()
        Me.SizeLabel = New System.Windows.Forms.Label()
        Me.DescriptionLabel = New System.Windows.Forms.Label()
        Me.SecondaryProgress = New Bunifu.Framework.UI.BunifuCircleProgressbar()
        Me.HintLabel2 = New System.Windows.Forms.Label()
        Me.Label05 = New System.Windows.Forms.Label()
        Me.InfoLabel = New System.Windows.Forms.Label()
        Me.VoucherTab = New System.Windows.Forms.TabPage()
        Me.OptionsTabControl = New System.Windows.Forms.TabControl()
        Me.LogTabPage = New System.Windows.Forms.TabPage()
        Me.CountLabel = New System.Windows.Forms.Label()
        Me.NameTextbox = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.HintLabel = New System.Windows.Forms.Label()
        Me.NoteTextBox = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.ErrorLabel = New System.Windows.Forms.Label()
        Me.ModeComboBox = New System.Windows.Forms.ComboBox()
        Me.ValidationLabel = New System.Windows.Forms.Label()
        Me.ColumnCombo = New System.Windows.Forms.ComboBox()
        Me.TimeLabel2 = New System.Windows.Forms.Label()
        Me.CategoryComboBox = New System.Windows.Forms.ComboBox()
        Me.ProgressLabel = New System.Windows.Forms.Label()
        Me.FirstOptionCombo = New System.Windows.Forms.ComboBox()
        Me.TotalLabel2 = New System.Windows.Forms.Label()
        Me.SecondOptionCombo = New System.Windows.Forms.ComboBox()
        Me.ResultLabel = New System.Windows.Forms.Label()
        Me.ModeCombo = New System.Windows.Forms.ComboBox()
        Me.ErrorMessageLabel = New System.Windows.Forms.Label()
        Me.CategoryCombo = New System.Windows.Forms.ComboBox()
        Me.NoteLabel3 = New System.Windows.Forms.Label()
        Me.FilterComboBox = New System.Windows.Forms.ComboBox()
        Me.EnableCheckBox = New System.Windows.Forms.CheckBox()
        Me.InfoLabel2 = New System.Windows.Forms.Label()
        Me.AddressTextBox = New System.Windows.Forms.TextBox()
        Me.LimitLabel = New System.Windows.Forms.Label()
        Me.LanguageComboBox = New System.Windows.Forms.ComboBox()
        Me.EnableAdvancedCheckBox = New System.Windows.Forms.CheckBox()
        Me.OffsetLabel = New System.Windows.Forms.Label()
        Me.BaseCombo = New System.Windows.Forms.ComboBox()
        Me.TitleLabel2 = New System.Windows.Forms.Label()
        Me.FilterFieldComboBox = New System.Windows.Forms.ComboBox()
        Me.StatusLabel2 = New System.Windows.Forms.Label()
        Me.EncodingComboBox = New System.Windows.Forms.ComboBox()
        Me.ItemsListBox = New System.Windows.Forms.ListBox()
        Me.GenerateButton = New Bunifu.Framework.UI.BunifuFlatButton()
        Me.PrintButton = New Bunifu.Framework.UI.BunifuFlatButton()
        Me.SettingsTabPage2 = New System.Windows.Forms.TabPage()
        Me.Label09 = New System.Windows.Forms.Label()
        Me.DirectoryComboBox = New System.Windows.Forms.ComboBox()
        Me.CheckInputButton = New System.Windows.Forms.Button()
        Me.OpenSelectedFileButton = New System.Windows.Forms.Button()
        Me.FilesListView = New System.Windows.Forms.ListView()
        Me.IdColumnHeader = New System.Windows.Forms.ColumnHeader()
        Me.PathColumnHeader = New System.Windows.Forms.ColumnHeader()
        Me.FileCountLabel = New System.Windows.Forms.Label()
        Me.VersionLabel2 = New System.Windows.Forms.Label()
        Me.HotspotTab = New System.Windows.Forms.TabPage()
        Me.TabControlOne = New System.Windows.Forms.TabControl()
        Me.TabPageThree = New System.Windows.Forms.TabPage()
        Me.HotspotActiveListView = New System.Windows.Forms.ListView()
        Me.ColumnHeaderOne = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeaderTwo = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeaderThree = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeaderFour = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeaderFive = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeaderSix = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeaderSeven = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeaderEight = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeaderNine = New System.Windows.Forms.ColumnHeader()
        Me.HotspotActiveIdColumnHeader = New System.Windows.Forms.ColumnHeader()
        Me.DescriptionLabel2 = New System.Windows.Forms.Label()
        Me.CountLabel3 = New System.Windows.Forms.Label()
        Me.TabPageFour = New System.Windows.Forms.TabPage()
        Me.CheckBoxTwo = New System.Windows.Forms.CheckBox()
        Me.CheckBoxOne = New System.Windows.Forms.CheckBox()
        Me.ResetButton = New Bunifu.Framework.UI.BunifuFlatButton()
        Me.HotspotUserListView = New System.Windows.Forms.ListView()
        Me.ColumnHeader04 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader05 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader06 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader07 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader08 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader09 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader17 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader18 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader19 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader20 = New System.Windows.Forms.ColumnHeader()
        Me.ErrorLabel2 = New System.Windows.Forms.Label()
        Me.NoteLabel = New System.Windows.Forms.Label()
        Me.TabPageFive = New System.Windows.Forms.TabPage()
        Me.ActiveListView = New System.Windows.Forms.ListView()
        Me.HotspotProfileNameColumnHeader = New System.Windows.Forms.ColumnHeader()
        Me.HotspotProfileSharedColumnHeader = New System.Windows.Forms.ColumnHeader()
        Me.HotspotProfileRateColumnHeader = New System.Windows.Forms.ColumnHeader()
        Me.HotspotProfileOnLoginColumnHeader = New System.Windows.Forms.ColumnHeader()
        Me.HotspotProfileIdColumnHeader = New System.Windows.Forms.ColumnHeader()
        Me.HotspotProfileCountLabel = New System.Windows.Forms.Label()
        Me.PathLabel = New System.Windows.Forms.Label()
        Me.PppTab = New System.Windows.Forms.TabPage()
        Me.MainTabControl2 = New System.Windows.Forms.TabControl()
        Me.AdvancedTabPage = New System.Windows.Forms.TabPage()
        Me.PppActiveListView = New System.Windows.Forms.ListView()
        Me.ScoreColumnHeader = New System.Windows.Forms.ColumnHeader()
        Me.OwnerColumnHeader = New System.Windows.Forms.ColumnHeader()
        Me.TypeColumnHeader = New System.Windows.Forms.ColumnHeader()
        Me.ModifiedColumnHeader = New System.Windows.Forms.ColumnHeader()
        Me.TagColumnHeader = New System.Windows.Forms.ColumnHeader()
        Me.CategoryColumnHeader = New System.Windows.Forms.ColumnHeader()
        Me.DateLabel2 = New System.Windows.Forms.Label()
        Me.HistoryTabPage = New System.Windows.Forms.TabPage()
        Me.DetailsListView = New System.Windows.Forms.ListView()
        Me.PppSecretServiceColumnHeader = New System.Windows.Forms.ColumnHeader()
        Me.PppSecretNameColumnHeader = New System.Windows.Forms.ColumnHeader()
        Me.PppSecretPasswordColumnHeader = New System.Windows.Forms.ColumnHeader()
        Me.PppSecretProfileColumnHeader = New System.Windows.Forms.ColumnHeader()
        Me.PppSecretLocalColumnHeader = New System.Windows.Forms.ColumnHeader()
        Me.PppSecretRemoteColumnHeader = New System.Windows.Forms.ColumnHeader()
        Me.PppSecretIdColumnHeader = New System.Windows.Forms.ColumnHeader()
        Me.StatusColumnHeader = New System.Windows.Forms.ColumnHeader()
        Me.AverageLabel2 = New System.Windows.Forms.Label()
        Me.TotalLabel = New System.Windows.Forms.Label()
        Me.LogTabPage2 = New System.Windows.Forms.TabPage()
        Me.ItemsListView = New System.Windows.Forms.ListView()
        Me.ColumnHeader01 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader02 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader03 = New System.Windows.Forms.ColumnHeader()
        Me.PppProfileRateColumnHeader = New System.Windows.Forms.ColumnHeader()
        Me.PppProfileIdColumnHeader = New System.Windows.Forms.ColumnHeader()
        Me.PppProfileCountLabel = New System.Windows.Forms.Label()
        Me.MessageLabel = New System.Windows.Forms.Label()
        Me.VoucherLayoutTab = New System.Windows.Forms.TabPage()
        Me.Label01 = New System.Windows.Forms.Label()
        Me.Label02 = New System.Windows.Forms.Label()
        Me.Label03 = New System.Windows.Forms.Label()
        Me.Label07 = New System.Windows.Forms.Label()
        Me.Label08 = New System.Windows.Forms.Label()
        Me.ComboBox01 = New System.Windows.Forms.ComboBox()
        Me.TextBox01 = New System.Windows.Forms.TextBox()
        Me.TextBox02 = New System.Windows.Forms.TextBox()
        Me.ComboBox02 = New System.Windows.Forms.ComboBox()
        Me.ComboBox03 = New System.Windows.Forms.ComboBox()
        Me.SaveButton = New System.Windows.Forms.Button()
        Me.MainTabControl = New System.Windows.Forms.TabControl()
        Me.SettingsTabPage = New System.Windows.Forms.TabPage()
        Me.ExampleLabel = New System.Windows.Forms.Label()
        Me.OutletNameBox = New System.Windows.Forms.TextBox()
        Me.SaveOutletButton = New System.Windows.Forms.Button()
        Me.HistoryTabPage2 = New System.Windows.Forms.TabPage()
        Me.WarningLabel = New System.Windows.Forms.Label()
        Me.HeaderBox = New System.Windows.Forms.TextBox()
        Me.HelpLabel = New System.Windows.Forms.Label()
        Me.RowBox = New System.Windows.Forms.TextBox()
        Me.FooterLabel2 = New System.Windows.Forms.Label()
        Me.FooterBox = New System.Windows.Forms.TextBox()
        Me.DetailLabel = New System.Windows.Forms.Label()
        Me.PageBreakBox = New System.Windows.Forms.TextBox()
        Me.SaveHtmlButton = New System.Windows.Forms.Button()
        Me.ExportReportButton = New System.Windows.Forms.Button()
        Me.ProfileListTab = New System.Windows.Forms.TabPage()
        Me.FileListView = New System.Windows.Forms.ListView()
        Me.NameColumnHeader = New System.Windows.Forms.ColumnHeader()
        Me.SizeColumnHeader = New System.Windows.Forms.ColumnHeader()
        Me.DateColumnHeader = New System.Windows.Forms.ColumnHeader()
        Me.TemplatesTab = New System.Windows.Forms.TabPage()
        Me.LabelOne = New System.Windows.Forms.Label()
        Me.HeadQR1Box = New System.Windows.Forms.TextBox()
        Me.HeadQR2Box = New System.Windows.Forms.TextBox()
        Me.OldHeadBox = New System.Windows.Forms.TextBox()
        Me.OldRowBox = New System.Windows.Forms.TextBox()
        Me.LabelTwo = New System.Windows.Forms.Label()
        Me.QR11Box = New System.Windows.Forms.TextBox()
        Me.QR12Box = New System.Windows.Forms.TextBox()
        Me.QR21Box = New System.Windows.Forms.TextBox()
        Me.QR22Box = New System.Windows.Forms.TextBox()
        Me.UserLabel = New System.Windows.Forms.Label()
        Me.OnLogin1Box = New System.Windows.Forms.TextBox()
        Me.OnLogin2Box = New System.Windows.Forms.TextBox()
        Me.CommentBox = New System.Windows.Forms.TextBox()
        Me.ProfileDetailTextBox = New System.Windows.Forms.TextBox()
        Me.SubtitleLabel = New System.Windows.Forms.Label()
        Me.TextBoxEighteen = New System.Windows.Forms.TextBox()
        Me.ConnectionPasswordBox = New System.Windows.Forms.TextBox()
        Me.TextBoxSeventeen = New System.Windows.Forms.TextBox()
        Me.ExportTextBox = New System.Windows.Forms.TextBox()
        Me.VersionLabel = New System.Windows.Forms.Label()
        Me.OutputBox = New System.Windows.Forms.TextBox()
        Me.SourceBox = New System.Windows.Forms.TextBox()
        Me.KeyBox = New System.Windows.Forms.TextBox()
        Me.TextBoxFour = New System.Windows.Forms.TextBox()
        Me.DescriptionLabel3 = New System.Windows.Forms.Label()
        Me.TextBoxSix = New System.Windows.Forms.TextBox()
        Me.LimitBox = New System.Windows.Forms.TextBox()
        Me.TextBoxTwentyTwo = New System.Windows.Forms.TextBox()
        Me.TargetBox = New System.Windows.Forms.TextBox()
        Me.SidebarPanel2 = New System.Windows.Forms.Panel()
        Me.HeaderLabel = New System.Windows.Forms.Label()
        Me.DashboardTabButton = New Bunifu.Framework.UI.BunifuFlatButton()
        Me.VoucherTabButton = New Bunifu.Framework.UI.BunifuFlatButton()
        Me.HotspotTabButton = New Bunifu.Framework.UI.BunifuFlatButton()
        Me.PppTabButton = New Bunifu.Framework.UI.BunifuFlatButton()
        Me.VoucherLayoutTabButton = New Bunifu.Framework.UI.BunifuFlatButton()
        Me.ProfileListTabButton = New Bunifu.Framework.UI.BunifuFlatButton()
        Me.TemplatesTabButton = New Bunifu.Framework.UI.BunifuFlatButton()
        Me.InfoTabButton = New Bunifu.Framework.UI.BunifuFlatButton()
        Me.HelpTabButton = New Bunifu.Framework.UI.BunifuFlatButton()
        Me.FooterPanel2 = New System.Windows.Forms.Panel()
        Me.FooterLabel = New System.Windows.Forms.Label()
        Me.ContentPanel2 = New System.Windows.Forms.Panel()
        Me.TitleLabel = New Bunifu.Framework.UI.BunifuCustomLabel()
        Me.ActionButton3 = New System.Windows.Forms.Button()
        Me.MinimizeButton = New System.Windows.Forms.Button()
        Me.ExitButton = New System.Windows.Forms.Button()
        Me.ContextMenuStripOne = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.KickHotspotMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStripTwo = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.AddUserMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteUserMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnableUserMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DisableUserMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RechargeMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResetCounterMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStripThree = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.CreateProfileMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteProfileMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreatePricedProfileMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStripFour = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.KickPppMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStripFive = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.AddPppSecretMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeletePppSecretMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnablePppSecretMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DisablePppSecretMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RowContextMenu = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.DeletePppProfileMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RefreshTimer2 = New System.Windows.Forms.Timer(Me._components)
        Me.AnimationTimer = New System.Windows.Forms.Timer(Me._components)
        Me.ClockTimer = New System.Windows.Forms.Timer(Me._components)
        Me.RefreshTimer = New System.Windows.Forms.Timer(Me._components)
        Me.VoucherPrintDocument = New System.Drawing.Printing.PrintDocument()
        Me.ReportPreview = New System.Windows.Forms.PrintPreviewDialog()
        Me.DragController = New Bunifu.Framework.UI.BunifuDragControl(Me._components)
        Me.MainTabs.SuspendLayout()
        Me.InfoTab.SuspendLayout()
        Me.DashboardTab.SuspendLayout()
        Me.VoucherTab.SuspendLayout()
        Me.OptionsTabControl.SuspendLayout()
        Me.LogTabPage.SuspendLayout()
        Me.SettingsTabPage2.SuspendLayout()
        Me.HotspotTab.SuspendLayout()
        Me.TabControlOne.SuspendLayout()
        Me.TabPageThree.SuspendLayout()
        Me.TabPageFour.SuspendLayout()
        Me.TabPageFive.SuspendLayout()
        Me.PppTab.SuspendLayout()
        Me.MainTabControl2.SuspendLayout()
        Me.AdvancedTabPage.SuspendLayout()
        Me.HistoryTabPage.SuspendLayout()
        Me.LogTabPage2.SuspendLayout()
        Me.VoucherLayoutTab.SuspendLayout()
        Me.MainTabControl.SuspendLayout()
        Me.SettingsTabPage.SuspendLayout()
        Me.HistoryTabPage2.SuspendLayout()
        Me.ProfileListTab.SuspendLayout()
        Me.TemplatesTab.SuspendLayout()
        Me.SidebarPanel2.SuspendLayout()
        Me.FooterPanel2.SuspendLayout()
        Me.ContentPanel2.SuspendLayout()
        Me.ContextMenuStripOne.SuspendLayout()
        Me.ContextMenuStripTwo.SuspendLayout()
        Me.ContextMenuStripThree.SuspendLayout()
        Me.ContextMenuStripFour.SuspendLayout()
        Me.ContextMenuStripFive.SuspendLayout()
        Me.RowContextMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainTabs
        '
        Me.MainTabs.Controls.Add(Me.InfoTab)
        Me.MainTabs.Controls.Add(Me.DashboardTab)
        Me.MainTabs.Controls.Add(Me.VoucherTab)
        Me.MainTabs.Controls.Add(Me.HotspotTab)
        Me.MainTabs.Controls.Add(Me.PppTab)
        Me.MainTabs.Controls.Add(Me.VoucherLayoutTab)
        Me.MainTabs.Controls.Add(Me.ProfileListTab)
        Me.MainTabs.Controls.Add(Me.TemplatesTab)
        Me.MainTabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabs.Location = New System.Drawing.Point(180, 40)
        Me.MainTabs.Name = "MainTabs"
        Me.MainTabs.SelectedIndex = 0
        Me.MainTabs.Size = New System.Drawing.Size(820, 582)
        Me.MainTabs.TabIndex = 0
        '
        'InfoTab
        '
        Me.InfoTab.BackColor = System.Drawing.Color.White
        Me.InfoTab.Controls.Add(Me.RemoteTextBox)
        Me.InfoTab.Controls.Add(Me.ProjectLink)
        Me.InfoTab.Location = New System.Drawing.Point(4, 22)
        Me.InfoTab.Name = "InfoTab"
        Me.InfoTab.Padding = New System.Windows.Forms.Padding(3)
        Me.InfoTab.Size = New System.Drawing.Size(812, 556)
        Me.InfoTab.TabIndex = 0
        Me.InfoTab.Text = "Info"
        '
        'RemoteTextBox
        '
        Me.RemoteTextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RemoteTextBox.BackColor = System.Drawing.Color.White
        Me.RemoteTextBox.Location = New System.Drawing.Point(12, 12)
        Me.RemoteTextBox.Multiline = True
        Me.RemoteTextBox.Name = "RemoteTextBox"
        Me.RemoteTextBox.ReadOnly = True
        Me.RemoteTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.RemoteTextBox.Size = New System.Drawing.Size(788, 504)
        Me.RemoteTextBox.TabIndex = 0
        '
        'ProjectLink
        '
        Me.ProjectLink.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ProjectLink.AutoSize = True
        Me.ProjectLink.Location = New System.Drawing.Point(12, 526)
        Me.ProjectLink.Name = "ProjectLink"
        Me.ProjectLink.Size = New System.Drawing.Size(70, 13)
        Me.ProjectLink.TabIndex = 1
        Me.ProjectLink.TabStop = True
        Me.ProjectLink.Text = "Project page"
        '
        'DashboardTab
        '
        Me.DashboardTab.BackColor = System.Drawing.Color.White
        Me.DashboardTab.Controls.Add(Me.CountLabel2)
        Me.DashboardTab.Controls.Add(Me.BoardLabel)
        Me.DashboardTab.Controls.Add(Me.AverageLabel)
        Me.DashboardTab.Controls.Add(Me.GreetingLabel)
        Me.DashboardTab.Controls.Add(Me.MinimumLabel)
        Me.DashboardTab.Controls.Add(Me.SerialLabel)
        Me.DashboardTab.Controls.Add(Me.MaximumLabel)
        Me.DashboardTab.Controls.Add(Me.RouterOsLabel)
        Me.DashboardTab.Controls.Add(Me.RangeLabel)
        Me.DashboardTab.Controls.Add(Me.IdentityLabel)
        Me.DashboardTab.Controls.Add(Me.DeviationLabel)
        Me.DashboardTab.Controls.Add(Me.ReferenceLabel)
        Me.DashboardTab.Controls.Add(Me.SumLabel)
        Me.DashboardTab.Controls.Add(Me.DateLabel)
        Me.DashboardTab.Controls.Add(Me.ItemsLabel)
        Me.DashboardTab.Controls.Add(Me.SubtitleLabel2)
        Me.DashboardTab.Controls.Add(Me.ErrorLabel3)
        Me.DashboardTab.Controls.Add(Me.UnitLabel)
        Me.DashboardTab.Controls.Add(Me.ValueLabel)
        Me.DashboardTab.Controls.Add(Me.StatusLabel)
        Me.DashboardTab.Controls.Add(Me.NoteLabel2)
        Me.DashboardTab.Controls.Add(Me.TotalLabel3)
        Me.DashboardTab.Controls.Add(Me.TimeLabel)
        Me.DashboardTab.Controls.Add(Me.ProfileLabel)
        Me.DashboardTab.Controls.Add(Me.PercentLabel)
        Me.DashboardTab.Controls.Add(Me.ResourceNameLabel)
        Me.DashboardTab.Controls.Add(Me.LegendLabel)
        Me.DashboardTab.Controls.Add(Me.MedianLabel)
        Me.DashboardTab.Controls.Add(Me.BadgeLabel)
        Me.DashboardTab.Controls.Add(Me.CaptionLabel)
        Me.DashboardTab.Controls.Add(Me.CopyrightLabel)
        Me.DashboardTab.Controls.Add(Me.ProgressRing)
        Me.DashboardTab.Controls.Add(Me.Label14)
        Me.DashboardTab.Controls.Add(Me.Label06)
        Me.DashboardTab.Controls.Add(Me.WelcomeLabel)
        Me.DashboardTab.Controls.Add(Me.TertiaryProgress)
        Me.DashboardTab.Controls.Add(Me.NameLabel)
        Me.DashboardTab.Controls.Add(Me.Label04)
        Me.DashboardTab.Controls.Add(Me.SizeLabel)
        Me.DashboardTab.Controls.Add(Me.DescriptionLabel)
        Me.DashboardTab.Controls.Add(Me.SecondaryProgress)
        Me.DashboardTab.Controls.Add(Me.HintLabel2)
        Me.DashboardTab.Controls.Add(Me.Label05)
        Me.DashboardTab.Controls.Add(Me.InfoLabel)
        Me.DashboardTab.Location = New System.Drawing.Point(4, 22)
        Me.DashboardTab.Name = "DashboardTab"
        Me.DashboardTab.Padding = New System.Windows.Forms.Padding(3)
        Me.DashboardTab.Size = New System.Drawing.Size(812, 556)
        Me.DashboardTab.TabIndex = 1
        Me.DashboardTab.Text = "Dashboard"
        '
        'CountLabel2
        '
        Me.CountLabel2.AutoSize = True
        Me.CountLabel2.Location = New System.Drawing.Point(20, 23)
        Me.CountLabel2.Name = "CountLabel2"
        Me.CountLabel2.Size = New System.Drawing.Size(35, 13)
        Me.CountLabel2.TabIndex = 0
        Me.CountLabel2.Text = "Model"
        '
        'BoardLabel
        '
        Me.BoardLabel.AutoSize = False
        Me.BoardLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoardLabel.Location = New System.Drawing.Point(170, 20)
        Me.BoardLabel.Name = "BoardLabel"
        Me.BoardLabel.Size = New System.Drawing.Size(240, 20)
        Me.BoardLabel.TabIndex = 1
        Me.BoardLabel.Text = "-"
        '
        'AverageLabel
        '
        Me.AverageLabel.AutoSize = True
        Me.AverageLabel.Location = New System.Drawing.Point(20, 51)
        Me.AverageLabel.Name = "AverageLabel"
        Me.AverageLabel.Size = New System.Drawing.Size(35, 13)
        Me.AverageLabel.TabIndex = 2
        Me.AverageLabel.Text = "Board"
        '
        'GreetingLabel
        '
        Me.GreetingLabel.AutoSize = False
        Me.GreetingLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GreetingLabel.Location = New System.Drawing.Point(170, 48)
        Me.GreetingLabel.Name = "GreetingLabel"
        Me.GreetingLabel.Size = New System.Drawing.Size(240, 20)
        Me.GreetingLabel.TabIndex = 3
        Me.GreetingLabel.Text = "-"
        '
        'MinimumLabel
        '
        Me.MinimumLabel.AutoSize = True
        Me.MinimumLabel.Location = New System.Drawing.Point(20, 79)
        Me.MinimumLabel.Name = "MinimumLabel"
        Me.MinimumLabel.Size = New System.Drawing.Size(91, 13)
        Me.MinimumLabel.TabIndex = 4
        Me.MinimumLabel.Text = "Serial number"
        '
        'SerialLabel
        '
        Me.SerialLabel.AutoSize = False
        Me.SerialLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SerialLabel.Location = New System.Drawing.Point(170, 76)
        Me.SerialLabel.Name = "SerialLabel"
        Me.SerialLabel.Size = New System.Drawing.Size(240, 20)
        Me.SerialLabel.TabIndex = 5
        Me.SerialLabel.Text = "-"
        '
        'MaximumLabel
        '
        Me.MaximumLabel.AutoSize = True
        Me.MaximumLabel.Location = New System.Drawing.Point(20, 107)
        Me.MaximumLabel.Name = "MaximumLabel"
        Me.MaximumLabel.Size = New System.Drawing.Size(56, 13)
        Me.MaximumLabel.TabIndex = 6
        Me.MaximumLabel.Text = "RouterOS"
        '
        'RouterOsLabel
        '
        Me.RouterOsLabel.AutoSize = False
        Me.RouterOsLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RouterOsLabel.Location = New System.Drawing.Point(170, 104)
        Me.RouterOsLabel.Name = "RouterOsLabel"
        Me.RouterOsLabel.Size = New System.Drawing.Size(240, 20)
        Me.RouterOsLabel.TabIndex = 7
        Me.RouterOsLabel.Text = "-"
        '
        'RangeLabel
        '
        Me.RangeLabel.AutoSize = True
        Me.RangeLabel.Location = New System.Drawing.Point(20, 135)
        Me.RangeLabel.Name = "RangeLabel"
        Me.RangeLabel.Size = New System.Drawing.Size(84, 13)
        Me.RangeLabel.TabIndex = 8
        Me.RangeLabel.Text = "Router clock"
        '
        'IdentityLabel
        '
        Me.IdentityLabel.AutoSize = False
        Me.IdentityLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IdentityLabel.Location = New System.Drawing.Point(170, 132)
        Me.IdentityLabel.Name = "IdentityLabel"
        Me.IdentityLabel.Size = New System.Drawing.Size(240, 20)
        Me.IdentityLabel.TabIndex = 9
        Me.IdentityLabel.Text = "-"
        '
        'DeviationLabel
        '
        Me.DeviationLabel.AutoSize = True
        Me.DeviationLabel.Location = New System.Drawing.Point(20, 163)
        Me.DeviationLabel.Name = "DeviationLabel"
        Me.DeviationLabel.Size = New System.Drawing.Size(49, 13)
        Me.DeviationLabel.TabIndex = 10
        Me.DeviationLabel.Text = "Version"
        '
        'ReferenceLabel
        '
        Me.ReferenceLabel.AutoSize = False
        Me.ReferenceLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReferenceLabel.Location = New System.Drawing.Point(170, 160)
        Me.ReferenceLabel.Name = "ReferenceLabel"
        Me.ReferenceLabel.Size = New System.Drawing.Size(240, 20)
        Me.ReferenceLabel.TabIndex = 11
        Me.ReferenceLabel.Text = "-"
        '
        'SumLabel
        '
        Me.SumLabel.AutoSize = True
        Me.SumLabel.Location = New System.Drawing.Point(20, 191)
        Me.SumLabel.Name = "SumLabel"
        Me.SumLabel.Size = New System.Drawing.Size(70, 13)
        Me.SumLabel.TabIndex = 12
        Me.SumLabel.Text = "Build time"
        '
        'DateLabel
        '
        Me.DateLabel.AutoSize = False
        Me.DateLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateLabel.Location = New System.Drawing.Point(170, 188)
        Me.DateLabel.Name = "DateLabel"
        Me.DateLabel.Size = New System.Drawing.Size(240, 20)
        Me.DateLabel.TabIndex = 13
        Me.DateLabel.Text = "-"
        '
        'ItemsLabel
        '
        Me.ItemsLabel.AutoSize = True
        Me.ItemsLabel.Location = New System.Drawing.Point(20, 219)
        Me.ItemsLabel.Name = "ItemsLabel"
        Me.ItemsLabel.Size = New System.Drawing.Size(42, 13)
        Me.ItemsLabel.TabIndex = 14
        Me.ItemsLabel.Text = "Uptime"
        '
        'SubtitleLabel2
        '
        Me.SubtitleLabel2.AutoSize = False
        Me.SubtitleLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SubtitleLabel2.Location = New System.Drawing.Point(170, 216)
        Me.SubtitleLabel2.Name = "SubtitleLabel2"
        Me.SubtitleLabel2.Size = New System.Drawing.Size(240, 20)
        Me.SubtitleLabel2.TabIndex = 15
        Me.SubtitleLabel2.Text = "-"
        '
        'ErrorLabel3
        '
        Me.ErrorLabel3.AutoSize = True
        Me.ErrorLabel3.Location = New System.Drawing.Point(20, 247)
        Me.ErrorLabel3.Name = "ErrorLabel3"
        Me.ErrorLabel3.Size = New System.Drawing.Size(84, 13)
        Me.ErrorLabel3.TabIndex = 16
        Me.ErrorLabel3.Text = "Architecture"
        '
        'UnitLabel
        '
        Me.UnitLabel.AutoSize = False
        Me.UnitLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UnitLabel.Location = New System.Drawing.Point(170, 244)
        Me.UnitLabel.Name = "UnitLabel"
        Me.UnitLabel.Size = New System.Drawing.Size(240, 20)
        Me.UnitLabel.TabIndex = 17
        Me.UnitLabel.Text = "-"
        '
        'ValueLabel
        '
        Me.ValueLabel.AutoSize = True
        Me.ValueLabel.Location = New System.Drawing.Point(20, 275)
        Me.ValueLabel.Name = "ValueLabel"
        Me.ValueLabel.Size = New System.Drawing.Size(91, 13)
        Me.ValueLabel.TabIndex = 18
        Me.ValueLabel.Text = "CPU frequency"
        '
        'StatusLabel
        '
        Me.StatusLabel.AutoSize = False
        Me.StatusLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusLabel.Location = New System.Drawing.Point(170, 272)
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(240, 20)
        Me.StatusLabel.TabIndex = 19
        Me.StatusLabel.Text = "0"
        '
        'NoteLabel2
        '
        Me.NoteLabel2.AutoSize = True
        Me.NoteLabel2.Location = New System.Drawing.Point(20, 303)
        Me.NoteLabel2.Name = "NoteLabel2"
        Me.NoteLabel2.Size = New System.Drawing.Size(77, 13)
        Me.NoteLabel2.TabIndex = 20
        Me.NoteLabel2.Text = "Free memory"
        '
        'TotalLabel3
        '
        Me.TotalLabel3.AutoSize = False
        Me.TotalLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalLabel3.Location = New System.Drawing.Point(170, 300)
        Me.TotalLabel3.Name = "TotalLabel3"
        Me.TotalLabel3.Size = New System.Drawing.Size(240, 20)
        Me.TotalLabel3.TabIndex = 21
        Me.TotalLabel3.Text = "0"
        '
        'TimeLabel
        '
        Me.TimeLabel.AutoSize = True
        Me.TimeLabel.Location = New System.Drawing.Point(20, 331)
        Me.TimeLabel.Name = "TimeLabel"
        Me.TimeLabel.Size = New System.Drawing.Size(56, 13)
        Me.TimeLabel.TabIndex = 22
        Me.TimeLabel.Text = "Vouchers"
        '
        'ProfileLabel
        '
        Me.ProfileLabel.AutoSize = False
        Me.ProfileLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProfileLabel.Location = New System.Drawing.Point(170, 328)
        Me.ProfileLabel.Name = "ProfileLabel"
        Me.ProfileLabel.Size = New System.Drawing.Size(240, 20)
        Me.ProfileLabel.TabIndex = 23
        Me.ProfileLabel.Text = "0"
        '
        'PercentLabel
        '
        Me.PercentLabel.AutoSize = True
        Me.PercentLabel.Location = New System.Drawing.Point(20, 359)
        Me.PercentLabel.Name = "PercentLabel"
        Me.PercentLabel.Size = New System.Drawing.Size(63, 13)
        Me.PercentLabel.TabIndex = 24
        Me.PercentLabel.Text = "Last user"
        '
        'ResourceNameLabel
        '
        Me.ResourceNameLabel.AutoSize = False
        Me.ResourceNameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResourceNameLabel.Location = New System.Drawing.Point(170, 356)
        Me.ResourceNameLabel.Name = "ResourceNameLabel"
        Me.ResourceNameLabel.Size = New System.Drawing.Size(240, 20)
        Me.ResourceNameLabel.TabIndex = 25
        Me.ResourceNameLabel.Text = "-"
        '
        'LegendLabel
        '
        Me.LegendLabel.AutoSize = True
        Me.LegendLabel.Location = New System.Drawing.Point(20, 387)
        Me.LegendLabel.Name = "LegendLabel"
        Me.LegendLabel.Size = New System.Drawing.Size(56, 13)
        Me.LegendLabel.TabIndex = 26
        Me.LegendLabel.Text = "Password"
        '
        'MedianLabel
        '
        Me.MedianLabel.AutoSize = False
        Me.MedianLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MedianLabel.Location = New System.Drawing.Point(170, 384)
        Me.MedianLabel.Name = "MedianLabel"
        Me.MedianLabel.Size = New System.Drawing.Size(240, 20)
        Me.MedianLabel.TabIndex = 27
        Me.MedianLabel.Text = "-"
        '
        'BadgeLabel
        '
        Me.BadgeLabel.AutoSize = True
        Me.BadgeLabel.Location = New System.Drawing.Point(20, 415)
        Me.BadgeLabel.Name = "BadgeLabel"
        Me.BadgeLabel.Size = New System.Drawing.Size(49, 13)
        Me.BadgeLabel.TabIndex = 28
        Me.BadgeLabel.Text = "Profile"
        '
        'CaptionLabel
        '
        Me.CaptionLabel.AutoSize = False
        Me.CaptionLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel.Location = New System.Drawing.Point(170, 412)
        Me.CaptionLabel.Name = "CaptionLabel"
        Me.CaptionLabel.Size = New System.Drawing.Size(240, 20)
        Me.CaptionLabel.TabIndex = 29
        Me.CaptionLabel.Text = "-"
        '
        'CopyrightLabel
        '
        Me.CopyrightLabel.AutoSize = False
        Me.CopyrightLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CopyrightLabel.Location = New System.Drawing.Point(430, 20)
        Me.CopyrightLabel.Name = "CopyrightLabel"
        Me.CopyrightLabel.Size = New System.Drawing.Size(110, 20)
        Me.CopyrightLabel.TabIndex = 30
        Me.CopyrightLabel.Text = "CPU"
        Me.CopyrightLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ProgressRing
        '
        Me.ProgressRing.BackColor = System.Drawing.Color.White
        Me.ProgressRing.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProgressRing.ForeColor = System.Drawing.Color.Black
        Me.ProgressRing.LineProgressThickness = 8
        Me.ProgressRing.LineThickness = 5
        Me.ProgressRing.Location = New System.Drawing.Point(430, 45)
        Me.ProgressRing.MaxValue = 100
        Me.ProgressRing.Name = "ProgressRing"
        Me.ProgressRing.ProgressBackColor = System.Drawing.Color.Gainsboro
        Me.ProgressRing.ProgressColor = System.Drawing.Color.Lime
        Me.ProgressRing.Size = New System.Drawing.Size(110, 110)
        Me.ProgressRing.TabIndex = 31
        Me.ProgressRing.Value = 0
        '
        'Label14
        '
        Me.Label14.AutoSize = False
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(430, 160)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(110, 20)
        Me.Label14.TabIndex = 32
        Me.Label14.Text = "0"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label06
        '
        Me.Label06.AutoSize = False
        Me.Label06.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label06.ForeColor = System.Drawing.Color.Gray
        Me.Label06.Location = New System.Drawing.Point(430, 185)
        Me.Label06.Name = "Label06"
        Me.Label06.Size = New System.Drawing.Size(110, 20)
        Me.Label06.TabIndex = 33
        Me.Label06.Text = "0"
        Me.Label06.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'WelcomeLabel
        '
        Me.WelcomeLabel.AutoSize = False
        Me.WelcomeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WelcomeLabel.Location = New System.Drawing.Point(560, 20)
        Me.WelcomeLabel.Name = "WelcomeLabel"
        Me.WelcomeLabel.Size = New System.Drawing.Size(110, 20)
        Me.WelcomeLabel.TabIndex = 34
        Me.WelcomeLabel.Text = "Memory"
        Me.WelcomeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TertiaryProgress
        '
        Me.TertiaryProgress.BackColor = System.Drawing.Color.White
        Me.TertiaryProgress.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TertiaryProgress.ForeColor = System.Drawing.Color.Black
        Me.TertiaryProgress.LineProgressThickness = 8
        Me.TertiaryProgress.LineThickness = 5
        Me.TertiaryProgress.Location = New System.Drawing.Point(560, 45)
        Me.TertiaryProgress.MaxValue = 100
        Me.TertiaryProgress.Name = "TertiaryProgress"
        Me.TertiaryProgress.ProgressBackColor = System.Drawing.Color.Gainsboro
        Me.TertiaryProgress.ProgressColor = System.Drawing.Color.Lime
        Me.TertiaryProgress.Size = New System.Drawing.Size(110, 110)
        Me.TertiaryProgress.TabIndex = 35
        Me.TertiaryProgress.Value = 0
        '
        'NameLabel
        '
        Me.NameLabel.AutoSize = False
        Me.NameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NameLabel.Location = New System.Drawing.Point(560, 160)
        Me.NameLabel.Name = "NameLabel"
        Me.NameLabel.Size = New System.Drawing.Size(110, 20)
        Me.NameLabel.TabIndex = 36
        Me.NameLabel.Text = "0"
        Me.NameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label04
        '
        Me.Label04.AutoSize = False
        Me.Label04.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label04.ForeColor = System.Drawing.Color.Gray
        Me.Label04.Location = New System.Drawing.Point(560, 185)
        Me.Label04.Name = "Label04"
        Me.Label04.Size = New System.Drawing.Size(110, 20)
        Me.Label04.TabIndex = 37
        Me.Label04.Text = "0"
        Me.Label04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SizeLabel
        '
        Me.SizeLabel.AutoSize = False
        Me.SizeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SizeLabel.ForeColor = System.Drawing.Color.Gray
        Me.SizeLabel.Location = New System.Drawing.Point(560, 210)
        Me.SizeLabel.Name = "SizeLabel"
        Me.SizeLabel.Size = New System.Drawing.Size(110, 20)
        Me.SizeLabel.TabIndex = 38
        Me.SizeLabel.Text = "0"
        Me.SizeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DescriptionLabel
        '
        Me.DescriptionLabel.AutoSize = False
        Me.DescriptionLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DescriptionLabel.Location = New System.Drawing.Point(690, 20)
        Me.DescriptionLabel.Name = "DescriptionLabel"
        Me.DescriptionLabel.Size = New System.Drawing.Size(110, 20)
        Me.DescriptionLabel.TabIndex = 39
        Me.DescriptionLabel.Text = "Disk"
        Me.DescriptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SecondaryProgress
        '
        Me.SecondaryProgress.BackColor = System.Drawing.Color.White
        Me.SecondaryProgress.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SecondaryProgress.ForeColor = System.Drawing.Color.Black
        Me.SecondaryProgress.LineProgressThickness = 8
        Me.SecondaryProgress.LineThickness = 5
        Me.SecondaryProgress.Location = New System.Drawing.Point(690, 45)
        Me.SecondaryProgress.MaxValue = 100
        Me.SecondaryProgress.Name = "SecondaryProgress"
        Me.SecondaryProgress.ProgressBackColor = System.Drawing.Color.Gainsboro
        Me.SecondaryProgress.ProgressColor = System.Drawing.Color.Lime
        Me.SecondaryProgress.Size = New System.Drawing.Size(110, 110)
        Me.SecondaryProgress.TabIndex = 40
        Me.SecondaryProgress.Value = 0
        '
        'HintLabel2
        '
        Me.HintLabel2.AutoSize = False
        Me.HintLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HintLabel2.Location = New System.Drawing.Point(690, 160)
        Me.HintLabel2.Name = "HintLabel2"
        Me.HintLabel2.Size = New System.Drawing.Size(110, 20)
        Me.HintLabel2.TabIndex = 41
        Me.HintLabel2.Text = "0"
        Me.HintLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label05
        '
        Me.Label05.AutoSize = False
        Me.Label05.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label05.ForeColor = System.Drawing.Color.Gray
        Me.Label05.Location = New System.Drawing.Point(690, 185)
        Me.Label05.Name = "Label05"
        Me.Label05.Size = New System.Drawing.Size(110, 20)
        Me.Label05.TabIndex = 42
        Me.Label05.Text = "0"
        Me.Label05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'InfoLabel
        '
        Me.InfoLabel.AutoSize = False
        Me.InfoLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoLabel.ForeColor = System.Drawing.Color.Gray
        Me.InfoLabel.Location = New System.Drawing.Point(690, 210)
        Me.InfoLabel.Name = "InfoLabel"
        Me.InfoLabel.Size = New System.Drawing.Size(110, 20)
        Me.InfoLabel.TabIndex = 43
        Me.InfoLabel.Text = "0"
        Me.InfoLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VoucherTab
        '
        Me.VoucherTab.BackColor = System.Drawing.Color.White
        Me.VoucherTab.Controls.Add(Me.OptionsTabControl)
        Me.VoucherTab.Location = New System.Drawing.Point(4, 22)
        Me.VoucherTab.Name = "VoucherTab"
        Me.VoucherTab.Padding = New System.Windows.Forms.Padding(3)
        Me.VoucherTab.Size = New System.Drawing.Size(812, 556)
        Me.VoucherTab.TabIndex = 2
        Me.VoucherTab.Text = "Voucher"
        '
        'OptionsTabControl
        '
        Me.OptionsTabControl.Controls.Add(Me.LogTabPage)
        Me.OptionsTabControl.Controls.Add(Me.SettingsTabPage2)
        Me.OptionsTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OptionsTabControl.Location = New System.Drawing.Point(3, 3)
        Me.OptionsTabControl.Name = "OptionsTabControl"
        Me.OptionsTabControl.SelectedIndex = 0
        Me.OptionsTabControl.Size = New System.Drawing.Size(806, 550)
        Me.OptionsTabControl.TabIndex = 0
        '
        'LogTabPage
        '
        Me.LogTabPage.BackColor = System.Drawing.Color.White
        Me.LogTabPage.Controls.Add(Me.CountLabel)
        Me.LogTabPage.Controls.Add(Me.NameTextbox)
        Me.LogTabPage.Controls.Add(Me.HintLabel)
        Me.LogTabPage.Controls.Add(Me.NoteTextBox)
        Me.LogTabPage.Controls.Add(Me.ErrorLabel)
        Me.LogTabPage.Controls.Add(Me.ModeComboBox)
        Me.LogTabPage.Controls.Add(Me.ValidationLabel)
        Me.LogTabPage.Controls.Add(Me.ColumnCombo)
        Me.LogTabPage.Controls.Add(Me.TimeLabel2)
        Me.LogTabPage.Controls.Add(Me.CategoryComboBox)
        Me.LogTabPage.Controls.Add(Me.ProgressLabel)
        Me.LogTabPage.Controls.Add(Me.FirstOptionCombo)
        Me.LogTabPage.Controls.Add(Me.TotalLabel2)
        Me.LogTabPage.Controls.Add(Me.SecondOptionCombo)
        Me.LogTabPage.Controls.Add(Me.ResultLabel)
        Me.LogTabPage.Controls.Add(Me.ModeCombo)
        Me.LogTabPage.Controls.Add(Me.ErrorMessageLabel)
        Me.LogTabPage.Controls.Add(Me.CategoryCombo)
        Me.LogTabPage.Controls.Add(Me.NoteLabel3)
        Me.LogTabPage.Controls.Add(Me.FilterComboBox)
        Me.LogTabPage.Controls.Add(Me.EnableCheckBox)
        Me.LogTabPage.Controls.Add(Me.InfoLabel2)
        Me.LogTabPage.Controls.Add(Me.AddressTextBox)
        Me.LogTabPage.Controls.Add(Me.LimitLabel)
        Me.LogTabPage.Controls.Add(Me.LanguageComboBox)
        Me.LogTabPage.Controls.Add(Me.EnableAdvancedCheckBox)
        Me.LogTabPage.Controls.Add(Me.OffsetLabel)
        Me.LogTabPage.Controls.Add(Me.BaseCombo)
        Me.LogTabPage.Controls.Add(Me.TitleLabel2)
        Me.LogTabPage.Controls.Add(Me.FilterFieldComboBox)
        Me.LogTabPage.Controls.Add(Me.StatusLabel2)
        Me.LogTabPage.Controls.Add(Me.EncodingComboBox)
        Me.LogTabPage.Controls.Add(Me.ItemsListBox)
        Me.LogTabPage.Controls.Add(Me.GenerateButton)
        Me.LogTabPage.Controls.Add(Me.PrintButton)
        Me.LogTabPage.Location = New System.Drawing.Point(4, 22)
        Me.LogTabPage.Name = "LogTabPage"
        Me.LogTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.LogTabPage.Size = New System.Drawing.Size(798, 524)
        Me.LogTabPage.TabIndex = 0
        Me.LogTabPage.Text = "Generate voucher"
        '
        'CountLabel
        '
        Me.CountLabel.AutoSize = True
        Me.CountLabel.Location = New System.Drawing.Point(10, 18)
        Me.CountLabel.Name = "CountLabel"
        Me.CountLabel.Size = New System.Drawing.Size(42, 13)
        Me.CountLabel.TabIndex = 0
        Me.CountLabel.Text = "Prefix"
        '
        'NameTextbox
        '
        Me.NameTextbox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.NameTextbox.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.NameTextbox.ForeColor = System.Drawing.Color.Black
        Me.NameTextbox.HintText = ""
        Me.NameTextbox.isPassword = False
        Me.NameTextbox.LineFocusedColor = System.Drawing.Color.Blue
        Me.NameTextbox.LineIdleColor = System.Drawing.Color.Gray
        Me.NameTextbox.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.NameTextbox.LineThickness = 3
        Me.NameTextbox.Location = New System.Drawing.Point(135, 8)
        Me.NameTextbox.Margin = New System.Windows.Forms.Padding(4)
        Me.NameTextbox.Name = "NameTextbox"
        Me.NameTextbox.Size = New System.Drawing.Size(160, 32)
        Me.NameTextbox.TabIndex = 1
        Me.NameTextbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'HintLabel
        '
        Me.HintLabel.AutoSize = True
        Me.HintLabel.Location = New System.Drawing.Point(10, 58)
        Me.HintLabel.Name = "HintLabel"
        Me.HintLabel.Size = New System.Drawing.Size(56, 13)
        Me.HintLabel.TabIndex = 2
        Me.HintLabel.Text = "Quantity"
        '
        'NoteTextBox
        '
        Me.NoteTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.NoteTextBox.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.NoteTextBox.ForeColor = System.Drawing.Color.Black
        Me.NoteTextBox.HintText = ""
        Me.NoteTextBox.isPassword = False
        Me.NoteTextBox.LineFocusedColor = System.Drawing.Color.Blue
        Me.NoteTextBox.LineIdleColor = System.Drawing.Color.Gray
        Me.NoteTextBox.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.NoteTextBox.LineThickness = 3
        Me.NoteTextBox.Location = New System.Drawing.Point(135, 48)
        Me.NoteTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.NoteTextBox.Name = "NoteTextBox"
        Me.NoteTextBox.Size = New System.Drawing.Size(160, 32)
        Me.NoteTextBox.TabIndex = 3
        Me.NoteTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'ErrorLabel
        '
        Me.ErrorLabel.AutoSize = True
        Me.ErrorLabel.Location = New System.Drawing.Point(10, 98)
        Me.ErrorLabel.Name = "ErrorLabel"
        Me.ErrorLabel.Size = New System.Drawing.Size(77, 13)
        Me.ErrorLabel.TabIndex = 4
        Me.ErrorLabel.Text = "Code length"
        '
        'ModeComboBox
        '
        Me.ModeComboBox.FormattingEnabled = True
        Me.ModeComboBox.Location = New System.Drawing.Point(135, 94)
        Me.ModeComboBox.Name = "ModeComboBox"
        Me.ModeComboBox.Size = New System.Drawing.Size(160, 21)
        Me.ModeComboBox.TabIndex = 5
        '
        'ValidationLabel
        '
        Me.ValidationLabel.AutoSize = True
        Me.ValidationLabel.Location = New System.Drawing.Point(10, 138)
        Me.ValidationLabel.Name = "ValidationLabel"
        Me.ValidationLabel.Size = New System.Drawing.Size(49, 13)
        Me.ValidationLabel.TabIndex = 6
        Me.ValidationLabel.Text = "Profile"
        '
        'ColumnCombo
        '
        Me.ColumnCombo.FormattingEnabled = True
        Me.ColumnCombo.Location = New System.Drawing.Point(135, 134)
        Me.ColumnCombo.Name = "ColumnCombo"
        Me.ColumnCombo.Size = New System.Drawing.Size(160, 21)
        Me.ColumnCombo.TabIndex = 7
        '
        'TimeLabel2
        '
        Me.TimeLabel2.AutoSize = True
        Me.TimeLabel2.Location = New System.Drawing.Point(10, 178)
        Me.TimeLabel2.Name = "TimeLabel2"
        Me.TimeLabel2.Size = New System.Drawing.Size(126, 13)
        Me.TimeLabel2.TabIndex = 8
        Me.TimeLabel2.Text = "User/password mode"
        '
        'CategoryComboBox
        '
        Me.CategoryComboBox.FormattingEnabled = True
        Me.CategoryComboBox.Location = New System.Drawing.Point(135, 174)
        Me.CategoryComboBox.Name = "CategoryComboBox"
        Me.CategoryComboBox.Size = New System.Drawing.Size(160, 21)
        Me.CategoryComboBox.TabIndex = 9
        '
        'ProgressLabel
        '
        Me.ProgressLabel.AutoSize = True
        Me.ProgressLabel.Location = New System.Drawing.Point(10, 218)
        Me.ProgressLabel.Name = "ProgressLabel"
        Me.ProgressLabel.Size = New System.Drawing.Size(133, 13)
        Me.ProgressLabel.TabIndex = 10
        Me.ProgressLabel.Text = "Username characters"
        '
        'FirstOptionCombo
        '
        Me.FirstOptionCombo.FormattingEnabled = True
        Me.FirstOptionCombo.Location = New System.Drawing.Point(135, 214)
        Me.FirstOptionCombo.Name = "FirstOptionCombo"
        Me.FirstOptionCombo.Size = New System.Drawing.Size(160, 21)
        Me.FirstOptionCombo.TabIndex = 11
        '
        'TotalLabel2
        '
        Me.TotalLabel2.AutoSize = True
        Me.TotalLabel2.Location = New System.Drawing.Point(10, 258)
        Me.TotalLabel2.Name = "TotalLabel2"
        Me.TotalLabel2.Size = New System.Drawing.Size(133, 13)
        Me.TotalLabel2.TabIndex = 12
        Me.TotalLabel2.Text = "Password characters"
        '
        'SecondOptionCombo
        '
        Me.SecondOptionCombo.FormattingEnabled = True
        Me.SecondOptionCombo.Location = New System.Drawing.Point(135, 254)
        Me.SecondOptionCombo.Name = "SecondOptionCombo"
        Me.SecondOptionCombo.Size = New System.Drawing.Size(160, 21)
        Me.SecondOptionCombo.TabIndex = 13
        '
        'ResultLabel
        '
        Me.ResultLabel.AutoSize = True
        Me.ResultLabel.Location = New System.Drawing.Point(10, 298)
        Me.ResultLabel.Name = "ResultLabel"
        Me.ResultLabel.Size = New System.Drawing.Size(56, 13)
        Me.ResultLabel.TabIndex = 14
        Me.ResultLabel.Text = "Disabled"
        '
        'ModeCombo
        '
        Me.ModeCombo.FormattingEnabled = True
        Me.ModeCombo.Location = New System.Drawing.Point(135, 294)
        Me.ModeCombo.Name = "ModeCombo"
        Me.ModeCombo.Size = New System.Drawing.Size(160, 21)
        Me.ModeCombo.TabIndex = 15
        '
        'ErrorMessageLabel
        '
        Me.ErrorMessageLabel.AutoSize = True
        Me.ErrorMessageLabel.Location = New System.Drawing.Point(310, 18)
        Me.ErrorMessageLabel.Name = "ErrorMessageLabel"
        Me.ErrorMessageLabel.Size = New System.Drawing.Size(56, 13)
        Me.ErrorMessageLabel.TabIndex = 16
        Me.ErrorMessageLabel.Text = "Template"
        '
        'CategoryCombo
        '
        Me.CategoryCombo.FormattingEnabled = True
        Me.CategoryCombo.Location = New System.Drawing.Point(425, 14)
        Me.CategoryCombo.Name = "CategoryCombo"
        Me.CategoryCombo.Size = New System.Drawing.Size(160, 21)
        Me.CategoryCombo.TabIndex = 17
        '
        'NoteLabel3
        '
        Me.NoteLabel3.AutoSize = True
        Me.NoteLabel3.Location = New System.Drawing.Point(310, 58)
        Me.NoteLabel3.Name = "NoteLabel3"
        Me.NoteLabel3.Size = New System.Drawing.Size(56, 13)
        Me.NoteLabel3.TabIndex = 18
        Me.NoteLabel3.Text = "DNS name"
        '
        'FilterComboBox
        '
        Me.FilterComboBox.FormattingEnabled = True
        Me.FilterComboBox.Location = New System.Drawing.Point(425, 54)
        Me.FilterComboBox.Name = "FilterComboBox"
        Me.FilterComboBox.Size = New System.Drawing.Size(160, 21)
        Me.FilterComboBox.TabIndex = 19
        '
        'EnableCheckBox
        '
        Me.EnableCheckBox.AutoSize = True
        Me.EnableCheckBox.Location = New System.Drawing.Point(310, 96)
        Me.EnableCheckBox.Name = "EnableCheckBox"
        Me.EnableCheckBox.Size = New System.Drawing.Size(100, 17)
        Me.EnableCheckBox.TabIndex = 20
        Me.EnableCheckBox.Text = "Add comment"
        Me.EnableCheckBox.UseVisualStyleBackColor = True
        '
        'InfoLabel2
        '
        Me.InfoLabel2.AutoSize = True
        Me.InfoLabel2.Location = New System.Drawing.Point(310, 138)
        Me.InfoLabel2.Name = "InfoLabel2"
        Me.InfoLabel2.Size = New System.Drawing.Size(49, 13)
        Me.InfoLabel2.TabIndex = 21
        Me.InfoLabel2.Text = "Comment"
        '
        'AddressTextBox
        '
        Me.AddressTextBox.Location = New System.Drawing.Point(425, 134)
        Me.AddressTextBox.Name = "AddressTextBox"
        Me.AddressTextBox.Size = New System.Drawing.Size(160, 20)
        Me.AddressTextBox.TabIndex = 22
        '
        'LimitLabel
        '
        Me.LimitLabel.AutoSize = True
        Me.LimitLabel.Location = New System.Drawing.Point(310, 178)
        Me.LimitLabel.Name = "LimitLabel"
        Me.LimitLabel.Size = New System.Drawing.Size(84, 13)
        Me.LimitLabel.TabIndex = 23
        Me.LimitLabel.Text = "Comment unit"
        '
        'LanguageComboBox
        '
        Me.LanguageComboBox.FormattingEnabled = True
        Me.LanguageComboBox.Location = New System.Drawing.Point(425, 174)
        Me.LanguageComboBox.Name = "LanguageComboBox"
        Me.LanguageComboBox.Size = New System.Drawing.Size(160, 21)
        Me.LanguageComboBox.TabIndex = 24
        '
        'EnableAdvancedCheckBox
        '
        Me.EnableAdvancedCheckBox.AutoSize = True
        Me.EnableAdvancedCheckBox.Location = New System.Drawing.Point(310, 216)
        Me.EnableAdvancedCheckBox.Name = "EnableAdvancedCheckBox"
        Me.EnableAdvancedCheckBox.Size = New System.Drawing.Size(100, 17)
        Me.EnableAdvancedCheckBox.TabIndex = 25
        Me.EnableAdvancedCheckBox.Text = "Add time limit"
        Me.EnableAdvancedCheckBox.UseVisualStyleBackColor = True
        '
        'OffsetLabel
        '
        Me.OffsetLabel.AutoSize = True
        Me.OffsetLabel.Location = New System.Drawing.Point(310, 258)
        Me.OffsetLabel.Name = "OffsetLabel"
        Me.OffsetLabel.Size = New System.Drawing.Size(21, 13)
        Me.OffsetLabel.TabIndex = 26
        Me.OffsetLabel.Text = "Day"
        '
        'BaseCombo
        '
        Me.BaseCombo.Enabled = False
        Me.BaseCombo.FormattingEnabled = True
        Me.BaseCombo.Location = New System.Drawing.Point(425, 254)
        Me.BaseCombo.Name = "BaseCombo"
        Me.BaseCombo.Size = New System.Drawing.Size(160, 21)
        Me.BaseCombo.TabIndex = 27
        '
        'TitleLabel2
        '
        Me.TitleLabel2.AutoSize = True
        Me.TitleLabel2.Location = New System.Drawing.Point(310, 298)
        Me.TitleLabel2.Name = "TitleLabel2"
        Me.TitleLabel2.Size = New System.Drawing.Size(28, 13)
        Me.TitleLabel2.TabIndex = 28
        Me.TitleLabel2.Text = "Hour"
        '
        'FilterFieldComboBox
        '
        Me.FilterFieldComboBox.Enabled = False
        Me.FilterFieldComboBox.FormattingEnabled = True
        Me.FilterFieldComboBox.Location = New System.Drawing.Point(425, 294)
        Me.FilterFieldComboBox.Name = "FilterFieldComboBox"
        Me.FilterFieldComboBox.Size = New System.Drawing.Size(160, 21)
        Me.FilterFieldComboBox.TabIndex = 29
        '
        'StatusLabel2
        '
        Me.StatusLabel2.AutoSize = True
        Me.StatusLabel2.Location = New System.Drawing.Point(310, 338)
        Me.StatusLabel2.Name = "StatusLabel2"
        Me.StatusLabel2.Size = New System.Drawing.Size(42, 13)
        Me.StatusLabel2.TabIndex = 30
        Me.StatusLabel2.Text = "Minute"
        '
        'EncodingComboBox
        '
        Me.EncodingComboBox.Enabled = False
        Me.EncodingComboBox.FormattingEnabled = True
        Me.EncodingComboBox.Location = New System.Drawing.Point(425, 334)
        Me.EncodingComboBox.Name = "EncodingComboBox"
        Me.EncodingComboBox.Size = New System.Drawing.Size(160, 21)
        Me.EncodingComboBox.TabIndex = 31
        '
        'ItemsListBox
        '
        Me.ItemsListBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ItemsListBox.FormattingEnabled = True
        Me.ItemsListBox.Location = New System.Drawing.Point(600, 12)
        Me.ItemsListBox.Name = "ItemsListBox"
        Me.ItemsListBox.Size = New System.Drawing.Size(186, 444)
        Me.ItemsListBox.TabIndex = 32
        '
        'GenerateButton
        '
        Me.GenerateButton.Activecolor = System.Drawing.Color.RoyalBlue
        Me.GenerateButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GenerateButton.BackColor = System.Drawing.Color.Navy
        Me.GenerateButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GenerateButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GenerateButton.Location = New System.Drawing.Point(600, 468)
        Me.GenerateButton.Name = "GenerateButton"
        Me.GenerateButton.Normalcolor = System.Drawing.Color.Navy
        Me.GenerateButton.OnHovercolor = System.Drawing.Color.Blue
        Me.GenerateButton.Size = New System.Drawing.Size(90, 40)
        Me.GenerateButton.TabIndex = 33
        Me.GenerateButton.Text = "Generate"
        Me.GenerateButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GenerateButton.Textcolor = System.Drawing.Color.White
        '
        'PrintButton
        '
        Me.PrintButton.Activecolor = System.Drawing.Color.RoyalBlue
        Me.PrintButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PrintButton.BackColor = System.Drawing.Color.Navy
        Me.PrintButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PrintButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintButton.Location = New System.Drawing.Point(696, 468)
        Me.PrintButton.Name = "PrintButton"
        Me.PrintButton.Normalcolor = System.Drawing.Color.Navy
        Me.PrintButton.OnHovercolor = System.Drawing.Color.Blue
        Me.PrintButton.Size = New System.Drawing.Size(90, 40)
        Me.PrintButton.TabIndex = 34
        Me.PrintButton.Text = "Print"
        Me.PrintButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PrintButton.Textcolor = System.Drawing.Color.White
        '
        'SettingsTabPage2
        '
        Me.SettingsTabPage2.BackColor = System.Drawing.Color.White
        Me.SettingsTabPage2.Controls.Add(Me.Label09)
        Me.SettingsTabPage2.Controls.Add(Me.DirectoryComboBox)
        Me.SettingsTabPage2.Controls.Add(Me.CheckInputButton)
        Me.SettingsTabPage2.Controls.Add(Me.OpenSelectedFileButton)
        Me.SettingsTabPage2.Controls.Add(Me.FilesListView)
        Me.SettingsTabPage2.Controls.Add(Me.FileCountLabel)
        Me.SettingsTabPage2.Controls.Add(Me.VersionLabel2)
        Me.SettingsTabPage2.Location = New System.Drawing.Point(4, 22)
        Me.SettingsTabPage2.Name = "SettingsTabPage2"
        Me.SettingsTabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.SettingsTabPage2.Size = New System.Drawing.Size(798, 524)
        Me.SettingsTabPage2.TabIndex = 1
        Me.SettingsTabPage2.Text = "Old vouchers"
        '
        'Label09
        '
        Me.Label09.AutoSize = True
        Me.Label09.Location = New System.Drawing.Point(6, 15)
        Me.Label09.Name = "Label09"
        Me.Label09.Size = New System.Drawing.Size(42, 13)
        Me.Label09.TabIndex = 0
        Me.Label09.Text = "Folder"
        '
        'DirectoryComboBox
        '
        Me.DirectoryComboBox.FormattingEnabled = True
        Me.DirectoryComboBox.Location = New System.Drawing.Point(60, 12)
        Me.DirectoryComboBox.Name = "DirectoryComboBox"
        Me.DirectoryComboBox.Size = New System.Drawing.Size(250, 21)
        Me.DirectoryComboBox.TabIndex = 1
        '
        'CheckInputButton
        '
        Me.CheckInputButton.Location = New System.Drawing.Point(320, 10)
        Me.CheckInputButton.Name = "CheckInputButton"
        Me.CheckInputButton.Size = New System.Drawing.Size(100, 25)
        Me.CheckInputButton.TabIndex = 2
        Me.CheckInputButton.Text = "Show files"
        Me.CheckInputButton.UseVisualStyleBackColor = True
        '
        'OpenSelectedFileButton
        '
        Me.OpenSelectedFileButton.Location = New System.Drawing.Point(426, 10)
        Me.OpenSelectedFileButton.Name = "OpenSelectedFileButton"
        Me.OpenSelectedFileButton.Size = New System.Drawing.Size(100, 25)
        Me.OpenSelectedFileButton.TabIndex = 3
        Me.OpenSelectedFileButton.Text = "Open file"
        Me.OpenSelectedFileButton.UseVisualStyleBackColor = True
        '
        'FilesListView
        '
        Me.FilesListView.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FilesListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.IdColumnHeader, Me.PathColumnHeader})
        Me.FilesListView.FullRowSelect = True
        Me.FilesListView.GridLines = True
        Me.FilesListView.HideSelection = False
        Me.FilesListView.Location = New System.Drawing.Point(6, 42)
        Me.FilesListView.MultiSelect = False
        Me.FilesListView.Name = "FilesListView"
        Me.FilesListView.Size = New System.Drawing.Size(786, 452)
        Me.FilesListView.TabIndex = 4
        Me.FilesListView.UseCompatibleStateImageBehavior = False
        Me.FilesListView.View = System.Windows.Forms.View.Details
        '
        'IdColumnHeader
        '
        Me.IdColumnHeader.Text = "File name"
        Me.IdColumnHeader.Width = 420
        '
        'PathColumnHeader
        '
        Me.PathColumnHeader.Text = "Size"
        Me.PathColumnHeader.Width = 120
        '
        'FileCountLabel
        '
        Me.FileCountLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.FileCountLabel.AutoSize = True
        Me.FileCountLabel.Location = New System.Drawing.Point(6, 502)
        Me.FileCountLabel.Name = "FileCountLabel"
        Me.FileCountLabel.Size = New System.Drawing.Size(8, 13)
        Me.FileCountLabel.TabIndex = 5
        Me.FileCountLabel.Text = "0"
        '
        'VersionLabel2
        '
        Me.VersionLabel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.VersionLabel2.AutoSize = True
        Me.VersionLabel2.Location = New System.Drawing.Point(200, 502)
        Me.VersionLabel2.Name = "VersionLabel2"
        Me.VersionLabel2.Size = New System.Drawing.Size(112, 13)
        Me.VersionLabel2.TabIndex = 6
        Me.VersionLabel2.Text = "Selected:0 Items"
        '
        'HotspotTab
        '
        Me.HotspotTab.BackColor = System.Drawing.Color.White
        Me.HotspotTab.Controls.Add(Me.TabControlOne)
        Me.HotspotTab.Location = New System.Drawing.Point(4, 22)
        Me.HotspotTab.Name = "HotspotTab"
        Me.HotspotTab.Padding = New System.Windows.Forms.Padding(3)
        Me.HotspotTab.Size = New System.Drawing.Size(812, 556)
        Me.HotspotTab.TabIndex = 3
        Me.HotspotTab.Text = "Hotspot"
        '
        'TabControlOne
        '
        Me.TabControlOne.Controls.Add(Me.TabPageThree)
        Me.TabControlOne.Controls.Add(Me.TabPageFour)
        Me.TabControlOne.Controls.Add(Me.TabPageFive)
        Me.TabControlOne.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlOne.Location = New System.Drawing.Point(3, 3)
        Me.TabControlOne.Name = "TabControlOne"
        Me.TabControlOne.SelectedIndex = 0
        Me.TabControlOne.Size = New System.Drawing.Size(806, 550)
        Me.TabControlOne.TabIndex = 0
        '
        'TabPageThree
        '
        Me.TabPageThree.BackColor = System.Drawing.Color.White
        Me.TabPageThree.Controls.Add(Me.HotspotActiveListView)
        Me.TabPageThree.Controls.Add(Me.DescriptionLabel2)
        Me.TabPageThree.Controls.Add(Me.CountLabel3)
        Me.TabPageThree.Location = New System.Drawing.Point(4, 22)
        Me.TabPageThree.Name = "TabPageThree"
        Me.TabPageThree.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageThree.Size = New System.Drawing.Size(798, 524)
        Me.TabPageThree.TabIndex = 0
        Me.TabPageThree.Text = "Active"
        '
        'HotspotActiveListView
        '
        Me.HotspotActiveListView.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HotspotActiveListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeaderOne, Me.ColumnHeaderTwo, Me.ColumnHeaderThree, Me.ColumnHeaderFour, Me.ColumnHeaderFive, Me.ColumnHeaderSix, Me.ColumnHeaderSeven, Me.ColumnHeaderEight, Me.ColumnHeaderNine, Me.HotspotActiveIdColumnHeader})
        Me.HotspotActiveListView.ContextMenuStrip = Me.ContextMenuStripOne
        Me.HotspotActiveListView.FullRowSelect = True
        Me.HotspotActiveListView.GridLines = True
        Me.HotspotActiveListView.HideSelection = False
        Me.HotspotActiveListView.Location = New System.Drawing.Point(6, 6)
        Me.HotspotActiveListView.Name = "HotspotActiveListView"
        Me.HotspotActiveListView.Size = New System.Drawing.Size(786, 488)
        Me.HotspotActiveListView.TabIndex = 0
        Me.HotspotActiveListView.UseCompatibleStateImageBehavior = False
        Me.HotspotActiveListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeaderOne
        '
        Me.ColumnHeaderOne.Text = "Server"
        Me.ColumnHeaderOne.Width = 80
        '
        'ColumnHeaderTwo
        '
        Me.ColumnHeaderTwo.Text = "User"
        Me.ColumnHeaderTwo.Width = 100
        '
        'ColumnHeaderThree
        '
        Me.ColumnHeaderThree.Text = "Address"
        Me.ColumnHeaderThree.Width = 95
        '
        'ColumnHeaderFour
        '
        Me.ColumnHeaderFour.Text = "MAC address"
        Me.ColumnHeaderFour.Width = 110
        '
        'ColumnHeaderFive
        '
        Me.ColumnHeaderFive.Text = "Login by"
        Me.ColumnHeaderFive.Width = 70
        '
        'ColumnHeaderSix
        '
        Me.ColumnHeaderSix.Text = "Uptime"
        Me.ColumnHeaderSix.Width = 70
        '
        'ColumnHeaderSeven
        '
        Me.ColumnHeaderSeven.Text = "Idle time"
        Me.ColumnHeaderSeven.Width = 65
        '
        'ColumnHeaderEight
        '
        Me.ColumnHeaderEight.Text = "Bytes in"
        Me.ColumnHeaderEight.Width = 65
        '
        'ColumnHeaderNine
        '
        Me.ColumnHeaderNine.Text = "Bytes out"
        Me.ColumnHeaderNine.Width = 65
        '
        'HotspotActiveIdColumnHeader
        '
        Me.HotspotActiveIdColumnHeader.Text = "ID"
        Me.HotspotActiveIdColumnHeader.Width = 45
        '
        'DescriptionLabel2
        '
        Me.DescriptionLabel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DescriptionLabel2.AutoSize = True
        Me.DescriptionLabel2.Location = New System.Drawing.Point(6, 502)
        Me.DescriptionLabel2.Name = "DescriptionLabel2"
        Me.DescriptionLabel2.Size = New System.Drawing.Size(8, 13)
        Me.DescriptionLabel2.TabIndex = 1
        Me.DescriptionLabel2.Text = "0"
        '
        'CountLabel3
        '
        Me.CountLabel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CountLabel3.AutoSize = True
        Me.CountLabel3.Location = New System.Drawing.Point(200, 502)
        Me.CountLabel3.Name = "CountLabel3"
        Me.CountLabel3.Size = New System.Drawing.Size(112, 13)
        Me.CountLabel3.TabIndex = 2
        Me.CountLabel3.Text = "Selected:0 Items"
        '
        'TabPageFour
        '
        Me.TabPageFour.BackColor = System.Drawing.Color.White
        Me.TabPageFour.Controls.Add(Me.CheckBoxTwo)
        Me.TabPageFour.Controls.Add(Me.CheckBoxOne)
        Me.TabPageFour.Controls.Add(Me.ResetButton)
        Me.TabPageFour.Controls.Add(Me.HotspotUserListView)
        Me.TabPageFour.Controls.Add(Me.ErrorLabel2)
        Me.TabPageFour.Controls.Add(Me.NoteLabel)
        Me.TabPageFour.Location = New System.Drawing.Point(4, 22)
        Me.TabPageFour.Name = "TabPageFour"
        Me.TabPageFour.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageFour.Size = New System.Drawing.Size(798, 524)
        Me.TabPageFour.TabIndex = 1
        Me.TabPageFour.Text = "Users"
        '
        'CheckBoxTwo
        '
        Me.CheckBoxTwo.AutoSize = True
        Me.CheckBoxTwo.Location = New System.Drawing.Point(8, 10)
        Me.CheckBoxTwo.Name = "CheckBoxTwo"
        Me.CheckBoxTwo.Size = New System.Drawing.Size(66, 17)
        Me.CheckBoxTwo.TabIndex = 0
        Me.CheckBoxTwo.Text = "All users"
        Me.CheckBoxTwo.UseVisualStyleBackColor = True
        '
        'CheckBoxOne
        '
        Me.CheckBoxOne.AutoSize = True
        Me.CheckBoxOne.Location = New System.Drawing.Point(110, 10)
        Me.CheckBoxOne.Name = "CheckBoxOne"
        Me.CheckBoxOne.Size = New System.Drawing.Size(90, 17)
        Me.CheckBoxOne.TabIndex = 1
        Me.CheckBoxOne.Text = "Expired users"
        Me.CheckBoxOne.UseVisualStyleBackColor = True
        '
        'ResetButton
        '
        Me.ResetButton.Activecolor = System.Drawing.Color.RoyalBlue
        Me.ResetButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ResetButton.BackColor = System.Drawing.Color.Navy
        Me.ResetButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ResetButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResetButton.Location = New System.Drawing.Point(672, 4)
        Me.ResetButton.Name = "ResetButton"
        Me.ResetButton.Normalcolor = System.Drawing.Color.Navy
        Me.ResetButton.OnHovercolor = System.Drawing.Color.Blue
        Me.ResetButton.Size = New System.Drawing.Size(120, 28)
        Me.ResetButton.TabIndex = 2
        Me.ResetButton.Text = "Reset selected"
        Me.ResetButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ResetButton.Textcolor = System.Drawing.Color.White
        '
        'HotspotUserListView
        '
        Me.HotspotUserListView.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HotspotUserListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader04, Me.ColumnHeader05, Me.ColumnHeader06, Me.ColumnHeader07, Me.ColumnHeader08, Me.ColumnHeader09, Me.ColumnHeader17, Me.ColumnHeader18, Me.ColumnHeader19, Me.ColumnHeader20})
        Me.HotspotUserListView.ContextMenuStrip = Me.ContextMenuStripTwo
        Me.HotspotUserListView.FullRowSelect = True
        Me.HotspotUserListView.GridLines = True
        Me.HotspotUserListView.HideSelection = False
        Me.HotspotUserListView.Location = New System.Drawing.Point(6, 38)
        Me.HotspotUserListView.Name = "HotspotUserListView"
        Me.HotspotUserListView.Size = New System.Drawing.Size(786, 456)
        Me.HotspotUserListView.TabIndex = 3
        Me.HotspotUserListView.UseCompatibleStateImageBehavior = False
        Me.HotspotUserListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader04
        '
        Me.ColumnHeader04.Text = "Server"
        Me.ColumnHeader04.Width = 70
        '
        'ColumnHeader05
        '
        Me.ColumnHeader05.Text = "Name"
        Me.ColumnHeader05.Width = 100
        '
        'ColumnHeader06
        '
        Me.ColumnHeader06.Text = "Password"
        Me.ColumnHeader06.Width = 80
        '
        'ColumnHeader07
        '
        Me.ColumnHeader07.Text = "Profile"
        Me.ColumnHeader07.Width = 80
        '
        'ColumnHeader08
        '
        Me.ColumnHeader08.Text = "Limit uptime"
        Me.ColumnHeader08.Width = 75
        '
        'ColumnHeader09
        '
        Me.ColumnHeader09.Text = "Uptime"
        Me.ColumnHeader09.Width = 65
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "Bytes in"
        Me.ColumnHeader17.Width = 65
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "Bytes out"
        Me.ColumnHeader18.Width = 65
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "ID"
        Me.ColumnHeader19.Width = 45
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "Status"
        Me.ColumnHeader20.Width = 60
        '
        'ErrorLabel2
        '
        Me.ErrorLabel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ErrorLabel2.AutoSize = True
        Me.ErrorLabel2.Location = New System.Drawing.Point(6, 502)
        Me.ErrorLabel2.Name = "ErrorLabel2"
        Me.ErrorLabel2.Size = New System.Drawing.Size(8, 13)
        Me.ErrorLabel2.TabIndex = 4
        Me.ErrorLabel2.Text = "0"
        '
        'NoteLabel
        '
        Me.NoteLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.NoteLabel.AutoSize = True
        Me.NoteLabel.Location = New System.Drawing.Point(200, 502)
        Me.NoteLabel.Name = "NoteLabel"
        Me.NoteLabel.Size = New System.Drawing.Size(112, 13)
        Me.NoteLabel.TabIndex = 5
        Me.NoteLabel.Text = "Selected:0 Items"
        '
        'TabPageFive
        '
        Me.TabPageFive.BackColor = System.Drawing.Color.White
        Me.TabPageFive.Controls.Add(Me.ActiveListView)
        Me.TabPageFive.Controls.Add(Me.HotspotProfileCountLabel)
        Me.TabPageFive.Controls.Add(Me.PathLabel)
        Me.TabPageFive.Location = New System.Drawing.Point(4, 22)
        Me.TabPageFive.Name = "TabPageFive"
        Me.TabPageFive.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageFive.Size = New System.Drawing.Size(798, 524)
        Me.TabPageFive.TabIndex = 2
        Me.TabPageFive.Text = "User profiles"
        '
        'ActiveListView
        '
        Me.ActiveListView.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ActiveListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.HotspotProfileNameColumnHeader, Me.HotspotProfileSharedColumnHeader, Me.HotspotProfileRateColumnHeader, Me.HotspotProfileOnLoginColumnHeader, Me.HotspotProfileIdColumnHeader})
        Me.ActiveListView.ContextMenuStrip = Me.ContextMenuStripThree
        Me.ActiveListView.FullRowSelect = True
        Me.ActiveListView.GridLines = True
        Me.ActiveListView.HideSelection = False
        Me.ActiveListView.Location = New System.Drawing.Point(6, 6)
        Me.ActiveListView.Name = "ActiveListView"
        Me.ActiveListView.Size = New System.Drawing.Size(786, 488)
        Me.ActiveListView.TabIndex = 0
        Me.ActiveListView.UseCompatibleStateImageBehavior = False
        Me.ActiveListView.View = System.Windows.Forms.View.Details
        '
        'HotspotProfileNameColumnHeader
        '
        Me.HotspotProfileNameColumnHeader.Text = "Name"
        Me.HotspotProfileNameColumnHeader.Width = 150
        '
        'HotspotProfileSharedColumnHeader
        '
        Me.HotspotProfileSharedColumnHeader.Text = "Shared users"
        Me.HotspotProfileSharedColumnHeader.Width = 90
        '
        'HotspotProfileRateColumnHeader
        '
        Me.HotspotProfileRateColumnHeader.Text = "Rate limit"
        Me.HotspotProfileRateColumnHeader.Width = 120
        '
        'HotspotProfileOnLoginColumnHeader
        '
        Me.HotspotProfileOnLoginColumnHeader.Text = "On login"
        Me.HotspotProfileOnLoginColumnHeader.Width = 250
        '
        'HotspotProfileIdColumnHeader
        '
        Me.HotspotProfileIdColumnHeader.Text = "ID"
        Me.HotspotProfileIdColumnHeader.Width = 50
        '
        'HotspotProfileCountLabel
        '
        Me.HotspotProfileCountLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.HotspotProfileCountLabel.AutoSize = True
        Me.HotspotProfileCountLabel.Location = New System.Drawing.Point(6, 502)
        Me.HotspotProfileCountLabel.Name = "HotspotProfileCountLabel"
        Me.HotspotProfileCountLabel.Size = New System.Drawing.Size(8, 13)
        Me.HotspotProfileCountLabel.TabIndex = 1
        Me.HotspotProfileCountLabel.Text = "0"
        '
        'PathLabel
        '
        Me.PathLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PathLabel.AutoSize = True
        Me.PathLabel.Location = New System.Drawing.Point(200, 502)
        Me.PathLabel.Name = "PathLabel"
        Me.PathLabel.Size = New System.Drawing.Size(112, 13)
        Me.PathLabel.TabIndex = 2
        Me.PathLabel.Text = "Selected:0 Items"
        '
        'PppTab
        '
        Me.PppTab.BackColor = System.Drawing.Color.White
        Me.PppTab.Controls.Add(Me.MainTabControl2)
        Me.PppTab.Location = New System.Drawing.Point(4, 22)
        Me.PppTab.Name = "PppTab"
        Me.PppTab.Padding = New System.Windows.Forms.Padding(3)
        Me.PppTab.Size = New System.Drawing.Size(812, 556)
        Me.PppTab.TabIndex = 4
        Me.PppTab.Text = "PPP"
        '
        'MainTabControl2
        '
        Me.MainTabControl2.Controls.Add(Me.AdvancedTabPage)
        Me.MainTabControl2.Controls.Add(Me.HistoryTabPage)
        Me.MainTabControl2.Controls.Add(Me.LogTabPage2)
        Me.MainTabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabControl2.Location = New System.Drawing.Point(3, 3)
        Me.MainTabControl2.Name = "MainTabControl2"
        Me.MainTabControl2.SelectedIndex = 0
        Me.MainTabControl2.Size = New System.Drawing.Size(806, 550)
        Me.MainTabControl2.TabIndex = 0
        '
        'AdvancedTabPage
        '
        Me.AdvancedTabPage.BackColor = System.Drawing.Color.White
        Me.AdvancedTabPage.Controls.Add(Me.PppActiveListView)
        Me.AdvancedTabPage.Controls.Add(Me.DateLabel2)
        Me.AdvancedTabPage.Location = New System.Drawing.Point(4, 22)
        Me.AdvancedTabPage.Name = "AdvancedTabPage"
        Me.AdvancedTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.AdvancedTabPage.Size = New System.Drawing.Size(798, 524)
        Me.AdvancedTabPage.TabIndex = 0
        Me.AdvancedTabPage.Text = "PPP active"
        '
        'PppActiveListView
        '
        Me.PppActiveListView.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PppActiveListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ScoreColumnHeader, Me.OwnerColumnHeader, Me.TypeColumnHeader, Me.ModifiedColumnHeader, Me.TagColumnHeader, Me.CategoryColumnHeader})
        Me.PppActiveListView.ContextMenuStrip = Me.ContextMenuStripFour
        Me.PppActiveListView.FullRowSelect = True
        Me.PppActiveListView.GridLines = True
        Me.PppActiveListView.HideSelection = False
        Me.PppActiveListView.Location = New System.Drawing.Point(6, 6)
        Me.PppActiveListView.Name = "PppActiveListView"
        Me.PppActiveListView.Size = New System.Drawing.Size(786, 488)
        Me.PppActiveListView.TabIndex = 0
        Me.PppActiveListView.UseCompatibleStateImageBehavior = False
        Me.PppActiveListView.View = System.Windows.Forms.View.Details
        '
        'ScoreColumnHeader
        '
        Me.ScoreColumnHeader.Text = "Service"
        Me.ScoreColumnHeader.Width = 80
        '
        'OwnerColumnHeader
        '
        Me.OwnerColumnHeader.Text = "Name"
        Me.OwnerColumnHeader.Width = 120
        '
        'TypeColumnHeader
        '
        Me.TypeColumnHeader.Text = "Caller ID"
        Me.TypeColumnHeader.Width = 130
        '
        'ModifiedColumnHeader
        '
        Me.ModifiedColumnHeader.Text = "Address"
        Me.ModifiedColumnHeader.Width = 110
        '
        'TagColumnHeader
        '
        Me.TagColumnHeader.Text = "Uptime"
        Me.TagColumnHeader.Width = 90
        '
        'CategoryColumnHeader
        '
        Me.CategoryColumnHeader.Text = "ID"
        Me.CategoryColumnHeader.Width = 50
        '
        'DateLabel2
        '
        Me.DateLabel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DateLabel2.AutoSize = True
        Me.DateLabel2.Location = New System.Drawing.Point(6, 502)
        Me.DateLabel2.Name = "DateLabel2"
        Me.DateLabel2.Size = New System.Drawing.Size(8, 13)
        Me.DateLabel2.TabIndex = 1
        Me.DateLabel2.Text = "0"
        '
        'HistoryTabPage
        '
        Me.HistoryTabPage.BackColor = System.Drawing.Color.White
        Me.HistoryTabPage.Controls.Add(Me.DetailsListView)
        Me.HistoryTabPage.Controls.Add(Me.AverageLabel2)
        Me.HistoryTabPage.Controls.Add(Me.TotalLabel)
        Me.HistoryTabPage.Location = New System.Drawing.Point(4, 22)
        Me.HistoryTabPage.Name = "HistoryTabPage"
        Me.HistoryTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.HistoryTabPage.Size = New System.Drawing.Size(798, 524)
        Me.HistoryTabPage.TabIndex = 1
        Me.HistoryTabPage.Text = "PPP secrets"
        '
        'DetailsListView
        '
        Me.DetailsListView.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DetailsListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.PppSecretServiceColumnHeader, Me.PppSecretNameColumnHeader, Me.PppSecretPasswordColumnHeader, Me.PppSecretProfileColumnHeader, Me.PppSecretLocalColumnHeader, Me.PppSecretRemoteColumnHeader, Me.PppSecretIdColumnHeader, Me.StatusColumnHeader})
        Me.DetailsListView.ContextMenuStrip = Me.ContextMenuStripFive
        Me.DetailsListView.FullRowSelect = True
        Me.DetailsListView.GridLines = True
        Me.DetailsListView.HideSelection = False
        Me.DetailsListView.Location = New System.Drawing.Point(6, 6)
        Me.DetailsListView.Name = "DetailsListView"
        Me.DetailsListView.Size = New System.Drawing.Size(786, 488)
        Me.DetailsListView.TabIndex = 0
        Me.DetailsListView.UseCompatibleStateImageBehavior = False
        Me.DetailsListView.View = System.Windows.Forms.View.Details
        '
        'PppSecretServiceColumnHeader
        '
        Me.PppSecretServiceColumnHeader.Text = "Service"
        Me.PppSecretServiceColumnHeader.Width = 70
        '
        'PppSecretNameColumnHeader
        '
        Me.PppSecretNameColumnHeader.Text = "Name"
        Me.PppSecretNameColumnHeader.Width = 110
        '
        'PppSecretPasswordColumnHeader
        '
        Me.PppSecretPasswordColumnHeader.Text = "Password"
        Me.PppSecretPasswordColumnHeader.Width = 90
        '
        'PppSecretProfileColumnHeader
        '
        Me.PppSecretProfileColumnHeader.Text = "Profile"
        Me.PppSecretProfileColumnHeader.Width = 90
        '
        'PppSecretLocalColumnHeader
        '
        Me.PppSecretLocalColumnHeader.Text = "Local address"
        Me.PppSecretLocalColumnHeader.Width = 100
        '
        'PppSecretRemoteColumnHeader
        '
        Me.PppSecretRemoteColumnHeader.Text = "Remote address"
        Me.PppSecretRemoteColumnHeader.Width = 105
        '
        'PppSecretIdColumnHeader
        '
        Me.PppSecretIdColumnHeader.Text = "ID"
        Me.PppSecretIdColumnHeader.Width = 45
        '
        'StatusColumnHeader
        '
        Me.StatusColumnHeader.Text = "Status"
        Me.StatusColumnHeader.Width = 60
        '
        'AverageLabel2
        '
        Me.AverageLabel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.AverageLabel2.AutoSize = True
        Me.AverageLabel2.Location = New System.Drawing.Point(6, 502)
        Me.AverageLabel2.Name = "AverageLabel2"
        Me.AverageLabel2.Size = New System.Drawing.Size(8, 13)
        Me.AverageLabel2.TabIndex = 1
        Me.AverageLabel2.Text = "0"
        '
        'TotalLabel
        '
        Me.TotalLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TotalLabel.AutoSize = True
        Me.TotalLabel.Location = New System.Drawing.Point(200, 502)
        Me.TotalLabel.Name = "TotalLabel"
        Me.TotalLabel.Size = New System.Drawing.Size(112, 13)
        Me.TotalLabel.TabIndex = 2
        Me.TotalLabel.Text = "Selected:0 Items"
        '
        'LogTabPage2
        '
        Me.LogTabPage2.BackColor = System.Drawing.Color.White
        Me.LogTabPage2.Controls.Add(Me.ItemsListView)
        Me.LogTabPage2.Controls.Add(Me.PppProfileCountLabel)
        Me.LogTabPage2.Controls.Add(Me.MessageLabel)
        Me.LogTabPage2.Location = New System.Drawing.Point(4, 22)
        Me.LogTabPage2.Name = "LogTabPage2"
        Me.LogTabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.LogTabPage2.Size = New System.Drawing.Size(798, 524)
        Me.LogTabPage2.TabIndex = 2
        Me.LogTabPage2.Text = "PPP profiles"
        '
        'ItemsListView
        '
        Me.ItemsListView.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ItemsListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader01, Me.ColumnHeader02, Me.ColumnHeader03, Me.PppProfileRateColumnHeader, Me.PppProfileIdColumnHeader})
        Me.ItemsListView.ContextMenuStrip = Me.RowContextMenu
        Me.ItemsListView.FullRowSelect = True
        Me.ItemsListView.GridLines = True
        Me.ItemsListView.HideSelection = False
        Me.ItemsListView.Location = New System.Drawing.Point(6, 6)
        Me.ItemsListView.Name = "ItemsListView"
        Me.ItemsListView.Size = New System.Drawing.Size(786, 488)
        Me.ItemsListView.TabIndex = 0
        Me.ItemsListView.UseCompatibleStateImageBehavior = False
        Me.ItemsListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader01
        '
        Me.ColumnHeader01.Text = "Name"
        Me.ColumnHeader01.Width = 150
        '
        'ColumnHeader02
        '
        Me.ColumnHeader02.Text = "Local address"
        Me.ColumnHeader02.Width = 110
        '
        'ColumnHeader03
        '
        Me.ColumnHeader03.Text = "Remote address"
        Me.ColumnHeader03.Width = 110
        '
        'PppProfileRateColumnHeader
        '
        Me.PppProfileRateColumnHeader.Text = "Rate limit"
        Me.PppProfileRateColumnHeader.Width = 120
        '
        'PppProfileIdColumnHeader
        '
        Me.PppProfileIdColumnHeader.Text = "ID"
        Me.PppProfileIdColumnHeader.Width = 50
        '
        'PppProfileCountLabel
        '
        Me.PppProfileCountLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PppProfileCountLabel.AutoSize = True
        Me.PppProfileCountLabel.Location = New System.Drawing.Point(6, 502)
        Me.PppProfileCountLabel.Name = "PppProfileCountLabel"
        Me.PppProfileCountLabel.Size = New System.Drawing.Size(8, 13)
        Me.PppProfileCountLabel.TabIndex = 1
        Me.PppProfileCountLabel.Text = "0"
        '
        'MessageLabel
        '
        Me.MessageLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MessageLabel.AutoSize = True
        Me.MessageLabel.Location = New System.Drawing.Point(200, 502)
        Me.MessageLabel.Name = "MessageLabel"
        Me.MessageLabel.Size = New System.Drawing.Size(112, 13)
        Me.MessageLabel.TabIndex = 2
        Me.MessageLabel.Text = "Selected:0 Items"
        '
        'VoucherLayoutTab
        '
        Me.VoucherLayoutTab.BackColor = System.Drawing.Color.White
        Me.VoucherLayoutTab.Controls.Add(Me.Label01)
        Me.VoucherLayoutTab.Controls.Add(Me.Label02)
        Me.VoucherLayoutTab.Controls.Add(Me.Label03)
        Me.VoucherLayoutTab.Controls.Add(Me.Label07)
        Me.VoucherLayoutTab.Controls.Add(Me.Label08)
        Me.VoucherLayoutTab.Controls.Add(Me.ComboBox01)
        Me.VoucherLayoutTab.Controls.Add(Me.TextBox01)
        Me.VoucherLayoutTab.Controls.Add(Me.TextBox02)
        Me.VoucherLayoutTab.Controls.Add(Me.ComboBox02)
        Me.VoucherLayoutTab.Controls.Add(Me.ComboBox03)
        Me.VoucherLayoutTab.Controls.Add(Me.SaveButton)
        Me.VoucherLayoutTab.Controls.Add(Me.MainTabControl)
        Me.VoucherLayoutTab.Location = New System.Drawing.Point(4, 22)
        Me.VoucherLayoutTab.Name = "VoucherLayoutTab"
        Me.VoucherLayoutTab.Padding = New System.Windows.Forms.Padding(3)
        Me.VoucherLayoutTab.Size = New System.Drawing.Size(812, 556)
        Me.VoucherLayoutTab.TabIndex = 5
        Me.VoucherLayoutTab.Text = "Voucher layout"
        '
        'Label01
        '
        Me.Label01.AutoSize = True
        Me.Label01.Location = New System.Drawing.Point(10, 15)
        Me.Label01.Name = "Label01"
        Me.Label01.Size = New System.Drawing.Size(49, 13)
        Me.Label01.TabIndex = 0
        Me.Label01.Text = "Profile"
        '
        'Label02
        '
        Me.Label02.AutoSize = True
        Me.Label02.Location = New System.Drawing.Point(170, 15)
        Me.Label02.Name = "Label02"
        Me.Label02.Size = New System.Drawing.Size(35, 13)
        Me.Label02.TabIndex = 1
        Me.Label02.Text = "Price"
        '
        'Label03
        '
        Me.Label03.AutoSize = True
        Me.Label03.Location = New System.Drawing.Point(300, 15)
        Me.Label03.Name = "Label03"
        Me.Label03.Size = New System.Drawing.Size(56, 13)
        Me.Label03.TabIndex = 2
        Me.Label03.Text = "Validity"
        '
        'Label07
        '
        Me.Label07.AutoSize = True
        Me.Label07.Location = New System.Drawing.Point(390, 15)
        Me.Label07.Name = "Label07"
        Me.Label07.Size = New System.Drawing.Size(28, 13)
        Me.Label07.TabIndex = 3
        Me.Label07.Text = "Unit"
        '
        'Label08
        '
        Me.Label08.AutoSize = True
        Me.Label08.Location = New System.Drawing.Point(500, 15)
        Me.Label08.Name = "Label08"
        Me.Label08.Size = New System.Drawing.Size(42, 13)
        Me.Label08.TabIndex = 4
        Me.Label08.Text = "Period"
        '
        'ComboBox01
        '
        Me.ComboBox01.FormattingEnabled = True
        Me.ComboBox01.Location = New System.Drawing.Point(10, 33)
        Me.ComboBox01.Name = "ComboBox01"
        Me.ComboBox01.Size = New System.Drawing.Size(150, 21)
        Me.ComboBox01.TabIndex = 5
        '
        'TextBox01
        '
        Me.TextBox01.Location = New System.Drawing.Point(170, 33)
        Me.TextBox01.Name = "TextBox01"
        Me.TextBox01.Size = New System.Drawing.Size(120, 20)
        Me.TextBox01.TabIndex = 6
        '
        'TextBox02
        '
        Me.TextBox02.Location = New System.Drawing.Point(300, 33)
        Me.TextBox02.Name = "TextBox02"
        Me.TextBox02.Size = New System.Drawing.Size(80, 20)
        Me.TextBox02.TabIndex = 7
        '
        'ComboBox02
        '
        Me.ComboBox02.FormattingEnabled = True
        Me.ComboBox02.Location = New System.Drawing.Point(390, 33)
        Me.ComboBox02.Name = "ComboBox02"
        Me.ComboBox02.Size = New System.Drawing.Size(100, 21)
        Me.ComboBox02.TabIndex = 8
        '
        'ComboBox03
        '
        Me.ComboBox03.FormattingEnabled = True
        Me.ComboBox03.Location = New System.Drawing.Point(500, 33)
        Me.ComboBox03.Name = "ComboBox03"
        Me.ComboBox03.Size = New System.Drawing.Size(130, 21)
        Me.ComboBox03.TabIndex = 9
        '
        'SaveButton
        '
        Me.SaveButton.Location = New System.Drawing.Point(645, 31)
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.Size = New System.Drawing.Size(110, 25)
        Me.SaveButton.TabIndex = 10
        Me.SaveButton.Text = "Save layout"
        Me.SaveButton.UseVisualStyleBackColor = True
        '
        'MainTabControl
        '
        Me.MainTabControl.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainTabControl.Controls.Add(Me.SettingsTabPage)
        Me.MainTabControl.Controls.Add(Me.HistoryTabPage2)
        Me.MainTabControl.Location = New System.Drawing.Point(6, 70)
        Me.MainTabControl.Name = "MainTabControl"
        Me.MainTabControl.SelectedIndex = 0
        Me.MainTabControl.Size = New System.Drawing.Size(800, 480)
        Me.MainTabControl.TabIndex = 11
        '
        'SettingsTabPage
        '
        Me.SettingsTabPage.BackColor = System.Drawing.Color.White
        Me.SettingsTabPage.Controls.Add(Me.ExampleLabel)
        Me.SettingsTabPage.Controls.Add(Me.OutletNameBox)
        Me.SettingsTabPage.Controls.Add(Me.SaveOutletButton)
        Me.SettingsTabPage.Location = New System.Drawing.Point(4, 22)
        Me.SettingsTabPage.Name = "SettingsTabPage"
        Me.SettingsTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.SettingsTabPage.Size = New System.Drawing.Size(792, 454)
        Me.SettingsTabPage.TabIndex = 0
        Me.SettingsTabPage.Text = "Outlet"
        '
        'ExampleLabel
        '
        Me.ExampleLabel.AutoSize = True
        Me.ExampleLabel.Location = New System.Drawing.Point(10, 15)
        Me.ExampleLabel.Name = "ExampleLabel"
        Me.ExampleLabel.Size = New System.Drawing.Size(77, 13)
        Me.ExampleLabel.TabIndex = 0
        Me.ExampleLabel.Text = "Outlet name"
        '
        'OutletNameBox
        '
        Me.OutletNameBox.Location = New System.Drawing.Point(10, 33)
        Me.OutletNameBox.Name = "OutletNameBox"
        Me.OutletNameBox.Size = New System.Drawing.Size(300, 20)
        Me.OutletNameBox.TabIndex = 1
        '
        'SaveOutletButton
        '
        Me.SaveOutletButton.Location = New System.Drawing.Point(320, 31)
        Me.SaveOutletButton.Name = "SaveOutletButton"
        Me.SaveOutletButton.Size = New System.Drawing.Size(90, 25)
        Me.SaveOutletButton.TabIndex = 2
        Me.SaveOutletButton.Text = "Save"
        Me.SaveOutletButton.UseVisualStyleBackColor = True
        '
        'HistoryTabPage2
        '
        Me.HistoryTabPage2.BackColor = System.Drawing.Color.White
        Me.HistoryTabPage2.Controls.Add(Me.WarningLabel)
        Me.HistoryTabPage2.Controls.Add(Me.HeaderBox)
        Me.HistoryTabPage2.Controls.Add(Me.HelpLabel)
        Me.HistoryTabPage2.Controls.Add(Me.RowBox)
        Me.HistoryTabPage2.Controls.Add(Me.FooterLabel2)
        Me.HistoryTabPage2.Controls.Add(Me.FooterBox)
        Me.HistoryTabPage2.Controls.Add(Me.DetailLabel)
        Me.HistoryTabPage2.Controls.Add(Me.PageBreakBox)
        Me.HistoryTabPage2.Controls.Add(Me.SaveHtmlButton)
        Me.HistoryTabPage2.Controls.Add(Me.ExportReportButton)
        Me.HistoryTabPage2.Location = New System.Drawing.Point(4, 22)
        Me.HistoryTabPage2.Name = "HistoryTabPage2"
        Me.HistoryTabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.HistoryTabPage2.Size = New System.Drawing.Size(792, 454)
        Me.HistoryTabPage2.TabIndex = 1
        Me.HistoryTabPage2.Text = "HTML template"
        '
        'WarningLabel
        '
        Me.WarningLabel.AutoSize = True
        Me.WarningLabel.Location = New System.Drawing.Point(6, 6)
        Me.WarningLabel.Name = "WarningLabel"
        Me.WarningLabel.Size = New System.Drawing.Size(42, 13)
        Me.WarningLabel.TabIndex = 0
        Me.WarningLabel.Text = "Header"
        '
        'HeaderBox
        '
        Me.HeaderBox.Location = New System.Drawing.Point(6, 24)
        Me.HeaderBox.Multiline = True
        Me.HeaderBox.Name = "HeaderBox"
        Me.HeaderBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.HeaderBox.Size = New System.Drawing.Size(387, 180)
        Me.HeaderBox.TabIndex = 1
        '
        'HelpLabel
        '
        Me.HelpLabel.AutoSize = True
        Me.HelpLabel.Location = New System.Drawing.Point(399, 6)
        Me.HelpLabel.Name = "HelpLabel"
        Me.HelpLabel.Size = New System.Drawing.Size(21, 13)
        Me.HelpLabel.TabIndex = 2
        Me.HelpLabel.Text = "Row"
        '
        'RowBox
        '
        Me.RowBox.Location = New System.Drawing.Point(399, 24)
        Me.RowBox.Multiline = True
        Me.RowBox.Name = "RowBox"
        Me.RowBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.RowBox.Size = New System.Drawing.Size(387, 180)
        Me.RowBox.TabIndex = 3
        '
        'FooterLabel2
        '
        Me.FooterLabel2.AutoSize = True
        Me.FooterLabel2.Location = New System.Drawing.Point(6, 212)
        Me.FooterLabel2.Name = "FooterLabel2"
        Me.FooterLabel2.Size = New System.Drawing.Size(42, 13)
        Me.FooterLabel2.TabIndex = 4
        Me.FooterLabel2.Text = "Footer"
        '
        'FooterBox
        '
        Me.FooterBox.Location = New System.Drawing.Point(6, 230)
        Me.FooterBox.Multiline = True
        Me.FooterBox.Name = "FooterBox"
        Me.FooterBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.FooterBox.Size = New System.Drawing.Size(387, 140)
        Me.FooterBox.TabIndex = 5
        '
        'DetailLabel
        '
        Me.DetailLabel.AutoSize = True
        Me.DetailLabel.Location = New System.Drawing.Point(399, 212)
        Me.DetailLabel.Name = "DetailLabel"
        Me.DetailLabel.Size = New System.Drawing.Size(70, 13)
        Me.DetailLabel.TabIndex = 6
        Me.DetailLabel.Text = "Page break"
        '
        'PageBreakBox
        '
        Me.PageBreakBox.Location = New System.Drawing.Point(399, 230)
        Me.PageBreakBox.Multiline = True
        Me.PageBreakBox.Name = "PageBreakBox"
        Me.PageBreakBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.PageBreakBox.Size = New System.Drawing.Size(387, 140)
        Me.PageBreakBox.TabIndex = 7
        '
        'SaveHtmlButton
        '
        Me.SaveHtmlButton.Location = New System.Drawing.Point(6, 380)
        Me.SaveHtmlButton.Name = "SaveHtmlButton"
        Me.SaveHtmlButton.Size = New System.Drawing.Size(120, 25)
        Me.SaveHtmlButton.TabIndex = 8
        Me.SaveHtmlButton.Text = "Save template"
        Me.SaveHtmlButton.UseVisualStyleBackColor = True
        '
        'ExportReportButton
        '
        Me.ExportReportButton.Location = New System.Drawing.Point(132, 380)
        Me.ExportReportButton.Name = "ExportReportButton"
        Me.ExportReportButton.Size = New System.Drawing.Size(120, 25)
        Me.ExportReportButton.TabIndex = 9
        Me.ExportReportButton.Text = "Export to file"
        Me.ExportReportButton.UseVisualStyleBackColor = True
        '
        'ProfileListTab
        '
        Me.ProfileListTab.BackColor = System.Drawing.Color.White
        Me.ProfileListTab.Controls.Add(Me.FileListView)
        Me.ProfileListTab.Location = New System.Drawing.Point(4, 22)
        Me.ProfileListTab.Name = "ProfileListTab"
        Me.ProfileListTab.Padding = New System.Windows.Forms.Padding(3)
        Me.ProfileListTab.Size = New System.Drawing.Size(812, 556)
        Me.ProfileListTab.TabIndex = 6
        Me.ProfileListTab.Text = "Profile list"
        '
        'FileListView
        '
        Me.FileListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.NameColumnHeader, Me.SizeColumnHeader, Me.DateColumnHeader})
        Me.FileListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FileListView.FullRowSelect = True
        Me.FileListView.GridLines = True
        Me.FileListView.HideSelection = False
        Me.FileListView.Location = New System.Drawing.Point(3, 3)
        Me.FileListView.MultiSelect = False
        Me.FileListView.Name = "FileListView"
        Me.FileListView.Size = New System.Drawing.Size(806, 550)
        Me.FileListView.TabIndex = 0
        Me.FileListView.UseCompatibleStateImageBehavior = False
        Me.FileListView.View = System.Windows.Forms.View.Details
        '
        'NameColumnHeader
        '
        Me.NameColumnHeader.Text = "Key"
        Me.NameColumnHeader.Width = 120
        '
        'SizeColumnHeader
        '
        Me.SizeColumnHeader.Text = "ID"
        Me.SizeColumnHeader.Width = 120
        '
        'DateColumnHeader
        '
        Me.DateColumnHeader.Text = "Name"
        Me.DateColumnHeader.Width = 250
        '
        'TemplatesTab
        '
        Me.TemplatesTab.AutoScroll = True
        Me.TemplatesTab.BackColor = System.Drawing.Color.White
        Me.TemplatesTab.Controls.Add(Me.LabelOne)
        Me.TemplatesTab.Controls.Add(Me.HeadQR1Box)
        Me.TemplatesTab.Controls.Add(Me.HeadQR2Box)
        Me.TemplatesTab.Controls.Add(Me.OldHeadBox)
        Me.TemplatesTab.Controls.Add(Me.OldRowBox)
        Me.TemplatesTab.Controls.Add(Me.LabelTwo)
        Me.TemplatesTab.Controls.Add(Me.QR11Box)
        Me.TemplatesTab.Controls.Add(Me.QR12Box)
        Me.TemplatesTab.Controls.Add(Me.QR21Box)
        Me.TemplatesTab.Controls.Add(Me.QR22Box)
        Me.TemplatesTab.Controls.Add(Me.UserLabel)
        Me.TemplatesTab.Controls.Add(Me.OnLogin1Box)
        Me.TemplatesTab.Controls.Add(Me.OnLogin2Box)
        Me.TemplatesTab.Controls.Add(Me.CommentBox)
        Me.TemplatesTab.Controls.Add(Me.ProfileDetailTextBox)
        Me.TemplatesTab.Controls.Add(Me.SubtitleLabel)
        Me.TemplatesTab.Controls.Add(Me.TextBoxEighteen)
        Me.TemplatesTab.Controls.Add(Me.ConnectionPasswordBox)
        Me.TemplatesTab.Controls.Add(Me.TextBoxSeventeen)
        Me.TemplatesTab.Controls.Add(Me.ExportTextBox)
        Me.TemplatesTab.Controls.Add(Me.VersionLabel)
        Me.TemplatesTab.Controls.Add(Me.OutputBox)
        Me.TemplatesTab.Controls.Add(Me.SourceBox)
        Me.TemplatesTab.Controls.Add(Me.KeyBox)
        Me.TemplatesTab.Controls.Add(Me.TextBoxFour)
        Me.TemplatesTab.Controls.Add(Me.DescriptionLabel3)
        Me.TemplatesTab.Controls.Add(Me.TextBoxSix)
        Me.TemplatesTab.Controls.Add(Me.LimitBox)
        Me.TemplatesTab.Controls.Add(Me.TextBoxTwentyTwo)
        Me.TemplatesTab.Controls.Add(Me.TargetBox)
        Me.TemplatesTab.Location = New System.Drawing.Point(4, 22)
        Me.TemplatesTab.Name = "TemplatesTab"
        Me.TemplatesTab.Padding = New System.Windows.Forms.Padding(3)
        Me.TemplatesTab.Size = New System.Drawing.Size(812, 556)
        Me.TemplatesTab.TabIndex = 7
        Me.TemplatesTab.Text = "Work templates"
        '
        'LabelOne
        '
        Me.LabelOne.AutoSize = True
        Me.LabelOne.Location = New System.Drawing.Point(8, 8)
        Me.LabelOne.Name = "LabelOne"
        Me.LabelOne.Size = New System.Drawing.Size(455, 13)
        Me.LabelOne.TabIndex = 0
        Me.LabelOne.Text = "(left to right)  Head QR 1  |  Head QR 2  |  Old head  |  Old row"
        '
        'HeadQR1Box
        '
        Me.HeadQR1Box.Location = New System.Drawing.Point(8, 26)
        Me.HeadQR1Box.Multiline = True
        Me.HeadQR1Box.Name = "HeadQR1Box"
        Me.HeadQR1Box.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.HeadQR1Box.Size = New System.Drawing.Size(193, 62)
        Me.HeadQR1Box.TabIndex = 1
        '
        'HeadQR2Box
        '
        Me.HeadQR2Box.Location = New System.Drawing.Point(209, 26)
        Me.HeadQR2Box.Multiline = True
        Me.HeadQR2Box.Name = "HeadQR2Box"
        Me.HeadQR2Box.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.HeadQR2Box.Size = New System.Drawing.Size(193, 62)
        Me.HeadQR2Box.TabIndex = 2
        '
        'OldHeadBox
        '
        Me.OldHeadBox.Location = New System.Drawing.Point(410, 26)
        Me.OldHeadBox.Multiline = True
        Me.OldHeadBox.Name = "OldHeadBox"
        Me.OldHeadBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.OldHeadBox.Size = New System.Drawing.Size(193, 62)
        Me.OldHeadBox.TabIndex = 3
        '
        'OldRowBox
        '
        Me.OldRowBox.Location = New System.Drawing.Point(611, 26)
        Me.OldRowBox.Multiline = True
        Me.OldRowBox.Name = "OldRowBox"
        Me.OldRowBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.OldRowBox.Size = New System.Drawing.Size(193, 62)
        Me.OldRowBox.TabIndex = 4
        '
        'LabelTwo
        '
        Me.LabelTwo.AutoSize = True
        Me.LabelTwo.Location = New System.Drawing.Point(8, 96)
        Me.LabelTwo.Name = "LabelTwo"
        Me.LabelTwo.Size = New System.Drawing.Size(504, 13)
        Me.LabelTwo.TabIndex = 5
        Me.LabelTwo.Text = "(left to right)  Row QR 1-1  |  Row QR 1-2  |  Row QR 2-1  |  Row QR 2-2"
        '
        'QR11Box
        '
        Me.QR11Box.Location = New System.Drawing.Point(8, 114)
        Me.QR11Box.Multiline = True
        Me.QR11Box.Name = "QR11Box"
        Me.QR11Box.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.QR11Box.Size = New System.Drawing.Size(193, 62)
        Me.QR11Box.TabIndex = 6
        '
        'QR12Box
        '
        Me.QR12Box.Location = New System.Drawing.Point(209, 114)
        Me.QR12Box.Multiline = True
        Me.QR12Box.Name = "QR12Box"
        Me.QR12Box.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.QR12Box.Size = New System.Drawing.Size(193, 62)
        Me.QR12Box.TabIndex = 7
        '
        'QR21Box
        '
        Me.QR21Box.Location = New System.Drawing.Point(410, 114)
        Me.QR21Box.Multiline = True
        Me.QR21Box.Name = "QR21Box"
        Me.QR21Box.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.QR21Box.Size = New System.Drawing.Size(193, 62)
        Me.QR21Box.TabIndex = 8
        '
        'QR22Box
        '
        Me.QR22Box.Location = New System.Drawing.Point(611, 114)
        Me.QR22Box.Multiline = True
        Me.QR22Box.Name = "QR22Box"
        Me.QR22Box.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.QR22Box.Size = New System.Drawing.Size(193, 62)
        Me.QR22Box.TabIndex = 9
        '
        'UserLabel
        '
        Me.UserLabel.AutoSize = True
        Me.UserLabel.Location = New System.Drawing.Point(8, 184)
        Me.UserLabel.Name = "UserLabel"
        Me.UserLabel.Size = New System.Drawing.Size(602, 13)
        Me.UserLabel.TabIndex = 10
        Me.UserLabel.Text = "(left to right)  On login 1  |  On login 2  |  Hotspot server  |  Profile address pool"
        '
        'OnLogin1Box
        '
        Me.OnLogin1Box.Location = New System.Drawing.Point(8, 202)
        Me.OnLogin1Box.Multiline = True
        Me.OnLogin1Box.Name = "OnLogin1Box"
        Me.OnLogin1Box.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.OnLogin1Box.Size = New System.Drawing.Size(193, 62)
        Me.OnLogin1Box.TabIndex = 11
        '
        'OnLogin2Box
        '
        Me.OnLogin2Box.Location = New System.Drawing.Point(209, 202)
        Me.OnLogin2Box.Multiline = True
        Me.OnLogin2Box.Name = "OnLogin2Box"
        Me.OnLogin2Box.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.OnLogin2Box.Size = New System.Drawing.Size(193, 62)
        Me.OnLogin2Box.TabIndex = 12
        '
        'CommentBox
        '
        Me.CommentBox.Location = New System.Drawing.Point(410, 202)
        Me.CommentBox.Multiline = True
        Me.CommentBox.Name = "CommentBox"
        Me.CommentBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.CommentBox.Size = New System.Drawing.Size(193, 62)
        Me.CommentBox.TabIndex = 13
        '
        'ProfileDetailTextBox
        '
        Me.ProfileDetailTextBox.Location = New System.Drawing.Point(611, 202)
        Me.ProfileDetailTextBox.Multiline = True
        Me.ProfileDetailTextBox.Name = "ProfileDetailTextBox"
        Me.ProfileDetailTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.ProfileDetailTextBox.Size = New System.Drawing.Size(193, 62)
        Me.ProfileDetailTextBox.TabIndex = 14
        '
        'SubtitleLabel
        '
        Me.SubtitleLabel.AutoSize = True
        Me.SubtitleLabel.Location = New System.Drawing.Point(8, 272)
        Me.SubtitleLabel.Name = "SubtitleLabel"
        Me.SubtitleLabel.Size = New System.Drawing.Size(581, 13)
        Me.SubtitleLabel.TabIndex = 15
        Me.SubtitleLabel.Text = "(left to right)  Username code  |  Password code  |  Voucher length  |  Voucher log"
        '
        'TextBoxEighteen
        '
        Me.TextBoxEighteen.Location = New System.Drawing.Point(8, 290)
        Me.TextBoxEighteen.Name = "TextBoxEighteen"
        Me.TextBoxEighteen.Size = New System.Drawing.Size(193, 20)
        Me.TextBoxEighteen.TabIndex = 16
        '
        'ConnectionPasswordBox
        '
        Me.ConnectionPasswordBox.Location = New System.Drawing.Point(209, 290)
        Me.ConnectionPasswordBox.Name = "ConnectionPasswordBox"
        Me.ConnectionPasswordBox.Size = New System.Drawing.Size(193, 20)
        Me.ConnectionPasswordBox.TabIndex = 17
        '
        'TextBoxSeventeen
        '
        Me.TextBoxSeventeen.Location = New System.Drawing.Point(410, 290)
        Me.TextBoxSeventeen.Name = "TextBoxSeventeen"
        Me.TextBoxSeventeen.Size = New System.Drawing.Size(193, 20)
        Me.TextBoxSeventeen.TabIndex = 18
        '
        'ExportTextBox
        '
        Me.ExportTextBox.Location = New System.Drawing.Point(611, 290)
        Me.ExportTextBox.Multiline = True
        Me.ExportTextBox.Name = "ExportTextBox"
        Me.ExportTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.ExportTextBox.Size = New System.Drawing.Size(193, 62)
        Me.ExportTextBox.TabIndex = 19
        '
        'VersionLabel
        '
        Me.VersionLabel.AutoSize = True
        Me.VersionLabel.Location = New System.Drawing.Point(8, 360)
        Me.VersionLabel.Name = "VersionLabel"
        Me.VersionLabel.Size = New System.Drawing.Size(553, 13)
        Me.VersionLabel.TabIndex = 20
        Me.VersionLabel.Text = "(left to right)  Limit / comment text  |  Period  |  Period key  |  Period text"
        '
        'OutputBox
        '
        Me.OutputBox.Location = New System.Drawing.Point(8, 378)
        Me.OutputBox.Multiline = True
        Me.OutputBox.Name = "OutputBox"
        Me.OutputBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.OutputBox.Size = New System.Drawing.Size(193, 62)
        Me.OutputBox.TabIndex = 21
        '
        'SourceBox
        '
        Me.SourceBox.Location = New System.Drawing.Point(209, 378)
        Me.SourceBox.Multiline = True
        Me.SourceBox.Name = "SourceBox"
        Me.SourceBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.SourceBox.Size = New System.Drawing.Size(193, 62)
        Me.SourceBox.TabIndex = 22
        '
        'KeyBox
        '
        Me.KeyBox.Location = New System.Drawing.Point(410, 378)
        Me.KeyBox.Multiline = True
        Me.KeyBox.Name = "KeyBox"
        Me.KeyBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.KeyBox.Size = New System.Drawing.Size(193, 62)
        Me.KeyBox.TabIndex = 23
        '
        'TextBoxFour
        '
        Me.TextBoxFour.Location = New System.Drawing.Point(611, 378)
        Me.TextBoxFour.Multiline = True
        Me.TextBoxFour.Name = "TextBoxFour"
        Me.TextBoxFour.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxFour.Size = New System.Drawing.Size(193, 62)
        Me.TextBoxFour.TabIndex = 24
        '
        'DescriptionLabel3
        '
        Me.DescriptionLabel3.AutoSize = True
        Me.DescriptionLabel3.Location = New System.Drawing.Point(8, 448)
        Me.DescriptionLabel3.Name = "DescriptionLabel3"
        Me.DescriptionLabel3.Size = New System.Drawing.Size(539, 13)
        Me.DescriptionLabel3.TabIndex = 25
        Me.DescriptionLabel3.Text = "(left to right)  Validity text  |  Price  |  Template in use  |  Voucher HTML"
        '
        'TextBoxSix
        '
        Me.TextBoxSix.Location = New System.Drawing.Point(8, 466)
        Me.TextBoxSix.Multiline = True
        Me.TextBoxSix.Name = "TextBoxSix"
        Me.TextBoxSix.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxSix.Size = New System.Drawing.Size(193, 62)
        Me.TextBoxSix.TabIndex = 26
        '
        'LimitBox
        '
        Me.LimitBox.Location = New System.Drawing.Point(209, 466)
        Me.LimitBox.Multiline = True
        Me.LimitBox.Name = "LimitBox"
        Me.LimitBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.LimitBox.Size = New System.Drawing.Size(193, 62)
        Me.LimitBox.TabIndex = 27
        '
        'TextBoxTwentyTwo
        '
        Me.TextBoxTwentyTwo.Location = New System.Drawing.Point(410, 466)
        Me.TextBoxTwentyTwo.Multiline = True
        Me.TextBoxTwentyTwo.Name = "TextBoxTwentyTwo"
        Me.TextBoxTwentyTwo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxTwentyTwo.Size = New System.Drawing.Size(193, 62)
        Me.TextBoxTwentyTwo.TabIndex = 28
        '
        'TargetBox
        '
        Me.TargetBox.Location = New System.Drawing.Point(611, 466)
        Me.TargetBox.Multiline = True
        Me.TargetBox.Name = "TargetBox"
        Me.TargetBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TargetBox.Size = New System.Drawing.Size(193, 62)
        Me.TargetBox.TabIndex = 29
        '
        'SidebarPanel2
        '
        Me.SidebarPanel2.BackColor = System.Drawing.Color.Navy
        Me.SidebarPanel2.Controls.Add(Me.HeaderLabel)
        Me.SidebarPanel2.Controls.Add(Me.DashboardTabButton)
        Me.SidebarPanel2.Controls.Add(Me.VoucherTabButton)
        Me.SidebarPanel2.Controls.Add(Me.HotspotTabButton)
        Me.SidebarPanel2.Controls.Add(Me.PppTabButton)
        Me.SidebarPanel2.Controls.Add(Me.VoucherLayoutTabButton)
        Me.SidebarPanel2.Controls.Add(Me.ProfileListTabButton)
        Me.SidebarPanel2.Controls.Add(Me.TemplatesTabButton)
        Me.SidebarPanel2.Controls.Add(Me.InfoTabButton)
        Me.SidebarPanel2.Controls.Add(Me.HelpTabButton)
        Me.SidebarPanel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.SidebarPanel2.Location = New System.Drawing.Point(0, 40)
        Me.SidebarPanel2.Name = "SidebarPanel2"
        Me.SidebarPanel2.Size = New System.Drawing.Size(180, 582)
        Me.SidebarPanel2.TabIndex = 1
        '
        'HeaderLabel
        '
        Me.HeaderLabel.AutoSize = True
        Me.HeaderLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HeaderLabel.ForeColor = System.Drawing.Color.White
        Me.HeaderLabel.Location = New System.Drawing.Point(10, 12)
        Me.HeaderLabel.Name = "HeaderLabel"
        Me.HeaderLabel.Size = New System.Drawing.Size(44, 16)
        Me.HeaderLabel.TabIndex = 0
        Me.HeaderLabel.Text = "MENU"
        '
        'DashboardTabButton
        '
        Me.DashboardTabButton.Activecolor = System.Drawing.Color.RoyalBlue
        Me.DashboardTabButton.BackColor = System.Drawing.Color.Navy
        Me.DashboardTabButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DashboardTabButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DashboardTabButton.Location = New System.Drawing.Point(5, 40)
        Me.DashboardTabButton.Name = "DashboardTabButton"
        Me.DashboardTabButton.Normalcolor = System.Drawing.Color.Navy
        Me.DashboardTabButton.OnHovercolor = System.Drawing.Color.Blue
        Me.DashboardTabButton.Size = New System.Drawing.Size(170, 40)
        Me.DashboardTabButton.TabIndex = 1
        Me.DashboardTabButton.Text = "Dashboard"
        Me.DashboardTabButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.DashboardTabButton.Textcolor = System.Drawing.Color.White
        '
        'VoucherTabButton
        '
        Me.VoucherTabButton.Activecolor = System.Drawing.Color.RoyalBlue
        Me.VoucherTabButton.BackColor = System.Drawing.Color.Navy
        Me.VoucherTabButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.VoucherTabButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VoucherTabButton.Location = New System.Drawing.Point(5, 84)
        Me.VoucherTabButton.Name = "VoucherTabButton"
        Me.VoucherTabButton.Normalcolor = System.Drawing.Color.Navy
        Me.VoucherTabButton.OnHovercolor = System.Drawing.Color.Blue
        Me.VoucherTabButton.Size = New System.Drawing.Size(170, 40)
        Me.VoucherTabButton.TabIndex = 2
        Me.VoucherTabButton.Text = "Voucher"
        Me.VoucherTabButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.VoucherTabButton.Textcolor = System.Drawing.Color.White
        '
        'HotspotTabButton
        '
        Me.HotspotTabButton.Activecolor = System.Drawing.Color.RoyalBlue
        Me.HotspotTabButton.BackColor = System.Drawing.Color.Navy
        Me.HotspotTabButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.HotspotTabButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HotspotTabButton.Location = New System.Drawing.Point(5, 128)
        Me.HotspotTabButton.Name = "HotspotTabButton"
        Me.HotspotTabButton.Normalcolor = System.Drawing.Color.Navy
        Me.HotspotTabButton.OnHovercolor = System.Drawing.Color.Blue
        Me.HotspotTabButton.Size = New System.Drawing.Size(170, 40)
        Me.HotspotTabButton.TabIndex = 3
        Me.HotspotTabButton.Text = "Hotspot"
        Me.HotspotTabButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.HotspotTabButton.Textcolor = System.Drawing.Color.White
        '
        'PppTabButton
        '
        Me.PppTabButton.Activecolor = System.Drawing.Color.RoyalBlue
        Me.PppTabButton.BackColor = System.Drawing.Color.Navy
        Me.PppTabButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PppTabButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PppTabButton.Location = New System.Drawing.Point(5, 172)
        Me.PppTabButton.Name = "PppTabButton"
        Me.PppTabButton.Normalcolor = System.Drawing.Color.Navy
        Me.PppTabButton.OnHovercolor = System.Drawing.Color.Blue
        Me.PppTabButton.Size = New System.Drawing.Size(170, 40)
        Me.PppTabButton.TabIndex = 4
        Me.PppTabButton.Text = "PPP"
        Me.PppTabButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PppTabButton.Textcolor = System.Drawing.Color.White
        '
        'VoucherLayoutTabButton
        '
        Me.VoucherLayoutTabButton.Activecolor = System.Drawing.Color.RoyalBlue
        Me.VoucherLayoutTabButton.BackColor = System.Drawing.Color.Navy
        Me.VoucherLayoutTabButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.VoucherLayoutTabButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VoucherLayoutTabButton.Location = New System.Drawing.Point(5, 216)
        Me.VoucherLayoutTabButton.Name = "VoucherLayoutTabButton"
        Me.VoucherLayoutTabButton.Normalcolor = System.Drawing.Color.Navy
        Me.VoucherLayoutTabButton.OnHovercolor = System.Drawing.Color.Blue
        Me.VoucherLayoutTabButton.Size = New System.Drawing.Size(170, 40)
        Me.VoucherLayoutTabButton.TabIndex = 5
        Me.VoucherLayoutTabButton.Text = "Voucher layout"
        Me.VoucherLayoutTabButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.VoucherLayoutTabButton.Textcolor = System.Drawing.Color.White
        '
        'ProfileListTabButton
        '
        Me.ProfileListTabButton.Activecolor = System.Drawing.Color.RoyalBlue
        Me.ProfileListTabButton.BackColor = System.Drawing.Color.Navy
        Me.ProfileListTabButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ProfileListTabButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProfileListTabButton.Location = New System.Drawing.Point(5, 260)
        Me.ProfileListTabButton.Name = "ProfileListTabButton"
        Me.ProfileListTabButton.Normalcolor = System.Drawing.Color.Navy
        Me.ProfileListTabButton.OnHovercolor = System.Drawing.Color.Blue
        Me.ProfileListTabButton.Size = New System.Drawing.Size(170, 40)
        Me.ProfileListTabButton.TabIndex = 6
        Me.ProfileListTabButton.Text = "Profile list"
        Me.ProfileListTabButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ProfileListTabButton.Textcolor = System.Drawing.Color.White
        '
        'TemplatesTabButton
        '
        Me.TemplatesTabButton.Activecolor = System.Drawing.Color.RoyalBlue
        Me.TemplatesTabButton.BackColor = System.Drawing.Color.Navy
        Me.TemplatesTabButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TemplatesTabButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TemplatesTabButton.Location = New System.Drawing.Point(5, 304)
        Me.TemplatesTabButton.Name = "TemplatesTabButton"
        Me.TemplatesTabButton.Normalcolor = System.Drawing.Color.Navy
        Me.TemplatesTabButton.OnHovercolor = System.Drawing.Color.Blue
        Me.TemplatesTabButton.Size = New System.Drawing.Size(170, 40)
        Me.TemplatesTabButton.TabIndex = 7
        Me.TemplatesTabButton.Text = "Work templates"
        Me.TemplatesTabButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TemplatesTabButton.Textcolor = System.Drawing.Color.White
        '
        'InfoTabButton
        '
        Me.InfoTabButton.Activecolor = System.Drawing.Color.RoyalBlue
        Me.InfoTabButton.BackColor = System.Drawing.Color.Navy
        Me.InfoTabButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.InfoTabButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoTabButton.Location = New System.Drawing.Point(5, 348)
        Me.InfoTabButton.Name = "InfoTabButton"
        Me.InfoTabButton.Normalcolor = System.Drawing.Color.Navy
        Me.InfoTabButton.OnHovercolor = System.Drawing.Color.Blue
        Me.InfoTabButton.Size = New System.Drawing.Size(170, 40)
        Me.InfoTabButton.TabIndex = 8
        Me.InfoTabButton.Text = "Info"
        Me.InfoTabButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.InfoTabButton.Textcolor = System.Drawing.Color.White
        '
        'HelpTabButton
        '
        Me.HelpTabButton.Activecolor = System.Drawing.Color.RoyalBlue
        Me.HelpTabButton.BackColor = System.Drawing.Color.Navy
        Me.HelpTabButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.HelpTabButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpTabButton.Location = New System.Drawing.Point(5, 392)
        Me.HelpTabButton.Name = "HelpTabButton"
        Me.HelpTabButton.Normalcolor = System.Drawing.Color.Navy
        Me.HelpTabButton.OnHovercolor = System.Drawing.Color.Blue
        Me.HelpTabButton.Size = New System.Drawing.Size(170, 40)
        Me.HelpTabButton.TabIndex = 9
        Me.HelpTabButton.Text = "Help"
        Me.HelpTabButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.HelpTabButton.Textcolor = System.Drawing.Color.White
        '
        'FooterPanel2
        '
        Me.FooterPanel2.BackColor = System.Drawing.Color.Navy
        Me.FooterPanel2.Controls.Add(Me.FooterLabel)
        Me.FooterPanel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FooterPanel2.Location = New System.Drawing.Point(0, 622)
        Me.FooterPanel2.Name = "FooterPanel2"
        Me.FooterPanel2.Size = New System.Drawing.Size(1000, 28)
        Me.FooterPanel2.TabIndex = 2
        '
        'FooterLabel
        '
        Me.FooterLabel.AutoSize = True
        Me.FooterLabel.ForeColor = System.Drawing.Color.White
        Me.FooterLabel.Location = New System.Drawing.Point(8, 7)
        Me.FooterLabel.Name = "FooterLabel"
        Me.FooterLabel.Size = New System.Drawing.Size(0, 13)
        Me.FooterLabel.TabIndex = 0
        Me.FooterLabel.Text = ""
        '
        'ContentPanel2
        '
        Me.ContentPanel2.BackColor = System.Drawing.Color.Blue
        Me.ContentPanel2.Controls.Add(Me.TitleLabel)
        Me.ContentPanel2.Controls.Add(Me.ActionButton3)
        Me.ContentPanel2.Controls.Add(Me.MinimizeButton)
        Me.ContentPanel2.Controls.Add(Me.ExitButton)
        Me.ContentPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.ContentPanel2.Location = New System.Drawing.Point(0, 0)
        Me.ContentPanel2.Name = "ContentPanel2"
        Me.ContentPanel2.Size = New System.Drawing.Size(1000, 40)
        Me.ContentPanel2.TabIndex = 3
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.White
        Me.TitleLabel.Location = New System.Drawing.Point(12, 10)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(230, 20)
        Me.TitleLabel.TabIndex = 0
        Me.TitleLabel.Text = "Mikrotik Hotspot Voucher"
        '
        'ActionButton3
        '
        Me.ActionButton3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ActionButton3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ActionButton3.ForeColor = System.Drawing.Color.White
        Me.ActionButton3.Location = New System.Drawing.Point(755, 7)
        Me.ActionButton3.Name = "ActionButton3"
        Me.ActionButton3.Size = New System.Drawing.Size(80, 26)
        Me.ActionButton3.TabIndex = 1
        Me.ActionButton3.Text = "Action"
        Me.ActionButton3.UseVisualStyleBackColor = True
        '
        'MinimizeButton
        '
        Me.MinimizeButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MinimizeButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MinimizeButton.ForeColor = System.Drawing.Color.White
        Me.MinimizeButton.Location = New System.Drawing.Point(840, 7)
        Me.MinimizeButton.Name = "MinimizeButton"
        Me.MinimizeButton.Size = New System.Drawing.Size(80, 26)
        Me.MinimizeButton.TabIndex = 2
        Me.MinimizeButton.Text = "Minimize"
        Me.MinimizeButton.UseVisualStyleBackColor = True
        '
        'ExitButton
        '
        Me.ExitButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExitButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ExitButton.ForeColor = System.Drawing.Color.White
        Me.ExitButton.Location = New System.Drawing.Point(925, 7)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(65, 26)
        Me.ExitButton.TabIndex = 3
        Me.ExitButton.Text = "Exit"
        Me.ExitButton.UseVisualStyleBackColor = True
        '
        'ContextMenuStripOne
        '
        Me.ContextMenuStripOne.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KickHotspotMenuItem})
        Me.ContextMenuStripOne.Name = "ContextMenuStripOne"
        Me.ContextMenuStripOne.Size = New System.Drawing.Size(88, 26)
        '
        'KickHotspotMenuItem
        '
        Me.KickHotspotMenuItem.Name = "KickHotspotMenuItem"
        Me.KickHotspotMenuItem.Size = New System.Drawing.Size(87, 22)
        Me.KickHotspotMenuItem.Text = "Kick"
        '
        'ContextMenuStripTwo
        '
        Me.ContextMenuStripTwo.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddUserMenuItem, Me.DeleteUserMenuItem, Me.EnableUserMenuItem, Me.DisableUserMenuItem, Me.RechargeMenuItem, Me.ResetCounterMenuItem})
        Me.ContextMenuStripTwo.Name = "ContextMenuStripTwo"
        Me.ContextMenuStripTwo.Size = New System.Drawing.Size(158, 136)
        '
        'AddUserMenuItem
        '
        Me.AddUserMenuItem.Name = "AddUserMenuItem"
        Me.AddUserMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.AddUserMenuItem.Text = "Add user"
        '
        'DeleteUserMenuItem
        '
        Me.DeleteUserMenuItem.Name = "DeleteUserMenuItem"
        Me.DeleteUserMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.DeleteUserMenuItem.Text = "Delete"
        '
        'EnableUserMenuItem
        '
        Me.EnableUserMenuItem.Name = "EnableUserMenuItem"
        Me.EnableUserMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.EnableUserMenuItem.Text = "Enable"
        '
        'DisableUserMenuItem
        '
        Me.DisableUserMenuItem.Name = "DisableUserMenuItem"
        Me.DisableUserMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.DisableUserMenuItem.Text = "Disable"
        '
        'RechargeMenuItem
        '
        Me.RechargeMenuItem.Name = "RechargeMenuItem"
        Me.RechargeMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.RechargeMenuItem.Text = "Recharge"
        '
        'ResetCounterMenuItem
        '
        Me.ResetCounterMenuItem.Name = "ResetCounterMenuItem"
        Me.ResetCounterMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.ResetCounterMenuItem.Text = "Reset counters"
        '
        'ContextMenuStripThree
        '
        Me.ContextMenuStripThree.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CreateProfileMenuItem, Me.DeleteProfileMenuItem, Me.CreatePricedProfileMenuItem})
        Me.ContextMenuStripThree.Name = "ContextMenuStripThree"
        Me.ContextMenuStripThree.Size = New System.Drawing.Size(235, 70)
        '
        'CreateProfileMenuItem
        '
        Me.CreateProfileMenuItem.Name = "CreateProfileMenuItem"
        Me.CreateProfileMenuItem.Size = New System.Drawing.Size(234, 22)
        Me.CreateProfileMenuItem.Text = "Create profile"
        '
        'DeleteProfileMenuItem
        '
        Me.DeleteProfileMenuItem.Name = "DeleteProfileMenuItem"
        Me.DeleteProfileMenuItem.Size = New System.Drawing.Size(234, 22)
        Me.DeleteProfileMenuItem.Text = "Delete profile"
        '
        'CreatePricedProfileMenuItem
        '
        Me.CreatePricedProfileMenuItem.Name = "CreatePricedProfileMenuItem"
        Me.CreatePricedProfileMenuItem.Size = New System.Drawing.Size(234, 22)
        Me.CreatePricedProfileMenuItem.Text = "Create profile with price"
        '
        'ContextMenuStripFour
        '
        Me.ContextMenuStripFour.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KickPppMenuItem})
        Me.ContextMenuStripFour.Name = "ContextMenuStripFour"
        Me.ContextMenuStripFour.Size = New System.Drawing.Size(88, 26)
        '
        'KickPppMenuItem
        '
        Me.KickPppMenuItem.Name = "KickPppMenuItem"
        Me.KickPppMenuItem.Size = New System.Drawing.Size(87, 22)
        Me.KickPppMenuItem.Text = "Kick"
        '
        'ContextMenuStripFive
        '
        Me.ContextMenuStripFive.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddPppSecretMenuItem, Me.DeletePppSecretMenuItem, Me.EnablePppSecretMenuItem, Me.DisablePppSecretMenuItem})
        Me.ContextMenuStripFive.Name = "ContextMenuStripFive"
        Me.ContextMenuStripFive.Size = New System.Drawing.Size(109, 92)
        '
        'AddPppSecretMenuItem
        '
        Me.AddPppSecretMenuItem.Name = "AddPppSecretMenuItem"
        Me.AddPppSecretMenuItem.Size = New System.Drawing.Size(108, 22)
        Me.AddPppSecretMenuItem.Text = "Add"
        '
        'DeletePppSecretMenuItem
        '
        Me.DeletePppSecretMenuItem.Name = "DeletePppSecretMenuItem"
        Me.DeletePppSecretMenuItem.Size = New System.Drawing.Size(108, 22)
        Me.DeletePppSecretMenuItem.Text = "Delete"
        '
        'EnablePppSecretMenuItem
        '
        Me.EnablePppSecretMenuItem.Name = "EnablePppSecretMenuItem"
        Me.EnablePppSecretMenuItem.Size = New System.Drawing.Size(108, 22)
        Me.EnablePppSecretMenuItem.Text = "Enable"
        '
        'DisablePppSecretMenuItem
        '
        Me.DisablePppSecretMenuItem.Name = "DisablePppSecretMenuItem"
        Me.DisablePppSecretMenuItem.Size = New System.Drawing.Size(108, 22)
        Me.DisablePppSecretMenuItem.Text = "Disable"
        '
        'RowContextMenu
        '
        Me.RowContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeletePppProfileMenuItem})
        Me.RowContextMenu.Name = "RowContextMenu"
        Me.RowContextMenu.Size = New System.Drawing.Size(102, 26)
        '
        'DeletePppProfileMenuItem
        '
        Me.DeletePppProfileMenuItem.Name = "DeletePppProfileMenuItem"
        Me.DeletePppProfileMenuItem.Size = New System.Drawing.Size(101, 22)
        Me.DeletePppProfileMenuItem.Text = "Delete"
        '
        'RefreshTimer2
        '
        Me.RefreshTimer2.Interval = 1000
        '
        'AnimationTimer
        '
        Me.AnimationTimer.Interval = 500
        '
        'ClockTimer
        '
        Me.ClockTimer.Interval = 500
        '
        'RefreshTimer
        '
        Me.RefreshTimer.Interval = 500
        '
        'VoucherPrintDocument
        '
        Me.VoucherPrintDocument.DocumentName = "Voucher list"
        '
        'ReportPreview
        '
        Me.ReportPreview.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.ReportPreview.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.ReportPreview.ClientSize = New System.Drawing.Size(800, 600)
        Me.ReportPreview.Document = Me.VoucherPrintDocument
        Me.ReportPreview.Enabled = True
        Me.ReportPreview.Name = "ReportPreview"
        Me.ReportPreview.Text = "Print preview"
        Me.ReportPreview.Visible = False
        '
        'DragController
        '
        Me.DragController.Fixed = True
        Me.DragController.Horizontal = True
        Me.DragController.TargetControl = Me.ContentPanel2
        Me.DragController.Vertical = True
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1000, 650)
        Me.Controls.Add(Me.MainTabs)
        Me.Controls.Add(Me.SidebarPanel2)
        Me.Controls.Add(Me.FooterPanel2)
        Me.Controls.Add(Me.ContentPanel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Mikrotik Hotspot Voucher"
        Me.MainTabs.ResumeLayout(False)
        Me.InfoTab.ResumeLayout(False)
        Me.InfoTab.PerformLayout()
        Me.DashboardTab.ResumeLayout(False)
        Me.DashboardTab.PerformLayout()
        Me.VoucherTab.ResumeLayout(False)
        Me.OptionsTabControl.ResumeLayout(False)
        Me.LogTabPage.ResumeLayout(False)
        Me.LogTabPage.PerformLayout()
        Me.SettingsTabPage2.ResumeLayout(False)
        Me.SettingsTabPage2.PerformLayout()
        Me.HotspotTab.ResumeLayout(False)
        Me.TabControlOne.ResumeLayout(False)
        Me.TabPageThree.ResumeLayout(False)
        Me.TabPageThree.PerformLayout()
        Me.TabPageFour.ResumeLayout(False)
        Me.TabPageFour.PerformLayout()
        Me.TabPageFive.ResumeLayout(False)
        Me.TabPageFive.PerformLayout()
        Me.PppTab.ResumeLayout(False)
        Me.MainTabControl2.ResumeLayout(False)
        Me.AdvancedTabPage.ResumeLayout(False)
        Me.AdvancedTabPage.PerformLayout()
        Me.HistoryTabPage.ResumeLayout(False)
        Me.HistoryTabPage.PerformLayout()
        Me.LogTabPage2.ResumeLayout(False)
        Me.LogTabPage2.PerformLayout()
        Me.VoucherLayoutTab.ResumeLayout(False)
        Me.VoucherLayoutTab.PerformLayout()
        Me.MainTabControl.ResumeLayout(False)
        Me.SettingsTabPage.ResumeLayout(False)
        Me.SettingsTabPage.PerformLayout()
        Me.HistoryTabPage2.ResumeLayout(False)
        Me.HistoryTabPage2.PerformLayout()
        Me.ProfileListTab.ResumeLayout(False)
        Me.TemplatesTab.ResumeLayout(False)
        Me.TemplatesTab.PerformLayout()
        Me.SidebarPanel2.ResumeLayout(False)
        Me.SidebarPanel2.PerformLayout()
        Me.FooterPanel2.ResumeLayout(False)
        Me.FooterPanel2.PerformLayout()
        Me.ContentPanel2.ResumeLayout(False)
        Me.ContentPanel2.PerformLayout()
        Me.ContextMenuStripOne.ResumeLayout(False)
        Me.ContextMenuStripTwo.ResumeLayout(False)
        Me.ContextMenuStripThree.ResumeLayout(False)
        Me.ContextMenuStripFour.ResumeLayout(False)
        Me.ContextMenuStripFive.ResumeLayout(False)
        Me.RowContextMenu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
