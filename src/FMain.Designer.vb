Partial Class FMain
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FMain))
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.CBMuli = New System.Windows.Forms.ComboBox()
        Me.GBMuli = New System.Windows.Forms.GroupBox()
        Me.PMuli_Content_Items = New System.Windows.Forms.Panel()
        Me.DGVMuli_Items = New System.Windows.Forms.DataGridView()
        Me.CMSMuli_Items = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TSMIDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMIItemBearbeiten = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMIFixItemStats = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMIUmlagern = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSMIAnzahlEingeben = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMIAnzahlInc = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMIAnzahlDec = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMuli = New System.Windows.Forms.ToolStrip()
        Me.TSBDeleteMuliItems = New System.Windows.Forms.ToolStripButton()
        Me.TSBUmlagern = New System.Windows.Forms.ToolStripButton()
        Me.TSBEdit = New System.Windows.Forms.ToolStripButton()
        Me.TSBShow = New System.Windows.Forms.ToolStripButton()
        Me.PMuli_Content_Muli = New System.Windows.Forms.Panel()
        Me.GBItem = New System.Windows.Forms.GroupBox()
        Me.PItem_Content_Middle = New System.Windows.Forms.Panel()
        Me.GBStats = New System.Windows.Forms.GroupBox()
        Me.DGWStats = New System.Windows.Forms.DataGridView()
        Me.PItem_Content_Top = New System.Windows.Forms.Panel()
        Me.CBStatus = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LStatus = New System.Windows.Forms.Label()
        Me.PItem_Content_Type = New System.Windows.Forms.Panel()
        Me.TBType = New System.Windows.Forms.TextBox()
        Me.PItem_Content_Type_Label = New System.Windows.Forms.Panel()
        Me.LType = New System.Windows.Forms.Label()
        Me.PItem_Content_Name = New System.Windows.Forms.Panel()
        Me.TBName = New System.Windows.Forms.TextBox()
        Me.PItem_Content_Name_Label = New System.Windows.Forms.Panel()
        Me.LName = New System.Windows.Forms.Label()
        Me.PItem_Content_Color = New System.Windows.Forms.Panel()
        Me.CBColor = New System.Windows.Forms.ComboBox()
        Me.PItem_Content_Color_Label = New System.Windows.Forms.Panel()
        Me.LColor = New System.Windows.Forms.Label()
        Me.PItem_Content_Spaceholder = New System.Windows.Forms.Panel()
        Me.TSItem = New System.Windows.Forms.ToolStrip()
        Me.TSBAutoSave = New System.Windows.Forms.ToolStripButton()
        Me.TSS1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSBSaveItem = New System.Windows.Forms.ToolStripButton()
        Me.TSBClearItem = New System.Windows.Forms.ToolStripButton()
        Me.TSBScanExtras = New System.Windows.Forms.ToolStripButton()
        Me.SSMain = New System.Windows.Forms.StatusStrip()
        Me.TSSLStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSPBAnalyse = New System.Windows.Forms.ToolStripProgressBar()
        Me.SCMain = New System.Windows.Forms.SplitContainer()
        Me.PMuli_Content = New System.Windows.Forms.Panel()
        Me.PMuli_Bottom = New System.Windows.Forms.Panel()
        Me.PMuli_Right = New System.Windows.Forms.Panel()
        Me.PMuli_Left = New System.Windows.Forms.Panel()
        Me.PItem_Content = New System.Windows.Forms.Panel()
        Me.PItem_Right = New System.Windows.Forms.Panel()
        Me.PItem_Left = New System.Windows.Forms.Panel()
        Me.MSMain = New System.Windows.Forms.MenuStrip()
        Me.TSMIDatei = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMIBeenden = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMIExtras = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMISuche = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMIOptionen = New System.Windows.Forms.ToolStripMenuItem()
        Me.BildanpassungToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSSExtras2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSMIBugReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMIShop = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMIFMS = New System.Windows.Forms.ToolStripMenuItem()
        Me.KeysUndRunenZählenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RunenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KeysOrganeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PerfekteEdelsteineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MuliScannenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMIHilfeMain = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMIHilfe = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMIInfo = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMIDev = New System.Windows.Forms.ToolStripMenuItem()
        Me.WörterExtraierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TestscanAusDateiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TestseiteGenerierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SNIPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TpyauswahlToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FastpixTestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GößerGleichTestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowPicToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.XMLVonRessourceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GBMuli.SuspendLayout()
        Me.PMuli_Content_Items.SuspendLayout()
        CType(Me.DGVMuli_Items, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMSMuli_Items.SuspendLayout()
        Me.TSMuli.SuspendLayout()
        Me.PMuli_Content_Muli.SuspendLayout()
        Me.GBItem.SuspendLayout()
        Me.PItem_Content_Middle.SuspendLayout()
        Me.GBStats.SuspendLayout()
        CType(Me.DGWStats, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PItem_Content_Top.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PItem_Content_Type.SuspendLayout()
        Me.PItem_Content_Type_Label.SuspendLayout()
        Me.PItem_Content_Name.SuspendLayout()
        Me.PItem_Content_Name_Label.SuspendLayout()
        Me.PItem_Content_Color.SuspendLayout()
        Me.PItem_Content_Color_Label.SuspendLayout()
        Me.TSItem.SuspendLayout()
        Me.SSMain.SuspendLayout()
        CType(Me.SCMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SCMain.Panel1.SuspendLayout()
        Me.SCMain.Panel2.SuspendLayout()
        Me.SCMain.SuspendLayout()
        Me.PMuli_Content.SuspendLayout()
        Me.PItem_Content.SuspendLayout()
        Me.MSMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'CBMuli
        '
        Me.CBMuli.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CBMuli.FormattingEnabled = True
        Me.CBMuli.Location = New System.Drawing.Point(0, 0)
        Me.CBMuli.Name = "CBMuli"
        Me.CBMuli.Size = New System.Drawing.Size(230, 21)
        Me.CBMuli.Sorted = True
        Me.CBMuli.TabIndex = 0
        '
        'GBMuli
        '
        Me.GBMuli.Controls.Add(Me.PMuli_Content_Items)
        Me.GBMuli.Controls.Add(Me.PMuli_Content_Muli)
        Me.GBMuli.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GBMuli.Location = New System.Drawing.Point(0, 0)
        Me.GBMuli.Name = "GBMuli"
        Me.GBMuli.Size = New System.Drawing.Size(236, 288)
        Me.GBMuli.TabIndex = 2
        Me.GBMuli.TabStop = False
        Me.GBMuli.Text = "Mulis"
        '
        'PMuli_Content_Items
        '
        Me.PMuli_Content_Items.Controls.Add(Me.DGVMuli_Items)
        Me.PMuli_Content_Items.Controls.Add(Me.TSMuli)
        Me.PMuli_Content_Items.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PMuli_Content_Items.Location = New System.Drawing.Point(3, 37)
        Me.PMuli_Content_Items.Name = "PMuli_Content_Items"
        Me.PMuli_Content_Items.Size = New System.Drawing.Size(230, 248)
        Me.PMuli_Content_Items.TabIndex = 2
        '
        'DGVMuli_Items
        '
        Me.DGVMuli_Items.AllowUserToAddRows = False
        Me.DGVMuli_Items.AllowUserToDeleteRows = False
        Me.DGVMuli_Items.AllowUserToOrderColumns = True
        Me.DGVMuli_Items.AllowUserToResizeRows = False
        Me.DGVMuli_Items.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVMuli_Items.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVMuli_Items.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DGVMuli_Items.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVMuli_Items.ContextMenuStrip = Me.CMSMuli_Items
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVMuli_Items.DefaultCellStyle = DataGridViewCellStyle2
        Me.DGVMuli_Items.Location = New System.Drawing.Point(0, 25)
        Me.DGVMuli_Items.Name = "DGVMuli_Items"
        Me.DGVMuli_Items.ReadOnly = True
        Me.DGVMuli_Items.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVMuli_Items.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DGVMuli_Items.RowHeadersVisible = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.White
        Me.DGVMuli_Items.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DGVMuli_Items.Size = New System.Drawing.Size(230, 220)
        Me.DGVMuli_Items.TabIndex = 1
        '
        'CMSMuli_Items
        '
        Me.CMSMuli_Items.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMIDelete, Me.TSMIItemBearbeiten, Me.TSMIFixItemStats, Me.TSMIUmlagern, Me.ToolStripSeparator1, Me.TSMIAnzahlEingeben, Me.TSMIAnzahlInc, Me.TSMIAnzahlDec})
        Me.CMSMuli_Items.Name = "CMSMuli_Items"
        Me.CMSMuli_Items.Size = New System.Drawing.Size(231, 164)
        '
        'TSMIDelete
        '
        Me.TSMIDelete.Image = CType(resources.GetObject("TSMIDelete.Image"), System.Drawing.Image)
        Me.TSMIDelete.Name = "TSMIDelete"
        Me.TSMIDelete.Size = New System.Drawing.Size(230, 22)
        Me.TSMIDelete.Text = "Löschen"
        '
        'TSMIItemBearbeiten
        '
        Me.TSMIItemBearbeiten.Image = CType(resources.GetObject("TSMIItemBearbeiten.Image"), System.Drawing.Image)
        Me.TSMIItemBearbeiten.Name = "TSMIItemBearbeiten"
        Me.TSMIItemBearbeiten.Size = New System.Drawing.Size(230, 22)
        Me.TSMIItemBearbeiten.Text = "Item bearbeiten"
        '
        'TSMIFixItemStats
        '
        Me.TSMIFixItemStats.Image = CType(resources.GetObject("TSMIFixItemStats.Image"), System.Drawing.Image)
        Me.TSMIFixItemStats.Name = "TSMIFixItemStats"
        Me.TSMIFixItemStats.Size = New System.Drawing.Size(230, 22)
        Me.TSMIFixItemStats.Text = "Item-Stats anzeigen"
        '
        'TSMIUmlagern
        '
        Me.TSMIUmlagern.Image = CType(resources.GetObject("TSMIUmlagern.Image"), System.Drawing.Image)
        Me.TSMIUmlagern.Name = "TSMIUmlagern"
        Me.TSMIUmlagern.Size = New System.Drawing.Size(230, 22)
        Me.TSMIUmlagern.Text = "Item mulen (umlagern)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(227, 6)
        '
        'TSMIAnzahlEingeben
        '
        Me.TSMIAnzahlEingeben.Name = "TSMIAnzahlEingeben"
        Me.TSMIAnzahlEingeben.Size = New System.Drawing.Size(230, 22)
        Me.TSMIAnzahlEingeben.Text = "Item Anzahl eingeben"
        '
        'TSMIAnzahlInc
        '
        Me.TSMIAnzahlInc.Name = "TSMIAnzahlInc"
        Me.TSMIAnzahlInc.Size = New System.Drawing.Size(230, 22)
        Me.TSMIAnzahlInc.Text = "Item Anzahl um +1 erhöhen"
        '
        'TSMIAnzahlDec
        '
        Me.TSMIAnzahlDec.Name = "TSMIAnzahlDec"
        Me.TSMIAnzahlDec.Size = New System.Drawing.Size(230, 22)
        Me.TSMIAnzahlDec.Text = "Item Anzahl um -1 reduzieren"
        '
        'TSMuli
        '
        Me.TSMuli.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSBDeleteMuliItems, Me.TSBUmlagern, Me.TSBEdit, Me.TSBShow})
        Me.TSMuli.Location = New System.Drawing.Point(0, 0)
        Me.TSMuli.Name = "TSMuli"
        Me.TSMuli.Size = New System.Drawing.Size(230, 25)
        Me.TSMuli.TabIndex = 2
        Me.TSMuli.Text = "ToolStrip1"
        '
        'TSBDeleteMuliItems
        '
        Me.TSBDeleteMuliItems.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBDeleteMuliItems.Enabled = False
        Me.TSBDeleteMuliItems.Image = CType(resources.GetObject("TSBDeleteMuliItems.Image"), System.Drawing.Image)
        Me.TSBDeleteMuliItems.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBDeleteMuliItems.Name = "TSBDeleteMuliItems"
        Me.TSBDeleteMuliItems.Size = New System.Drawing.Size(23, 22)
        Me.TSBDeleteMuliItems.Text = "Delete selected items"
        '
        'TSBUmlagern
        '
        Me.TSBUmlagern.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBUmlagern.Enabled = False
        Me.TSBUmlagern.Image = CType(resources.GetObject("TSBUmlagern.Image"), System.Drawing.Image)
        Me.TSBUmlagern.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBUmlagern.Name = "TSBUmlagern"
        Me.TSBUmlagern.Size = New System.Drawing.Size(23, 22)
        Me.TSBUmlagern.Text = "Item mulen (umlagern)"
        '
        'TSBEdit
        '
        Me.TSBEdit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBEdit.Enabled = False
        Me.TSBEdit.Image = CType(resources.GetObject("TSBEdit.Image"), System.Drawing.Image)
        Me.TSBEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBEdit.Name = "TSBEdit"
        Me.TSBEdit.Size = New System.Drawing.Size(23, 22)
        Me.TSBEdit.Text = "Item bearbeiten"
        '
        'TSBShow
        '
        Me.TSBShow.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBShow.Enabled = False
        Me.TSBShow.Image = CType(resources.GetObject("TSBShow.Image"), System.Drawing.Image)
        Me.TSBShow.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBShow.Name = "TSBShow"
        Me.TSBShow.Size = New System.Drawing.Size(23, 22)
        Me.TSBShow.Text = "Item anzeigen"
        '
        'PMuli_Content_Muli
        '
        Me.PMuli_Content_Muli.Controls.Add(Me.CBMuli)
        Me.PMuli_Content_Muli.Dock = System.Windows.Forms.DockStyle.Top
        Me.PMuli_Content_Muli.Location = New System.Drawing.Point(3, 16)
        Me.PMuli_Content_Muli.Name = "PMuli_Content_Muli"
        Me.PMuli_Content_Muli.Size = New System.Drawing.Size(230, 21)
        Me.PMuli_Content_Muli.TabIndex = 1
        '
        'GBItem
        '
        Me.GBItem.Controls.Add(Me.PItem_Content_Middle)
        Me.GBItem.Controls.Add(Me.PItem_Content_Top)
        Me.GBItem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GBItem.Location = New System.Drawing.Point(0, 0)
        Me.GBItem.Name = "GBItem"
        Me.GBItem.Size = New System.Drawing.Size(236, 353)
        Me.GBItem.TabIndex = 3
        Me.GBItem.TabStop = False
        Me.GBItem.Text = "Item-Erfassung"
        '
        'PItem_Content_Middle
        '
        Me.PItem_Content_Middle.Controls.Add(Me.GBStats)
        Me.PItem_Content_Middle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PItem_Content_Middle.Location = New System.Drawing.Point(3, 151)
        Me.PItem_Content_Middle.Name = "PItem_Content_Middle"
        Me.PItem_Content_Middle.Size = New System.Drawing.Size(230, 199)
        Me.PItem_Content_Middle.TabIndex = 10
        '
        'GBStats
        '
        Me.GBStats.Controls.Add(Me.DGWStats)
        Me.GBStats.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GBStats.Location = New System.Drawing.Point(0, 0)
        Me.GBStats.Name = "GBStats"
        Me.GBStats.Size = New System.Drawing.Size(230, 199)
        Me.GBStats.TabIndex = 6
        Me.GBStats.TabStop = False
        Me.GBStats.Text = "Stats"
        '
        'DGWStats
        '
        Me.DGWStats.AllowUserToResizeColumns = False
        Me.DGWStats.AllowUserToResizeRows = False
        Me.DGWStats.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGWStats.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGWStats.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DGWStats.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGWStats.ColumnHeadersVisible = False
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGWStats.DefaultCellStyle = DataGridViewCellStyle6
        Me.DGWStats.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGWStats.Location = New System.Drawing.Point(3, 16)
        Me.DGWStats.Name = "DGWStats"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGWStats.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.DGWStats.RowHeadersVisible = False
        Me.DGWStats.Size = New System.Drawing.Size(224, 180)
        Me.DGWStats.TabIndex = 0
        '
        'PItem_Content_Top
        '
        Me.PItem_Content_Top.Controls.Add(Me.CBStatus)
        Me.PItem_Content_Top.Controls.Add(Me.Panel1)
        Me.PItem_Content_Top.Controls.Add(Me.PItem_Content_Type)
        Me.PItem_Content_Top.Controls.Add(Me.PItem_Content_Name)
        Me.PItem_Content_Top.Controls.Add(Me.PItem_Content_Color)
        Me.PItem_Content_Top.Controls.Add(Me.PItem_Content_Spaceholder)
        Me.PItem_Content_Top.Controls.Add(Me.TSItem)
        Me.PItem_Content_Top.Dock = System.Windows.Forms.DockStyle.Top
        Me.PItem_Content_Top.Location = New System.Drawing.Point(3, 16)
        Me.PItem_Content_Top.Name = "PItem_Content_Top"
        Me.PItem_Content_Top.Size = New System.Drawing.Size(230, 135)
        Me.PItem_Content_Top.TabIndex = 9
        '
        'CBStatus
        '
        Me.CBStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CBStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBStatus.FormattingEnabled = True
        Me.CBStatus.Location = New System.Drawing.Point(48, 109)
        Me.CBStatus.MaxDropDownItems = 10
        Me.CBStatus.Name = "CBStatus"
        Me.CBStatus.Size = New System.Drawing.Size(182, 21)
        Me.CBStatus.TabIndex = 14
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.LStatus)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 109)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(48, 26)
        Me.Panel1.TabIndex = 13
        '
        'LStatus
        '
        Me.LStatus.AutoSize = True
        Me.LStatus.Location = New System.Drawing.Point(3, 3)
        Me.LStatus.Name = "LStatus"
        Me.LStatus.Size = New System.Drawing.Size(37, 13)
        Me.LStatus.TabIndex = 0
        Me.LStatus.Text = "Status"
        '
        'PItem_Content_Type
        '
        Me.PItem_Content_Type.Controls.Add(Me.TBType)
        Me.PItem_Content_Type.Controls.Add(Me.PItem_Content_Type_Label)
        Me.PItem_Content_Type.Dock = System.Windows.Forms.DockStyle.Top
        Me.PItem_Content_Type.Location = New System.Drawing.Point(0, 82)
        Me.PItem_Content_Type.Name = "PItem_Content_Type"
        Me.PItem_Content_Type.Size = New System.Drawing.Size(230, 27)
        Me.PItem_Content_Type.TabIndex = 10
        '
        'TBType
        '
        Me.TBType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBType.Location = New System.Drawing.Point(48, 0)
        Me.TBType.Name = "TBType"
        Me.TBType.Size = New System.Drawing.Size(182, 20)
        Me.TBType.TabIndex = 5
        '
        'PItem_Content_Type_Label
        '
        Me.PItem_Content_Type_Label.Controls.Add(Me.LType)
        Me.PItem_Content_Type_Label.Dock = System.Windows.Forms.DockStyle.Left
        Me.PItem_Content_Type_Label.Location = New System.Drawing.Point(0, 0)
        Me.PItem_Content_Type_Label.Name = "PItem_Content_Type_Label"
        Me.PItem_Content_Type_Label.Size = New System.Drawing.Size(48, 27)
        Me.PItem_Content_Type_Label.TabIndex = 6
        '
        'LType
        '
        Me.LType.AutoSize = True
        Me.LType.Location = New System.Drawing.Point(3, 3)
        Me.LType.Name = "LType"
        Me.LType.Size = New System.Drawing.Size(31, 13)
        Me.LType.TabIndex = 4
        Me.LType.Text = "Type"
        '
        'PItem_Content_Name
        '
        Me.PItem_Content_Name.Controls.Add(Me.TBName)
        Me.PItem_Content_Name.Controls.Add(Me.PItem_Content_Name_Label)
        Me.PItem_Content_Name.Dock = System.Windows.Forms.DockStyle.Top
        Me.PItem_Content_Name.Location = New System.Drawing.Point(0, 55)
        Me.PItem_Content_Name.Name = "PItem_Content_Name"
        Me.PItem_Content_Name.Size = New System.Drawing.Size(230, 27)
        Me.PItem_Content_Name.TabIndex = 9
        '
        'TBName
        '
        Me.TBName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBName.Location = New System.Drawing.Point(48, 0)
        Me.TBName.Name = "TBName"
        Me.TBName.Size = New System.Drawing.Size(182, 20)
        Me.TBName.TabIndex = 3
        '
        'PItem_Content_Name_Label
        '
        Me.PItem_Content_Name_Label.Controls.Add(Me.LName)
        Me.PItem_Content_Name_Label.Dock = System.Windows.Forms.DockStyle.Left
        Me.PItem_Content_Name_Label.Location = New System.Drawing.Point(0, 0)
        Me.PItem_Content_Name_Label.Name = "PItem_Content_Name_Label"
        Me.PItem_Content_Name_Label.Size = New System.Drawing.Size(48, 27)
        Me.PItem_Content_Name_Label.TabIndex = 4
        '
        'LName
        '
        Me.LName.AutoSize = True
        Me.LName.Location = New System.Drawing.Point(3, 3)
        Me.LName.Name = "LName"
        Me.LName.Size = New System.Drawing.Size(35, 13)
        Me.LName.TabIndex = 2
        Me.LName.Text = "Name"
        '
        'PItem_Content_Color
        '
        Me.PItem_Content_Color.Controls.Add(Me.CBColor)
        Me.PItem_Content_Color.Controls.Add(Me.PItem_Content_Color_Label)
        Me.PItem_Content_Color.Dock = System.Windows.Forms.DockStyle.Top
        Me.PItem_Content_Color.Location = New System.Drawing.Point(0, 28)
        Me.PItem_Content_Color.Name = "PItem_Content_Color"
        Me.PItem_Content_Color.Size = New System.Drawing.Size(230, 27)
        Me.PItem_Content_Color.TabIndex = 8
        '
        'CBColor
        '
        Me.CBColor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CBColor.FormattingEnabled = True
        Me.CBColor.Items.AddRange(New Object() {"Weiss", "Grau", "Blau", "Gelb", "Grün", "Gold", "Orange"})
        Me.CBColor.Location = New System.Drawing.Point(48, 0)
        Me.CBColor.Name = "CBColor"
        Me.CBColor.Size = New System.Drawing.Size(182, 21)
        Me.CBColor.TabIndex = 7
        Me.CBColor.Text = "Weiss"
        '
        'PItem_Content_Color_Label
        '
        Me.PItem_Content_Color_Label.Controls.Add(Me.LColor)
        Me.PItem_Content_Color_Label.Dock = System.Windows.Forms.DockStyle.Left
        Me.PItem_Content_Color_Label.Location = New System.Drawing.Point(0, 0)
        Me.PItem_Content_Color_Label.Name = "PItem_Content_Color_Label"
        Me.PItem_Content_Color_Label.Size = New System.Drawing.Size(48, 27)
        Me.PItem_Content_Color_Label.TabIndex = 8
        '
        'LColor
        '
        Me.LColor.AutoSize = True
        Me.LColor.Location = New System.Drawing.Point(3, 3)
        Me.LColor.Name = "LColor"
        Me.LColor.Size = New System.Drawing.Size(31, 13)
        Me.LColor.TabIndex = 0
        Me.LColor.Text = "Color"
        '
        'PItem_Content_Spaceholder
        '
        Me.PItem_Content_Spaceholder.Dock = System.Windows.Forms.DockStyle.Top
        Me.PItem_Content_Spaceholder.Location = New System.Drawing.Point(0, 25)
        Me.PItem_Content_Spaceholder.Name = "PItem_Content_Spaceholder"
        Me.PItem_Content_Spaceholder.Size = New System.Drawing.Size(230, 3)
        Me.PItem_Content_Spaceholder.TabIndex = 12
        '
        'TSItem
        '
        Me.TSItem.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSBAutoSave, Me.TSS1, Me.TSBSaveItem, Me.TSBClearItem, Me.TSBScanExtras})
        Me.TSItem.Location = New System.Drawing.Point(0, 0)
        Me.TSItem.Name = "TSItem"
        Me.TSItem.Size = New System.Drawing.Size(230, 25)
        Me.TSItem.TabIndex = 11
        Me.TSItem.Text = "ToolStrip2"
        '
        'TSBAutoSave
        '
        Me.TSBAutoSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBAutoSave.Image = CType(resources.GetObject("TSBAutoSave.Image"), System.Drawing.Image)
        Me.TSBAutoSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBAutoSave.Name = "TSBAutoSave"
        Me.TSBAutoSave.Size = New System.Drawing.Size(23, 22)
        Me.TSBAutoSave.Text = "Automatisches Speichern für Scans"
        '
        'TSS1
        '
        Me.TSS1.Name = "TSS1"
        Me.TSS1.Size = New System.Drawing.Size(6, 25)
        '
        'TSBSaveItem
        '
        Me.TSBSaveItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBSaveItem.Image = CType(resources.GetObject("TSBSaveItem.Image"), System.Drawing.Image)
        Me.TSBSaveItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBSaveItem.Name = "TSBSaveItem"
        Me.TSBSaveItem.Size = New System.Drawing.Size(23, 22)
        Me.TSBSaveItem.Text = "Speichern und dem ausgewählten Muli hinzufügen"
        '
        'TSBClearItem
        '
        Me.TSBClearItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBClearItem.Image = CType(resources.GetObject("TSBClearItem.Image"), System.Drawing.Image)
        Me.TSBClearItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBClearItem.Name = "TSBClearItem"
        Me.TSBClearItem.Size = New System.Drawing.Size(23, 22)
        Me.TSBClearItem.Text = "Formular Löschen"
        '
        'TSBScanExtras
        '
        Me.TSBScanExtras.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TSBScanExtras.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBScanExtras.Image = CType(resources.GetObject("TSBScanExtras.Image"), System.Drawing.Image)
        Me.TSBScanExtras.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBScanExtras.Name = "TSBScanExtras"
        Me.TSBScanExtras.Size = New System.Drawing.Size(23, 22)
        Me.TSBScanExtras.Text = "Scan-Extras aktivieren"
        '
        'SSMain
        '
        Me.SSMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSSLStatus, Me.TSPBAnalyse})
        Me.SSMain.Location = New System.Drawing.Point(0, 669)
        Me.SSMain.Name = "SSMain"
        Me.SSMain.Size = New System.Drawing.Size(242, 22)
        Me.SSMain.TabIndex = 6
        '
        'TSSLStatus
        '
        Me.TSSLStatus.Name = "TSSLStatus"
        Me.TSSLStatus.Size = New System.Drawing.Size(0, 17)
        '
        'TSPBAnalyse
        '
        Me.TSPBAnalyse.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TSPBAnalyse.Name = "TSPBAnalyse"
        Me.TSPBAnalyse.Size = New System.Drawing.Size(100, 16)
        Me.TSPBAnalyse.Step = 1
        '
        'SCMain
        '
        Me.SCMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.SCMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SCMain.Location = New System.Drawing.Point(0, 24)
        Me.SCMain.Name = "SCMain"
        Me.SCMain.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SCMain.Panel1
        '
        Me.SCMain.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.SCMain.Panel1.Controls.Add(Me.PMuli_Content)
        Me.SCMain.Panel1.Controls.Add(Me.PMuli_Bottom)
        Me.SCMain.Panel1.Controls.Add(Me.PMuli_Right)
        Me.SCMain.Panel1.Controls.Add(Me.PMuli_Left)
        Me.SCMain.Panel1MinSize = 120
        '
        'SCMain.Panel2
        '
        Me.SCMain.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.SCMain.Panel2.Controls.Add(Me.PItem_Content)
        Me.SCMain.Panel2.Controls.Add(Me.PItem_Right)
        Me.SCMain.Panel2.Controls.Add(Me.PItem_Left)
        Me.SCMain.Panel2MinSize = 150
        Me.SCMain.Size = New System.Drawing.Size(242, 645)
        Me.SCMain.SplitterDistance = 288
        Me.SCMain.TabIndex = 7
        '
        'PMuli_Content
        '
        Me.PMuli_Content.Controls.Add(Me.GBMuli)
        Me.PMuli_Content.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PMuli_Content.Location = New System.Drawing.Point(3, 0)
        Me.PMuli_Content.Name = "PMuli_Content"
        Me.PMuli_Content.Size = New System.Drawing.Size(236, 288)
        Me.PMuli_Content.TabIndex = 5
        '
        'PMuli_Bottom
        '
        Me.PMuli_Bottom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PMuli_Bottom.Location = New System.Drawing.Point(3, 0)
        Me.PMuli_Bottom.Name = "PMuli_Bottom"
        Me.PMuli_Bottom.Size = New System.Drawing.Size(236, 288)
        Me.PMuli_Bottom.TabIndex = 3
        '
        'PMuli_Right
        '
        Me.PMuli_Right.Dock = System.Windows.Forms.DockStyle.Right
        Me.PMuli_Right.Location = New System.Drawing.Point(239, 0)
        Me.PMuli_Right.Name = "PMuli_Right"
        Me.PMuli_Right.Size = New System.Drawing.Size(3, 288)
        Me.PMuli_Right.TabIndex = 4
        '
        'PMuli_Left
        '
        Me.PMuli_Left.Dock = System.Windows.Forms.DockStyle.Left
        Me.PMuli_Left.Location = New System.Drawing.Point(0, 0)
        Me.PMuli_Left.Name = "PMuli_Left"
        Me.PMuli_Left.Size = New System.Drawing.Size(3, 288)
        Me.PMuli_Left.TabIndex = 3
        '
        'PItem_Content
        '
        Me.PItem_Content.Controls.Add(Me.GBItem)
        Me.PItem_Content.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PItem_Content.Location = New System.Drawing.Point(3, 0)
        Me.PItem_Content.Name = "PItem_Content"
        Me.PItem_Content.Size = New System.Drawing.Size(236, 353)
        Me.PItem_Content.TabIndex = 6
        '
        'PItem_Right
        '
        Me.PItem_Right.Dock = System.Windows.Forms.DockStyle.Right
        Me.PItem_Right.Location = New System.Drawing.Point(239, 0)
        Me.PItem_Right.Name = "PItem_Right"
        Me.PItem_Right.Size = New System.Drawing.Size(3, 353)
        Me.PItem_Right.TabIndex = 5
        '
        'PItem_Left
        '
        Me.PItem_Left.Dock = System.Windows.Forms.DockStyle.Left
        Me.PItem_Left.Location = New System.Drawing.Point(0, 0)
        Me.PItem_Left.Name = "PItem_Left"
        Me.PItem_Left.Size = New System.Drawing.Size(3, 353)
        Me.PItem_Left.TabIndex = 4
        '
        'MSMain
        '
        Me.MSMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMIDatei, Me.TSMIExtras, Me.TSMIHilfeMain, Me.TSMIDev})
        Me.MSMain.Location = New System.Drawing.Point(0, 0)
        Me.MSMain.Name = "MSMain"
        Me.MSMain.Size = New System.Drawing.Size(242, 24)
        Me.MSMain.TabIndex = 8
        '
        'TSMIDatei
        '
        Me.TSMIDatei.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMIBeenden})
        Me.TSMIDatei.Name = "TSMIDatei"
        Me.TSMIDatei.Size = New System.Drawing.Size(46, 20)
        Me.TSMIDatei.Text = "Datei"
        '
        'TSMIBeenden
        '
        Me.TSMIBeenden.Image = CType(resources.GetObject("TSMIBeenden.Image"), System.Drawing.Image)
        Me.TSMIBeenden.Name = "TSMIBeenden"
        Me.TSMIBeenden.Size = New System.Drawing.Size(120, 22)
        Me.TSMIBeenden.Text = "Beenden"
        '
        'TSMIExtras
        '
        Me.TSMIExtras.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMISuche, Me.TSMIOptionen, Me.BildanpassungToolStripMenuItem, Me.TSSExtras2, Me.TSMIBugReport, Me.TSMIShop, Me.TSMIFMS, Me.KeysUndRunenZählenToolStripMenuItem, Me.MuliScannenToolStripMenuItem})
        Me.TSMIExtras.Name = "TSMIExtras"
        Me.TSMIExtras.Size = New System.Drawing.Size(50, 20)
        Me.TSMIExtras.Text = "Extras"
        '
        'TSMISuche
        '
        Me.TSMISuche.Image = CType(resources.GetObject("TSMISuche.Image"), System.Drawing.Image)
        Me.TSMISuche.Name = "TSMISuche"
        Me.TSMISuche.Size = New System.Drawing.Size(174, 22)
        Me.TSMISuche.Text = "Suche"
        Me.TSMISuche.Visible = False
        '
        'TSMIOptionen
        '
        Me.TSMIOptionen.Image = CType(resources.GetObject("TSMIOptionen.Image"), System.Drawing.Image)
        Me.TSMIOptionen.Name = "TSMIOptionen"
        Me.TSMIOptionen.Size = New System.Drawing.Size(174, 22)
        Me.TSMIOptionen.Text = "Optionen"
        '
        'BildanpassungToolStripMenuItem
        '
        Me.BildanpassungToolStripMenuItem.Enabled = False
        Me.BildanpassungToolStripMenuItem.Name = "BildanpassungToolStripMenuItem"
        Me.BildanpassungToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.BildanpassungToolStripMenuItem.Text = "Bildanpassung"
        '
        'TSSExtras2
        '
        Me.TSSExtras2.Name = "TSSExtras2"
        Me.TSSExtras2.Size = New System.Drawing.Size(171, 6)
        '
        'TSMIBugReport
        '
        Me.TSMIBugReport.Name = "TSMIBugReport"
        Me.TSMIBugReport.Size = New System.Drawing.Size(174, 22)
        Me.TSMIBugReport.Text = "Bug-Report"
        '
        'TSMIShop
        '
        Me.TSMIShop.Name = "TSMIShop"
        Me.TSMIShop.Size = New System.Drawing.Size(174, 22)
        Me.TSMIShop.Text = "Shop"
        '
        'TSMIFMS
        '
        Me.TSMIFMS.Name = "TSMIFMS"
        Me.TSMIFMS.Size = New System.Drawing.Size(174, 22)
        Me.TSMIFMS.Text = "restlicher Muliplatz"
        '
        'KeysUndRunenZählenToolStripMenuItem
        '
        Me.KeysUndRunenZählenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RunenToolStripMenuItem, Me.KeysOrganeToolStripMenuItem, Me.PerfekteEdelsteineToolStripMenuItem})
        Me.KeysUndRunenZählenToolStripMenuItem.Name = "KeysUndRunenZählenToolStripMenuItem"
        Me.KeysUndRunenZählenToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.KeysUndRunenZählenToolStripMenuItem.Text = "Items zählen"
        '
        'RunenToolStripMenuItem
        '
        Me.RunenToolStripMenuItem.Name = "RunenToolStripMenuItem"
        Me.RunenToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.RunenToolStripMenuItem.Text = "Runen"
        '
        'KeysOrganeToolStripMenuItem
        '
        Me.KeysOrganeToolStripMenuItem.Name = "KeysOrganeToolStripMenuItem"
        Me.KeysOrganeToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.KeysOrganeToolStripMenuItem.Text = "Keys/Organe"
        '
        'PerfekteEdelsteineToolStripMenuItem
        '
        Me.PerfekteEdelsteineToolStripMenuItem.Name = "PerfekteEdelsteineToolStripMenuItem"
        Me.PerfekteEdelsteineToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.PerfekteEdelsteineToolStripMenuItem.Text = "perfekte Edelsteine"
        '
        'MuliScannenToolStripMenuItem
        '
        Me.MuliScannenToolStripMenuItem.Name = "MuliScannenToolStripMenuItem"
        Me.MuliScannenToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.MuliScannenToolStripMenuItem.Text = "Muli scannen"
        '
        'TSMIHilfeMain
        '
        Me.TSMIHilfeMain.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMIHilfe, Me.TSMIInfo})
        Me.TSMIHilfeMain.Name = "TSMIHilfeMain"
        Me.TSMIHilfeMain.Size = New System.Drawing.Size(24, 20)
        Me.TSMIHilfeMain.Text = "?"
        '
        'TSMIHilfe
        '
        Me.TSMIHilfe.Image = CType(resources.GetObject("TSMIHilfe.Image"), System.Drawing.Image)
        Me.TSMIHilfe.Name = "TSMIHilfe"
        Me.TSMIHilfe.Size = New System.Drawing.Size(109, 22)
        Me.TSMIHilfe.Text = "Forum"
        '
        'TSMIInfo
        '
        Me.TSMIInfo.Image = CType(resources.GetObject("TSMIInfo.Image"), System.Drawing.Image)
        Me.TSMIInfo.Name = "TSMIInfo"
        Me.TSMIInfo.Size = New System.Drawing.Size(109, 22)
        Me.TSMIInfo.Text = "Info"
        '
        'TSMIDev
        '
        Me.TSMIDev.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WörterExtraierenToolStripMenuItem, Me.TestscanAusDateiToolStripMenuItem, Me.TestseiteGenerierenToolStripMenuItem, Me.SNIPToolStripMenuItem, Me.TpyauswahlToolStripMenuItem, Me.FastpixTestToolStripMenuItem, Me.GößerGleichTestToolStripMenuItem, Me.ShowPicToolStripMenuItem, Me.XMLVonRessourceToolStripMenuItem})
        Me.TSMIDev.Name = "TSMIDev"
        Me.TSMIDev.Size = New System.Drawing.Size(72, 20)
        Me.TSMIDev.Text = "Developer"
        '
        'WörterExtraierenToolStripMenuItem
        '
        Me.WörterExtraierenToolStripMenuItem.Name = "WörterExtraierenToolStripMenuItem"
        Me.WörterExtraierenToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.WörterExtraierenToolStripMenuItem.Text = "Wörter extrahieren"
        '
        'TestscanAusDateiToolStripMenuItem
        '
        Me.TestscanAusDateiToolStripMenuItem.Name = "TestscanAusDateiToolStripMenuItem"
        Me.TestscanAusDateiToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.TestscanAusDateiToolStripMenuItem.Text = "Testscan aus Datei"
        '
        'TestseiteGenerierenToolStripMenuItem
        '
        Me.TestseiteGenerierenToolStripMenuItem.Name = "TestseiteGenerierenToolStripMenuItem"
        Me.TestseiteGenerierenToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.TestseiteGenerierenToolStripMenuItem.Text = "Testseite generieren"
        '
        'SNIPToolStripMenuItem
        '
        Me.SNIPToolStripMenuItem.Name = "SNIPToolStripMenuItem"
        Me.SNIPToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.SNIPToolStripMenuItem.Text = "Snip manuell"
        '
        'TpyauswahlToolStripMenuItem
        '
        Me.TpyauswahlToolStripMenuItem.Name = "TpyauswahlToolStripMenuItem"
        Me.TpyauswahlToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.TpyauswahlToolStripMenuItem.Text = "Tpyauswahl"
        '
        'FastpixTestToolStripMenuItem
        '
        Me.FastpixTestToolStripMenuItem.Name = "FastpixTestToolStripMenuItem"
        Me.FastpixTestToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.FastpixTestToolStripMenuItem.Text = "Fastpix-Test"
        '
        'GößerGleichTestToolStripMenuItem
        '
        Me.GößerGleichTestToolStripMenuItem.Name = "GößerGleichTestToolStripMenuItem"
        Me.GößerGleichTestToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.GößerGleichTestToolStripMenuItem.Text = "Worte mit -"
        '
        'ShowPicToolStripMenuItem
        '
        Me.ShowPicToolStripMenuItem.Name = "ShowPicToolStripMenuItem"
        Me.ShowPicToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.ShowPicToolStripMenuItem.Text = "ShowPic"
        '
        'XMLVonRessourceToolStripMenuItem
        '
        Me.XMLVonRessourceToolStripMenuItem.Name = "XMLVonRessourceToolStripMenuItem"
        Me.XMLVonRessourceToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.XMLVonRessourceToolStripMenuItem.Text = "RGB HSV"
        '
        'FMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(242, 691)
        Me.Controls.Add(Me.SCMain)
        Me.Controls.Add(Me.SSMain)
        Me.Controls.Add(Me.MSMain)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MSMain
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(200, 500)
        Me.Name = "FMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "D2R ItemReader"
        Me.TopMost = True
        Me.GBMuli.ResumeLayout(False)
        Me.PMuli_Content_Items.ResumeLayout(False)
        Me.PMuli_Content_Items.PerformLayout()
        CType(Me.DGVMuli_Items, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMSMuli_Items.ResumeLayout(False)
        Me.TSMuli.ResumeLayout(False)
        Me.TSMuli.PerformLayout()
        Me.PMuli_Content_Muli.ResumeLayout(False)
        Me.GBItem.ResumeLayout(False)
        Me.PItem_Content_Middle.ResumeLayout(False)
        Me.GBStats.ResumeLayout(False)
        CType(Me.DGWStats, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PItem_Content_Top.ResumeLayout(False)
        Me.PItem_Content_Top.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.PItem_Content_Type.ResumeLayout(False)
        Me.PItem_Content_Type.PerformLayout()
        Me.PItem_Content_Type_Label.ResumeLayout(False)
        Me.PItem_Content_Type_Label.PerformLayout()
        Me.PItem_Content_Name.ResumeLayout(False)
        Me.PItem_Content_Name.PerformLayout()
        Me.PItem_Content_Name_Label.ResumeLayout(False)
        Me.PItem_Content_Name_Label.PerformLayout()
        Me.PItem_Content_Color.ResumeLayout(False)
        Me.PItem_Content_Color_Label.ResumeLayout(False)
        Me.PItem_Content_Color_Label.PerformLayout()
        Me.TSItem.ResumeLayout(False)
        Me.TSItem.PerformLayout()
        Me.SSMain.ResumeLayout(False)
        Me.SSMain.PerformLayout()
        Me.SCMain.Panel1.ResumeLayout(False)
        Me.SCMain.Panel2.ResumeLayout(False)
        CType(Me.SCMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SCMain.ResumeLayout(False)
        Me.PMuli_Content.ResumeLayout(False)
        Me.PItem_Content.ResumeLayout(False)
        Me.MSMain.ResumeLayout(False)
        Me.MSMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
