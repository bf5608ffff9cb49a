<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Typauswahl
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
        Me.Textspeicher = New System.Windows.Forms.TextBox()
        Me.BOk = New System.Windows.Forms.Button()
        Me.BAbbrechen = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Textspeicher
        '
        Me.Textspeicher.Location = New System.Drawing.Point(12, 12)
        Me.Textspeicher.Name = "Textspeicher"
        Me.Textspeicher.Size = New System.Drawing.Size(246, 20)
        Me.Textspeicher.TabIndex = 0
        '
        'BOk
        '
        Me.BOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BOk.Location = New System.Drawing.Point(102, 44)
        Me.BOk.Name = "BOk"
        Me.BOk.Size = New System.Drawing.Size(75, 23)
        Me.BOk.TabIndex = 1
        Me.BOk.Text = "Ok"
        Me.BOk.UseVisualStyleBackColor = True
        '
        'BAbbrechen
        '
        Me.BAbbrechen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BAbbrechen.Location = New System.Drawing.Point(183, 44)
        Me.BAbbrechen.Name = "BAbbrechen"
        Me.BAbbrechen.Size = New System.Drawing.Size(75, 23)
        Me.BAbbrechen.TabIndex = 2
        Me.BAbbrechen.Text = "Abbrechen"
        Me.BAbbrechen.UseVisualStyleBackColor = True
        '
        'Typauswahl
        '
        Me.AcceptButton = Me.BOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BAbbrechen
        Me.ClientSize = New System.Drawing.Size(270, 79)
        Me.Controls.Add(Me.BAbbrechen)
        Me.Controls.Add(Me.BOk)
        Me.Controls.Add(Me.Textspeicher)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Typauswahl"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Typauswahl"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Textspeicher As System.Windows.Forms.TextBox
    Friend WithEvents BOk As System.Windows.Forms.Button
    Friend WithEvents BAbbrechen As System.Windows.Forms.Button
End Class
