<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KeysCount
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
        Me.DGVKeys = New System.Windows.Forms.DataGridView()
        Me.Key = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Anzahl = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DGVKeys, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DGVKeys
        '
        Me.DGVKeys.AllowUserToAddRows = False
        Me.DGVKeys.AllowUserToDeleteRows = False
        Me.DGVKeys.AllowUserToResizeRows = False
        Me.DGVKeys.BackgroundColor = System.Drawing.Color.White
        Me.DGVKeys.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVKeys.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Key, Me.Anzahl})
        Me.DGVKeys.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGVKeys.Location = New System.Drawing.Point(0, 0)
        Me.DGVKeys.Name = "DGVKeys"
        Me.DGVKeys.ReadOnly = True
        Me.DGVKeys.RowHeadersVisible = False
        Me.DGVKeys.Size = New System.Drawing.Size(284, 361)
        Me.DGVKeys.TabIndex = 0
        '
        'Key
        '
        Me.Key.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Key.HeaderText = "Key/Organ"
        Me.Key.Name = "Key"
        Me.Key.ReadOnly = True
        '
        'Anzahl
        '
        Me.Anzahl.HeaderText = "Anzahl"
        Me.Anzahl.Name = "Anzahl"
        Me.Anzahl.ReadOnly = True
        Me.Anzahl.Width = 70
        '
        'KeysCount
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 361)
        Me.Controls.Add(Me.DGVKeys)
        Me.Name = "KeysCount"
        Me.Text = "Keys/Organe"
        CType(Me.DGVKeys, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DGVKeys As System.Windows.Forms.DataGridView
    Friend WithEvents Key As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Anzahl As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
