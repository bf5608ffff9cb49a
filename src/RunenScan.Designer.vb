<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RunenScan
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RunenScan))
        Me.DGVRunenCount = New System.Windows.Forms.DataGridView()
        Me.Rune = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Anzahl = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MainScanButton = New System.Windows.Forms.Button()
        Me.CBRunen = New System.Windows.Forms.CheckBox()
        Me.CBPGM = New System.Windows.Forms.CheckBox()
        Me.CubeButton = New System.Windows.Forms.Button()
        Me.OKButton = New System.Windows.Forms.Button()
        Me.CancleButton = New System.Windows.Forms.Button()
        Me.LStatus = New System.Windows.Forms.Label()
        CType(Me.DGVRunenCount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DGVRunenCount
        '
        Me.DGVRunenCount.AllowUserToAddRows = False
        Me.DGVRunenCount.AllowUserToDeleteRows = False
        Me.DGVRunenCount.AllowUserToOrderColumns = True
        Me.DGVRunenCount.AllowUserToResizeRows = False
        Me.DGVRunenCount.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVRunenCount.BackgroundColor = System.Drawing.Color.White
        Me.DGVRunenCount.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVRunenCount.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Rune, Me.Anzahl})
        Me.DGVRunenCount.Location = New System.Drawing.Point(12, 12)
        Me.DGVRunenCount.Name = "DGVRunenCount"
        Me.DGVRunenCount.RowHeadersVisible = False
        Me.DGVRunenCount.Size = New System.Drawing.Size(416, 259)
        Me.DGVRunenCount.TabIndex = 2
        '
        'Rune
        '
        Me.Rune.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Rune.HeaderText = "Item"
        Me.Rune.Name = "Rune"
        Me.Rune.ReadOnly = True
        '
        'Anzahl
        '
        Me.Anzahl.HeaderText = "Anzahl"
        Me.Anzahl.Name = "Anzahl"
        Me.Anzahl.ReadOnly = True
        '
        'MainScanButton
        '
        Me.MainScanButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MainScanButton.Location = New System.Drawing.Point(12, 313)
        Me.MainScanButton.Name = "MainScanButton"
        Me.MainScanButton.Size = New System.Drawing.Size(75, 23)
        Me.MainScanButton.TabIndex = 3
        Me.MainScanButton.Text = "Truhe/Inv."
        Me.MainScanButton.UseVisualStyleBackColor = True
        '
        'CBRunen
        '
        Me.CBRunen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CBRunen.AutoSize = True
        Me.CBRunen.Location = New System.Drawing.Point(200, 319)
        Me.CBRunen.Name = "CBRunen"
        Me.CBRunen.Size = New System.Drawing.Size(102, 17)
        Me.CBRunen.TabIndex = 4
        Me.CBRunen.Text = "Runen scannen"
        Me.CBRunen.UseVisualStyleBackColor = True
        '
        'CBPGM
        '
        Me.CBPGM.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CBPGM.AutoSize = True
        Me.CBPGM.Location = New System.Drawing.Point(200, 296)
        Me.CBPGM.Name = "CBPGM"
        Me.CBPGM.Size = New System.Drawing.Size(101, 17)
        Me.CBPGM.TabIndex = 5
        Me.CBPGM.Text = "PGM's scannen"
        Me.CBPGM.UseVisualStyleBackColor = True
        '
        'CubeButton
        '
        Me.CubeButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CubeButton.Location = New System.Drawing.Point(93, 313)
        Me.CubeButton.Name = "CubeButton"
        Me.CubeButton.Size = New System.Drawing.Size(75, 23)
        Me.CubeButton.TabIndex = 6
        Me.CubeButton.Text = "Cube"
        Me.CubeButton.UseVisualStyleBackColor = True
        '
        'OKButton
        '
        Me.OKButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OKButton.Location = New System.Drawing.Point(353, 313)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.Size = New System.Drawing.Size(75, 23)
        Me.OKButton.TabIndex = 7
        Me.OKButton.Text = "Speichern"
        Me.OKButton.UseVisualStyleBackColor = True
        '
        'CancleButton
        '
        Me.CancleButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CancleButton.Location = New System.Drawing.Point(353, 284)
        Me.CancleButton.Name = "CancleButton"
        Me.CancleButton.Size = New System.Drawing.Size(75, 23)
        Me.CancleButton.TabIndex = 8
        Me.CancleButton.Text = "Abbrechen"
        Me.CancleButton.UseVisualStyleBackColor = True
        '
        'LStatus
        '
        Me.LStatus.AutoSize = True
        Me.LStatus.Location = New System.Drawing.Point(12, 284)
        Me.LStatus.Name = "LStatus"
        Me.LStatus.Size = New System.Drawing.Size(70, 13)
        Me.LStatus.TabIndex = 9
        Me.LStatus.Text = "Status: Bereit"
        '
        'RunenScan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(437, 348)
        Me.Controls.Add(Me.LStatus)
        Me.Controls.Add(Me.CancleButton)
        Me.Controls.Add(Me.OKButton)
        Me.Controls.Add(Me.CubeButton)
        Me.Controls.Add(Me.CBPGM)
        Me.Controls.Add(Me.CBRunen)
        Me.Controls.Add(Me.MainScanButton)
        Me.Controls.Add(Me.DGVRunenCount)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(445, 382)
        Me.Name = "RunenScan"
        Me.Text = "Scan des ganzen Screens"
        CType(Me.DGVRunenCount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DGVRunenCount As System.Windows.Forms.DataGridView
    Friend WithEvents MainScanButton As System.Windows.Forms.Button
    Friend WithEvents CBRunen As System.Windows.Forms.CheckBox
    Friend WithEvents CBPGM As System.Windows.Forms.CheckBox
    Friend WithEvents CubeButton As System.Windows.Forms.Button
    Friend WithEvents OKButton As System.Windows.Forms.Button
    Friend WithEvents CancleButton As System.Windows.Forms.Button
    Friend WithEvents Rune As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Anzahl As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LStatus As System.Windows.Forms.Label
End Class
