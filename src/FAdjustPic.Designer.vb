<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FAdjustPic
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TLPMain = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.PBColor = New System.Windows.Forms.PictureBox()
        Me.PBBlackWhite = New System.Windows.Forms.PictureBox()
        Me.TLPRegler = New System.Windows.Forms.TableLayoutPanel()
        Me.TBRot = New System.Windows.Forms.TrackBar()
        Me.TextBoxRot = New System.Windows.Forms.TextBox()
        Me.TBColor = New System.Windows.Forms.TextBox()
        Me.TLPMain.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.PBColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBBlackWhite, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TLPRegler.SuspendLayout()
        CType(Me.TBRot, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TLPMain
        '
        Me.TLPMain.AutoSize = True
        Me.TLPMain.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TLPMain.ColumnCount = 1
        Me.TLPMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TLPMain.Controls.Add(Me.TableLayoutPanel1, 0, 3)
        Me.TLPMain.Controls.Add(Me.PBColor, 0, 0)
        Me.TLPMain.Controls.Add(Me.PBBlackWhite, 0, 2)
        Me.TLPMain.Controls.Add(Me.TLPRegler, 0, 1)
        Me.TLPMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TLPMain.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.FixedSize
        Me.TLPMain.Location = New System.Drawing.Point(0, 0)
        Me.TLPMain.Name = "TLPMain"
        Me.TLPMain.RowCount = 4
        Me.TLPMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TLPMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.TLPMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TLPMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TLPMain.Size = New System.Drawing.Size(634, 398)
        Me.TLPMain.TabIndex = 1
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(485, 366)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Abbrechen"
        '
        'PBColor
        '
        Me.PBColor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PBColor.Location = New System.Drawing.Point(3, 3)
        Me.PBColor.Name = "PBColor"
        Me.PBColor.Size = New System.Drawing.Size(628, 93)
        Me.PBColor.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PBColor.TabIndex = 3
        Me.PBColor.TabStop = False
        '
        'PBBlackWhite
        '
        Me.PBBlackWhite.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PBBlackWhite.Location = New System.Drawing.Point(3, 252)
        Me.PBBlackWhite.Name = "PBBlackWhite"
        Me.PBBlackWhite.Size = New System.Drawing.Size(628, 93)
        Me.PBBlackWhite.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PBBlackWhite.TabIndex = 4
        Me.PBBlackWhite.TabStop = False
        '
        'TLPRegler
        '
        Me.TLPRegler.AutoSize = True
        Me.TLPRegler.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TLPRegler.ColumnCount = 2
        Me.TLPRegler.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TLPRegler.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TLPRegler.Controls.Add(Me.TBColor, 0, 1)
        Me.TLPRegler.Controls.Add(Me.TBRot, 0, 0)
        Me.TLPRegler.Controls.Add(Me.TextBoxRot, 1, 0)
        Me.TLPRegler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TLPRegler.Location = New System.Drawing.Point(3, 102)
        Me.TLPRegler.Name = "TLPRegler"
        Me.TLPRegler.RowCount = 3
        Me.TLPRegler.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TLPRegler.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TLPRegler.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TLPRegler.Size = New System.Drawing.Size(628, 144)
        Me.TLPRegler.TabIndex = 5
        '
        'TBRot
        '
        Me.TBRot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBRot.LargeChange = 10
        Me.TBRot.Location = New System.Drawing.Point(3, 3)
        Me.TBRot.Maximum = 125
        Me.TBRot.Minimum = 75
        Me.TBRot.Name = "TBRot"
        Me.TBRot.Size = New System.Drawing.Size(572, 42)
        Me.TBRot.TabIndex = 3
        Me.TBRot.Value = 100
        '
        'TextBoxRot
        '
        Me.TextBoxRot.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextBoxRot.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxRot.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRot.Location = New System.Drawing.Point(581, 12)
        Me.TextBoxRot.Name = "TextBoxRot"
        Me.TextBoxRot.ReadOnly = True
        Me.TextBoxRot.Size = New System.Drawing.Size(44, 24)
        Me.TextBoxRot.TabIndex = 6
        Me.TextBoxRot.Text = "100"
        '
        'TBColor
        '
        Me.TBColor.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TBColor.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TBColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBColor.Location = New System.Drawing.Point(11, 60)
        Me.TBColor.Name = "TBColor"
        Me.TBColor.ReadOnly = True
        Me.TBColor.Size = New System.Drawing.Size(556, 24)
        Me.TBColor.TabIndex = 7
        Me.TBColor.Text = "Erkannte Itemfarbe: "
        '
        'FAdjustPic
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(634, 398)
        Me.Controls.Add(Me.TLPMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FAdjustPic"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Helligkeit anpassen"
        Me.TLPMain.ResumeLayout(False)
        Me.TLPMain.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.PBColor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBBlackWhite, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TLPRegler.ResumeLayout(False)
        Me.TLPRegler.PerformLayout()
        CType(Me.TBRot, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TLPMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents PBColor As PictureBox
    Friend WithEvents PBBlackWhite As PictureBox
    Friend WithEvents TLPRegler As TableLayoutPanel
    Friend WithEvents TBRot As TrackBar
    Friend WithEvents TextBoxRot As TextBox
    Friend WithEvents TBColor As TextBox
End Class
