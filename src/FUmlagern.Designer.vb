<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FUmlagern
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FUmlagern))
        Me.CBMuli = New System.Windows.Forms.ComboBox()
        Me.BOk = New System.Windows.Forms.Button()
        Me.BAbbrechen = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'CBMuli
        '
        Me.CBMuli.FormattingEnabled = True
        Me.CBMuli.Location = New System.Drawing.Point(12, 12)
        Me.CBMuli.Name = "CBMuli"
        Me.CBMuli.Size = New System.Drawing.Size(165, 21)
        Me.CBMuli.TabIndex = 0
        '
        'BOk
        '
        Me.BOk.Location = New System.Drawing.Point(21, 48)
        Me.BOk.Name = "BOk"
        Me.BOk.Size = New System.Drawing.Size(75, 23)
        Me.BOk.TabIndex = 1
        Me.BOk.Text = "Ok"
        Me.BOk.UseVisualStyleBackColor = True
        '
        'BAbbrechen
        '
        Me.BAbbrechen.Location = New System.Drawing.Point(102, 48)
        Me.BAbbrechen.Name = "BAbbrechen"
        Me.BAbbrechen.Size = New System.Drawing.Size(75, 23)
        Me.BAbbrechen.TabIndex = 2
        Me.BAbbrechen.Text = "Abbrechen"
        Me.BAbbrechen.UseVisualStyleBackColor = True
        '
        'FUmlagern
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(189, 84)
        Me.Controls.Add(Me.BAbbrechen)
        Me.Controls.Add(Me.BOk)
        Me.Controls.Add(Me.CBMuli)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FUmlagern"
        Me.Text = "Umlagern"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CBMuli As System.Windows.Forms.ComboBox
    Friend WithEvents BOk As System.Windows.Forms.Button
    Friend WithEvents BAbbrechen As System.Windows.Forms.Button
End Class
