Partial Public Class FShop_Shop_Edit
    Inherits WeifenLuo.WinFormsUI.Docking.DockContent

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FShop_Shop_Edit))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TLPAllgemein = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel_Kategorie = New System.Windows.Forms.Panel()
        Me.LB_Kategorie = New System.Windows.Forms.Label()
        Me.Panel_InhaltE2 = New System.Windows.Forms.Panel()
        Me.LB_InhaltE2 = New System.Windows.Forms.Label()
        Me.Panel_InhaltE1 = New System.Windows.Forms.Panel()
        Me.LB_InhaltE1 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TBAnhang = New System.Windows.Forms.TextBox()
        Me.TB_InhaltE1 = New System.Windows.Forms.TextBox()
        Me.TB_InhaltE2 = New System.Windows.Forms.TextBox()
        Me.TB_Kategorie = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TBEinleitung = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TBName = New System.Windows.Forms.TextBox()
        Me.TBBezeichnung = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TLPLayout = New System.Windows.Forms.TableLayoutPanel()
        Me.GBItemLayout = New System.Windows.Forms.GroupBox()
        Me.TCLayout = New System.Windows.Forms.TabControl()
        Me.TPUniques = New System.Windows.Forms.TabPage()
        Me.TLPLayout_Uniques = New System.Windows.Forms.TableLayoutPanel()
        Me.GBLayout_Uniques_Stats_Ausrichtung = New System.Windows.Forms.GroupBox()
        Me.RBUniques_uebereinander = New System.Windows.Forms.RadioButton()
        Me.RBUniques_nebeneinander = New System.Windows.Forms.RadioButton()
        Me.GBLayout_Uniques_Layout = New System.Windows.Forms.GroupBox()
        Me.TBLayout_Uniques = New System.Windows.Forms.TextBox()
        Me.TPSets = New System.Windows.Forms.TabPage()
        Me.TLPLayout_Sets = New System.Windows.Forms.TableLayoutPanel()
        Me.GBLayout_Sets_Stats_Ausrichtung = New System.Windows.Forms.GroupBox()
        Me.RBSets_uebereinander = New System.Windows.Forms.RadioButton()
        Me.RBSets_nebeneinander = New System.Windows.Forms.RadioButton()
        Me.GBLayout_Sets_Stats_Layout = New System.Windows.Forms.GroupBox()
        Me.TBLayout_Sets = New System.Windows.Forms.TextBox()
        Me.TPRares = New System.Windows.Forms.TabPage()
        Me.TLPLayout_Rares = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RBRares_uebereinander = New System.Windows.Forms.RadioButton()
        Me.RBRares_nebeneinander = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TBLayout_Rares = New System.Windows.Forms.TextBox()
        Me.TPMagics = New System.Windows.Forms.TabPage()
        Me.TLPLayout_Magics = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RBMagics_uebereinander = New System.Windows.Forms.RadioButton()
        Me.RBMagics_nebeneinander = New System.Windows.Forms.RadioButton()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TBLayout_Magics = New System.Windows.Forms.TextBox()
        Me.TPGraue = New System.Windows.Forms.TabPage()
        Me.TLPLayout_Graue = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.RBGraue_uebereinander = New System.Windows.Forms.RadioButton()
        Me.RBGraue_nebeneinander = New System.Windows.Forms.RadioButton()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.TBLayout_Graue = New System.Windows.Forms.TextBox()
        Me.TPWeisse = New System.Windows.Forms.TabPage()
        Me.TLPLayout_Weisse = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.RBWeisse_uebereinander = New System.Windows.Forms.RadioButton()
        Me.RBWeisse_nebeneinander = New System.Windows.Forms.RadioButton()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.TBLayout_Weisse = New System.Windows.Forms.TextBox()
        Me.TPCrafted = New System.Windows.Forms.TabPage()
        Me.TLPLayout_Crafted = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.RBCrafted_uebereinander = New System.Windows.Forms.RadioButton()
        Me.RBCrafted_nebeneinander = New System.Windows.Forms.RadioButton()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.TBLayout_Crafted = New System.Windows.Forms.TextBox()
        Me.TPRWs = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.GBLayout_RWs_Stats_Ausrichtung = New System.Windows.Forms.GroupBox()
        Me.RBRWs_uebereinander = New System.Windows.Forms.RadioButton()
        Me.RBRWs_nebeneinander = New System.Windows.Forms.RadioButton()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.TBLayout_RWs = New System.Windows.Forms.TextBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.TSBLayout_Name = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSBLayout_Type = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSBLayout_Stats = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSB_Layout_Muli = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSB_Layout_Comment = New System.Windows.Forms.ToolStripButton()
        Me.GBGliederung = New System.Windows.Forms.GroupBox()
        Me.TLPLayout_Gliederung = New System.Windows.Forms.TableLayoutPanel()
        Me.CBSetNoGroupType = New System.Windows.Forms.CheckBox()
        Me.CBSetnames = New System.Windows.Forms.CheckBox()
        Me.CBLLPvP = New System.Windows.Forms.CheckBox()
        Me.CBNoVarStats = New System.Windows.Forms.CheckBox()
        Me.CBLong2Short = New System.Windows.Forms.CheckBox()
        Me.CBGroup_Colors = New System.Windows.Forms.CheckBox()
        Me.CBGroup_Type = New System.Windows.Forms.CheckBox()
        Me.GBLinks = New System.Windows.Forms.GroupBox()
        Me.TLPLayout_Links = New System.Windows.Forms.TableLayoutPanel()
        Me.CBUniqueLink = New System.Windows.Forms.CheckBox()
        Me.CBSetLink = New System.Windows.Forms.CheckBox()
        Me.TabStrip = New Messir.Windows.Forms.TabStrip()
        Me.TSBAllgemein = New Messir.Windows.Forms.TabStripButton()
        Me.TSBFarben = New Messir.Windows.Forms.TabStripButton()
        Me.TSBLayout = New Messir.Windows.Forms.TabStripButton()
        Me.PMain = New System.Windows.Forms.Panel()
        Me.TLPFarben = New System.Windows.Forms.TableLayoutPanel()
        Me.GBSets = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PBSets_Name = New System.Windows.Forms.PictureBox()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.PBSets_Type = New System.Windows.Forms.PictureBox()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.PBSets_Stats = New System.Windows.Forms.PictureBox()
        Me.PBSets_Muli = New System.Windows.Forms.PictureBox()
        Me.GBRares = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.PBRares_Name = New System.Windows.Forms.PictureBox()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.PBRares_Type = New System.Windows.Forms.PictureBox()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.PBRares_Stats = New System.Windows.Forms.PictureBox()
        Me.PBRares_Muli = New System.Windows.Forms.PictureBox()
        Me.GBUniques = New System.Windows.Forms.GroupBox()
        Me.TLPFarben_Uniques = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.PBUnique_Name = New System.Windows.Forms.PictureBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PBUnique_Type = New System.Windows.Forms.PictureBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PBUnique_Stats = New System.Windows.Forms.PictureBox()
        Me.PBUnique_Muli = New System.Windows.Forms.PictureBox()
        Me.GBWeisse = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.PBWeisse_Name = New System.Windows.Forms.PictureBox()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.PBWeisse_Type = New System.Windows.Forms.PictureBox()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.PBWeisse_Stats = New System.Windows.Forms.PictureBox()
        Me.PBWeisse_Muli = New System.Windows.Forms.PictureBox()
        Me.GBGraue = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.PBGraue_Name = New System.Windows.Forms.PictureBox()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.PBGraue_Type = New System.Windows.Forms.PictureBox()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.PBGraue_Stats = New System.Windows.Forms.PictureBox()
        Me.PBGraue_Muli = New System.Windows.Forms.PictureBox()
        Me.GBMagics = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.PBMagics_Name = New System.Windows.Forms.PictureBox()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.PBMagics_Type = New System.Windows.Forms.PictureBox()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.PBMagics_Stats = New System.Windows.Forms.PictureBox()
        Me.PBMagics_Muli = New System.Windows.Forms.PictureBox()
        Me.GBCrafted = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.PBCrafted_Name = New System.Windows.Forms.PictureBox()
        Me.Panel31 = New System.Windows.Forms.Panel()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.PBCrafted_Type = New System.Windows.Forms.PictureBox()
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.PBCrafted_Stats = New System.Windows.Forms.PictureBox()
        Me.PBCrafted_Muli = New System.Windows.Forms.PictureBox()
        Me.GBAllgemein = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.PBAllgemein_Comment = New System.Windows.Forms.PictureBox()
        Me.PBAllgemein_Standard = New System.Windows.Forms.PictureBox()
        Me.Panel35 = New System.Windows.Forms.Panel()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.PBAllgemein_Separatoren = New System.Windows.Forms.PictureBox()
        Me.Panel36 = New System.Windows.Forms.Panel()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.PRightTop = New System.Windows.Forms.Panel()
        Me.PTabToolStrip = New System.Windows.Forms.Panel()
        Me.PLeftTop = New System.Windows.Forms.Panel()
        Me.CDFarben = New System.Windows.Forms.ColorDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TLPAllgemein.SuspendLayout()
        Me.Panel_Kategorie.SuspendLayout()
        Me.Panel_InhaltE2.SuspendLayout()
        Me.Panel_InhaltE1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TLPLayout.SuspendLayout()
        Me.GBItemLayout.SuspendLayout()
        Me.TCLayout.SuspendLayout()
        Me.TPUniques.SuspendLayout()
        Me.TLPLayout_Uniques.SuspendLayout()
        Me.GBLayout_Uniques_Stats_Ausrichtung.SuspendLayout()
        Me.GBLayout_Uniques_Layout.SuspendLayout()
        Me.TPSets.SuspendLayout()
        Me.TLPLayout_Sets.SuspendLayout()
        Me.GBLayout_Sets_Stats_Ausrichtung.SuspendLayout()
        Me.GBLayout_Sets_Stats_Layout.SuspendLayout()
        Me.TPRares.SuspendLayout()
        Me.TLPLayout_Rares.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TPMagics.SuspendLayout()
        Me.TLPLayout_Magics.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TPGraue.SuspendLayout()
        Me.TLPLayout_Graue.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TPWeisse.SuspendLayout()
        Me.TLPLayout_Weisse.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.TPCrafted.SuspendLayout()
        Me.TLPLayout_Crafted.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.TPRWs.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.GBLayout_RWs_Stats_Ausrichtung.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.GBGliederung.SuspendLayout()
        Me.TLPLayout_Gliederung.SuspendLayout()
        Me.GBLinks.SuspendLayout()
        Me.TLPLayout_Links.SuspendLayout()
        Me.TabStrip.SuspendLayout()
        Me.PMain.SuspendLayout()
        Me.TLPFarben.SuspendLayout()
        Me.GBSets.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        CType(Me.PBSets_Name, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel11.SuspendLayout()
        CType(Me.PBSets_Type, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel12.SuspendLayout()
        CType(Me.PBSets_Stats, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBSets_Muli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBRares.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel14.SuspendLayout()
        CType(Me.PBRares_Name, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel15.SuspendLayout()
        CType(Me.PBRares_Type, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel16.SuspendLayout()
        CType(Me.PBRares_Stats, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBRares_Muli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBUniques.SuspendLayout()
        Me.TLPFarben_Uniques.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.PBUnique_Name, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.PBUnique_Type, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.PBUnique_Stats, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBUnique_Muli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBWeisse.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel26.SuspendLayout()
        CType(Me.PBWeisse_Name, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel27.SuspendLayout()
        CType(Me.PBWeisse_Type, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel28.SuspendLayout()
        CType(Me.PBWeisse_Stats, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBWeisse_Muli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBGraue.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel22.SuspendLayout()
        CType(Me.PBGraue_Name, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel23.SuspendLayout()
        CType(Me.PBGraue_Type, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel24.SuspendLayout()
        CType(Me.PBGraue_Stats, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBGraue_Muli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBMagics.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel18.SuspendLayout()
        CType(Me.PBMagics_Name, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel19.SuspendLayout()
        CType(Me.PBMagics_Type, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel20.SuspendLayout()
        CType(Me.PBMagics_Stats, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBMagics_Muli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBCrafted.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.Panel29.SuspendLayout()
        Me.Panel30.SuspendLayout()
        CType(Me.PBCrafted_Name, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel31.SuspendLayout()
        CType(Me.PBCrafted_Type, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel32.SuspendLayout()
        CType(Me.PBCrafted_Stats, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBCrafted_Muli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBAllgemein.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        CType(Me.PBAllgemein_Comment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBAllgemein_Standard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel35.SuspendLayout()
        CType(Me.PBAllgemein_Separatoren, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel36.SuspendLayout()
        Me.PTabToolStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Shop-Name:"
        '
        'TLPAllgemein
        '
        Me.TLPAllgemein.ColumnCount = 2
        Me.TLPAllgemein.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TLPAllgemein.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TLPAllgemein.Controls.Add(Me.Panel_Kategorie, 0, 6)
        Me.TLPAllgemein.Controls.Add(Me.Panel_InhaltE2, 0, 5)
        Me.TLPAllgemein.Controls.Add(Me.Panel_InhaltE1, 0, 4)
        Me.TLPAllgemein.Controls.Add(Me.Panel4, 0, 7)
        Me.TLPAllgemein.Controls.Add(Me.TBAnhang, 1, 7)
        Me.TLPAllgemein.Controls.Add(Me.TB_InhaltE1, 1, 4)
        Me.TLPAllgemein.Controls.Add(Me.TB_InhaltE2, 1, 5)
        Me.TLPAllgemein.Controls.Add(Me.TB_Kategorie, 1, 6)
        Me.TLPAllgemein.Controls.Add(Me.Panel3, 0, 3)
        Me.TLPAllgemein.Controls.Add(Me.TBEinleitung, 1, 3)
        Me.TLPAllgemein.Controls.Add(Me.Panel1, 0, 1)
        Me.TLPAllgemein.Controls.Add(Me.TBName, 1, 1)
        Me.TLPAllgemein.Controls.Add(Me.TBBezeichnung, 1, 2)
        Me.TLPAllgemein.Controls.Add(Me.Panel2, 0, 2)
        Me.TLPAllgemein.Location = New System.Drawing.Point(102, 5)
        Me.TLPAllgemein.Name = "TLPAllgemein"
        Me.TLPAllgemein.RowCount = 8
        Me.TLPAllgemein.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 1.0!))
        Me.TLPAllgemein.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TLPAllgemein.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TLPAllgemein.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 70.0!))
        Me.TLPAllgemein.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TLPAllgemein.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TLPAllgemein.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TLPAllgemein.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TLPAllgemein.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TLPAllgemein.Size = New System.Drawing.Size(400, 400)
        Me.TLPAllgemein.TabIndex = 2
        '
        'Panel_Kategorie
        '
        Me.Panel_Kategorie.Controls.Add(Me.LB_Kategorie)
        Me.Panel_Kategorie.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Kategorie.Location = New System.Drawing.Point(3, 298)
        Me.Panel_Kategorie.Name = "Panel_Kategorie"
        Me.Panel_Kategorie.Size = New System.Drawing.Size(94, 24)
        Me.Panel_Kategorie.TabIndex = 10
        '
        'LB_Kategorie
        '
        Me.LB_Kategorie.AutoSize = True
        Me.LB_Kategorie.Location = New System.Drawing.Point(3, 3)
        Me.LB_Kategorie.Name = "LB_Kategorie"
        Me.LB_Kategorie.Size = New System.Drawing.Size(81, 13)
        Me.LB_Kategorie.TabIndex = 1
        Me.LB_Kategorie.Text = "(ohne Funktion)"
        '
        'Panel_InhaltE2
        '
        Me.Panel_InhaltE2.Controls.Add(Me.LB_InhaltE2)
        Me.Panel_InhaltE2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_InhaltE2.Location = New System.Drawing.Point(3, 268)
        Me.Panel_InhaltE2.Name = "Panel_InhaltE2"
        Me.Panel_InhaltE2.Size = New System.Drawing.Size(94, 24)
        Me.Panel_InhaltE2.TabIndex = 9
        '
        'LB_InhaltE2
        '
        Me.LB_InhaltE2.AutoSize = True
        Me.LB_InhaltE2.Location = New System.Drawing.Point(3, 3)
        Me.LB_InhaltE2.Name = "LB_InhaltE2"
        Me.LB_InhaltE2.Size = New System.Drawing.Size(79, 13)
        Me.LB_InhaltE2.TabIndex = 1
        Me.LB_InhaltE2.Text = "Inhalt Ebene 2:"
        '
        'Panel_InhaltE1
        '
        Me.Panel_InhaltE1.Controls.Add(Me.LB_InhaltE1)
        Me.Panel_InhaltE1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_InhaltE1.Location = New System.Drawing.Point(3, 238)
        Me.Panel_InhaltE1.Name = "Panel_InhaltE1"
        Me.Panel_InhaltE1.Size = New System.Drawing.Size(94, 24)
        Me.Panel_InhaltE1.TabIndex = 8
        '
        'LB_InhaltE1
        '
        Me.LB_InhaltE1.AutoSize = True
        Me.LB_InhaltE1.Location = New System.Drawing.Point(3, 3)
        Me.LB_InhaltE1.Name = "LB_InhaltE1"
        Me.LB_InhaltE1.Size = New System.Drawing.Size(79, 13)
        Me.LB_InhaltE1.TabIndex = 1
        Me.LB_InhaltE1.Text = "Inhalt Ebene 1:"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(3, 328)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(94, 69)
        Me.Panel4.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(47, 13)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Anhang:"
        '
        'TBAnhang
        '
        Me.TBAnhang.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBAnhang.Location = New System.Drawing.Point(103, 328)
        Me.TBAnhang.Multiline = True
        Me.TBAnhang.Name = "TBAnhang"
        Me.TBAnhang.Size = New System.Drawing.Size(294, 69)
        Me.TBAnhang.TabIndex = 6
        '
        'TB_InhaltE1
        '
        Me.TB_InhaltE1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TB_InhaltE1.Location = New System.Drawing.Point(103, 238)
        Me.TB_InhaltE1.Multiline = True
        Me.TB_InhaltE1.Name = "TB_InhaltE1"
        Me.TB_InhaltE1.Size = New System.Drawing.Size(294, 24)
        Me.TB_InhaltE1.TabIndex = 11
        Me.TB_InhaltE1.Text = "[SIZE=5][InhE1][/SIZE]"
        '
        'TB_InhaltE2
        '
        Me.TB_InhaltE2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TB_InhaltE2.Location = New System.Drawing.Point(103, 268)
        Me.TB_InhaltE2.Multiline = True
        Me.TB_InhaltE2.Name = "TB_InhaltE2"
        Me.TB_InhaltE2.Size = New System.Drawing.Size(294, 24)
        Me.TB_InhaltE2.TabIndex = 12
        Me.TB_InhaltE2.Text = "[SIZE=4][InhE2][/SIZE]"
        '
        'TB_Kategorie
        '
        Me.TB_Kategorie.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TB_Kategorie.Location = New System.Drawing.Point(103, 298)
        Me.TB_Kategorie.Multiline = True
        Me.TB_Kategorie.Name = "TB_Kategorie"
        Me.TB_Kategorie.Size = New System.Drawing.Size(294, 24)
        Me.TB_Kategorie.TabIndex = 13
        Me.TB_Kategorie.Text = "[SIZE=5][Kat][/SIZE]"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(3, 64)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(94, 168)
        Me.Panel3.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Einleitung:"
        '
        'TBEinleitung
        '
        Me.TBEinleitung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBEinleitung.Location = New System.Drawing.Point(103, 64)
        Me.TBEinleitung.Multiline = True
        Me.TBEinleitung.Name = "TBEinleitung"
        Me.TBEinleitung.Size = New System.Drawing.Size(294, 168)
        Me.TBEinleitung.TabIndex = 4
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(94, 24)
        Me.Panel1.TabIndex = 0
        '
        'TBName
        '
        Me.TBName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBName.Location = New System.Drawing.Point(103, 4)
        Me.TBName.Name = "TBName"
        Me.TBName.Size = New System.Drawing.Size(294, 20)
        Me.TBName.TabIndex = 1
        '
        'TBBezeichnung
        '
        Me.TBBezeichnung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBBezeichnung.Location = New System.Drawing.Point(103, 34)
        Me.TBBezeichnung.Name = "TBBezeichnung"
        Me.TBBezeichnung.Size = New System.Drawing.Size(294, 20)
        Me.TBBezeichnung.TabIndex = 2
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(3, 34)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(94, 24)
        Me.Panel2.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Bezeichnung:"
        '
        'TLPLayout
        '
        Me.TLPLayout.ColumnCount = 2
        Me.TLPLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TLPLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TLPLayout.Controls.Add(Me.GBItemLayout, 0, 1)
        Me.TLPLayout.Controls.Add(Me.GBGliederung, 1, 0)
        Me.TLPLayout.Controls.Add(Me.GBLinks, 0, 0)
        Me.TLPLayout.Location = New System.Drawing.Point(56, 5)
        Me.TLPLayout.MinimumSize = New System.Drawing.Size(400, 450)
        Me.TLPLayout.Name = "TLPLayout"
        Me.TLPLayout.RowCount = 2
        Me.TLPLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 193.0!))
        Me.TLPLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TLPLayout.Size = New System.Drawing.Size(400, 450)
        Me.TLPLayout.TabIndex = 10
        '
        'GBItemLayout
        '
        Me.TLPLayout.SetColumnSpan(Me.GBItemLayout, 2)
        Me.GBItemLayout.Controls.Add(Me.TCLayout)
        Me.GBItemLayout.Controls.Add(Me.ToolStrip1)
        Me.GBItemLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GBItemLayout.Location = New System.Drawing.Point(3, 196)
        Me.GBItemLayout.Name = "GBItemLayout"
        Me.GBItemLayout.Size = New System.Drawing.Size(394, 251)
        Me.GBItemLayout.TabIndex = 1
        Me.GBItemLayout.TabStop = False
        Me.GBItemLayout.Text = "Item-Layout"
        '
        'TCLayout
        '
        Me.TCLayout.Controls.Add(Me.TPUniques)
        Me.TCLayout.Controls.Add(Me.TPSets)
        Me.TCLayout.Controls.Add(Me.TPRares)
        Me.TCLayout.Controls.Add(Me.TPMagics)
        Me.TCLayout.Controls.Add(Me.TPGraue)
        Me.TCLayout.Controls.Add(Me.TPWeisse)
        Me.TCLayout.Controls.Add(Me.TPCrafted)
        Me.TCLayout.Controls.Add(Me.TPRWs)
        Me.TCLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TCLayout.Location = New System.Drawing.Point(3, 41)
        Me.TCLayout.Name = "TCLayout"
        Me.TCLayout.SelectedIndex = 0
        Me.TCLayout.Size = New System.Drawing.Size(388, 207)
        Me.TCLayout.TabIndex = 0
        '
        'TPUniques
        '
        Me.TPUniques.Controls.Add(Me.TLPLayout_Uniques)
        Me.TPUniques.Location = New System.Drawing.Point(4, 22)
        Me.TPUniques.Name = "TPUniques"
        Me.TPUniques.Padding = New System.Windows.Forms.Padding(3)
        Me.TPUniques.Size = New System.Drawing.Size(380, 181)
        Me.TPUniques.TabIndex = 0
        Me.TPUniques.Text = "Uniques"
        Me.TPUniques.UseVisualStyleBackColor = True
        '
        'TLPLayout_Uniques
        '
        Me.TLPLayout_Uniques.ColumnCount = 1
        Me.TLPLayout_Uniques.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TLPLayout_Uniques.Controls.Add(Me.GBLayout_Uniques_Stats_Ausrichtung, 0, 0)
        Me.TLPLayout_Uniques.Controls.Add(Me.GBLayout_Uniques_Layout, 0, 1)
        Me.TLPLayout_Uniques.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TLPLayout_Uniques.Location = New System.Drawing.Point(3, 3)
        Me.TLPLayout_Uniques.Name = "TLPLayout_Uniques"
        Me.TLPLayout_Uniques.RowCount = 2
        Me.TLPLayout_Uniques.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 28.88889!))
        Me.TLPLayout_Uniques.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 71.11111!))
        Me.TLPLayout_Uniques.Size = New System.Drawing.Size(374, 175)
        Me.TLPLayout_Uniques.TabIndex = 1
        '
        'GBLayout_Uniques_Stats_Ausrichtung
        '
        Me.GBLayout_Uniques_Stats_Ausrichtung.Controls.Add(Me.RBUniques_uebereinander)
        Me.GBLayout_Uniques_Stats_Ausrichtung.Controls.Add(Me.RBUniques_nebeneinander)
        Me.GBLayout_Uniques_Stats_Ausrichtung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GBLayout_Uniques_Stats_Ausrichtung.Location = New System.Drawing.Point(3, 3)
        Me.GBLayout_Uniques_Stats_Ausrichtung.Name = "GBLayout_Uniques_Stats_Ausrichtung"
        Me.GBLayout_Uniques_Stats_Ausrichtung.Size = New System.Drawing.Size(368, 44)
        Me.GBLayout_Uniques_Stats_Ausrichtung.TabIndex = 1
        Me.GBLayout_Uniques_Stats_Ausrichtung.TabStop = False
        Me.GBLayout_Uniques_Stats_Ausrichtung.Text = "Ausrichtung der Stats"
        '
        'RBUniques_uebereinander
        '
        Me.RBUniques_uebereinander.AutoSize = True
        Me.RBUniques_uebereinander.Location = New System.Drawing.Point(6, 41)
        Me.RBUniques_uebereinander.Name = "RBUniques_uebereinander"
        Me.RBUniques_uebereinander.Size = New System.Drawing.Size(87, 17)
        Me.RBUniques_uebereinander.TabIndex = 1
        Me.RBUniques_uebereinander.Text = "übereinander"
        Me.RBUniques_uebereinander.UseVisualStyleBackColor = True
        '
        'RBUniques_nebeneinander
        '
        Me.RBUniques_nebeneinander.AutoSize = True
        Me.RBUniques_nebeneinander.Checked = True
        Me.RBUniques_nebeneinander.Location = New System.Drawing.Point(6, 18)
        Me.RBUniques_nebeneinander.Name = "RBUniques_nebeneinander"
        Me.RBUniques_nebeneinander.Size = New System.Drawing.Size(96, 17)
        Me.RBUniques_nebeneinander.TabIndex = 0
        Me.RBUniques_nebeneinander.TabStop = True
        Me.RBUniques_nebeneinander.Text = "nebeneinander"
        Me.RBUniques_nebeneinander.UseVisualStyleBackColor = True
        '
        'GBLayout_Uniques_Layout
        '
        Me.GBLayout_Uniques_Layout.Controls.Add(Me.TBLayout_Uniques)
        Me.GBLayout_Uniques_Layout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GBLayout_Uniques_Layout.Location = New System.Drawing.Point(3, 53)
        Me.GBLayout_Uniques_Layout.Name = "GBLayout_Uniques_Layout"
        Me.GBLayout_Uniques_Layout.Size = New System.Drawing.Size(368, 119)
        Me.GBLayout_Uniques_Layout.TabIndex = 2
        Me.GBLayout_Uniques_Layout.TabStop = False
        Me.GBLayout_Uniques_Layout.Text = "Layout"
        '
        'TBLayout_Uniques
        '
        Me.TBLayout_Uniques.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBLayout_Uniques.Location = New System.Drawing.Point(3, 16)
        Me.TBLayout_Uniques.Multiline = True
        Me.TBLayout_Uniques.Name = "TBLayout_Uniques"
        Me.TBLayout_Uniques.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TBLayout_Uniques.Size = New System.Drawing.Size(362, 100)
        Me.TBLayout_Uniques.TabIndex = 0
        Me.TBLayout_Uniques.Text = "[Name] - [Stats] [Muli] [Comment]"
        Me.TBLayout_Uniques.WordWrap = False
        '
        'TPSets
        '
        Me.TPSets.Controls.Add(Me.TLPLayout_Sets)
        Me.TPSets.Location = New System.Drawing.Point(4, 22)
        Me.TPSets.Name = "TPSets"
        Me.TPSets.Padding = New System.Windows.Forms.Padding(3)
        Me.TPSets.Size = New System.Drawing.Size(380, 181)
        Me.TPSets.TabIndex = 1
        Me.TPSets.Text = "Sets"
        Me.TPSets.UseVisualStyleBackColor = True
        '
        'TLPLayout_Sets
        '
        Me.TLPLayout_Sets.ColumnCount = 1
        Me.TLPLayout_Sets.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TLPLayout_Sets.Controls.Add(Me.GBLayout_Sets_Stats_Ausrichtung, 0, 0)
        Me.TLPLayout_Sets.Controls.Add(Me.GBLayout_Sets_Stats_Layout, 0, 1)
        Me.TLPLayout_Sets.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TLPLayout_Sets.Location = New System.Drawing.Point(3, 3)
        Me.TLPLayout_Sets.Name = "TLPLayout_Sets"
        Me.TLPLayout_Sets.RowCount = 2
        Me.TLPLayout_Sets.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 28.88889!))
        Me.TLPLayout_Sets.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 71.11111!))
        Me.TLPLayout_Sets.Size = New System.Drawing.Size(374, 175)
        Me.TLPLayout_Sets.TabIndex = 2
        '
        'GBLayout_Sets_Stats_Ausrichtung
        '
        Me.GBLayout_Sets_Stats_Ausrichtung.Controls.Add(Me.RBSets_uebereinander)
        Me.GBLayout_Sets_Stats_Ausrichtung.Controls.Add(Me.RBSets_nebeneinander)
        Me.GBLayout_Sets_Stats_Ausrichtung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GBLayout_Sets_Stats_Ausrichtung.Location = New System.Drawing.Point(3, 3)
        Me.GBLayout_Sets_Stats_Ausrichtung.Name = "GBLayout_Sets_Stats_Ausrichtung"
        Me.GBLayout_Sets_Stats_Ausrichtung.Size = New System.Drawing.Size(368, 44)
        Me.GBLayout_Sets_Stats_Ausrichtung.TabIndex = 1
        Me.GBLayout_Sets_Stats_Ausrichtung.TabStop = False
        Me.GBLayout_Sets_Stats_Ausrichtung.Text = "Ausrichtung der Stats"
        '
        'RBSets_uebereinander
        '
        Me.RBSets_uebereinander.AutoSize = True
        Me.RBSets_uebereinander.Location = New System.Drawing.Point(6, 41)
        Me.RBSets_uebereinander.Name = "RBSets_uebereinander"
        Me.RBSets_uebereinander.Size = New System.Drawing.Size(87, 17)
        Me.RBSets_uebereinander.TabIndex = 1
        Me.RBSets_uebereinander.Text = "übereinander"
        Me.RBSets_uebereinander.UseVisualStyleBackColor = True
        '
        'RBSets_nebeneinander
        '
        Me.RBSets_nebeneinander.AutoSize = True
        Me.RBSets_nebeneinander.Checked = True
        Me.RBSets_nebeneinander.Location = New System.Drawing.Point(6, 18)
        Me.RBSets_nebeneinander.Name = "RBSets_nebeneinander"
        Me.RBSets_nebeneinander.Size = New System.Drawing.Size(96, 17)
        Me.RBSets_nebeneinander.TabIndex = 0
        Me.RBSets_nebeneinander.TabStop = True
        Me.RBSets_nebeneinander.Text = "nebeneinander"
        Me.RBSets_nebeneinander.UseVisualStyleBackColor = True
        '
        'GBLayout_Sets_Stats_Layout
        '
        Me.GBLayout_Sets_Stats_Layout.Controls.Add(Me.TBLayout_Sets)
        Me.GBLayout_Sets_Stats_Layout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GBLayout_Sets_Stats_Layout.Location = New System.Drawing.Point(3, 53)
        Me.GBLayout_Sets_Stats_Layout.Name = "GBLayout_Sets_Stats_Layout"
        Me.GBLayout_Sets_Stats_Layout.Size = New System.Drawing.Size(368, 119)
        Me.GBLayout_Sets_Stats_Layout.TabIndex = 2
        Me.GBLayout_Sets_Stats_Layout.TabStop = False
        Me.GBLayout_Sets_Stats_Layout.Text = "Layout"
        '
        'TBLayout_Sets
        '
        Me.TBLayout_Sets.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBLayout_Sets.Location = New System.Drawing.Point(3, 16)
        Me.TBLayout_Sets.Multiline = True
        Me.TBLayout_Sets.Name = "TBLayout_Sets"
        Me.TBLayout_Sets.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TBLayout_Sets.Size = New System.Drawing.Size(362, 100)
        Me.TBLayout_Sets.TabIndex = 0
        Me.TBLayout_Sets.Text = "[Name] - [Stats] [Muli] [Comment]"
        Me.TBLayout_Sets.WordWrap = False
        '
        'TPRares
        '
        Me.TPRares.Controls.Add(Me.TLPLayout_Rares)
        Me.TPRares.Location = New System.Drawing.Point(4, 22)
        Me.TPRares.Name = "TPRares"
        Me.TPRares.Padding = New System.Windows.Forms.Padding(3)
        Me.TPRares.Size = New System.Drawing.Size(380, 181)
        Me.TPRares.TabIndex = 2
        Me.TPRares.Text = "Rares"
        Me.TPRares.UseVisualStyleBackColor = True
        '
        'TLPLayout_Rares
        '
        Me.TLPLayout_Rares.ColumnCount = 1
        Me.TLPLayout_Rares.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TLPLayout_Rares.Controls.Add(Me.GroupBox1, 0, 0)
        Me.TLPLayout_Rares.Controls.Add(Me.GroupBox2, 0, 1)
        Me.TLPLayout_Rares.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TLPLayout_Rares.Location = New System.Drawing.Point(3, 3)
        Me.TLPLayout_Rares.Name = "TLPLayout_Rares"
        Me.TLPLayout_Rares.RowCount = 2
        Me.TLPLayout_Rares.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 28.88889!))
        Me.TLPLayout_Rares.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 71.11111!))
        Me.TLPLayout_Rares.Size = New System.Drawing.Size(374, 175)
        Me.TLPLayout_Rares.TabIndex = 3
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RBRares_uebereinander)
        Me.GroupBox1.Controls.Add(Me.RBRares_nebeneinander)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(368, 44)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Ausrichtung der Stats"
        '
        'RBRares_uebereinander
        '
        Me.RBRares_uebereinander.AutoSize = True
        Me.RBRares_uebereinander.Location = New System.Drawing.Point(6, 41)
        Me.RBRares_uebereinander.Name = "RBRares_uebereinander"
        Me.RBRares_uebereinander.Size = New System.Drawing.Size(87, 17)
        Me.RBRares_uebereinander.TabIndex = 1
        Me.RBRares_uebereinander.Text = "übereinander"
        Me.RBRares_uebereinander.UseVisualStyleBackColor = True
        '
        'RBRares_nebeneinander
        '
        Me.RBRares_nebeneinander.AutoSize = True
        Me.RBRares_nebeneinander.Checked = True
        Me.RBRares_nebeneinander.Location = New System.Drawing.Point(6, 18)
        Me.RBRares_nebeneinander.Name = "RBRares_nebeneinander"
        Me.RBRares_nebeneinander.Size = New System.Drawing.Size(96, 17)
        Me.RBRares_nebeneinander.TabIndex = 0
        Me.RBRares_nebeneinander.TabStop = True
        Me.RBRares_nebeneinander.Text = "nebeneinander"
        Me.RBRares_nebeneinander.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TBLayout_Rares)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(3, 53)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(368, 119)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Layout"
        '
        'TBLayout_Rares
        '
        Me.TBLayout_Rares.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBLayout_Rares.Location = New System.Drawing.Point(3, 16)
        Me.TBLayout_Rares.Multiline = True
        Me.TBLayout_Rares.Name = "TBLayout_Rares"
        Me.TBLayout_Rares.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TBLayout_Rares.Size = New System.Drawing.Size(362, 100)
        Me.TBLayout_Rares.TabIndex = 0
        Me.TBLayout_Rares.Text = "[Name] - [Typ] [Stats] [Muli] [Comment]"
        Me.TBLayout_Rares.WordWrap = False
        '
        'TPMagics
        '
        Me.TPMagics.Controls.Add(Me.TLPLayout_Magics)
        Me.TPMagics.Location = New System.Drawing.Point(4, 22)
        Me.TPMagics.Name = "TPMagics"
        Me.TPMagics.Padding = New System.Windows.Forms.Padding(3)
        Me.TPMagics.Size = New System.Drawing.Size(380, 181)
        Me.TPMagics.TabIndex = 3
        Me.TPMagics.Text = "Magics"
        Me.TPMagics.UseVisualStyleBackColor = True
        '
        'TLPLayout_Magics
        '
        Me.TLPLayout_Magics.ColumnCount = 1
        Me.TLPLayout_Magics.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TLPLayout_Magics.Controls.Add(Me.GroupBox3, 0, 0)
        Me.TLPLayout_Magics.Controls.Add(Me.GroupBox4, 0, 1)
        Me.TLPLayout_Magics.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TLPLayout_Magics.Location = New System.Drawing.Point(3, 3)
        Me.TLPLayout_Magics.Name = "TLPLayout_Magics"
        Me.TLPLayout_Magics.RowCount = 2
        Me.TLPLayout_Magics.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 28.88889!))
        Me.TLPLayout_Magics.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 71.11111!))
        Me.TLPLayout_Magics.Size = New System.Drawing.Size(374, 175)
        Me.TLPLayout_Magics.TabIndex = 3
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RBMagics_uebereinander)
        Me.GroupBox3.Controls.Add(Me.RBMagics_nebeneinander)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(368, 44)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Ausrichtung der Stats"
        '
        'RBMagics_uebereinander
        '
        Me.RBMagics_uebereinander.AutoSize = True
        Me.RBMagics_uebereinander.Location = New System.Drawing.Point(6, 41)
        Me.RBMagics_uebereinander.Name = "RBMagics_uebereinander"
        Me.RBMagics_uebereinander.Size = New System.Drawing.Size(87, 17)
        Me.RBMagics_uebereinander.TabIndex = 1
        Me.RBMagics_uebereinander.Text = "übereinander"
        Me.RBMagics_uebereinander.UseVisualStyleBackColor = True
        '
        'RBMagics_nebeneinander
        '
        Me.RBMagics_nebeneinander.AutoSize = True
        Me.RBMagics_nebeneinander.Checked = True
        Me.RBMagics_nebeneinander.Location = New System.Drawing.Point(6, 18)
        Me.RBMagics_nebeneinander.Name = "RBMagics_nebeneinander"
        Me.RBMagics_nebeneinander.Size = New System.Drawing.Size(96, 17)
        Me.RBMagics_nebeneinander.TabIndex = 0
        Me.RBMagics_nebeneinander.TabStop = True
        Me.RBMagics_nebeneinander.Text = "nebeneinander"
        Me.RBMagics_nebeneinander.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TBLayout_Magics)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox4.Location = New System.Drawing.Point(3, 53)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(368, 119)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Layout"
        '
        'TBLayout_Magics
        '
        Me.TBLayout_Magics.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBLayout_Magics.Location = New System.Drawing.Point(3, 16)
        Me.TBLayout_Magics.Multiline = True
        Me.TBLayout_Magics.Name = "TBLayout_Magics"
        Me.TBLayout_Magics.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TBLayout_Magics.Size = New System.Drawing.Size(362, 100)
        Me.TBLayout_Magics.TabIndex = 0
        Me.TBLayout_Magics.Text = "[Name] - [Stats] [Muli] [Comment]"
        Me.TBLayout_Magics.WordWrap = False
        '
        'TPGraue
        '
        Me.TPGraue.Controls.Add(Me.TLPLayout_Graue)
        Me.TPGraue.Location = New System.Drawing.Point(4, 22)
        Me.TPGraue.Name = "TPGraue"
        Me.TPGraue.Padding = New System.Windows.Forms.Padding(3)
        Me.TPGraue.Size = New System.Drawing.Size(380, 181)
        Me.TPGraue.TabIndex = 4
        Me.TPGraue.Text = "Graue"
        Me.TPGraue.UseVisualStyleBackColor = True
        '
        'TLPLayout_Graue
        '
        Me.TLPLayout_Graue.ColumnCount = 1
        Me.TLPLayout_Graue.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TLPLayout_Graue.Controls.Add(Me.GroupBox5, 0, 0)
        Me.TLPLayout_Graue.Controls.Add(Me.GroupBox6, 0, 1)
        Me.TLPLayout_Graue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TLPLayout_Graue.Location = New System.Drawing.Point(3, 3)
        Me.TLPLayout_Graue.Name = "TLPLayout_Graue"
        Me.TLPLayout_Graue.RowCount = 2
        Me.TLPLayout_Graue.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 28.88889!))
        Me.TLPLayout_Graue.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 71.11111!))
        Me.TLPLayout_Graue.Size = New System.Drawing.Size(374, 175)
        Me.TLPLayout_Graue.TabIndex = 3
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.RBGraue_uebereinander)
        Me.GroupBox5.Controls.Add(Me.RBGraue_nebeneinander)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox5.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(368, 44)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Ausrichtung der Stats"
        '
        'RBGraue_uebereinander
        '
        Me.RBGraue_uebereinander.AutoSize = True
        Me.RBGraue_uebereinander.Location = New System.Drawing.Point(6, 41)
        Me.RBGraue_uebereinander.Name = "RBGraue_uebereinander"
        Me.RBGraue_uebereinander.Size = New System.Drawing.Size(87, 17)
        Me.RBGraue_uebereinander.TabIndex = 1
        Me.RBGraue_uebereinander.Text = "übereinander"
        Me.RBGraue_uebereinander.UseVisualStyleBackColor = True
        '
        'RBGraue_nebeneinander
        '
        Me.RBGraue_nebeneinander.AutoSize = True
        Me.RBGraue_nebeneinander.Checked = True
        Me.RBGraue_nebeneinander.Location = New System.Drawing.Point(6, 18)
        Me.RBGraue_nebeneinander.Name = "RBGraue_nebeneinander"
        Me.RBGraue_nebeneinander.Size = New System.Drawing.Size(96, 17)
        Me.RBGraue_nebeneinander.TabIndex = 0
        Me.RBGraue_nebeneinander.TabStop = True
        Me.RBGraue_nebeneinander.Text = "nebeneinander"
        Me.RBGraue_nebeneinander.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.TBLayout_Graue)
        Me.GroupBox6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox6.Location = New System.Drawing.Point(3, 53)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(368, 119)
        Me.GroupBox6.TabIndex = 2
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Layout"
        '
        'TBLayout_Graue
        '
        Me.TBLayout_Graue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBLayout_Graue.Location = New System.Drawing.Point(3, 16)
        Me.TBLayout_Graue.Multiline = True
        Me.TBLayout_Graue.Name = "TBLayout_Graue"
        Me.TBLayout_Graue.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TBLayout_Graue.Size = New System.Drawing.Size(362, 100)
        Me.TBLayout_Graue.TabIndex = 0
        Me.TBLayout_Graue.Text = "[Name] - [Stats] [Muli] [Comment]"
        Me.TBLayout_Graue.WordWrap = False
        '
        'TPWeisse
        '
        Me.TPWeisse.Controls.Add(Me.TLPLayout_Weisse)
        Me.TPWeisse.Location = New System.Drawing.Point(4, 22)
        Me.TPWeisse.Name = "TPWeisse"
        Me.TPWeisse.Padding = New System.Windows.Forms.Padding(3)
        Me.TPWeisse.Size = New System.Drawing.Size(380, 181)
        Me.TPWeisse.TabIndex = 5
        Me.TPWeisse.Text = "Weiße"
        Me.TPWeisse.UseVisualStyleBackColor = True
        '
        'TLPLayout_Weisse
        '
        Me.TLPLayout_Weisse.ColumnCount = 1
        Me.TLPLayout_Weisse.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TLPLayout_Weisse.Controls.Add(Me.GroupBox7, 0, 0)
        Me.TLPLayout_Weisse.Controls.Add(Me.GroupBox8, 0, 1)
        Me.TLPLayout_Weisse.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TLPLayout_Weisse.Location = New System.Drawing.Point(3, 3)
        Me.TLPLayout_Weisse.Name = "TLPLayout_Weisse"
        Me.TLPLayout_Weisse.RowCount = 2
        Me.TLPLayout_Weisse.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 28.88889!))
        Me.TLPLayout_Weisse.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 71.11111!))
        Me.TLPLayout_Weisse.Size = New System.Drawing.Size(374, 175)
        Me.TLPLayout_Weisse.TabIndex = 3
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.RBWeisse_uebereinander)
        Me.GroupBox7.Controls.Add(Me.RBWeisse_nebeneinander)
        Me.GroupBox7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox7.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(368, 44)
        Me.GroupBox7.TabIndex = 1
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Ausrichtung der Stats"
        '
        'RBWeisse_uebereinander
        '
        Me.RBWeisse_uebereinander.AutoSize = True
        Me.RBWeisse_uebereinander.Location = New System.Drawing.Point(6, 41)
        Me.RBWeisse_uebereinander.Name = "RBWeisse_uebereinander"
        Me.RBWeisse_uebereinander.Size = New System.Drawing.Size(87, 17)
        Me.RBWeisse_uebereinander.TabIndex = 1
        Me.RBWeisse_uebereinander.Text = "übereinander"
        Me.RBWeisse_uebereinander.UseVisualStyleBackColor = True
        '
        'RBWeisse_nebeneinander
        '
        Me.RBWeisse_nebeneinander.AutoSize = True
        Me.RBWeisse_nebeneinander.Checked = True
        Me.RBWeisse_nebeneinander.Location = New System.Drawing.Point(6, 18)
        Me.RBWeisse_nebeneinander.Name = "RBWeisse_nebeneinander"
        Me.RBWeisse_nebeneinander.Size = New System.Drawing.Size(96, 17)
        Me.RBWeisse_nebeneinander.TabIndex = 0
        Me.RBWeisse_nebeneinander.TabStop = True
        Me.RBWeisse_nebeneinander.Text = "nebeneinander"
        Me.RBWeisse_nebeneinander.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.TBLayout_Weisse)
        Me.GroupBox8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox8.Location = New System.Drawing.Point(3, 53)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(368, 119)
        Me.GroupBox8.TabIndex = 2
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Layout"
        '
        'TBLayout_Weisse
        '
        Me.TBLayout_Weisse.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBLayout_Weisse.Location = New System.Drawing.Point(3, 16)
        Me.TBLayout_Weisse.Multiline = True
        Me.TBLayout_Weisse.Name = "TBLayout_Weisse"
        Me.TBLayout_Weisse.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TBLayout_Weisse.Size = New System.Drawing.Size(362, 100)
        Me.TBLayout_Weisse.TabIndex = 0
        Me.TBLayout_Weisse.Text = "[Name] - [Stats] [Muli] [Comment]"
        Me.TBLayout_Weisse.WordWrap = False
        '
        'TPCrafted
        '
        Me.TPCrafted.Controls.Add(Me.TLPLayout_Crafted)
        Me.TPCrafted.Location = New System.Drawing.Point(4, 22)
        Me.TPCrafted.Name = "TPCrafted"
        Me.TPCrafted.Padding = New System.Windows.Forms.Padding(3)
        Me.TPCrafted.Size = New System.Drawing.Size(380, 181)
        Me.TPCrafted.TabIndex = 6
        Me.TPCrafted.Text = "Crafted"
        Me.TPCrafted.UseVisualStyleBackColor = True
        '
        'TLPLayout_Crafted
        '
        Me.TLPLayout_Crafted.ColumnCount = 1
        Me.TLPLayout_Crafted.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TLPLayout_Crafted.Controls.Add(Me.GroupBox9, 0, 0)
        Me.TLPLayout_Crafted.Controls.Add(Me.GroupBox10, 0, 1)
        Me.TLPLayout_Crafted.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TLPLayout_Crafted.Location = New System.Drawing.Point(3, 3)
        Me.TLPLayout_Crafted.Name = "TLPLayout_Crafted"
        Me.TLPLayout_Crafted.RowCount = 2
        Me.TLPLayout_Crafted.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 28.88889!))
        Me.TLPLayout_Crafted.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 71.11111!))
        Me.TLPLayout_Crafted.Size = New System.Drawing.Size(374, 175)
        Me.TLPLayout_Crafted.TabIndex = 3
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.RBCrafted_uebereinander)
        Me.GroupBox9.Controls.Add(Me.RBCrafted_nebeneinander)
        Me.GroupBox9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox9.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(368, 44)
        Me.GroupBox9.TabIndex = 1
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Ausrichtung der Stats"
        '
        'RBCrafted_uebereinander
        '
        Me.RBCrafted_uebereinander.AutoSize = True
        Me.RBCrafted_uebereinander.Location = New System.Drawing.Point(6, 41)
        Me.RBCrafted_uebereinander.Name = "RBCrafted_uebereinander"
        Me.RBCrafted_uebereinander.Size = New System.Drawing.Size(87, 17)
        Me.RBCrafted_uebereinander.TabIndex = 1
        Me.RBCrafted_uebereinander.Text = "übereinander"
        Me.RBCrafted_uebereinander.UseVisualStyleBackColor = True
        '
        'RBCrafted_nebeneinander
        '
        Me.RBCrafted_nebeneinander.AutoSize = True
        Me.RBCrafted_nebeneinander.Checked = True
        Me.RBCrafted_nebeneinander.Location = New System.Drawing.Point(6, 18)
        Me.RBCrafted_nebeneinander.Name = "RBCrafted_nebeneinander"
        Me.RBCrafted_nebeneinander.Size = New System.Drawing.Size(96, 17)
        Me.RBCrafted_nebeneinander.TabIndex = 0
        Me.RBCrafted_nebeneinander.TabStop = True
        Me.RBCrafted_nebeneinander.Text = "nebeneinander"
        Me.RBCrafted_nebeneinander.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.TBLayout_Crafted)
        Me.GroupBox10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox10.Location = New System.Drawing.Point(3, 53)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(368, 119)
        Me.GroupBox10.TabIndex = 2
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Layout"
        '
        'TBLayout_Crafted
        '
        Me.TBLayout_Crafted.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBLayout_Crafted.Location = New System.Drawing.Point(3, 16)
        Me.TBLayout_Crafted.Multiline = True
        Me.TBLayout_Crafted.Name = "TBLayout_Crafted"
        Me.TBLayout_Crafted.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TBLayout_Crafted.Size = New System.Drawing.Size(362, 100)
        Me.TBLayout_Crafted.TabIndex = 0
        Me.TBLayout_Crafted.Text = "[Name] - [Typ] [Stats] [Muli] [Comment]"
        Me.TBLayout_Crafted.WordWrap = False
        '
        'TPRWs
        '
        Me.TPRWs.Controls.Add(Me.TableLayoutPanel8)
        Me.TPRWs.Location = New System.Drawing.Point(4, 22)
        Me.TPRWs.Name = "TPRWs"
        Me.TPRWs.Size = New System.Drawing.Size(380, 181)
        Me.TPRWs.TabIndex = 7
        Me.TPRWs.Text = "Runewords"
        Me.TPRWs.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.ColumnCount = 1
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.GBLayout_RWs_Stats_Ausrichtung, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.GroupBox12, 0, 1)
        Me.TableLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 2
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 28.88889!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 71.11111!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(380, 181)
        Me.TableLayoutPanel8.TabIndex = 2
        '
        'GBLayout_RWs_Stats_Ausrichtung
        '
        Me.GBLayout_RWs_Stats_Ausrichtung.Controls.Add(Me.RBRWs_uebereinander)
        Me.GBLayout_RWs_Stats_Ausrichtung.Controls.Add(Me.RBRWs_nebeneinander)
        Me.GBLayout_RWs_Stats_Ausrichtung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GBLayout_RWs_Stats_Ausrichtung.Location = New System.Drawing.Point(3, 3)
        Me.GBLayout_RWs_Stats_Ausrichtung.Name = "GBLayout_RWs_Stats_Ausrichtung"
        Me.GBLayout_RWs_Stats_Ausrichtung.Size = New System.Drawing.Size(374, 46)
        Me.GBLayout_RWs_Stats_Ausrichtung.TabIndex = 1
        Me.GBLayout_RWs_Stats_Ausrichtung.TabStop = False
        Me.GBLayout_RWs_Stats_Ausrichtung.Text = "Ausrichtung der Stats"
        '
        'RBRWs_uebereinander
        '
        Me.RBRWs_uebereinander.AutoSize = True
        Me.RBRWs_uebereinander.Location = New System.Drawing.Point(6, 41)
        Me.RBRWs_uebereinander.Name = "RBRWs_uebereinander"
        Me.RBRWs_uebereinander.Size = New System.Drawing.Size(87, 17)
        Me.RBRWs_uebereinander.TabIndex = 1
        Me.RBRWs_uebereinander.Text = "übereinander"
        Me.RBRWs_uebereinander.UseVisualStyleBackColor = True
        '
        'RBRWs_nebeneinander
        '
        Me.RBRWs_nebeneinander.AutoSize = True
        Me.RBRWs_nebeneinander.Checked = True
        Me.RBRWs_nebeneinander.Location = New System.Drawing.Point(6, 18)
        Me.RBRWs_nebeneinander.Name = "RBRWs_nebeneinander"
        Me.RBRWs_nebeneinander.Size = New System.Drawing.Size(96, 17)
        Me.RBRWs_nebeneinander.TabIndex = 0
        Me.RBRWs_nebeneinander.TabStop = True
        Me.RBRWs_nebeneinander.Text = "nebeneinander"
        Me.RBRWs_nebeneinander.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.TBLayout_RWs)
        Me.GroupBox12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox12.Location = New System.Drawing.Point(3, 55)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(374, 123)
        Me.GroupBox12.TabIndex = 2
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Layout"
        '
        'TBLayout_RWs
        '
        Me.TBLayout_RWs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBLayout_RWs.Location = New System.Drawing.Point(3, 16)
        Me.TBLayout_RWs.Multiline = True
        Me.TBLayout_RWs.Name = "TBLayout_RWs"
        Me.TBLayout_RWs.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TBLayout_RWs.Size = New System.Drawing.Size(368, 104)
        Me.TBLayout_RWs.TabIndex = 0
        Me.TBLayout_RWs.Text = "[Name] -[Typ] [Stats] [Muli] [Comment]"
        Me.TBLayout_RWs.WordWrap = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSBLayout_Name, Me.ToolStripSeparator1, Me.TSBLayout_Type, Me.ToolStripSeparator2, Me.TSBLayout_Stats, Me.ToolStripSeparator3, Me.TSB_Layout_Muli, Me.ToolStripSeparator4, Me.TSB_Layout_Comment})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 16)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(388, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'TSBLayout_Name
        '
        Me.TSBLayout_Name.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSBLayout_Name.Image = CType(resources.GetObject("TSBLayout_Name.Image"), System.Drawing.Image)
        Me.TSBLayout_Name.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBLayout_Name.Name = "TSBLayout_Name"
        Me.TSBLayout_Name.Size = New System.Drawing.Size(93, 22)
        Me.TSBLayout_Name.Text = "Name Einfügen"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'TSBLayout_Type
        '
        Me.TSBLayout_Type.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSBLayout_Type.Image = CType(resources.GetObject("TSBLayout_Type.Image"), System.Drawing.Image)
        Me.TSBLayout_Type.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBLayout_Type.Name = "TSBLayout_Type"
        Me.TSBLayout_Type.Size = New System.Drawing.Size(79, 22)
        Me.TSBLayout_Type.Text = "Typ Einfügen"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'TSBLayout_Stats
        '
        Me.TSBLayout_Stats.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSBLayout_Stats.Image = CType(resources.GetObject("TSBLayout_Stats.Image"), System.Drawing.Image)
        Me.TSBLayout_Stats.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBLayout_Stats.Name = "TSBLayout_Stats"
        Me.TSBLayout_Stats.Size = New System.Drawing.Size(86, 22)
        Me.TSBLayout_Stats.Text = "Stats einfügen"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'TSB_Layout_Muli
        '
        Me.TSB_Layout_Muli.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSB_Layout_Muli.Image = CType(resources.GetObject("TSB_Layout_Muli.Image"), System.Drawing.Image)
        Me.TSB_Layout_Muli.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB_Layout_Muli.Name = "TSB_Layout_Muli"
        Me.TSB_Layout_Muli.Size = New System.Drawing.Size(85, 22)
        Me.TSB_Layout_Muli.Text = "Muli Einfügen"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'TSB_Layout_Comment
        '
        Me.TSB_Layout_Comment.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSB_Layout_Comment.Image = CType(resources.GetObject("TSB_Layout_Comment.Image"), System.Drawing.Image)
        Me.TSB_Layout_Comment.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB_Layout_Comment.Name = "TSB_Layout_Comment"
        Me.TSB_Layout_Comment.Size = New System.Drawing.Size(115, 19)
        Me.TSB_Layout_Comment.Text = "Comment einfügen"
        '
        'GBGliederung
        '
        Me.GBGliederung.Controls.Add(Me.TLPLayout_Gliederung)
        Me.GBGliederung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GBGliederung.Location = New System.Drawing.Point(203, 3)
        Me.GBGliederung.Name = "GBGliederung"
        Me.GBGliederung.Size = New System.Drawing.Size(194, 187)
        Me.GBGliederung.TabIndex = 2
        Me.GBGliederung.TabStop = False
        Me.GBGliederung.Text = "Optionen"
        '
        'TLPLayout_Gliederung
        '
        Me.TLPLayout_Gliederung.ColumnCount = 1
        Me.TLPLayout_Gliederung.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TLPLayout_Gliederung.Controls.Add(Me.CBSetNoGroupType, 0, 6)
        Me.TLPLayout_Gliederung.Controls.Add(Me.CBSetnames, 0, 5)
        Me.TLPLayout_Gliederung.Controls.Add(Me.CBLLPvP, 0, 4)
        Me.TLPLayout_Gliederung.Controls.Add(Me.CBNoVarStats, 0, 3)
        Me.TLPLayout_Gliederung.Controls.Add(Me.CBLong2Short, 0, 2)
        Me.TLPLayout_Gliederung.Controls.Add(Me.CBGroup_Colors, 0, 0)
        Me.TLPLayout_Gliederung.Controls.Add(Me.CBGroup_Type, 0, 1)
        Me.TLPLayout_Gliederung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TLPLayout_Gliederung.Location = New System.Drawing.Point(3, 16)
        Me.TLPLayout_Gliederung.Name = "TLPLayout_Gliederung"
        Me.TLPLayout_Gliederung.RowCount = 7
        Me.TLPLayout_Gliederung.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TLPLayout_Gliederung.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TLPLayout_Gliederung.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TLPLayout_Gliederung.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TLPLayout_Gliederung.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TLPLayout_Gliederung.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TLPLayout_Gliederung.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TLPLayout_Gliederung.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TLPLayout_Gliederung.Size = New System.Drawing.Size(188, 168)
        Me.TLPLayout_Gliederung.TabIndex = 3
        '
        'CBSetNoGroupType
        '
        Me.CBSetNoGroupType.AccessibleDescription = ""
        Me.CBSetNoGroupType.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CBSetNoGroupType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CBSetNoGroupType.Location = New System.Drawing.Point(3, 145)
        Me.CBSetNoGroupType.Name = "CBSetNoGroupType"
        Me.CBSetNoGroupType.Size = New System.Drawing.Size(182, 20)
        Me.CBSetNoGroupType.TabIndex = 6
        Me.CBSetNoGroupType.Text = "Sets: keine Typ Gruppierung"
        Me.CBSetNoGroupType.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CBSetNoGroupType.UseVisualStyleBackColor = True
        '
        'CBSetnames
        '
        Me.CBSetnames.AccessibleDescription = ""
        Me.CBSetnames.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CBSetnames.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CBSetnames.Location = New System.Drawing.Point(3, 121)
        Me.CBSetnames.Name = "CBSetnames"
        Me.CBSetnames.Size = New System.Drawing.Size(182, 18)
        Me.CBSetnames.TabIndex = 5
        Me.CBSetnames.Text = "Setitems nach Sets gruppieren"
        Me.CBSetnames.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CBSetnames.UseVisualStyleBackColor = True
        '
        'CBLLPvP
        '
        Me.CBLLPvP.AccessibleDescription = ""
        Me.CBLLPvP.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CBLLPvP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CBLLPvP.Location = New System.Drawing.Point(3, 97)
        Me.CBLLPvP.Name = "CBLLPvP"
        Me.CBLLPvP.Size = New System.Drawing.Size(182, 18)
        Me.CBLLPvP.TabIndex = 4
        Me.CBLLPvP.Text = "Low Level PvP "
        Me.CBLLPvP.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CBLLPvP.UseVisualStyleBackColor = True
        '
        'CBNoVarStats
        '
        Me.CBNoVarStats.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CBNoVarStats.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CBNoVarStats.Location = New System.Drawing.Point(3, 73)
        Me.CBNoVarStats.Name = "CBNoVarStats"
        Me.CBNoVarStats.Size = New System.Drawing.Size(182, 18)
        Me.CBNoVarStats.TabIndex = 3
        Me.CBNoVarStats.Text = "variabler Bereich nur als Tooltip"
        Me.CBNoVarStats.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CBNoVarStats.UseVisualStyleBackColor = True
        '
        'CBLong2Short
        '
        Me.CBLong2Short.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CBLong2Short.Checked = True
        Me.CBLong2Short.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBLong2Short.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CBLong2Short.Location = New System.Drawing.Point(3, 49)
        Me.CBLong2Short.Name = "CBLong2Short"
        Me.CBLong2Short.Size = New System.Drawing.Size(182, 18)
        Me.CBLong2Short.TabIndex = 2
        Me.CBLong2Short.Text = "kurze Stats verwenden"
        Me.CBLong2Short.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CBLong2Short.UseVisualStyleBackColor = True
        '
        'CBGroup_Colors
        '
        Me.CBGroup_Colors.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CBGroup_Colors.Checked = True
        Me.CBGroup_Colors.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBGroup_Colors.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CBGroup_Colors.Location = New System.Drawing.Point(3, 3)
        Me.CBGroup_Colors.Name = "CBGroup_Colors"
        Me.CBGroup_Colors.Size = New System.Drawing.Size(182, 17)
        Me.CBGroup_Colors.TabIndex = 0
        Me.CBGroup_Colors.Text = "Items nach Farben gruppieren"
        Me.CBGroup_Colors.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CBGroup_Colors.UseVisualStyleBackColor = True
        '
        'CBGroup_Type
        '
        Me.CBGroup_Type.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CBGroup_Type.Checked = True
        Me.CBGroup_Type.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBGroup_Type.Dock = System.Windows.Forms.DockStyle.Top
        Me.CBGroup_Type.Location = New System.Drawing.Point(3, 26)
        Me.CBGroup_Type.Name = "CBGroup_Type"
        Me.CBGroup_Type.Size = New System.Drawing.Size(182, 17)
        Me.CBGroup_Type.TabIndex = 1
        Me.CBGroup_Type.Text = "Items nach Typ gruppieren"
        Me.CBGroup_Type.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CBGroup_Type.UseVisualStyleBackColor = True
        '
        'GBLinks
        '
        Me.GBLinks.Controls.Add(Me.TLPLayout_Links)
        Me.GBLinks.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GBLinks.Location = New System.Drawing.Point(3, 3)
        Me.GBLinks.Name = "GBLinks"
        Me.GBLinks.Size = New System.Drawing.Size(194, 187)
        Me.GBLinks.TabIndex = 0
        Me.GBLinks.TabStop = False
        Me.GBLinks.Text = "Links"
        '
        'TLPLayout_Links
        '
        Me.TLPLayout_Links.ColumnCount = 1
        Me.TLPLayout_Links.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TLPLayout_Links.Controls.Add(Me.CBUniqueLink, 0, 0)
        Me.TLPLayout_Links.Controls.Add(Me.CBSetLink, 0, 1)
        Me.TLPLayout_Links.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TLPLayout_Links.Location = New System.Drawing.Point(3, 16)
        Me.TLPLayout_Links.Name = "TLPLayout_Links"
        Me.TLPLayout_Links.RowCount = 2
        Me.TLPLayout_Links.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TLPLayout_Links.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TLPLayout_Links.Size = New System.Drawing.Size(188, 168)
        Me.TLPLayout_Links.TabIndex = 2
        '
        'CBUniqueLink
        '
        Me.CBUniqueLink.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CBUniqueLink.Checked = True
        Me.CBUniqueLink.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBUniqueLink.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CBUniqueLink.Location = New System.Drawing.Point(3, 3)
        Me.CBUniqueLink.Name = "CBUniqueLink"
        Me.CBUniqueLink.Size = New System.Drawing.Size(182, 78)
        Me.CBUniqueLink.TabIndex = 0
        Me.CBUniqueLink.Text = "Uniques mit Planetdiablo Items verlinken (Das Verlinken der Items überschreibt di" &
    "e Farbe des Namens)"
        Me.CBUniqueLink.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CBUniqueLink.UseVisualStyleBackColor = True
        '
        'CBSetLink
        '
        Me.CBSetLink.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CBSetLink.Checked = True
        Me.CBSetLink.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBSetLink.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CBSetLink.Location = New System.Drawing.Point(3, 87)
        Me.CBSetLink.Name = "CBSetLink"
        Me.CBSetLink.Size = New System.Drawing.Size(182, 78)
        Me.CBSetLink.TabIndex = 1
        Me.CBSetLink.Text = "Sets mit Planetdiablo Items verlinken (Das Verlinken der Items überschreibt die Fa" &
    "rbe des Namens)"
        Me.CBSetLink.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CBSetLink.UseVisualStyleBackColor = True
        '
        'TabStrip
        '
        Me.TabStrip.AutoSize = False
        Me.TabStrip.Dock = System.Windows.Forms.DockStyle.Left
        Me.TabStrip.FlipButtons = False
        Me.TabStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TabStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSBAllgemein, Me.TSBFarben, Me.TSBLayout})
        Me.TabStrip.Location = New System.Drawing.Point(0, 4)
        Me.TabStrip.Name = "TabStrip"
        Me.TabStrip.RenderStyle = System.Windows.Forms.ToolStripRenderMode.Custom
        Me.TabStrip.SelectedTab = Me.TSBAllgemein
        Me.TabStrip.Size = New System.Drawing.Size(102, 567)
        Me.TabStrip.TabIndex = 0
        Me.TabStrip.TabStop = True
        Me.TabStrip.Text = "TabStrip1"
        Me.TabStrip.UseVisualStyles = False
        '
        'TSBAllgemein
        '
        Me.TSBAllgemein.AutoSize = False
        Me.TSBAllgemein.Checked = True
        Me.TSBAllgemein.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSBAllgemein.HotTextColor = System.Drawing.SystemColors.ControlText
        Me.TSBAllgemein.Image = CType(resources.GetObject("TSBAllgemein.Image"), System.Drawing.Image)
        Me.TSBAllgemein.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBAllgemein.IsSelected = True
        Me.TSBAllgemein.Margin = New System.Windows.Forms.Padding(0)
        Me.TSBAllgemein.Name = "TSBAllgemein"
        Me.TSBAllgemein.Padding = New System.Windows.Forms.Padding(0)
        Me.TSBAllgemein.SelectedFont = New System.Drawing.Font("Tahoma", 8.25!)
        Me.TSBAllgemein.SelectedTextColor = System.Drawing.SystemColors.ControlText
        Me.TSBAllgemein.Size = New System.Drawing.Size(100, 40)
        Me.TSBAllgemein.Text = "Allgemein"
        '
        'TSBFarben
        '
        Me.TSBFarben.AutoSize = False
        Me.TSBFarben.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSBFarben.HotTextColor = System.Drawing.SystemColors.ControlText
        Me.TSBFarben.Image = CType(resources.GetObject("TSBFarben.Image"), System.Drawing.Image)
        Me.TSBFarben.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBFarben.IsSelected = False
        Me.TSBFarben.Margin = New System.Windows.Forms.Padding(0)
        Me.TSBFarben.Name = "TSBFarben"
        Me.TSBFarben.Padding = New System.Windows.Forms.Padding(0)
        Me.TSBFarben.SelectedFont = New System.Drawing.Font("Tahoma", 8.25!)
        Me.TSBFarben.SelectedTextColor = System.Drawing.SystemColors.ControlText
        Me.TSBFarben.Size = New System.Drawing.Size(100, 40)
        Me.TSBFarben.Text = "Farben"
        '
        'TSBLayout
        '
        Me.TSBLayout.AutoSize = False
        Me.TSBLayout.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSBLayout.HotTextColor = System.Drawing.SystemColors.ControlText
        Me.TSBLayout.Image = CType(resources.GetObject("TSBLayout.Image"), System.Drawing.Image)
        Me.TSBLayout.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBLayout.IsSelected = False
        Me.TSBLayout.Margin = New System.Windows.Forms.Padding(0)
        Me.TSBLayout.Name = "TSBLayout"
        Me.TSBLayout.Padding = New System.Windows.Forms.Padding(0)
        Me.TSBLayout.SelectedFont = New System.Drawing.Font("Tahoma", 8.25!)
        Me.TSBLayout.SelectedTextColor = System.Drawing.SystemColors.ControlText
        Me.TSBLayout.Size = New System.Drawing.Size(100, 40)
        Me.TSBLayout.Text = "Layout"
        Me.TSBLayout.ToolTipText = "Layout"
        '
        'PMain
        '
        Me.PMain.Controls.Add(Me.TLPAllgemein)
        Me.PMain.Controls.Add(Me.TLPFarben)
        Me.PMain.Controls.Add(Me.TLPLayout)
        Me.PMain.Controls.Add(Me.PRightTop)
        Me.PMain.Controls.Add(Me.PTabToolStrip)
        Me.PMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PMain.Location = New System.Drawing.Point(0, 0)
        Me.PMain.Name = "PMain"
        Me.PMain.Size = New System.Drawing.Size(642, 571)
        Me.PMain.TabIndex = 0
        '
        'TLPFarben
        '
        Me.TLPFarben.ColumnCount = 3
        Me.TLPFarben.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TLPFarben.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TLPFarben.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TLPFarben.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TLPFarben.Controls.Add(Me.GBSets, 1, 0)
        Me.TLPFarben.Controls.Add(Me.GBRares, 2, 0)
        Me.TLPFarben.Controls.Add(Me.GBUniques, 0, 0)
        Me.TLPFarben.Controls.Add(Me.GBWeisse, 2, 1)
        Me.TLPFarben.Controls.Add(Me.GBGraue, 1, 1)
        Me.TLPFarben.Controls.Add(Me.GBMagics, 0, 1)
        Me.TLPFarben.Controls.Add(Me.GBCrafted, 0, 2)
        Me.TLPFarben.Controls.Add(Me.GBAllgemein, 1, 2)
        Me.TLPFarben.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TLPFarben.Location = New System.Drawing.Point(102, 5)
        Me.TLPFarben.MinimumSize = New System.Drawing.Size(400, 450)
        Me.TLPFarben.Name = "TLPFarben"
        Me.TLPFarben.RowCount = 3
        Me.TLPFarben.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TLPFarben.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TLPFarben.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TLPFarben.Size = New System.Drawing.Size(540, 566)
        Me.TLPFarben.TabIndex = 9
        '
        'GBSets
        '
        Me.GBSets.Controls.Add(Me.TableLayoutPanel1)
        Me.GBSets.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GBSets.Location = New System.Drawing.Point(183, 3)
        Me.GBSets.Name = "GBSets"
        Me.GBSets.Size = New System.Drawing.Size(174, 182)
        Me.GBSets.TabIndex = 8
        Me.GBSets.TabStop = False
        Me.GBSets.Text = "Set Items"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 270.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel9, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel10, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.PBSets_Name, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel11, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.PBSets_Type, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel12, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.PBSets_Stats, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.PBSets_Muli, 0, 3)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(168, 163)
        Me.TableLayoutPanel1.TabIndex = 7
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.Label9)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Location = New System.Drawing.Point(43, 93)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(264, 24)
        Me.Panel9.TabIndex = 10
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(3, 6)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(26, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Muli"
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.Label10)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel10.Location = New System.Drawing.Point(43, 63)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(264, 24)
        Me.Panel10.TabIndex = 10
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(3, 6)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(31, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Stats"
        '
        'PBSets_Name
        '
        Me.PBSets_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(8, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.PBSets_Name.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PBSets_Name.Location = New System.Drawing.Point(3, 3)
        Me.PBSets_Name.Name = "PBSets_Name"
        Me.PBSets_Name.Size = New System.Drawing.Size(34, 24)
        Me.PBSets_Name.TabIndex = 8
        Me.PBSets_Name.TabStop = False
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.Label11)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel11.Location = New System.Drawing.Point(43, 3)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(264, 24)
        Me.Panel11.TabIndex = 9
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(3, 6)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(35, 13)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Name"
        '
        'PBSets_Type
        '
        Me.PBSets_Type.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PBSets_Type.Location = New System.Drawing.Point(3, 33)
        Me.PBSets_Type.Name = "PBSets_Type"
        Me.PBSets_Type.Size = New System.Drawing.Size(34, 24)
        Me.PBSets_Type.TabIndex = 8
        Me.PBSets_Type.TabStop = False
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.Label12)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel12.Location = New System.Drawing.Point(43, 33)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(264, 24)
        Me.Panel12.TabIndex = 9
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(3, 6)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(25, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Typ"
        '
        'PBSets_Stats
        '
        Me.PBSets_Stats.BackColor = System.Drawing.Color.CornflowerBlue
        Me.PBSets_Stats.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PBSets_Stats.Location = New System.Drawing.Point(3, 63)
        Me.PBSets_Stats.Name = "PBSets_Stats"
        Me.PBSets_Stats.Size = New System.Drawing.Size(34, 24)
        Me.PBSets_Stats.TabIndex = 10
        Me.PBSets_Stats.TabStop = False
        '
        'PBSets_Muli
        '
        Me.PBSets_Muli.BackColor = System.Drawing.Color.Silver
        Me.PBSets_Muli.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PBSets_Muli.Location = New System.Drawing.Point(3, 93)
        Me.PBSets_Muli.Name = "PBSets_Muli"
        Me.PBSets_Muli.Size = New System.Drawing.Size(34, 24)
        Me.PBSets_Muli.TabIndex = 11
        Me.PBSets_Muli.TabStop = False
        '
        'GBRares
        '
        Me.GBRares.Controls.Add(Me.TableLayoutPanel2)
        Me.GBRares.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GBRares.Location = New System.Drawing.Point(363, 3)
        Me.GBRares.Name = "GBRares"
        Me.GBRares.Size = New System.Drawing.Size(174, 182)
        Me.GBRares.TabIndex = 8
        Me.GBRares.TabStop = False
        Me.GBRares.Text = "Rare Items"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 270.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Panel13, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel14, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.PBRares_Name, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel15, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.PBRares_Type, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel16, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.PBRares_Stats, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.PBRares_Muli, 0, 3)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 5
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(168, 163)
        Me.TableLayoutPanel2.TabIndex = 7
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.Label13)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel13.Location = New System.Drawing.Point(43, 93)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(264, 24)
        Me.Panel13.TabIndex = 10
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(3, 6)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(26, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Muli"
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.Label14)
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel14.Location = New System.Drawing.Point(43, 63)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(264, 24)
        Me.Panel14.TabIndex = 10
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(3, 6)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(31, 13)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Stats"
        '
        'PBRares_Name
        '
        Me.PBRares_Name.BackColor = System.Drawing.Color.Yellow
        Me.PBRares_Name.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PBRares_Name.Location = New System.Drawing.Point(3, 3)
        Me.PBRares_Name.Name = "PBRares_Name"
        Me.PBRares_Name.Size = New System.Drawing.Size(34, 24)
        Me.PBRares_Name.TabIndex = 8
        Me.PBRares_Name.TabStop = False
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.Label15)
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel15.Location = New System.Drawing.Point(43, 3)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(264, 24)
        Me.Panel15.TabIndex = 9
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(3, 6)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(35, 13)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Name"
        '
        'PBRares_Type
        '
        Me.PBRares_Type.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PBRares_Type.Location = New System.Drawing.Point(3, 33)
        Me.PBRares_Type.Name = "PBRares_Type"
        Me.PBRares_Type.Size = New System.Drawing.Size(34, 24)
        Me.PBRares_Type.TabIndex = 8
        Me.PBRares_Type.TabStop = False
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.Label16)
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel16.Location = New System.Drawing.Point(43, 33)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(264, 24)
        Me.Panel16.TabIndex = 9
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(3, 6)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(25, 13)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Typ"
        '
        'PBRares_Stats
        '
        Me.PBRares_Stats.BackColor = System.Drawing.Color.CornflowerBlue
        Me.PBRares_Stats.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PBRares_Stats.Location = New System.Drawing.Point(3, 63)
        Me.PBRares_Stats.Name = "PBRares_Stats"
        Me.PBRares_Stats.Size = New System.Drawing.Size(34, 24)
        Me.PBRares_Stats.TabIndex = 10
        Me.PBRares_Stats.TabStop = False
        '
        'PBRares_Muli
        '
        Me.PBRares_Muli.BackColor = System.Drawing.Color.Silver
        Me.PBRares_Muli.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PBRares_Muli.Location = New System.Drawing.Point(3, 93)
        Me.PBRares_Muli.Name = "PBRares_Muli"
        Me.PBRares_Muli.Size = New System.Drawing.Size(34, 24)
        Me.PBRares_Muli.TabIndex = 11
        Me.PBRares_Muli.TabStop = False
        '
        'GBUniques
        '
        Me.GBUniques.Controls.Add(Me.TLPFarben_Uniques)
        Me.GBUniques.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GBUniques.Location = New System.Drawing.Point(3, 3)
        Me.GBUniques.Name = "GBUniques"
        Me.GBUniques.Size = New System.Drawing.Size(174, 182)
        Me.GBUniques.TabIndex = 8
        Me.GBUniques.TabStop = False
        Me.GBUniques.Text = "Unique Items"
        '
        'TLPFarben_Uniques
        '
        Me.TLPFarben_Uniques.ColumnCount = 2
        Me.TLPFarben_Uniques.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TLPFarben_Uniques.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 270.0!))
        Me.TLPFarben_Uniques.Controls.Add(Me.Panel8, 1, 3)
        Me.TLPFarben_Uniques.Controls.Add(Me.Panel7, 1, 2)
        Me.TLPFarben_Uniques.Controls.Add(Me.PBUnique_Name, 0, 0)
        Me.TLPFarben_Uniques.Controls.Add(Me.Panel5, 1, 0)
        Me.TLPFarben_Uniques.Controls.Add(Me.PBUnique_Type, 0, 1)
        Me.TLPFarben_Uniques.Controls.Add(Me.Panel6, 1, 1)
        Me.TLPFarben_Uniques.Controls.Add(Me.PBUnique_Stats, 0, 2)
        Me.TLPFarben_Uniques.Controls.Add(Me.PBUnique_Muli, 0, 3)
        Me.TLPFarben_Uniques.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TLPFarben_Uniques.Location = New System.Drawing.Point(3, 16)
        Me.TLPFarben_Uniques.Name = "TLPFarben_Uniques"
        Me.TLPFarben_Uniques.RowCount = 5
        Me.TLPFarben_Uniques.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TLPFarben_Uniques.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TLPFarben_Uniques.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TLPFarben_Uniques.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TLPFarben_Uniques.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TLPFarben_Uniques.Size = New System.Drawing.Size(168, 163)
        Me.TLPFarben_Uniques.TabIndex = 7
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.Label8)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(43, 93)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(264, 24)
        Me.Panel8.TabIndex = 10
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(3, 6)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(26, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Muli"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Label7)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(43, 63)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(264, 24)
        Me.Panel7.TabIndex = 10
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(3, 6)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(31, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Stats"
        '
        'PBUnique_Name
        '
        Me.PBUnique_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.PBUnique_Name.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PBUnique_Name.Location = New System.Drawing.Point(3, 3)
        Me.PBUnique_Name.Name = "PBUnique_Name"
        Me.PBUnique_Name.Size = New System.Drawing.Size(34, 24)
        Me.PBUnique_Name.TabIndex = 8
        Me.PBUnique_Name.TabStop = False
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label5)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(43, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(264, 24)
        Me.Panel5.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(3, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(35, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Name"
        '
        'PBUnique_Type
        '
        Me.PBUnique_Type.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PBUnique_Type.Location = New System.Drawing.Point(3, 33)
        Me.PBUnique_Type.Name = "PBUnique_Type"
        Me.PBUnique_Type.Size = New System.Drawing.Size(34, 24)
        Me.PBUnique_Type.TabIndex = 8
        Me.PBUnique_Type.TabStop = False
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Label6)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(43, 33)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(264, 24)
        Me.Panel6.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(3, 6)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(25, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Typ"
        '
        'PBUnique_Stats
        '
        Me.PBUnique_Stats.BackColor = System.Drawing.Color.CornflowerBlue
        Me.PBUnique_Stats.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PBUnique_Stats.Location = New System.Drawing.Point(3, 63)
        Me.PBUnique_Stats.Name = "PBUnique_Stats"
        Me.PBUnique_Stats.Size = New System.Drawing.Size(34, 24)
        Me.PBUnique_Stats.TabIndex = 10
        Me.PBUnique_Stats.TabStop = False
        '
        'PBUnique_Muli
        '
        Me.PBUnique_Muli.BackColor = System.Drawing.Color.Silver
        Me.PBUnique_Muli.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PBUnique_Muli.Location = New System.Drawing.Point(3, 93)
        Me.PBUnique_Muli.Name = "PBUnique_Muli"
        Me.PBUnique_Muli.Size = New System.Drawing.Size(34, 24)
        Me.PBUnique_Muli.TabIndex = 11
        Me.PBUnique_Muli.TabStop = False
        '
        'GBWeisse
        '
        Me.GBWeisse.Controls.Add(Me.TableLayoutPanel5)
        Me.GBWeisse.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GBWeisse.Location = New System.Drawing.Point(363, 191)
        Me.GBWeisse.Name = "GBWeisse"
        Me.GBWeisse.Size = New System.Drawing.Size(174, 182)
        Me.GBWeisse.TabIndex = 8
        Me.GBWeisse.TabStop = False
        Me.GBWeisse.Text = "Weisse Items"
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 270.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.Panel25, 1, 3)
        Me.TableLayoutPanel5.Controls.Add(Me.Panel26, 1, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.PBWeisse_Name, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Panel27, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.PBWeisse_Type, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.Panel28, 1, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.PBWeisse_Stats, 0, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.PBWeisse_Muli, 0, 3)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 5
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(168, 163)
        Me.TableLayoutPanel5.TabIndex = 7
        '
        'Panel25
        '
        Me.Panel25.Controls.Add(Me.Label25)
        Me.Panel25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel25.Location = New System.Drawing.Point(43, 93)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(264, 24)
        Me.Panel25.TabIndex = 10
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(3, 6)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(26, 13)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "Muli"
        '
        'Panel26
        '
        Me.Panel26.Controls.Add(Me.Label26)
        Me.Panel26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel26.Location = New System.Drawing.Point(43, 63)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(264, 24)
        Me.Panel26.TabIndex = 10
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(3, 6)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(31, 13)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "Stats"
        '
        'PBWeisse_Name
        '
        Me.PBWeisse_Name.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PBWeisse_Name.Location = New System.Drawing.Point(3, 3)
        Me.PBWeisse_Name.Name = "PBWeisse_Name"
        Me.PBWeisse_Name.Size = New System.Drawing.Size(34, 24)
        Me.PBWeisse_Name.TabIndex = 8
        Me.PBWeisse_Name.TabStop = False
        '
        'Panel27
        '
        Me.Panel27.Controls.Add(Me.Label27)
        Me.Panel27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel27.Location = New System.Drawing.Point(43, 3)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(264, 24)
        Me.Panel27.TabIndex = 9
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(3, 6)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(35, 13)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "Name"
        '
        'PBWeisse_Type
        '
        Me.PBWeisse_Type.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PBWeisse_Type.Location = New System.Drawing.Point(3, 33)
        Me.PBWeisse_Type.Name = "PBWeisse_Type"
        Me.PBWeisse_Type.Size = New System.Drawing.Size(34, 24)
        Me.PBWeisse_Type.TabIndex = 8
        Me.PBWeisse_Type.TabStop = False
        '
        'Panel28
        '
        Me.Panel28.Controls.Add(Me.Label28)
        Me.Panel28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel28.Location = New System.Drawing.Point(43, 33)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(264, 24)
        Me.Panel28.TabIndex = 9
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(3, 6)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(25, 13)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "Typ"
        '
        'PBWeisse_Stats
        '
        Me.PBWeisse_Stats.BackColor = System.Drawing.Color.CornflowerBlue
        Me.PBWeisse_Stats.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PBWeisse_Stats.Location = New System.Drawing.Point(3, 63)
        Me.PBWeisse_Stats.Name = "PBWeisse_Stats"
        Me.PBWeisse_Stats.Size = New System.Drawing.Size(34, 24)
        Me.PBWeisse_Stats.TabIndex = 10
        Me.PBWeisse_Stats.TabStop = False
        '
        'PBWeisse_Muli
        '
        Me.PBWeisse_Muli.BackColor = System.Drawing.Color.Silver
        Me.PBWeisse_Muli.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PBWeisse_Muli.Location = New System.Drawing.Point(3, 93)
        Me.PBWeisse_Muli.Name = "PBWeisse_Muli"
        Me.PBWeisse_Muli.Size = New System.Drawing.Size(34, 24)
        Me.PBWeisse_Muli.TabIndex = 11
        Me.PBWeisse_Muli.TabStop = False
        '
        'GBGraue
        '
        Me.GBGraue.Controls.Add(Me.TableLayoutPanel4)
        Me.GBGraue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GBGraue.Location = New System.Drawing.Point(183, 191)
        Me.GBGraue.Name = "GBGraue"
        Me.GBGraue.Size = New System.Drawing.Size(174, 182)
        Me.GBGraue.TabIndex = 8
        Me.GBGraue.TabStop = False
        Me.GBGraue.Text = "Graue Items"
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 270.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.Panel21, 1, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.Panel22, 1, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.PBGraue_Name, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Panel23, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.PBGraue_Type, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Panel24, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.PBGraue_Stats, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.PBGraue_Muli, 0, 3)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 5
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(168, 163)
        Me.TableLayoutPanel4.TabIndex = 7
        '
        'Panel21
        '
        Me.Panel21.Controls.Add(Me.Label21)
        Me.Panel21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel21.Location = New System.Drawing.Point(43, 93)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(264, 24)
        Me.Panel21.TabIndex = 10
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(3, 6)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(26, 13)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Muli"
        '
        'Panel22
        '
        Me.Panel22.Controls.Add(Me.Label22)
        Me.Panel22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel22.Location = New System.Drawing.Point(43, 63)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(264, 24)
        Me.Panel22.TabIndex = 10
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(3, 6)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(31, 13)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "Stats"
        '
        'PBGraue_Name
        '
        Me.PBGraue_Name.BackColor = System.Drawing.Color.DarkGray
        Me.PBGraue_Name.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PBGraue_Name.Location = New System.Drawing.Point(3, 3)
        Me.PBGraue_Name.Name = "PBGraue_Name"
        Me.PBGraue_Name.Size = New System.Drawing.Size(34, 24)
        Me.PBGraue_Name.TabIndex = 8
        Me.PBGraue_Name.TabStop = False
        '
        'Panel23
        '
        Me.Panel23.Controls.Add(Me.Label23)
        Me.Panel23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel23.Location = New System.Drawing.Point(43, 3)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(264, 24)
        Me.Panel23.TabIndex = 9
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(3, 6)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(35, 13)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "Name"
        '
        'PBGraue_Type
        '
        Me.PBGraue_Type.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PBGraue_Type.Location = New System.Drawing.Point(3, 33)
        Me.PBGraue_Type.Name = "PBGraue_Type"
        Me.PBGraue_Type.Size = New System.Drawing.Size(34, 24)
        Me.PBGraue_Type.TabIndex = 8
        Me.PBGraue_Type.TabStop = False
        '
        'Panel24
        '
        Me.Panel24.Controls.Add(Me.Label24)
        Me.Panel24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel24.Location = New System.Drawing.Point(43, 33)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(264, 24)
        Me.Panel24.TabIndex = 9
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(3, 6)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(25, 13)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "Typ"
        '
        'PBGraue_Stats
        '
        Me.PBGraue_Stats.BackColor = System.Drawing.Color.CornflowerBlue
        Me.PBGraue_Stats.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PBGraue_Stats.Location = New System.Drawing.Point(3, 63)
        Me.PBGraue_Stats.Name = "PBGraue_Stats"
        Me.PBGraue_Stats.Size = New System.Drawing.Size(34, 24)
        Me.PBGraue_Stats.TabIndex = 10
        Me.PBGraue_Stats.TabStop = False
        '
        'PBGraue_Muli
        '
        Me.PBGraue_Muli.BackColor = System.Drawing.Color.Silver
        Me.PBGraue_Muli.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PBGraue_Muli.Location = New System.Drawing.Point(3, 93)
        Me.PBGraue_Muli.Name = "PBGraue_Muli"
        Me.PBGraue_Muli.Size = New System.Drawing.Size(34, 24)
        Me.PBGraue_Muli.TabIndex = 11
        Me.PBGraue_Muli.TabStop = False
        '
        'GBMagics
        '
        Me.GBMagics.Controls.Add(Me.TableLayoutPanel3)
        Me.GBMagics.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GBMagics.Location = New System.Drawing.Point(3, 191)
        Me.GBMagics.Name = "GBMagics"
        Me.GBMagics.Size = New System.Drawing.Size(174, 182)
        Me.GBMagics.TabIndex = 8
        Me.GBMagics.TabStop = False
        Me.GBMagics.Text = "Magic Items"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 270.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.Panel17, 1, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel18, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.PBMagics_Name, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel19, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.PBMagics_Type, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel20, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.PBMagics_Stats, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.PBMagics_Muli, 0, 3)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 5
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(168, 163)
        Me.TableLayoutPanel3.TabIndex = 7
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.Label17)
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel17.Location = New System.Drawing.Point(43, 93)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(264, 24)
        Me.Panel17.TabIndex = 10
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(3, 6)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(26, 13)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "Muli"
        '
        'Panel18
        '
        Me.Panel18.Controls.Add(Me.Label18)
        Me.Panel18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel18.Location = New System.Drawing.Point(43, 63)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(264, 24)
        Me.Panel18.TabIndex = 10
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(3, 6)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(31, 13)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "Stats"
        '
        'PBMagics_Name
        '
        Me.PBMagics_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(173, Byte), Integer))
        Me.PBMagics_Name.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PBMagics_Name.Location = New System.Drawing.Point(3, 3)
        Me.PBMagics_Name.Name = "PBMagics_Name"
        Me.PBMagics_Name.Size = New System.Drawing.Size(34, 24)
        Me.PBMagics_Name.TabIndex = 8
        Me.PBMagics_Name.TabStop = False
        '
        'Panel19
        '
        Me.Panel19.Controls.Add(Me.Label19)
        Me.Panel19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel19.Location = New System.Drawing.Point(43, 3)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(264, 24)
        Me.Panel19.TabIndex = 9
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(3, 6)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(35, 13)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "Name"
        '
        'PBMagics_Type
        '
        Me.PBMagics_Type.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PBMagics_Type.Location = New System.Drawing.Point(3, 33)
        Me.PBMagics_Type.Name = "PBMagics_Type"
        Me.PBMagics_Type.Size = New System.Drawing.Size(34, 24)
        Me.PBMagics_Type.TabIndex = 8
        Me.PBMagics_Type.TabStop = False
        '
        'Panel20
        '
        Me.Panel20.Controls.Add(Me.Label20)
        Me.Panel20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel20.Location = New System.Drawing.Point(43, 33)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(264, 24)
        Me.Panel20.TabIndex = 9
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(3, 6)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(25, 13)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "Typ"
        '
        'PBMagics_Stats
        '
        Me.PBMagics_Stats.BackColor = System.Drawing.Color.CornflowerBlue
        Me.PBMagics_Stats.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PBMagics_Stats.Location = New System.Drawing.Point(3, 63)
        Me.PBMagics_Stats.Name = "PBMagics_Stats"
        Me.PBMagics_Stats.Size = New System.Drawing.Size(34, 24)
        Me.PBMagics_Stats.TabIndex = 10
        Me.PBMagics_Stats.TabStop = False
        '
        'PBMagics_Muli
        '
        Me.PBMagics_Muli.BackColor = System.Drawing.Color.Silver
        Me.PBMagics_Muli.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PBMagics_Muli.Location = New System.Drawing.Point(3, 93)
        Me.PBMagics_Muli.Name = "PBMagics_Muli"
        Me.PBMagics_Muli.Size = New System.Drawing.Size(34, 24)
        Me.PBMagics_Muli.TabIndex = 11
        Me.PBMagics_Muli.TabStop = False
        '
        'GBCrafted
        '
        Me.GBCrafted.Controls.Add(Me.TableLayoutPanel6)
        Me.GBCrafted.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GBCrafted.Location = New System.Drawing.Point(3, 379)
        Me.GBCrafted.Name = "GBCrafted"
        Me.GBCrafted.Size = New System.Drawing.Size(174, 184)
        Me.GBCrafted.TabIndex = 8
        Me.GBCrafted.TabStop = False
        Me.GBCrafted.Text = "Crafted Items"
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 2
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 270.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.Panel29, 1, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.Panel30, 1, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.PBCrafted_Name, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.Panel31, 1, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.PBCrafted_Type, 0, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.Panel32, 1, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.PBCrafted_Stats, 0, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.PBCrafted_Muli, 0, 3)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 5
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(168, 165)
        Me.TableLayoutPanel6.TabIndex = 7
        '
        'Panel29
        '
        Me.Panel29.Controls.Add(Me.Label29)
        Me.Panel29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel29.Location = New System.Drawing.Point(43, 93)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(264, 24)
        Me.Panel29.TabIndex = 10
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(3, 6)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(26, 13)
        Me.Label29.TabIndex = 0
        Me.Label29.Text = "Muli"
        '
        'Panel30
        '
        Me.Panel30.Controls.Add(Me.Label30)
        Me.Panel30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel30.Location = New System.Drawing.Point(43, 63)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(264, 24)
        Me.Panel30.TabIndex = 10
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(3, 6)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(31, 13)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "Stats"
        '
        'PBCrafted_Name
        '
        Me.PBCrafted_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.PBCrafted_Name.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PBCrafted_Name.Location = New System.Drawing.Point(3, 3)
        Me.PBCrafted_Name.Name = "PBCrafted_Name"
        Me.PBCrafted_Name.Size = New System.Drawing.Size(34, 24)
        Me.PBCrafted_Name.TabIndex = 8
        Me.PBCrafted_Name.TabStop = False
        '
        'Panel31
        '
        Me.Panel31.Controls.Add(Me.Label31)
        Me.Panel31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel31.Location = New System.Drawing.Point(43, 3)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(264, 24)
        Me.Panel31.TabIndex = 9
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(3, 6)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(35, 13)
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "Name"
        '
        'PBCrafted_Type
        '
        Me.PBCrafted_Type.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PBCrafted_Type.Location = New System.Drawing.Point(3, 33)
        Me.PBCrafted_Type.Name = "PBCrafted_Type"
        Me.PBCrafted_Type.Size = New System.Drawing.Size(34, 24)
        Me.PBCrafted_Type.TabIndex = 8
        Me.PBCrafted_Type.TabStop = False
        '
        'Panel32
        '
        Me.Panel32.Controls.Add(Me.Label32)
        Me.Panel32.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel32.Location = New System.Drawing.Point(43, 33)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(264, 24)
        Me.Panel32.TabIndex = 9
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(3, 6)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(25, 13)
        Me.Label32.TabIndex = 0
        Me.Label32.Text = "Typ"
        '
        'PBCrafted_Stats
        '
        Me.PBCrafted_Stats.BackColor = System.Drawing.Color.CornflowerBlue
        Me.PBCrafted_Stats.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PBCrafted_Stats.Location = New System.Drawing.Point(3, 63)
        Me.PBCrafted_Stats.Name = "PBCrafted_Stats"
        Me.PBCrafted_Stats.Size = New System.Drawing.Size(34, 24)
        Me.PBCrafted_Stats.TabIndex = 10
        Me.PBCrafted_Stats.TabStop = False
        '
        'PBCrafted_Muli
        '
        Me.PBCrafted_Muli.BackColor = System.Drawing.Color.Silver
        Me.PBCrafted_Muli.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PBCrafted_Muli.Location = New System.Drawing.Point(3, 93)
        Me.PBCrafted_Muli.Name = "PBCrafted_Muli"
        Me.PBCrafted_Muli.Size = New System.Drawing.Size(34, 24)
        Me.PBCrafted_Muli.TabIndex = 11
        Me.PBCrafted_Muli.TabStop = False
        '
        'GBAllgemein
        '
        Me.GBAllgemein.Controls.Add(Me.TableLayoutPanel7)
        Me.GBAllgemein.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GBAllgemein.Location = New System.Drawing.Point(183, 379)
        Me.GBAllgemein.Name = "GBAllgemein"
        Me.GBAllgemein.Size = New System.Drawing.Size(174, 184)
        Me.GBAllgemein.TabIndex = 8
        Me.GBAllgemein.TabStop = False
        Me.GBAllgemein.Text = "Allgemein"
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.ColumnCount = 2
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 270.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.PBAllgemein_Comment, 0, 2)
        Me.TableLayoutPanel7.Controls.Add(Me.PBAllgemein_Standard, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.Panel35, 1, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.PBAllgemein_Separatoren, 0, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.Panel36, 1, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.Label33, 1, 2)
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 4
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(121, 125)
        Me.TableLayoutPanel7.TabIndex = 7
        '
        'PBAllgemein_Comment
        '
        Me.PBAllgemein_Comment.BackColor = System.Drawing.Color.Green
        Me.PBAllgemein_Comment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PBAllgemein_Comment.Location = New System.Drawing.Point(3, 63)
        Me.PBAllgemein_Comment.Name = "PBAllgemein_Comment"
        Me.PBAllgemein_Comment.Size = New System.Drawing.Size(34, 24)
        Me.PBAllgemein_Comment.TabIndex = 10
        Me.PBAllgemein_Comment.TabStop = False
        '
        'PBAllgemein_Standard
        '
        Me.PBAllgemein_Standard.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PBAllgemein_Standard.Location = New System.Drawing.Point(3, 3)
        Me.PBAllgemein_Standard.Name = "PBAllgemein_Standard"
        Me.PBAllgemein_Standard.Size = New System.Drawing.Size(34, 24)
        Me.PBAllgemein_Standard.TabIndex = 8
        Me.PBAllgemein_Standard.TabStop = False
        '
        'Panel35
        '
        Me.Panel35.Controls.Add(Me.Label35)
        Me.Panel35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel35.Location = New System.Drawing.Point(43, 3)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(264, 24)
        Me.Panel35.TabIndex = 9
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(3, 6)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(74, 13)
        Me.Label35.TabIndex = 0
        Me.Label35.Text = "Standard-Text"
        '
        'PBAllgemein_Separatoren
        '
        Me.PBAllgemein_Separatoren.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PBAllgemein_Separatoren.Location = New System.Drawing.Point(3, 33)
        Me.PBAllgemein_Separatoren.Name = "PBAllgemein_Separatoren"
        Me.PBAllgemein_Separatoren.Size = New System.Drawing.Size(34, 24)
        Me.PBAllgemein_Separatoren.TabIndex = 8
        Me.PBAllgemein_Separatoren.TabStop = False
        '
        'Panel36
        '
        Me.Panel36.Controls.Add(Me.Label36)
        Me.Panel36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel36.Location = New System.Drawing.Point(43, 33)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(264, 24)
        Me.Panel36.TabIndex = 9
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(3, 6)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(65, 13)
        Me.Label36.TabIndex = 0
        Me.Label36.Text = "Separatoren"
        '
        'Label33
        '
        Me.Label33.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(43, 68)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(51, 13)
        Me.Label33.TabIndex = 11
        Me.Label33.Text = "Comment"
        '
        'PRightTop
        '
        Me.PRightTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PRightTop.Location = New System.Drawing.Point(102, 0)
        Me.PRightTop.Name = "PRightTop"
        Me.PRightTop.Size = New System.Drawing.Size(540, 5)
        Me.PRightTop.TabIndex = 6
        '
        'PTabToolStrip
        '
        Me.PTabToolStrip.Controls.Add(Me.TabStrip)
        Me.PTabToolStrip.Controls.Add(Me.PLeftTop)
        Me.PTabToolStrip.Dock = System.Windows.Forms.DockStyle.Left
        Me.PTabToolStrip.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.PTabToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.PTabToolStrip.Name = "PTabToolStrip"
        Me.PTabToolStrip.Size = New System.Drawing.Size(102, 571)
        Me.PTabToolStrip.TabIndex = 1
        '
        'PLeftTop
        '
        Me.PLeftTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PLeftTop.Location = New System.Drawing.Point(0, 0)
        Me.PLeftTop.Name = "PLeftTop"
        Me.PLeftTop.Size = New System.Drawing.Size(102, 4)
        Me.PLeftTop.TabIndex = 6
        '
        'FShop_Shop_Edit
        '
        Me.AllowEndUserDocking = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(642, 571)
        Me.Controls.Add(Me.PMain)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FShop_Shop_Edit"
        Me.TabText = "Shop bearbeiten"
        Me.Text = "Shop bearbeiten"
        Me.TopMost = True
        Me.TLPAllgemein.ResumeLayout(False)
        Me.TLPAllgemein.PerformLayout()
        Me.Panel_Kategorie.ResumeLayout(False)
        Me.Panel_Kategorie.PerformLayout()
        Me.Panel_InhaltE2.ResumeLayout(False)
        Me.Panel_InhaltE2.PerformLayout()
        Me.Panel_InhaltE1.ResumeLayout(False)
        Me.Panel_InhaltE1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TLPLayout.ResumeLayout(False)
        Me.GBItemLayout.ResumeLayout(False)
        Me.GBItemLayout.PerformLayout()
        Me.TCLayout.ResumeLayout(False)
        Me.TPUniques.ResumeLayout(False)
        Me.TLPLayout_Uniques.ResumeLayout(False)
        Me.GBLayout_Uniques_Stats_Ausrichtung.ResumeLayout(False)
        Me.GBLayout_Uniques_Stats_Ausrichtung.PerformLayout()
        Me.GBLayout_Uniques_Layout.ResumeLayout(False)
        Me.GBLayout_Uniques_Layout.PerformLayout()
        Me.TPSets.ResumeLayout(False)
        Me.TLPLayout_Sets.ResumeLayout(False)
        Me.GBLayout_Sets_Stats_Ausrichtung.ResumeLayout(False)
        Me.GBLayout_Sets_Stats_Ausrichtung.PerformLayout()
        Me.GBLayout_Sets_Stats_Layout.ResumeLayout(False)
        Me.GBLayout_Sets_Stats_Layout.PerformLayout()
        Me.TPRares.ResumeLayout(False)
        Me.TLPLayout_Rares.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TPMagics.ResumeLayout(False)
        Me.TLPLayout_Magics.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TPGraue.ResumeLayout(False)
        Me.TLPLayout_Graue.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TPWeisse.ResumeLayout(False)
        Me.TLPLayout_Weisse.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.TPCrafted.ResumeLayout(False)
        Me.TLPLayout_Crafted.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.TPRWs.ResumeLayout(False)
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.GBLayout_RWs_Stats_Ausrichtung.ResumeLayout(False)
        Me.GBLayout_RWs_Stats_Ausrichtung.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GBGliederung.ResumeLayout(False)
        Me.TLPLayout_Gliederung.ResumeLayout(False)
        Me.GBLinks.ResumeLayout(False)
        Me.TLPLayout_Links.ResumeLayout(False)
        Me.TabStrip.ResumeLayout(False)
        Me.TabStrip.PerformLayout()
        Me.PMain.ResumeLayout(False)
        Me.TLPFarben.ResumeLayout(False)
        Me.GBSets.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        CType(Me.PBSets_Name, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        CType(Me.PBSets_Type, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        CType(Me.PBSets_Stats, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBSets_Muli, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBRares.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        CType(Me.PBRares_Name, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        CType(Me.PBRares_Type, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        CType(Me.PBRares_Stats, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBRares_Muli, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBUniques.ResumeLayout(False)
        Me.TLPFarben_Uniques.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.PBUnique_Name, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.PBUnique_Type, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.PBUnique_Stats, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBUnique_Muli, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBWeisse.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        Me.Panel26.ResumeLayout(False)
        Me.Panel26.PerformLayout()
        CType(Me.PBWeisse_Name, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        CType(Me.PBWeisse_Type, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel28.ResumeLayout(False)
        Me.Panel28.PerformLayout()
        CType(Me.PBWeisse_Stats, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBWeisse_Muli, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBGraue.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        CType(Me.PBGraue_Name, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel23.ResumeLayout(False)
        Me.Panel23.PerformLayout()
        CType(Me.PBGraue_Type, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        CType(Me.PBGraue_Stats, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBGraue_Muli, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBMagics.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        CType(Me.PBMagics_Name, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        CType(Me.PBMagics_Type, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        CType(Me.PBMagics_Stats, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBMagics_Muli, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBCrafted.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.Panel29.ResumeLayout(False)
        Me.Panel29.PerformLayout()
        Me.Panel30.ResumeLayout(False)
        Me.Panel30.PerformLayout()
        CType(Me.PBCrafted_Name, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel31.ResumeLayout(False)
        Me.Panel31.PerformLayout()
        CType(Me.PBCrafted_Type, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel32.ResumeLayout(False)
        Me.Panel32.PerformLayout()
        CType(Me.PBCrafted_Stats, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBCrafted_Muli, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBAllgemein.ResumeLayout(False)
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        CType(Me.PBAllgemein_Comment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBAllgemein_Standard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel35.ResumeLayout(False)
        Me.Panel35.PerformLayout()
        CType(Me.PBAllgemein_Separatoren, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel36.ResumeLayout(False)
        Me.Panel36.PerformLayout()
        Me.PTabToolStrip.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
