Partial Class PrayerMachine
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PrayerMachine))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintChapterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FavoritesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddToFavoritesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VersesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PsalmsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrayersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SoftwareRegistrationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.LookUp = New System.Windows.Forms.ToolStripComboBox()
        Me.selbook = New System.Windows.Forms.ToolStripComboBox()
        Me.SelChapter = New System.Windows.Forms.ToolStripComboBox()
        Me.selVerse = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.viewmytext = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnPanelview = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnPrevious = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.lblVerse = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.CopyVerse = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnAddVerse2Fav = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStrip4 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.lblShowverse = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.copyvod = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnAddThisVerse = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator()
        Me.showPanel = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CopyToPMbook = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip5 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnPrevChapter = New System.Windows.Forms.ToolStripButton()
        Me.btnNextChapter = New System.Windows.Forms.ToolStripButton()
        Me.lblchapternav = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnSaveChapter = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnEditText = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnViewChapter = New System.Windows.Forms.ToolStripButton()
        Me.HelpToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.Searches = New System.Windows.Forms.TabPage()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.SearchCat = New System.Windows.Forms.ComboBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.MatchPhrase = New System.Windows.Forms.CheckBox()
        Me.MatchCase = New System.Windows.Forms.CheckBox()
        Me.ChapterList = New System.Windows.Forms.ComboBox()
        Me.wholeWord = New System.Windows.Forms.CheckBox()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.TabFavorites = New System.Windows.Forms.TabPage()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.ListVerses = New System.Windows.Forms.ListView()
        Me.CategoryList = New System.Windows.Forms.TreeView()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.btnGo = New System.Windows.Forms.Button()
        Me.CatTitle = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.add2fav = New System.Windows.Forms.Button()
        Me.favEnd = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.favStart = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.favbkchp = New System.Windows.Forms.TextBox()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.SelMyFavs = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.btnAddFavCat = New System.Windows.Forms.ToolStripButton()
        Me.btnDelCategory = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.btnAddVerse = New System.Windows.Forms.ToolStripButton()
        Me.btnDelFavVerse = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.BibleCalendar = New System.Windows.Forms.TabPage()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.cadlist = New System.Windows.Forms.ListBox()
        Me.CalTextBox = New System.Windows.Forms.RichTextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.btnGoVerse = New System.Windows.Forms.Button()
        Me.btnGoChapter = New System.Windows.Forms.Button()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.btnDailyPrayer = New System.Windows.Forms.Button()
        Me.btnDailyChapter = New System.Windows.Forms.Button()
        Me.btnDailyVerses = New System.Windows.Forms.Button()
        Me.MonthCalendar1 = New System.Windows.Forms.MonthCalendar()
        Me.ToolStrip6 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSplitButton1 = New System.Windows.Forms.ToolStripSplitButton()
        Me.RandomVersesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VersesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChapterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InSequenceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InSeriesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RandomToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CustomToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnStartPoint = New System.Windows.Forms.ToolStripButton()
        Me.btnCreateRanVerses = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
        Me.PMClock = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.calProgress = New System.Windows.Forms.ToolStripProgressBar()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.StatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip()
        Me.pmProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip3 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PrayerMachineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SearchToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PMCalendarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FavoritesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PMNotePadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.ToolStrip4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ToolStrip5.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.Searches.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TabFavorites.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.BibleCalendar.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        Me.ToolStrip6.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.StatusStrip2.SuspendLayout()
        Me.ContextMenuStrip3.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        'MenuStrip1
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.SettingsToolStripMenuItem, Me.FavoritesToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(930, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        'FileToolStripMenuItem
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.SaveToolStripMenuItem, Me.PrintChapterToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        'OpenToolStripMenuItem
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.OpenToolStripMenuItem.Text = "&Open"
        'SaveToolStripMenuItem
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.SaveToolStripMenuItem.Text = "&Save"
        'PrintChapterToolStripMenuItem
        Me.PrintChapterToolStripMenuItem.Name = "PrintChapterToolStripMenuItem"
        Me.PrintChapterToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.PrintChapterToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.PrintChapterToolStripMenuItem.Text = "&Print"
        'ExitToolStripMenuItem
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        'SettingsToolStripMenuItem
        Me.SettingsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SettingsToolStripMenuItem1})
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(54, 20)
        Me.SettingsToolStripMenuItem.Text = "&Actions"
        'SettingsToolStripMenuItem1
        Me.SettingsToolStripMenuItem1.Image = My.Resources.Resources.hammer_screwdriver
        Me.SettingsToolStripMenuItem1.Name = "SettingsToolStripMenuItem1"
        Me.SettingsToolStripMenuItem1.Size = New System.Drawing.Size(113, 22)
        Me.SettingsToolStripMenuItem1.Text = "&Settings"
        'FavoritesToolStripMenuItem
        Me.FavoritesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddToFavoritesToolStripMenuItem, Me.VersesToolStripMenuItem, Me.PsalmsToolStripMenuItem, Me.PrayersToolStripMenuItem})
        Me.FavoritesToolStripMenuItem.Name = "FavoritesToolStripMenuItem"
        Me.FavoritesToolStripMenuItem.Size = New System.Drawing.Size(64, 20)
        Me.FavoritesToolStripMenuItem.Text = "Fa&vorites"
        'AddToFavoritesToolStripMenuItem
        Me.AddToFavoritesToolStripMenuItem.Image = My.Resources.Resources.bookmark_book_open
        Me.AddToFavoritesToolStripMenuItem.Name = "AddToFavoritesToolStripMenuItem"
        Me.AddToFavoritesToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.AddToFavoritesToolStripMenuItem.Text = "Add to Favorites"
        'VersesToolStripMenuItem
        Me.VersesToolStripMenuItem.Image = My.Resources.Resources.bookmark_folder
        Me.VersesToolStripMenuItem.Name = "VersesToolStripMenuItem"
        Me.VersesToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.VersesToolStripMenuItem.Text = "Verses"
        'PsalmsToolStripMenuItem
        Me.PsalmsToolStripMenuItem.Image = My.Resources.Resources.bookmark_folder
        Me.PsalmsToolStripMenuItem.Name = "PsalmsToolStripMenuItem"
        Me.PsalmsToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.PsalmsToolStripMenuItem.Text = "Psalms"
        'PrayersToolStripMenuItem
        Me.PrayersToolStripMenuItem.Image = My.Resources.Resources.bookmark_folder
        Me.PrayersToolStripMenuItem.Name = "PrayersToolStripMenuItem"
        Me.PrayersToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.PrayersToolStripMenuItem.Text = "Prayers"
        'HelpToolStripMenuItem
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpToolStripMenuItem1, Me.AboutToolStripMenuItem, Me.SoftwareRegistrationToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        'HelpToolStripMenuItem1
        Me.HelpToolStripMenuItem1.Image = My.Resources.Resources.help
        Me.HelpToolStripMenuItem1.Name = "HelpToolStripMenuItem1"
        Me.HelpToolStripMenuItem1.Size = New System.Drawing.Size(179, 22)
        Me.HelpToolStripMenuItem1.Text = "Help"
        'AboutToolStripMenuItem
        Me.AboutToolStripMenuItem.Image = My.Resources.Resources.PMICON
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        'SoftwareRegistrationToolStripMenuItem
        Me.SoftwareRegistrationToolStripMenuItem.Name = "SoftwareRegistrationToolStripMenuItem"
        Me.SoftwareRegistrationToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.SoftwareRegistrationToolStripMenuItem.Text = "Software Registration"
        'ToolStrip1
        Me.ToolStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(25, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator6, Me.LookUp, Me.selbook, Me.SelChapter, Me.selVerse, Me.ToolStripButton1, Me.ToolStripSeparator5, Me.viewmytext, Me.ToolStripSeparator3})
        Me.ToolStrip1.Location = New System.Drawing.Point(5, 18)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(556, 27)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        'ToolStripSeparator6
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 27)
        'LookUp
        Me.LookUp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LookUp.Items.AddRange(New Object() {"All Books", "Old Testament", "New Testament"})
        Me.LookUp.Name = "LookUp"
        Me.LookUp.Size = New System.Drawing.Size(100, 27)
        'selbook
        Me.selbook.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.selbook.Name = "selbook"
        Me.selbook.Size = New System.Drawing.Size(110, 27)
        Me.selbook.ToolTipText = "Select Book to read"
        'SelChapter
        Me.SelChapter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SelChapter.Name = "SelChapter"
        Me.SelChapter.Size = New System.Drawing.Size(75, 27)
        'selVerse
        Me.selVerse.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.selVerse.Name = "selVerse"
        Me.selVerse.Size = New System.Drawing.Size(75, 27)
        'ToolStripButton1
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = My.Resources.Resources.PMICON1
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(29, 24)
        Me.ToolStripButton1.Text = "View"
        Me.ToolStripButton1.ToolTipText = "View Selected"
        'ToolStripSeparator5
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 27)
        'viewmytext
        Me.viewmytext.BackColor = System.Drawing.Color.Gold
        Me.viewmytext.Image = My.Resources.Resources.go
        Me.viewmytext.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.viewmytext.Name = "viewmytext"
        Me.viewmytext.Size = New System.Drawing.Size(107, 24)
        Me.viewmytext.Text = "View Collection"
        'ToolStripSeparator3
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 27)
        'GroupBox1
        Me.GroupBox1.BackColor = System.Drawing.Color.DarkGreen
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Controls.Add(Me.ToolStrip3)
        Me.GroupBox1.Controls.Add(Me.ToolStrip4)
        Me.GroupBox1.Controls.Add(Me.showPanel)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.GreenYellow
        Me.GroupBox1.Location = New System.Drawing.Point(5, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(5)
        Me.GroupBox1.Size = New System.Drawing.Size(556, 197)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Bible Verse View"
        'Panel1
        Me.Panel1.BackColor = System.Drawing.Color.GreenYellow
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.RichTextBox2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(5, 71)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel1.Size = New System.Drawing.Size(546, 121)
        Me.Panel1.TabIndex = 3
        'RichTextBox2
        Me.RichTextBox2.BackColor = System.Drawing.Color.Khaki
        Me.RichTextBox2.ContextMenuStrip = Me.ContextMenuStrip2
        Me.RichTextBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox2.Location = New System.Drawing.Point(5, 5)
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.Size = New System.Drawing.Size(534, 109)
        Me.RichTextBox2.TabIndex = 7
        Me.RichTextBox2.Text = ""
        'ContextMenuStrip2
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SearchToolStripMenuItem})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(108, 26)
        'SearchToolStripMenuItem
        Me.SearchToolStripMenuItem.Name = "SearchToolStripMenuItem"
        Me.SearchToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.SearchToolStripMenuItem.Text = "Search"
        'ToolStrip3
        Me.ToolStrip3.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator19, Me.btnPanelview, Me.ToolStripSeparator7, Me.btnPrevious, Me.ToolStripButton5, Me.lblVerse, Me.ToolStripSeparator9, Me.CopyVerse, Me.ToolStripSeparator2, Me.btnAddVerse2Fav, Me.ToolStripSeparator17})
        Me.ToolStrip3.Location = New System.Drawing.Point(5, 46)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Size = New System.Drawing.Size(546, 25)
        Me.ToolStrip3.TabIndex = 0
        Me.ToolStrip3.Text = "ToolStrip3"
        'ToolStripSeparator19
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(6, 25)
        'btnPanelview
        Me.btnPanelview.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPanelview.Image = My.Resources.Resources.openbook
        Me.btnPanelview.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPanelview.Name = "btnPanelview"
        Me.btnPanelview.Size = New System.Drawing.Size(23, 22)
        Me.btnPanelview.Text = "View Verse of the day"
        'ToolStripSeparator7
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        'btnPrevious
        Me.btnPrevious.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPrevious.Image = My.Resources.Resources.book_previous
        Me.btnPrevious.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(23, 22)
        Me.btnPrevious.Text = "Previous"
        Me.btnPrevious.ToolTipText = "Previous verse"
        'ToolStripButton5
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton5.Image = My.Resources.Resources.book_next
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton5.Text = "Next"
        Me.ToolStripButton5.ToolTipText = "Next verse"
        'lblVerse
        Me.lblVerse.ForeColor = System.Drawing.Color.DarkGoldenrod
        Me.lblVerse.Name = "lblVerse"
        Me.lblVerse.Size = New System.Drawing.Size(96, 22)
        Me.lblVerse.Text = "Bible Chapter View"
        'ToolStripSeparator9
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 25)
        'CopyVerse
        Me.CopyVerse.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CopyVerse.Image = My.Resources.Resources.writenew
        Me.CopyVerse.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CopyVerse.Name = "CopyVerse"
        Me.CopyVerse.Size = New System.Drawing.Size(23, 22)
        Me.CopyVerse.Text = "Copy Verse"
        'ToolStripSeparator2
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        'btnAddVerse2Fav
        Me.btnAddVerse2Fav.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnAddVerse2Fav.Image = My.Resources.Resources.bluplus
        Me.btnAddVerse2Fav.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAddVerse2Fav.Name = "btnAddVerse2Fav"
        Me.btnAddVerse2Fav.Size = New System.Drawing.Size(23, 22)
        Me.btnAddVerse2Fav.Text = "Add Verse to Favorites"
        'ToolStripSeparator17
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(6, 25)
        'ToolStrip4
        Me.ToolStrip4.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator4, Me.ToolStripButton3, Me.ToolStripSeparator10, Me.lblShowverse, Me.ToolStripButton4, Me.ToolStripSeparator11, Me.copyvod, Me.ToolStripSeparator12, Me.btnAddThisVerse, Me.ToolStripSeparator24, Me.ToolStripButton2, Me.ToolStripSeparator25})
        Me.ToolStrip4.Location = New System.Drawing.Point(5, 21)
        Me.ToolStrip4.Name = "ToolStrip4"
        Me.ToolStrip4.Size = New System.Drawing.Size(546, 25)
        Me.ToolStrip4.TabIndex = 0
        Me.ToolStrip4.Text = "ToolStrip4"
        'ToolStripSeparator4
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        'ToolStripButton3
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = My.Resources.Resources.closebook
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton3.Text = "Bible Scriptures"
        'ToolStripSeparator10
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 25)
        'lblShowverse
        Me.lblShowverse.ForeColor = System.Drawing.Color.DarkGoldenrod
        Me.lblShowverse.Name = "lblShowverse"
        Me.lblShowverse.Size = New System.Drawing.Size(88, 22)
        Me.lblShowverse.Text = "Verse of the Day"
        'ToolStripButton4
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = My.Resources.Resources.videonrmenaleft
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton4.Text = "Next Daily Verse"
        'ToolStripSeparator11
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 25)
        'copyvod
        Me.copyvod.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.copyvod.Image = My.Resources.Resources.writenew
        Me.copyvod.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.copyvod.Name = "copyvod"
        Me.copyvod.Size = New System.Drawing.Size(23, 22)
        Me.copyvod.Text = "Copy Text"
        'ToolStripSeparator12
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 25)
        'btnAddThisVerse
        Me.btnAddThisVerse.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnAddThisVerse.Image = My.Resources.Resources.bluplus
        Me.btnAddThisVerse.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAddThisVerse.Name = "btnAddThisVerse"
        Me.btnAddThisVerse.Size = New System.Drawing.Size(23, 22)
        Me.btnAddThisVerse.Text = "Add to Favorites"
        'ToolStripSeparator24
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(6, 25)
        'ToolStripButton2
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = My.Resources.Resources.application_go
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton2.Text = "ToolStripButton2"
        'ToolStripSeparator25
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(6, 25)
        'showPanel
        Me.showPanel.Location = New System.Drawing.Point(286, 220)
        Me.showPanel.Name = "showPanel"
        Me.showPanel.Size = New System.Drawing.Size(267, 26)
        Me.showPanel.TabIndex = 11
        'Panel5
        Me.Panel5.Controls.Add(Me.RichTextBox1)
        Me.Panel5.Controls.Add(Me.ToolStrip5)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(5, 19)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(546, 274)
        Me.Panel5.TabIndex = 5
        'RichTextBox1
        Me.RichTextBox1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.RichTextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox1.Location = New System.Drawing.Point(0, 25)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.Size = New System.Drawing.Size(546, 249)
        Me.RichTextBox1.TabIndex = 4
        Me.RichTextBox1.Text = ""
        'ContextMenuStrip1
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyToPMbook, Me.CopyToolStripMenuItem, Me.ToolStripMenuItem1, Me.SelectAllToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(177, 92)
        'CopyToPMbook
        Me.CopyToPMbook.Name = "CopyToPMbook"
        Me.CopyToPMbook.Size = New System.Drawing.Size(176, 22)
        Me.CopyToPMbook.Text = "Copy to PM Book Pad"
        Me.CopyToPMbook.ToolTipText = "Copy to PM Book Pad"
        'CopyToolStripMenuItem
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.CopyToolStripMenuItem.Text = "Copy"
        'ToolStripMenuItem1
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(176, 22)
        Me.ToolStripMenuItem1.Text = "Search "
        'SelectAllToolStripMenuItem
        Me.SelectAllToolStripMenuItem.Name = "SelectAllToolStripMenuItem"
        Me.SelectAllToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.SelectAllToolStripMenuItem.Text = "Select All"
        'ToolStrip5
        Me.ToolStrip5.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator8, Me.btnPrevChapter, Me.btnNextChapter, Me.lblchapternav, Me.ToolStripSeparator1, Me.btnSaveChapter, Me.ToolStripSeparator14, Me.btnEditText, Me.ToolStripSeparator18, Me.btnViewChapter, Me.HelpToolStripButton, Me.toolStripSeparator26, Me.PrintToolStripButton})
        Me.ToolStrip5.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip5.Name = "ToolStrip5"
        Me.ToolStrip5.Size = New System.Drawing.Size(546, 25)
        Me.ToolStrip5.TabIndex = 5
        Me.ToolStrip5.Text = "ToolStrip5"
        'ToolStripSeparator8
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 25)
        'btnPrevChapter
        Me.btnPrevChapter.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPrevChapter.Image = My.Resources.Resources.doc_page_previous
        Me.btnPrevChapter.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPrevChapter.Name = "btnPrevChapter"
        Me.btnPrevChapter.Size = New System.Drawing.Size(23, 22)
        Me.btnPrevChapter.Text = "Previous Chapter"
        'btnNextChapter
        Me.btnNextChapter.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnNextChapter.Image = My.Resources.Resources.doc_page
        Me.btnNextChapter.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNextChapter.Name = "btnNextChapter"
        Me.btnNextChapter.Size = New System.Drawing.Size(23, 22)
        Me.btnNextChapter.Text = "Next Chapter"
        'lblchapternav
        Me.lblchapternav.ForeColor = System.Drawing.Color.DarkRed
        Me.lblchapternav.Name = "lblchapternav"
        Me.lblchapternav.Size = New System.Drawing.Size(96, 22)
        Me.lblchapternav.Text = "Chapter Navigator"
        'ToolStripSeparator1
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        'btnSaveChapter
        Me.btnSaveChapter.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSaveChapter.Image = My.Resources.Resources.bludisk
        Me.btnSaveChapter.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSaveChapter.Name = "btnSaveChapter"
        Me.btnSaveChapter.Size = New System.Drawing.Size(23, 22)
        Me.btnSaveChapter.Text = "Save Chapter"
        'ToolStripSeparator14
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 25)
        'btnEditText
        Me.btnEditText.ForeColor = System.Drawing.Color.Maroon
        Me.btnEditText.Image = My.Resources.Resources.page_white_edit
        Me.btnEditText.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnEditText.Name = "btnEditText"
        Me.btnEditText.Size = New System.Drawing.Size(45, 22)
        Me.btnEditText.Text = "Edit"
        'ToolStripSeparator18
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(6, 25)
        'btnViewChapter
        Me.btnViewChapter.ForeColor = System.Drawing.Color.Maroon
        Me.btnViewChapter.Image = My.Resources.Resources.oldbible
        Me.btnViewChapter.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnViewChapter.Name = "btnViewChapter"
        Me.btnViewChapter.Size = New System.Drawing.Size(66, 22)
        Me.btnViewChapter.Text = "Chapter"
        Me.btnViewChapter.ToolTipText = "View Complete Chapter"
        'HelpToolStripButton
        Me.HelpToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.HelpToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.HelpToolStripButton.Image = CType(resources.GetObject("HelpToolStripButton.Image"), System.Drawing.Image)
        Me.HelpToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.HelpToolStripButton.Name = "HelpToolStripButton"
        Me.HelpToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.HelpToolStripButton.Text = "He&lp"
        'toolStripSeparator26
        Me.toolStripSeparator26.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.toolStripSeparator26.Name = "toolStripSeparator26"
        Me.toolStripSeparator26.Size = New System.Drawing.Size(6, 25)
        'PrintToolStripButton
        Me.PrintToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.PrintToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PrintToolStripButton.Image = CType(resources.GetObject("PrintToolStripButton.Image"), System.Drawing.Image)
        Me.PrintToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PrintToolStripButton.Name = "PrintToolStripButton"
        Me.PrintToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.PrintToolStripButton.Text = "&Print"
        'Panel2
        Me.Panel2.Controls.Add(Me.GroupBox4)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(566, 53)
        Me.Panel2.TabIndex = 5
        'GroupBox4
        Me.GroupBox4.Controls.Add(Me.ToolStrip1)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox4.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(5)
        Me.GroupBox4.Size = New System.Drawing.Size(566, 53)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Book Selector"
        'TabControl1
        Me.TabControl1.Alignment = System.Windows.Forms.TabAlignment.Left
        Me.TabControl1.Controls.Add(Me.Searches)
        Me.TabControl1.Controls.Add(Me.TabFavorites)
        Me.TabControl1.Controls.Add(Me.BibleCalendar)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(5, 5)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(340, 479)
        Me.TabControl1.TabIndex = 6
        'Searches
        Me.Searches.BackColor = System.Drawing.Color.Green
        Me.Searches.Controls.Add(Me.ListBox1)
        Me.Searches.Controls.Add(Me.TextBox1)
        Me.Searches.Controls.Add(Me.SearchCat)
        Me.Searches.Controls.Add(Me.Panel3)
        Me.Searches.Location = New System.Drawing.Point(23, 4)
        Me.Searches.Name = "Searches"
        Me.Searches.Padding = New System.Windows.Forms.Padding(3)
        Me.Searches.Size = New System.Drawing.Size(313, 471)
        Me.Searches.TabIndex = 0
        Me.Searches.Text = "Search"
        Me.Searches.UseVisualStyleBackColor = True
        'ListBox1
        Me.ListBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(3, 108)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(307, 360)
        Me.ListBox1.TabIndex = 8
        'TextBox1
        Me.TextBox1.AccessibleDescription = "type text in the Search Text box"
        Me.TextBox1.AccessibleName = "Search Text"
        Me.TextBox1.Location = New System.Drawing.Point(8, 7)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(306, 20)
        Me.TextBox1.TabIndex = 1
        'SearchCat
        Me.SearchCat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SearchCat.FormattingEnabled = True
        Me.SearchCat.Items.AddRange(New Object() {"Search All", "Old Testament", "New Testament", "Search Book"})
        Me.SearchCat.Location = New System.Drawing.Point(8, 33)
        Me.SearchCat.Name = "SearchCat"
        Me.SearchCat.Size = New System.Drawing.Size(151, 21)
        Me.SearchCat.TabIndex = 2
        'Panel3
        Me.Panel3.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.Panel3.Controls.Add(Me.MatchPhrase)
        Me.Panel3.Controls.Add(Me.MatchCase)
        Me.Panel3.Controls.Add(Me.ChapterList)
        Me.Panel3.Controls.Add(Me.wholeWord)
        Me.Panel3.Controls.Add(Me.btnSearch)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(3, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(307, 105)
        Me.Panel3.TabIndex = 6
        'MatchPhrase
        Me.MatchPhrase.AutoSize = True
        Me.MatchPhrase.Location = New System.Drawing.Point(5, 80)
        Me.MatchPhrase.Name = "MatchPhrase"
        Me.MatchPhrase.Size = New System.Drawing.Size(122, 17)
        Me.MatchPhrase.TabIndex = 6
        Me.MatchPhrase.Text = "Match Exact Phrase"
        Me.MatchPhrase.UseVisualStyleBackColor = True
        'MatchCase
        Me.MatchCase.AutoSize = True
        Me.MatchCase.Location = New System.Drawing.Point(146, 60)
        Me.MatchCase.Name = "MatchCase"
        Me.MatchCase.Size = New System.Drawing.Size(83, 17)
        Me.MatchCase.TabIndex = 5
        Me.MatchCase.Text = "Match Case"
        Me.MatchCase.UseVisualStyleBackColor = True
        'ChapterList
        Me.ChapterList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ChapterList.FormattingEnabled = True
        Me.ChapterList.Location = New System.Drawing.Point(179, 30)
        Me.ChapterList.Name = "ChapterList"
        Me.ChapterList.Size = New System.Drawing.Size(132, 21)
        Me.ChapterList.TabIndex = 3
        'wholeWord
        Me.wholeWord.AutoSize = True
        Me.wholeWord.Location = New System.Drawing.Point(5, 60)
        Me.wholeWord.Name = "wholeWord"
        Me.wholeWord.Size = New System.Drawing.Size(119, 17)
        Me.wholeWord.TabIndex = 4
        Me.wholeWord.Text = "Match Whole Word"
        Me.wholeWord.UseVisualStyleBackColor = True
        'btnSearch
        Me.btnSearch.BackColor = System.Drawing.Color.Gold
        Me.btnSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearch.Location = New System.Drawing.Point(261, 77)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(50, 20)
        Me.btnSearch.TabIndex = 7
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = False
        'TabFavorites
        Me.TabFavorites.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TabFavorites.Controls.Add(Me.Panel6)
        Me.TabFavorites.Controls.Add(Me.ToolStrip2)
        Me.TabFavorites.Location = New System.Drawing.Point(23, 4)
        Me.TabFavorites.Name = "TabFavorites"
        Me.TabFavorites.Padding = New System.Windows.Forms.Padding(3)
        Me.TabFavorites.Size = New System.Drawing.Size(313, 471)
        Me.TabFavorites.TabIndex = 1
        Me.TabFavorites.Text = "Favorites"
        Me.TabFavorites.UseVisualStyleBackColor = True
        'Panel6
        Me.Panel6.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Panel6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel6.Controls.Add(Me.PictureBox4)
        Me.Panel6.Controls.Add(Me.ListVerses)
        Me.Panel6.Controls.Add(Me.CategoryList)
        Me.Panel6.Controls.Add(Me.Panel4)
        Me.Panel6.Location = New System.Drawing.Point(0, 30)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(313, 484)
        Me.Panel6.TabIndex = 5
        'PictureBox4
        Me.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox4.Image = My.Resources.Resources.et_cross
        Me.PictureBox4.Location = New System.Drawing.Point(0, 314)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(313, 238)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 10
        Me.PictureBox4.TabStop = False
        'ListVerses
        Me.ListVerses.Dock = System.Windows.Forms.DockStyle.Top
        Me.ListVerses.Location = New System.Drawing.Point(0, 304)
        Me.ListVerses.Name = "ListVerses"
        Me.ListVerses.Size = New System.Drawing.Size(313, 10)
        Me.ListVerses.TabIndex = 12
        Me.ListVerses.UseCompatibleStateImageBehavior = False
        'CategoryList
        Me.CategoryList.Dock = System.Windows.Forms.DockStyle.Top
        Me.CategoryList.Location = New System.Drawing.Point(0, 88)
        Me.CategoryList.Name = "CategoryList"
        Me.CategoryList.Size = New System.Drawing.Size(313, 216)
        Me.CategoryList.TabIndex = 11
        'Panel4
        Me.Panel4.BackColor = System.Drawing.Color.Blue
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel4.Controls.Add(Me.GroupBox2)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(313, 88)
        Me.Panel4.TabIndex = 2
        'TableLayoutPanel1
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 36.74419!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 63.25581!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 46.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Button2, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnGo, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.CatTitle, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 1)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(303, 34)
        Me.TableLayoutPanel1.TabIndex = 0
        Me.TableLayoutPanel1.Visible = False
        'Button2
        Me.Button2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Button2.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Image = My.Resources.Resources.cancel
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(266, 5)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(27, 23)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "X"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button2.UseVisualStyleBackColor = False
        'btnGo
        Me.btnGo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnGo.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnGo.Location = New System.Drawing.Point(217, 5)
        Me.btnGo.Name = "btnGo"
        Me.btnGo.Size = New System.Drawing.Size(34, 23)
        Me.btnGo.TabIndex = 2
        Me.btnGo.Text = "Add"
        Me.btnGo.UseVisualStyleBackColor = False
        'CatTitle
        Me.CatTitle.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CatTitle.Location = New System.Drawing.Point(81, 7)
        Me.CatTitle.Name = "CatTitle"
        Me.CatTitle.Size = New System.Drawing.Size(128, 20)
        Me.CatTitle.TabIndex = 1
        'Label1
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Khaki
        Me.Label1.Location = New System.Drawing.Point(7, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Title Name"
        'GroupBox2
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Controls.Add(Me.add2fav)
        Me.GroupBox2.Controls.Add(Me.favEnd)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.favStart)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.favbkchp)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Yellow
        Me.GroupBox2.Location = New System.Drawing.Point(2, 2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(310, 80)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Add Verse To Favorite"
        Me.GroupBox2.Visible = False
        'Button1
        Me.Button1.BackColor = System.Drawing.Color.Wheat
        Me.Button1.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Button1.Location = New System.Drawing.Point(190, 51)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(53, 23)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "Cancel"
        Me.Button1.UseVisualStyleBackColor = False
        'add2fav
        Me.add2fav.BackColor = System.Drawing.Color.Wheat
        Me.add2fav.ForeColor = System.Drawing.Color.SaddleBrown
        Me.add2fav.Location = New System.Drawing.Point(60, 51)
        Me.add2fav.Name = "add2fav"
        Me.add2fav.Size = New System.Drawing.Size(91, 23)
        Me.add2fav.TabIndex = 3
        Me.add2fav.Text = "Add to Favorite"
        Me.add2fav.UseVisualStyleBackColor = False
        'favEnd
        Me.favEnd.Location = New System.Drawing.Point(263, 19)
        Me.favEnd.Name = "favEnd"
        Me.favEnd.Size = New System.Drawing.Size(34, 20)
        Me.favEnd.TabIndex = 2
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(232, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(23, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "To:"
        'favStart
        Me.favStart.Location = New System.Drawing.Point(190, 17)
        Me.favStart.Name = "favStart"
        Me.favStart.Size = New System.Drawing.Size(36, 20)
        Me.favStart.TabIndex = 1
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(147, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Verse:"
        'favbkchp
        Me.favbkchp.Location = New System.Drawing.Point(12, 19)
        Me.favbkchp.Name = "favbkchp"
        Me.favbkchp.Size = New System.Drawing.Size(139, 20)
        Me.favbkchp.TabIndex = 0
        'ToolStrip2
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SelMyFavs, Me.ToolStripSeparator13, Me.ToolStripLabel1, Me.btnAddFavCat, Me.btnDelCategory, Me.ToolStripSeparator15, Me.ToolStripLabel2, Me.btnAddVerse, Me.btnDelFavVerse, Me.ToolStripSeparator16})
        Me.ToolStrip2.Location = New System.Drawing.Point(3, 3)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(307, 25)
        Me.ToolStrip2.TabIndex = 1
        Me.ToolStrip2.Text = "ToolStrip2"
        'SelMyFavs
        Me.SelMyFavs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SelMyFavs.Items.AddRange(New Object() {"Prayers", "Psalms", "Verses"})
        Me.SelMyFavs.Name = "SelMyFavs"
        Me.SelMyFavs.Size = New System.Drawing.Size(100, 25)
        'ToolStripSeparator13
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(6, 25)
        'ToolStripLabel1
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(32, 22)
        Me.ToolStripLabel1.Text = "Titles"
        'btnAddFavCat
        Me.btnAddFavCat.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnAddFavCat.Image = My.Resources.Resources.greplus
        Me.btnAddFavCat.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAddFavCat.Name = "btnAddFavCat"
        Me.btnAddFavCat.Size = New System.Drawing.Size(23, 22)
        Me.btnAddFavCat.Text = "Add Titles"
        'btnDelCategory
        Me.btnDelCategory.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnDelCategory.Image = My.Resources.Resources.greminus
        Me.btnDelCategory.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDelCategory.Name = "btnDelCategory"
        Me.btnDelCategory.Size = New System.Drawing.Size(23, 22)
        Me.btnDelCategory.Text = "Del Selected Titles"
        'ToolStripSeparator15
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(6, 25)
        'ToolStripLabel2
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(39, 22)
        Me.ToolStripLabel2.Text = "Verses"
        'btnAddVerse
        Me.btnAddVerse.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnAddVerse.Image = My.Resources.Resources.bluplus
        Me.btnAddVerse.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAddVerse.Name = "btnAddVerse"
        Me.btnAddVerse.Size = New System.Drawing.Size(23, 22)
        Me.btnAddVerse.Text = "Add Favorite Verses"
        'btnDelFavVerse
        Me.btnDelFavVerse.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnDelFavVerse.Image = My.Resources.Resources.bluminus
        Me.btnDelFavVerse.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDelFavVerse.Name = "btnDelFavVerse"
        Me.btnDelFavVerse.Size = New System.Drawing.Size(23, 22)
        Me.btnDelFavVerse.Text = "Remove Selected Verse"
        'ToolStripSeparator16
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(6, 25)
        'BibleCalendar
        Me.BibleCalendar.Controls.Add(Me.Panel7)
        Me.BibleCalendar.Controls.Add(Me.GroupBox3)
        Me.BibleCalendar.Controls.Add(Me.ToolStrip6)
        Me.BibleCalendar.Location = New System.Drawing.Point(23, 4)
        Me.BibleCalendar.Name = "BibleCalendar"
        Me.BibleCalendar.Size = New System.Drawing.Size(313, 471)
        Me.BibleCalendar.TabIndex = 2
        Me.BibleCalendar.Text = "Bible Calendar"
        Me.BibleCalendar.UseVisualStyleBackColor = True
        'Panel7
        Me.Panel7.Controls.Add(Me.cadlist)
        Me.Panel7.Controls.Add(Me.CalTextBox)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(0, 213)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(313, 273)
        Me.Panel7.TabIndex = 3
        'cadlist
        Me.cadlist.BackColor = System.Drawing.Color.Yellow
        Me.cadlist.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cadlist.ForeColor = System.Drawing.Color.DarkRed
        Me.cadlist.FormattingEnabled = True
        Me.cadlist.Location = New System.Drawing.Point(0, 0)
        Me.cadlist.Name = "cadlist"
        Me.cadlist.Size = New System.Drawing.Size(313, 273)
        Me.cadlist.TabIndex = 4
        'CalTextBox
        Me.CalTextBox.BackColor = System.Drawing.Color.Yellow
        Me.CalTextBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CalTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CalTextBox.Location = New System.Drawing.Point(0, 0)
        Me.CalTextBox.Name = "CalTextBox"
        Me.CalTextBox.ReadOnly = True
        Me.CalTextBox.Size = New System.Drawing.Size(313, 273)
        Me.CalTextBox.TabIndex = 3
        Me.CalTextBox.Text = ""
        'GroupBox3
        Me.GroupBox3.Controls.Add(Me.PictureBox3)
        Me.GroupBox3.Controls.Add(Me.btnGoVerse)
        Me.GroupBox3.Controls.Add(Me.btnGoChapter)
        Me.GroupBox3.Controls.Add(Me.Panel8)
        Me.GroupBox3.Controls.Add(Me.MonthCalendar1)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox3.Location = New System.Drawing.Point(0, 25)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(313, 188)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "PM Daily Calendar"
        'PictureBox3
        Me.PictureBox3.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.PictureBox3.Image = My.Resources.Resources.PMICON
        Me.PictureBox3.Location = New System.Drawing.Point(29, 371)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(75, 62)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabIndex = 2
        Me.PictureBox3.TabStop = False
        'btnGoVerse
        Me.btnGoVerse.BackColor = System.Drawing.Color.Gold
        Me.btnGoVerse.Location = New System.Drawing.Point(210, 149)
        Me.btnGoVerse.Name = "btnGoVerse"
        Me.btnGoVerse.Size = New System.Drawing.Size(97, 23)
        Me.btnGoVerse.TabIndex = 7
        Me.btnGoVerse.Text = "Genesis 10v10"
        Me.btnGoVerse.UseVisualStyleBackColor = False
        'btnGoChapter
        Me.btnGoChapter.BackColor = System.Drawing.Color.Gold
        Me.btnGoChapter.Location = New System.Drawing.Point(210, 120)
        Me.btnGoChapter.Name = "btnGoChapter"
        Me.btnGoChapter.Size = New System.Drawing.Size(97, 23)
        Me.btnGoChapter.TabIndex = 6
        Me.btnGoChapter.Text = "Genesis 10"
        Me.btnGoChapter.UseVisualStyleBackColor = False
        'Panel8
        Me.Panel8.BackColor = System.Drawing.Color.Azure
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.btnDailyPrayer)
        Me.Panel8.Controls.Add(Me.btnDailyChapter)
        Me.Panel8.Controls.Add(Me.btnDailyVerses)
        Me.Panel8.Location = New System.Drawing.Point(210, 19)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(97, 95)
        Me.Panel8.TabIndex = 5
        'btnDailyPrayer
        Me.btnDailyPrayer.BackColor = System.Drawing.Color.DarkKhaki
        Me.btnDailyPrayer.Location = New System.Drawing.Point(3, 61)
        Me.btnDailyPrayer.Name = "btnDailyPrayer"
        Me.btnDailyPrayer.Size = New System.Drawing.Size(85, 23)
        Me.btnDailyPrayer.TabIndex = 2
        Me.btnDailyPrayer.Text = "Daily Prayer"
        Me.btnDailyPrayer.UseVisualStyleBackColor = False
        'btnDailyChapter
        Me.btnDailyChapter.BackColor = System.Drawing.Color.DarkKhaki
        Me.btnDailyChapter.Location = New System.Drawing.Point(3, 33)
        Me.btnDailyChapter.Name = "btnDailyChapter"
        Me.btnDailyChapter.Size = New System.Drawing.Size(86, 22)
        Me.btnDailyChapter.TabIndex = 1
        Me.btnDailyChapter.Text = "Daily Chapter"
        Me.btnDailyChapter.UseVisualStyleBackColor = False
        'btnDailyVerses
        Me.btnDailyVerses.BackColor = System.Drawing.Color.DarkKhaki
        Me.btnDailyVerses.Location = New System.Drawing.Point(3, 5)
        Me.btnDailyVerses.Name = "btnDailyVerses"
        Me.btnDailyVerses.Size = New System.Drawing.Size(86, 22)
        Me.btnDailyVerses.TabIndex = 0
        Me.btnDailyVerses.Text = "Daily Verses"
        Me.btnDailyVerses.UseVisualStyleBackColor = False
        'MonthCalendar1
        Me.MonthCalendar1.BackColor = System.Drawing.Color.Gold
        Me.MonthCalendar1.Location = New System.Drawing.Point(7, 20)
        Me.MonthCalendar1.Name = "MonthCalendar1"
        Me.MonthCalendar1.TabIndex = 1
        Me.MonthCalendar1.TitleBackColor = System.Drawing.Color.ForestGreen
        'ToolStrip6
        Me.ToolStrip6.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator20, Me.ToolStripSplitButton1, Me.ToolStripSeparator21, Me.btnStartPoint, Me.btnCreateRanVerses, Me.ToolStripSeparator23, Me.PMClock, Me.ToolStripSeparator22, Me.calProgress})
        Me.ToolStrip6.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip6.Name = "ToolStrip6"
        Me.ToolStrip6.Size = New System.Drawing.Size(313, 25)
        Me.ToolStrip6.TabIndex = 0
        Me.ToolStrip6.Text = "ToolStrip6"
        'ToolStripSeparator20
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(6, 25)
        'ToolStripSplitButton1
        Me.ToolStripSplitButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripSplitButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RandomVersesToolStripMenuItem, Me.InSequenceToolStripMenuItem, Me.CustomToolStripMenuItem})
        Me.ToolStripSplitButton1.Image = My.Resources.Resources.monitor
        Me.ToolStripSplitButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton1.Name = "ToolStripSplitButton1"
        Me.ToolStripSplitButton1.Size = New System.Drawing.Size(32, 22)
        Me.ToolStripSplitButton1.Text = "Display"
        'RandomVersesToolStripMenuItem
        Me.RandomVersesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VersesToolStripMenuItem1, Me.ChapterToolStripMenuItem})
        Me.RandomVersesToolStripMenuItem.Name = "RandomVersesToolStripMenuItem"
        Me.RandomVersesToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.RandomVersesToolStripMenuItem.Text = "Daily"
        'VersesToolStripMenuItem1
        Me.VersesToolStripMenuItem1.CheckOnClick = True
        Me.VersesToolStripMenuItem1.Name = "VersesToolStripMenuItem1"
        Me.VersesToolStripMenuItem1.Size = New System.Drawing.Size(113, 22)
        Me.VersesToolStripMenuItem1.Text = "Verses"
        'ChapterToolStripMenuItem
        Me.ChapterToolStripMenuItem.CheckOnClick = True
        Me.ChapterToolStripMenuItem.Name = "ChapterToolStripMenuItem"
        Me.ChapterToolStripMenuItem.Size = New System.Drawing.Size(113, 22)
        Me.ChapterToolStripMenuItem.Text = "Chapter"
        'InSequenceToolStripMenuItem
        Me.InSequenceToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InSeriesToolStripMenuItem, Me.RandomToolStripMenuItem})
        Me.InSequenceToolStripMenuItem.Name = "InSequenceToolStripMenuItem"
        Me.InSequenceToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.InSequenceToolStripMenuItem.Text = "Chapter Sequence"
        'InSeriesToolStripMenuItem
        Me.InSeriesToolStripMenuItem.Checked = True
        Me.InSeriesToolStripMenuItem.CheckOnClick = True
        Me.InSeriesToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.InSeriesToolStripMenuItem.Name = "InSeriesToolStripMenuItem"
        Me.InSeriesToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.InSeriesToolStripMenuItem.Text = "In Series"
        'RandomToolStripMenuItem
        Me.RandomToolStripMenuItem.CheckOnClick = True
        Me.RandomToolStripMenuItem.Name = "RandomToolStripMenuItem"
        Me.RandomToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.RandomToolStripMenuItem.Text = "Random"
        'CustomToolStripMenuItem
        Me.CustomToolStripMenuItem.Name = "CustomToolStripMenuItem"
        Me.CustomToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.CustomToolStripMenuItem.Text = "Custom"
        'ToolStripSeparator21
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(6, 25)
        'btnStartPoint
        Me.btnStartPoint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnStartPoint.Image = My.Resources.Resources.openbible
        Me.btnStartPoint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnStartPoint.Name = "btnStartPoint"
        Me.btnStartPoint.Size = New System.Drawing.Size(23, 22)
        Me.btnStartPoint.Text = "Generate new daily chapter"
        'btnCreateRanVerses
        Me.btnCreateRanVerses.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCreateRanVerses.Image = My.Resources.Resources.PMICON
        Me.btnCreateRanVerses.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCreateRanVerses.Name = "btnCreateRanVerses"
        Me.btnCreateRanVerses.Size = New System.Drawing.Size(23, 22)
        Me.btnCreateRanVerses.Text = "Generate New Random Daily Verses"
        'ToolStripSeparator23
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(6, 25)
        'PMClock
        Me.PMClock.BackColor = System.Drawing.Color.DarkGreen
        Me.PMClock.ForeColor = System.Drawing.Color.Gold
        Me.PMClock.Name = "PMClock"
        Me.PMClock.Size = New System.Drawing.Size(70, 25)
        Me.PMClock.Text = "10:20:30 PM"
        'ToolStripSeparator22
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(6, 25)
        'calProgress
        Me.calProgress.BackColor = System.Drawing.Color.Gold
        Me.calProgress.ForeColor = System.Drawing.Color.ForestGreen
        Me.calProgress.Name = "calProgress"
        Me.calProgress.Size = New System.Drawing.Size(110, 22)
        Me.calProgress.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        'StatusStrip1
        Me.StatusStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.StatusStrip1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusLabel})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 0)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(484, 27)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 7
        Me.StatusStrip1.Text = "StatusStrip1"
        'StatusLabel
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(212, 22)
        Me.StatusLabel.Text = "The Prayer Machine Search Results            "
        'SplitContainer1
        Me.SplitContainer1.BackColor = System.Drawing.SystemColors.Control
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 586)
        Me.SplitContainer1.Name = "SplitContainer1"
        'SplitContainer1.Panel1
        Me.SplitContainer1.Panel1.Controls.Add(Me.StatusStrip1)
        'SplitContainer1.Panel2
        Me.SplitContainer1.Panel2.Controls.Add(Me.StatusStrip2)
        Me.SplitContainer1.Size = New System.Drawing.Size(930, 27)
        Me.SplitContainer1.SplitterDistance = 484
        Me.SplitContainer1.TabIndex = 7
        'StatusStrip2
        Me.StatusStrip2.BackColor = System.Drawing.SystemColors.Control
        Me.StatusStrip2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StatusStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.pmProgressBar1})
        Me.StatusStrip2.Location = New System.Drawing.Point(0, 0)
        Me.StatusStrip2.Name = "StatusStrip2"
        Me.StatusStrip2.Size = New System.Drawing.Size(442, 27)
        Me.StatusStrip2.TabIndex = 0
        Me.StatusStrip2.Text = "Prayer Machine Ready"
        'pmProgressBar1
        Me.pmProgressBar1.AutoToolTip = True
        Me.pmProgressBar1.BackColor = System.Drawing.Color.Gold
        Me.pmProgressBar1.ForeColor = System.Drawing.Color.LimeGreen
        Me.pmProgressBar1.Name = "pmProgressBar1"
        Me.pmProgressBar1.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me.pmProgressBar1.Size = New System.Drawing.Size(130, 21)
        Me.pmProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        'OpenFileDialog1
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        'NotifyIcon1
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip3
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "Prayer Machine"
        Me.NotifyIcon1.Visible = True
        'ContextMenuStrip3
        Me.ContextMenuStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrayerMachineToolStripMenuItem, Me.PMNotePadToolStripMenuItem, Me.OptionsToolStripMenuItem, Me.ExiToolStripMenuItem})
        Me.ContextMenuStrip3.Name = "ContextMenuStrip3"
        Me.ContextMenuStrip3.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ContextMenuStrip3.ShowImageMargin = False
        Me.ContextMenuStrip3.Size = New System.Drawing.Size(124, 92)
        'PrayerMachineToolStripMenuItem
        Me.PrayerMachineToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SearchToolStripMenuItem1, Me.PMCalendarToolStripMenuItem, Me.FavoritesToolStripMenuItem1})
        Me.PrayerMachineToolStripMenuItem.Name = "PrayerMachineToolStripMenuItem"
        Me.PrayerMachineToolStripMenuItem.Size = New System.Drawing.Size(123, 22)
        Me.PrayerMachineToolStripMenuItem.Text = "Prayer Machine"
        'SearchToolStripMenuItem1
        Me.SearchToolStripMenuItem1.Image = My.Resources.Resources.find
        Me.SearchToolStripMenuItem1.Name = "SearchToolStripMenuItem1"
        Me.SearchToolStripMenuItem1.Size = New System.Drawing.Size(119, 22)
        Me.SearchToolStripMenuItem1.Text = "Search"
        'PMCalendarToolStripMenuItem
        Me.PMCalendarToolStripMenuItem.Image = My.Resources.Resources.calendar_1
        Me.PMCalendarToolStripMenuItem.Name = "PMCalendarToolStripMenuItem"
        Me.PMCalendarToolStripMenuItem.Size = New System.Drawing.Size(119, 22)
        Me.PMCalendarToolStripMenuItem.Text = "Calendar"
        'FavoritesToolStripMenuItem1
        Me.FavoritesToolStripMenuItem1.Image = My.Resources.Resources.bookmark_folder
        Me.FavoritesToolStripMenuItem1.Name = "FavoritesToolStripMenuItem1"
        Me.FavoritesToolStripMenuItem1.Size = New System.Drawing.Size(119, 22)
        Me.FavoritesToolStripMenuItem1.Text = "Favorites"
        'PMNotePadToolStripMenuItem
        Me.PMNotePadToolStripMenuItem.Name = "PMNotePadToolStripMenuItem"
        Me.PMNotePadToolStripMenuItem.Size = New System.Drawing.Size(123, 22)
        Me.PMNotePadToolStripMenuItem.Text = "PM Note Pad"
        'OptionsToolStripMenuItem
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(123, 22)
        Me.OptionsToolStripMenuItem.Text = "Options"
        'ExiToolStripMenuItem
        Me.ExiToolStripMenuItem.Name = "ExiToolStripMenuItem"
        Me.ExiToolStripMenuItem.Size = New System.Drawing.Size(123, 22)
        Me.ExiToolStripMenuItem.Text = "E&xit"
        'BackgroundWorker1
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        'SplitContainer2
        Me.SplitContainer2.BackColor = System.Drawing.Color.OrangeRed
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 24)
        Me.SplitContainer2.Name = "SplitContainer2"
        'SplitContainer2.Panel1
        Me.SplitContainer2.Panel1.BackColor = System.Drawing.Color.Tomato
        Me.SplitContainer2.Panel1.Controls.Add(Me.SplitContainer4)
        Me.SplitContainer2.Panel1.Padding = New System.Windows.Forms.Padding(5)
        'SplitContainer2.Panel2
        Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer2.Size = New System.Drawing.Size(930, 562)
        Me.SplitContainer2.SplitterDistance = 360
        Me.SplitContainer2.TabIndex = 8
        'SplitContainer4
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.Location = New System.Drawing.Point(5, 5)
        Me.SplitContainer4.Name = "SplitContainer4"
        Me.SplitContainer4.Orientation = System.Windows.Forms.Orientation.Horizontal
        'SplitContainer4.Panel1
        Me.SplitContainer4.Panel1.BackColor = System.Drawing.Color.DarkGreen
        Me.SplitContainer4.Panel1.Controls.Add(Me.PictureBox5)
        Me.SplitContainer4.Panel1.Controls.Add(Me.PictureBox1)
        'SplitContainer4.Panel2
        Me.SplitContainer4.Panel2.BackColor = System.Drawing.Color.DarkGreen
        Me.SplitContainer4.Panel2.Controls.Add(Me.TabControl1)
        Me.SplitContainer4.Panel2.Padding = New System.Windows.Forms.Padding(5)
        Me.SplitContainer4.Size = New System.Drawing.Size(350, 552)
        Me.SplitContainer4.SplitterDistance = 59
        Me.SplitContainer4.TabIndex = 7
        'PictureBox5
        Me.PictureBox5.Image = My.Resources.Resources.oldbible
        Me.PictureBox5.Location = New System.Drawing.Point(5, 5)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(50, 51)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 9
        Me.PictureBox5.TabStop = False
        'PictureBox1
        Me.PictureBox1.BackColor = System.Drawing.Color.Gold
        Me.PictureBox1.Image = My.Resources.Resources.prayermachine
        Me.PictureBox1.Location = New System.Drawing.Point(59, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(287, 51)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 8
        Me.PictureBox1.TabStop = False
        'SplitContainer3
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        'SplitContainer3.Panel1
        Me.SplitContainer3.Panel1.Controls.Add(Me.Panel2)
        'SplitContainer3.Panel2
        Me.SplitContainer3.Panel2.Controls.Add(Me.GroupBox5)
        Me.SplitContainer3.Panel2.Controls.Add(Me.GroupBox1)
        Me.SplitContainer3.Panel2.Padding = New System.Windows.Forms.Padding(5)
        Me.SplitContainer3.Size = New System.Drawing.Size(566, 562)
        Me.SplitContainer3.SplitterDistance = 53
        Me.SplitContainer3.TabIndex = 0
        'GroupBox5
        Me.GroupBox5.BackColor = System.Drawing.Color.DarkGreen
        Me.GroupBox5.Controls.Add(Me.Panel5)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.GreenYellow
        Me.GroupBox5.Location = New System.Drawing.Point(5, 202)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(5)
        Me.GroupBox5.Size = New System.Drawing.Size(556, 298)
        Me.GroupBox5.TabIndex = 6
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Bible Chapter View"
        'PrayerMachine
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Tomato
        Me.ClientSize = New System.Drawing.Size(930, 613)
        Me.Controls.Add(Me.SplitContainer2)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimumSize = New System.Drawing.Size(938, 640)
        Me.Name = "PrayerMachine"
        Me.Text = "Prayer Machine"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.ToolStrip4.ResumeLayout(False)
        Me.ToolStrip4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ToolStrip5.ResumeLayout(False)
        Me.ToolStrip5.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.Searches.ResumeLayout(False)
        Me.Searches.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.TabFavorites.ResumeLayout(False)
        Me.TabFavorites.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.BibleCalendar.ResumeLayout(False)
        Me.BibleCalendar.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.ToolStrip6.ResumeLayout(False)
        Me.ToolStrip6.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.StatusStrip2.ResumeLayout(False)
        Me.StatusStrip2.PerformLayout()
        Me.ContextMenuStrip3.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer4.ResumeLayout(False)
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
