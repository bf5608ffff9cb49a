<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FShowPic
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
        Me.PBPic = New System.Windows.Forms.PictureBox()
        CType(Me.PBPic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PBPic
        '
        Me.PBPic.BackColor = System.Drawing.Color.Black
        Me.PBPic.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PBPic.Location = New System.Drawing.Point(0, 0)
        Me.PBPic.Name = "PBPic"
        Me.PBPic.Size = New System.Drawing.Size(300, 400)
        Me.PBPic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PBPic.TabIndex = 0
        Me.PBPic.TabStop = False
        '
        'FShowPic
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(300, 400)
        Me.Controls.Add(Me.PBPic)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "FShowPic"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Screenshot"
        CType(Me.PBPic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PBPic As System.Windows.Forms.PictureBox
End Class
