<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RunenCount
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
        Me.DGVRunen = New System.Windows.Forms.DataGridView()
        Me.Rune = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Anzahl = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DGVRunen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DGVRunen
        '
        Me.DGVRunen.AllowUserToAddRows = False
        Me.DGVRunen.AllowUserToDeleteRows = False
        Me.DGVRunen.AllowUserToResizeRows = False
        Me.DGVRunen.BackgroundColor = System.Drawing.Color.White
        Me.DGVRunen.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVRunen.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Rune, Me.Anzahl})
        Me.DGVRunen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGVRunen.Location = New System.Drawing.Point(0, 0)
        Me.DGVRunen.Name = "DGVRunen"
        Me.DGVRunen.ReadOnly = True
        Me.DGVRunen.RowHeadersVisible = False
        Me.DGVRunen.Size = New System.Drawing.Size(284, 361)
        Me.DGVRunen.TabIndex = 0
        '
        'Rune
        '
        Me.Rune.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Rune.HeaderText = "Rune"
        Me.Rune.Name = "Rune"
        Me.Rune.ReadOnly = True
        '
        'Anzahl
        '
        Me.Anzahl.HeaderText = "Anzahl"
        Me.Anzahl.Name = "Anzahl"
        Me.Anzahl.ReadOnly = True
        Me.Anzahl.Width = 70
        '
        'RunenCount
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 361)
        Me.Controls.Add(Me.DGVRunen)
        Me.Name = "RunenCount"
        Me.Text = "Runen"
        CType(Me.DGVRunen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DGVRunen As System.Windows.Forms.DataGridView
    Friend WithEvents Rune As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Anzahl As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
