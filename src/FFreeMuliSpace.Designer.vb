<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FFreeMuliSpace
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
        Me.DGVMuliSpace = New System.Windows.Forms.DataGridView()
        Me.Muli = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Belegt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Frei = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DGVMuliSpace, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DGVMuliSpace
        '
        Me.DGVMuliSpace.AllowUserToAddRows = False
        Me.DGVMuliSpace.AllowUserToDeleteRows = False
        Me.DGVMuliSpace.AllowUserToResizeRows = False
        Me.DGVMuliSpace.BackgroundColor = System.Drawing.Color.White
        Me.DGVMuliSpace.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVMuliSpace.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Muli, Me.Belegt, Me.Frei})
        Me.DGVMuliSpace.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGVMuliSpace.Location = New System.Drawing.Point(0, 0)
        Me.DGVMuliSpace.Name = "DGVMuliSpace"
        Me.DGVMuliSpace.ReadOnly = True
        Me.DGVMuliSpace.RowHeadersVisible = False
        Me.DGVMuliSpace.Size = New System.Drawing.Size(334, 361)
        Me.DGVMuliSpace.TabIndex = 0
        '
        'Muli
        '
        Me.Muli.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Muli.HeaderText = "Muli"
        Me.Muli.Name = "Muli"
        Me.Muli.ReadOnly = True
        '
        'Belegt
        '
        Me.Belegt.HeaderText = "belegt"
        Me.Belegt.Name = "Belegt"
        Me.Belegt.ReadOnly = True
        Me.Belegt.Width = 70
        '
        'Frei
        '
        Me.Frei.HeaderText = "frei"
        Me.Frei.Name = "Frei"
        Me.Frei.ReadOnly = True
        Me.Frei.Width = 70
        '
        'FFreeMuliSpace
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(334, 361)
        Me.Controls.Add(Me.DGVMuliSpace)
        Me.Name = "FFreeMuliSpace"
        Me.Text = "restlicher Muliplatz"
        CType(Me.DGVMuliSpace, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DGVMuliSpace As System.Windows.Forms.DataGridView
    Friend WithEvents Muli As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Belegt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Frei As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
