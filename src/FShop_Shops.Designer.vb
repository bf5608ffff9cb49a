<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FShop_Shops
    Inherits WeifenLuo.WinFormsUI.Docking.DockContent

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FShop_Shops))
        Me.DGVShops = New System.Windows.Forms.DataGridView()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.TSBShop_New = New System.Windows.Forms.ToolStripButton()
        Me.TSBShop_Delete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSBShop_Properties = New System.Windows.Forms.ToolStripButton()
        Me.TSBShopItems = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSBGenerateShop = New System.Windows.Forms.ToolStripButton()
        Me.CMS_DGVShops = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.EigenschaftenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ItemsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ShopGenerierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.LöschenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.DGVShops, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.CMS_DGVShops.SuspendLayout()
        Me.SuspendLayout()
        '
        'DGVShops
        '
        Me.DGVShops.AllowUserToAddRows = False
        Me.DGVShops.AllowUserToDeleteRows = False
        Me.DGVShops.AllowUserToResizeColumns = False
        Me.DGVShops.AllowUserToResizeRows = False
        Me.DGVShops.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGVShops.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVShops.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DGVShops.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVShops.ColumnHeadersVisible = False
        Me.DGVShops.ContextMenuStrip = Me.CMS_DGVShops
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVShops.DefaultCellStyle = DataGridViewCellStyle2
        Me.DGVShops.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGVShops.Location = New System.Drawing.Point(0, 25)
        Me.DGVShops.MultiSelect = False
        Me.DGVShops.Name = "DGVShops"
        Me.DGVShops.ReadOnly = True
        Me.DGVShops.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVShops.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DGVShops.RowHeadersVisible = False
        Me.DGVShops.Size = New System.Drawing.Size(266, 111)
        Me.DGVShops.TabIndex = 6
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSBShop_New, Me.TSBShop_Delete, Me.ToolStripSeparator1, Me.TSBShop_Properties, Me.TSBShopItems, Me.ToolStripSeparator2, Me.TSBGenerateShop})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(266, 25)
        Me.ToolStrip1.TabIndex = 7
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'TSBShop_New
        '
        Me.TSBShop_New.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBShop_New.Image = CType(resources.GetObject("TSBShop_New.Image"), System.Drawing.Image)
        Me.TSBShop_New.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSBShop_New.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBShop_New.Name = "TSBShop_New"
        Me.TSBShop_New.Size = New System.Drawing.Size(23, 22)
        Me.TSBShop_New.Text = "Neuer Shop"
        '
        'TSBShop_Delete
        '
        Me.TSBShop_Delete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBShop_Delete.Image = CType(resources.GetObject("TSBShop_Delete.Image"), System.Drawing.Image)
        Me.TSBShop_Delete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBShop_Delete.Name = "TSBShop_Delete"
        Me.TSBShop_Delete.Size = New System.Drawing.Size(23, 22)
        Me.TSBShop_Delete.Text = "Shop(s) Löschen"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'TSBShop_Properties
        '
        Me.TSBShop_Properties.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBShop_Properties.Image = CType(resources.GetObject("TSBShop_Properties.Image"), System.Drawing.Image)
        Me.TSBShop_Properties.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBShop_Properties.Name = "TSBShop_Properties"
        Me.TSBShop_Properties.Size = New System.Drawing.Size(23, 22)
        Me.TSBShop_Properties.Text = "Shop-Eigenschaften"
        '
        'TSBShopItems
        '
        Me.TSBShopItems.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBShopItems.Image = CType(resources.GetObject("TSBShopItems.Image"), System.Drawing.Image)
        Me.TSBShopItems.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBShopItems.Name = "TSBShopItems"
        Me.TSBShopItems.Size = New System.Drawing.Size(23, 22)
        Me.TSBShopItems.Text = "Shop-Items"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'TSBGenerateShop
        '
        Me.TSBGenerateShop.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBGenerateShop.Image = CType(resources.GetObject("TSBGenerateShop.Image"), System.Drawing.Image)
        Me.TSBGenerateShop.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBGenerateShop.Name = "TSBGenerateShop"
        Me.TSBGenerateShop.Size = New System.Drawing.Size(23, 22)
        Me.TSBGenerateShop.Text = "Shop generieren"
        '
        'CMS_DGVShops
        '
        Me.CMS_DGVShops.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EigenschaftenToolStripMenuItem, Me.ItemsToolStripMenuItem, Me.ToolStripSeparator3, Me.ShopGenerierenToolStripMenuItem, Me.ToolStripSeparator4, Me.LöschenToolStripMenuItem})
        Me.CMS_DGVShops.Name = "CMS_DGVShops"
        Me.CMS_DGVShops.Size = New System.Drawing.Size(165, 104)
        '
        'EigenschaftenToolStripMenuItem
        '
        Me.EigenschaftenToolStripMenuItem.Image = CType(resources.GetObject("EigenschaftenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EigenschaftenToolStripMenuItem.Name = "EigenschaftenToolStripMenuItem"
        Me.EigenschaftenToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.EigenschaftenToolStripMenuItem.Text = "Eigenschaften"
        '
        'ItemsToolStripMenuItem
        '
        Me.ItemsToolStripMenuItem.Image = CType(resources.GetObject("ItemsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ItemsToolStripMenuItem.Name = "ItemsToolStripMenuItem"
        Me.ItemsToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.ItemsToolStripMenuItem.Text = "Items"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(161, 6)
        '
        'ShopGenerierenToolStripMenuItem
        '
        Me.ShopGenerierenToolStripMenuItem.Image = CType(resources.GetObject("ShopGenerierenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ShopGenerierenToolStripMenuItem.Name = "ShopGenerierenToolStripMenuItem"
        Me.ShopGenerierenToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.ShopGenerierenToolStripMenuItem.Text = "Shop generieren"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(161, 6)
        '
        'LöschenToolStripMenuItem
        '
        Me.LöschenToolStripMenuItem.Image = CType(resources.GetObject("LöschenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LöschenToolStripMenuItem.Name = "LöschenToolStripMenuItem"
        Me.LöschenToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.LöschenToolStripMenuItem.Text = "Löschen"
        '
        'FShop_Shops
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(266, 136)
        Me.Controls.Add(Me.DGVShops)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FShop_Shops"
        Me.TabText = "FShop_Shops"
        Me.Text = "FShop_Shops"
        Me.TopMost = True
        CType(Me.DGVShops, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.CMS_DGVShops.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DGVShops As DataGridView
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents TSBShop_New As ToolStripButton
    Friend WithEvents TSBShop_Delete As ToolStripButton
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents TSBShop_Properties As ToolStripButton
    Friend WithEvents TSBGenerateShop As ToolStripButton
    Friend WithEvents TSBShopItems As ToolStripButton
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents CMS_DGVShops As ContextMenuStrip
    Friend WithEvents EigenschaftenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ItemsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents ShopGenerierenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents LöschenToolStripMenuItem As ToolStripMenuItem
End Class
