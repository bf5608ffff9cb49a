<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GemsCount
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
        Me.DGVGems = New System.Windows.Forms.DataGridView()
        Me.Edelstein = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Anzahl = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DGVGems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DGVGems
        '
        Me.DGVGems.AllowUserToAddRows = False
        Me.DGVGems.AllowUserToDeleteRows = False
        Me.DGVGems.AllowUserToResizeRows = False
        Me.DGVGems.BackgroundColor = System.Drawing.Color.White
        Me.DGVGems.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVGems.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Edelstein, Me.Anzahl})
        Me.DGVGems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGVGems.Location = New System.Drawing.Point(0, 0)
        Me.DGVGems.Name = "DGVGems"
        Me.DGVGems.ReadOnly = True
        Me.DGVGems.RowHeadersVisible = False
        Me.DGVGems.Size = New System.Drawing.Size(284, 361)
        Me.DGVGems.TabIndex = 0
        '
        'Edelstein
        '
        Me.Edelstein.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Edelstein.HeaderText = "Edelstein"
        Me.Edelstein.Name = "Edelstein"
        Me.Edelstein.ReadOnly = True
        '
        'Anzahl
        '
        Me.Anzahl.HeaderText = "Anzahl"
        Me.Anzahl.Name = "Anzahl"
        Me.Anzahl.ReadOnly = True
        Me.Anzahl.Width = 70
        '
        'GemsCount
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 361)
        Me.Controls.Add(Me.DGVGems)
        Me.Name = "GemsCount"
        Me.Text = "perfekte Edelsteine"
        CType(Me.DGVGems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DGVGems As System.Windows.Forms.DataGridView
    Friend WithEvents Edelstein As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Anzahl As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
