<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Statauswahl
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
        Me.LGescanntTitel = New System.Windows.Forms.Label()
        Me.LGescannt = New System.Windows.Forms.Label()
        Me.LAuswahl = New System.Windows.Forms.Label()
        Me.LBStats = New System.Windows.Forms.ListBox()
        Me.BOk = New System.Windows.Forms.Button()
        Me.BAbbrechen = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LGescanntTitel
        '
        Me.LGescanntTitel.AutoSize = True
        Me.LGescanntTitel.Location = New System.Drawing.Point(12, 9)
        Me.LGescanntTitel.Name = "LGescanntTitel"
        Me.LGescanntTitel.Size = New System.Drawing.Size(99, 13)
        Me.LGescanntTitel.TabIndex = 0
        Me.LGescanntTitel.Text = "Eingescannter Text:"
        '
        'LGescannt
        '
        Me.LGescannt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LGescannt.Location = New System.Drawing.Point(12, 26)
        Me.LGescannt.Name = "LGescannt"
        Me.LGescannt.Size = New System.Drawing.Size(420, 36)
        Me.LGescannt.TabIndex = 1
        '
        'LAuswahl
        '
        Me.LAuswahl.AutoSize = True
        Me.LAuswahl.Location = New System.Drawing.Point(12, 72)
        Me.LAuswahl.Name = "LAuswahl"
        Me.LAuswahl.Size = New System.Drawing.Size(150, 13)
        Me.LAuswahl.TabIndex = 2
        Me.LAuswahl.Text = "Bitte den passenden Stat wählen:"
        '
        'LBStats
        '
        Me.LBStats.FormattingEnabled = True
        Me.LBStats.HorizontalScrollbar = True
        Me.LBStats.Location = New System.Drawing.Point(12, 89)
        Me.LBStats.Name = "LBStats"
        Me.LBStats.Size = New System.Drawing.Size(420, 134)
        Me.LBStats.TabIndex = 3
        '
        'BOk
        '
        Me.BOk.Location = New System.Drawing.Point(276, 233)
        Me.BOk.Name = "BOk"
        Me.BOk.Size = New System.Drawing.Size(75, 23)
        Me.BOk.TabIndex = 4
        Me.BOk.Text = "Ok"
        Me.BOk.UseVisualStyleBackColor = True
        '
        'BAbbrechen
        '
        Me.BAbbrechen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BAbbrechen.Location = New System.Drawing.Point(357, 233)
        Me.BAbbrechen.Name = "BAbbrechen"
        Me.BAbbrechen.Size = New System.Drawing.Size(75, 23)
        Me.BAbbrechen.TabIndex = 5
        Me.BAbbrechen.Text = "Abbrechen"
        Me.BAbbrechen.UseVisualStyleBackColor = True
        '
        'Statauswahl
        '
        Me.AcceptButton = Me.BOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BAbbrechen
        Me.ClientSize = New System.Drawing.Size(444, 268)
        Me.Controls.Add(Me.BAbbrechen)
        Me.Controls.Add(Me.BOk)
        Me.Controls.Add(Me.LBStats)
        Me.Controls.Add(Me.LAuswahl)
        Me.Controls.Add(Me.LGescannt)
        Me.Controls.Add(Me.LGescanntTitel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Statauswahl"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Statauswahl"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LGescanntTitel As System.Windows.Forms.Label
    Friend WithEvents LGescannt As System.Windows.Forms.Label
    Friend WithEvents LAuswahl As System.Windows.Forms.Label
    Friend WithEvents LBStats As System.Windows.Forms.ListBox
    Friend WithEvents BOk As System.Windows.Forms.Button
    Friend WithEvents BAbbrechen As System.Windows.Forms.Button
End Class
