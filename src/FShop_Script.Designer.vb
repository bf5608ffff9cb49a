<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FShop_Script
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FShop_Script))
        Me.TBScript = New System.Windows.Forms.TextBox()
        Me.CMSScript = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TSMHTML = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSMCopyToClipboard = New System.Windows.Forms.ToolStripMenuItem()
        Me.InZwischenablageKopierenUndTimestampSetzenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMSScript.SuspendLayout()
        Me.SuspendLayout()
        '
        'TBScript
        '
        Me.TBScript.ContextMenuStrip = Me.CMSScript
        Me.TBScript.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBScript.Location = New System.Drawing.Point(0, 0)
        Me.TBScript.Multiline = True
        Me.TBScript.Name = "TBScript"
        Me.TBScript.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TBScript.Size = New System.Drawing.Size(292, 271)
        Me.TBScript.TabIndex = 0
        Me.TBScript.WordWrap = False
        '
        'CMSScript
        '
        Me.CMSScript.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMHTML, Me.ToolStripSeparator1, Me.TSMCopyToClipboard, Me.InZwischenablageKopierenUndTimestampSetzenToolStripMenuItem})
        Me.CMSScript.Name = "CMSScript"
        Me.CMSScript.Size = New System.Drawing.Size(345, 98)
        '
        'TSMHTML
        '
        Me.TSMHTML.Name = "TSMHTML"
        Me.TSMHTML.Size = New System.Drawing.Size(344, 22)
        Me.TSMHTML.Text = "Vorschau"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(341, 6)
        '
        'TSMCopyToClipboard
        '
        Me.TSMCopyToClipboard.Name = "TSMCopyToClipboard"
        Me.TSMCopyToClipboard.Size = New System.Drawing.Size(344, 22)
        Me.TSMCopyToClipboard.Text = "In Zwischenablage kopieren"
        '
        'InZwischenablageKopierenUndTimestampSetzenToolStripMenuItem
        '
        Me.InZwischenablageKopierenUndTimestampSetzenToolStripMenuItem.Name = "InZwischenablageKopierenUndTimestampSetzenToolStripMenuItem"
        Me.InZwischenablageKopierenUndTimestampSetzenToolStripMenuItem.Size = New System.Drawing.Size(344, 22)
        Me.InZwischenablageKopierenUndTimestampSetzenToolStripMenuItem.Text = "In Zwischenablage kopieren und Timestamp setzen"
        '
        'FShop_Script
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 271)
        Me.Controls.Add(Me.TBScript)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FShop_Script"
        Me.TabText = "FShopScript"
        Me.Text = "FShopScript"
        Me.CMSScript.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TBScript As System.Windows.Forms.TextBox
    Friend WithEvents CMSScript As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TSMHTML As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSMCopyToClipboard As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InZwischenablageKopierenUndTimestampSetzenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
