<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FShop_Filter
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
        Me.LFilter = New System.Windows.Forms.Label()
        Me.TBFilter = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'LFilter
        '
        Me.LFilter.AutoSize = True
        Me.LFilter.Location = New System.Drawing.Point(12, 15)
        Me.LFilter.Name = "LFilter"
        Me.LFilter.Size = New System.Drawing.Size(32, 13)
        Me.LFilter.TabIndex = 0
        Me.LFilter.Text = "Filter:"
        '
        'TBFilter
        '
        Me.TBFilter.Location = New System.Drawing.Point(50, 12)
        Me.TBFilter.Name = "TBFilter"
        Me.TBFilter.Size = New System.Drawing.Size(180, 20)
        Me.TBFilter.TabIndex = 1
        '
        'FShop_Filter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(242, 44)
        Me.Controls.Add(Me.TBFilter)
        Me.Controls.Add(Me.LFilter)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FShop_Filter"
        Me.Text = "Filter"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LFilter As System.Windows.Forms.Label
    Friend WithEvents TBFilter As System.Windows.Forms.TextBox
End Class
