<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FSuche
    Inherits WeifenLuo.WinFormsUI.Docking.DockContent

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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FSuche))
        Me.DGVSucheItems = New System.Windows.Forms.DataGridView()
        Me.TSSuche = New System.Windows.Forms.ToolStrip()
        Me.TSTBSearch = New System.Windows.Forms.ToolStripTextBox()
        Me.TSBSearch = New System.Windows.Forms.ToolStripButton()
        CType(Me.DGVSucheItems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TSSuche.SuspendLayout()
        Me.SuspendLayout()
        '
        'DGVSucheItems
        '
        Me.DGVSucheItems.AllowDrop = True
        Me.DGVSucheItems.AllowUserToAddRows = False
        Me.DGVSucheItems.AllowUserToDeleteRows = False
        Me.DGVSucheItems.AllowUserToOrderColumns = True
        Me.DGVSucheItems.AllowUserToResizeRows = False
        Me.DGVSucheItems.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVSucheItems.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DGVSucheItems.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVSucheItems.DefaultCellStyle = DataGridViewCellStyle2
        Me.DGVSucheItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGVSucheItems.Location = New System.Drawing.Point(0, 25)
        Me.DGVSucheItems.Name = "DGVSucheItems"
        Me.DGVSucheItems.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVSucheItems.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DGVSucheItems.RowHeadersVisible = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.White
        Me.DGVSucheItems.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DGVSucheItems.Size = New System.Drawing.Size(342, 166)
        Me.DGVSucheItems.TabIndex = 1
        '
        'TSSuche
        '
        Me.TSSuche.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSTBSearch, Me.TSBSearch})
        Me.TSSuche.Location = New System.Drawing.Point(0, 0)
        Me.TSSuche.Name = "TSSuche"
        Me.TSSuche.Size = New System.Drawing.Size(342, 25)
        Me.TSSuche.TabIndex = 2
        '
        'TSTBSearch
        '
        Me.TSTBSearch.AutoSize = False
        Me.TSTBSearch.Name = "TSTBSearch"
        Me.TSTBSearch.Size = New System.Drawing.Size(100, 25)
        Me.TSTBSearch.ToolTipText = "Es wird nach allen Worten gesucht." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Um nach eine" & _
    "r genauen Wortanordnung zu suchen, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "müssen "" (Anfürungszeichen) verwendet werde" & _
    "n." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Beispiel: ""Nur Zauberin"""
        '
        'TSBSearch
        '
        Me.TSBSearch.Image = CType(resources.GetObject("TSBSearch.Image"), System.Drawing.Image)
        Me.TSBSearch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBSearch.Name = "TSBSearch"
        Me.TSBSearch.Size = New System.Drawing.Size(62, 22)
        Me.TSBSearch.Text = "Suchen"
        '
        'FSuche
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(342, 191)
        Me.Controls.Add(Me.DGVSucheItems)
        Me.Controls.Add(Me.TSSuche)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FSuche"
        Me.TabText = "Suche"
        Me.Text = "Suche"
        CType(Me.DGVSucheItems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TSSuche.ResumeLayout(False)
        Me.TSSuche.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DGVSucheItems As System.Windows.Forms.DataGridView
    Friend WithEvents TSSuche As System.Windows.Forms.ToolStrip
    Friend WithEvents TSTBSearch As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents TSBSearch As System.Windows.Forms.ToolStripButton
End Class
