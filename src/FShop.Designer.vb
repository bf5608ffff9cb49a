<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FShop
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FShop))
        Me.DPMain = New WeifenLuo.WinFormsUI.Docking.DockPanel
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.DateiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NeuerShopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SpeichernToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AllesSpeichernToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.SchließenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AnsichtToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShopsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VerfügbareItemsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FilterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SucheToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMI_NeuFunktion = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.TSBNewShop = New System.Windows.Forms.ToolStripButton
        Me.TSBSave = New System.Windows.Forms.ToolStripButton
        Me.TSBSaveAll = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.TSBShops = New System.Windows.Forms.ToolStripButton
        Me.TSBVerfuegbareItems = New System.Windows.Forms.ToolStripButton
        Me.TSBFilter = New System.Windows.Forms.ToolStripButton
        Me.TSBSuche = New System.Windows.Forms.ToolStripButton
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.DateTimePicker = New System.Windows.Forms.DateTimePicker
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DPMain
        '
        Me.DPMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DPMain.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        Me.DPMain.Location = New System.Drawing.Point(0, 49)
        Me.DPMain.Name = "DPMain"
        Me.DPMain.Size = New System.Drawing.Size(907, 452)
        Me.DPMain.TabIndex = 6
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DateiToolStripMenuItem, Me.AnsichtToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(907, 24)
        Me.MenuStrip1.TabIndex = 9
        Me.MenuStrip1.Text = "MSMain"
        '
        'DateiToolStripMenuItem
        '
        Me.DateiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NeuerShopToolStripMenuItem, Me.SpeichernToolStripMenuItem, Me.AllesSpeichernToolStripMenuItem, Me.ToolStripSeparator1, Me.SchließenToolStripMenuItem})
        Me.DateiToolStripMenuItem.Name = "DateiToolStripMenuItem"
        Me.DateiToolStripMenuItem.Size = New System.Drawing.Size(46, 20)
        Me.DateiToolStripMenuItem.Text = "Datei"
        '
        'NeuerShopToolStripMenuItem
        '
        Me.NeuerShopToolStripMenuItem.Image = CType(resources.GetObject("NeuerShopToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NeuerShopToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.NeuerShopToolStripMenuItem.Name = "NeuerShopToolStripMenuItem"
        Me.NeuerShopToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.NeuerShopToolStripMenuItem.Text = "Neuer Shop"
        '
        'SpeichernToolStripMenuItem
        '
        Me.SpeichernToolStripMenuItem.Enabled = False
        Me.SpeichernToolStripMenuItem.Image = CType(resources.GetObject("SpeichernToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SpeichernToolStripMenuItem.Name = "SpeichernToolStripMenuItem"
        Me.SpeichernToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.SpeichernToolStripMenuItem.Text = "Speichern"
        '
        'AllesSpeichernToolStripMenuItem
        '
        Me.AllesSpeichernToolStripMenuItem.Image = CType(resources.GetObject("AllesSpeichernToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AllesSpeichernToolStripMenuItem.Name = "AllesSpeichernToolStripMenuItem"
        Me.AllesSpeichernToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.AllesSpeichernToolStripMenuItem.Text = "Alles Speichern"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(151, 6)
        '
        'SchließenToolStripMenuItem
        '
        Me.SchließenToolStripMenuItem.Image = CType(resources.GetObject("SchließenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SchließenToolStripMenuItem.Name = "SchließenToolStripMenuItem"
        Me.SchließenToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.SchließenToolStripMenuItem.Text = "Schließen"
        '
        'AnsichtToolStripMenuItem
        '
        Me.AnsichtToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShopsToolStripMenuItem, Me.VerfügbareItemsToolStripMenuItem, Me.FilterToolStripMenuItem, Me.SucheToolStripMenuItem, Me.TSMI_NeuFunktion})
        Me.AnsichtToolStripMenuItem.Name = "AnsichtToolStripMenuItem"
        Me.AnsichtToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.AnsichtToolStripMenuItem.Text = "Ansicht"
        '
        'ShopsToolStripMenuItem
        '
        Me.ShopsToolStripMenuItem.Checked = True
        Me.ShopsToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ShopsToolStripMenuItem.Image = CType(resources.GetObject("ShopsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ShopsToolStripMenuItem.Name = "ShopsToolStripMenuItem"
        Me.ShopsToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.ShopsToolStripMenuItem.Text = "Shops"
        '
        'VerfügbareItemsToolStripMenuItem
        '
        Me.VerfügbareItemsToolStripMenuItem.Checked = True
        Me.VerfügbareItemsToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.VerfügbareItemsToolStripMenuItem.Image = CType(resources.GetObject("VerfügbareItemsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.VerfügbareItemsToolStripMenuItem.Name = "VerfügbareItemsToolStripMenuItem"
        Me.VerfügbareItemsToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.VerfügbareItemsToolStripMenuItem.Text = "Verfügbare Items"
        '
        'FilterToolStripMenuItem
        '
        Me.FilterToolStripMenuItem.Image = CType(resources.GetObject("FilterToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FilterToolStripMenuItem.Name = "FilterToolStripMenuItem"
        Me.FilterToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.FilterToolStripMenuItem.Text = "Filter"
        '
        'SucheToolStripMenuItem
        '
        Me.SucheToolStripMenuItem.Checked = True
        Me.SucheToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SucheToolStripMenuItem.Image = CType(resources.GetObject("SucheToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SucheToolStripMenuItem.Name = "SucheToolStripMenuItem"
        Me.SucheToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.SucheToolStripMenuItem.Text = "Suche"
        '
        'TSMI_NeuFunktion
        '
        Me.TSMI_NeuFunktion.Name = "TSMI_NeuFunktion"
        Me.TSMI_NeuFunktion.Size = New System.Drawing.Size(163, 22)
        Me.TSMI_NeuFunktion.Text = "(neu)-Funktion"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSBNewShop, Me.TSBSave, Me.TSBSaveAll, Me.ToolStripSeparator2, Me.TSBShops, Me.TSBVerfuegbareItems, Me.TSBFilter, Me.TSBSuche})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(907, 25)
        Me.ToolStrip1.TabIndex = 10
        Me.ToolStrip1.Text = "TSMain"
        '
        'TSBNewShop
        '
        Me.TSBNewShop.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBNewShop.Image = CType(resources.GetObject("TSBNewShop.Image"), System.Drawing.Image)
        Me.TSBNewShop.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSBNewShop.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBNewShop.Name = "TSBNewShop"
        Me.TSBNewShop.Size = New System.Drawing.Size(23, 22)
        Me.TSBNewShop.Text = "Neuer Shop"
        '
        'TSBSave
        '
        Me.TSBSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBSave.Enabled = False
        Me.TSBSave.Image = CType(resources.GetObject("TSBSave.Image"), System.Drawing.Image)
        Me.TSBSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBSave.Name = "TSBSave"
        Me.TSBSave.Size = New System.Drawing.Size(23, 22)
        Me.TSBSave.Text = "Speichern"
        '
        'TSBSaveAll
        '
        Me.TSBSaveAll.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBSaveAll.Image = CType(resources.GetObject("TSBSaveAll.Image"), System.Drawing.Image)
        Me.TSBSaveAll.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBSaveAll.Name = "TSBSaveAll"
        Me.TSBSaveAll.Size = New System.Drawing.Size(23, 22)
        Me.TSBSaveAll.Text = "Alles Speichern"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'TSBShops
        '
        Me.TSBShops.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBShops.Image = CType(resources.GetObject("TSBShops.Image"), System.Drawing.Image)
        Me.TSBShops.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBShops.Name = "TSBShops"
        Me.TSBShops.Size = New System.Drawing.Size(23, 22)
        Me.TSBShops.Text = "Shops"
        '
        'TSBVerfuegbareItems
        '
        Me.TSBVerfuegbareItems.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBVerfuegbareItems.Image = CType(resources.GetObject("TSBVerfuegbareItems.Image"), System.Drawing.Image)
        Me.TSBVerfuegbareItems.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBVerfuegbareItems.Name = "TSBVerfuegbareItems"
        Me.TSBVerfuegbareItems.Size = New System.Drawing.Size(23, 22)
        Me.TSBVerfuegbareItems.Text = "Verfügbare Items"
        '
        'TSBFilter
        '
        Me.TSBFilter.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBFilter.Image = CType(resources.GetObject("TSBFilter.Image"), System.Drawing.Image)
        Me.TSBFilter.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBFilter.Name = "TSBFilter"
        Me.TSBFilter.Size = New System.Drawing.Size(23, 22)
        Me.TSBFilter.Text = "Filter"
        '
        'TSBSuche
        '
        Me.TSBSuche.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBSuche.Image = CType(resources.GetObject("TSBSuche.Image"), System.Drawing.Image)
        Me.TSBSuche.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBSuche.Name = "TSBSuche"
        Me.TSBSuche.Size = New System.Drawing.Size(23, 22)
        Me.TSBSuche.Text = "Suche"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 501)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(907, 22)
        Me.StatusStrip1.TabIndex = 12
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'DateTimePicker
        '
        Me.DateTimePicker.Location = New System.Drawing.Point(178, 26)
        Me.DateTimePicker.MinDate = New Date(2009, 1, 1, 0, 0, 0, 0)
        Me.DateTimePicker.Name = "DateTimePicker"
        Me.DateTimePicker.Size = New System.Drawing.Size(200, 20)
        Me.DateTimePicker.TabIndex = 14
        Me.DateTimePicker.Value = New Date(2009, 11, 5, 0, 0, 0, 0)
        '
        'FShop
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(907, 523)
        Me.Controls.Add(Me.DateTimePicker)
        Me.Controls.Add(Me.DPMain)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "FShop"
        Me.Text = "Shop-Verwaltung"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DPMain As WeifenLuo.WinFormsUI.Docking.DockPanel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents DateiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SchließenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AnsichtToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShopsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerfügbareItemsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NeuerShopToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpeichernToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SucheToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSBNewShop As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSBSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSBSaveAll As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSBShops As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSBVerfuegbareItems As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSBSuche As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents AllesSpeichernToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSBFilter As System.Windows.Forms.ToolStripButton
    Friend WithEvents FilterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents TSMI_NeuFunktion As System.Windows.Forms.ToolStripMenuItem
End Class
