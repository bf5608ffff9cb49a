<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FSkinLC
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FSkinLC))
        Me.B_lc_Runen = New System.Windows.Forms.Button
        Me.B_lc_Elfenbein = New System.Windows.Forms.Button
        Me.B_lc_Klotz = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'B_lc_Runen
        '
        Me.B_lc_Runen.FlatAppearance.BorderSize = 0
        Me.B_lc_Runen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_lc_Runen.Image = CType(resources.GetObject("B_lc_Runen.Image"), System.Drawing.Image)
        Me.B_lc_Runen.Location = New System.Drawing.Point(12, 12)
        Me.B_lc_Runen.Name = "B_lc_Runen"
        Me.B_lc_Runen.Size = New System.Drawing.Size(27, 63)
        Me.B_lc_Runen.TabIndex = 1
        Me.B_lc_Runen.Text = "BgcMonster"
        Me.B_lc_Runen.UseVisualStyleBackColor = True
        '
        'B_lc_Elfenbein
        '
        Me.B_lc_Elfenbein.FlatAppearance.BorderSize = 0
        Me.B_lc_Elfenbein.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_lc_Elfenbein.Image = CType(resources.GetObject("B_lc_Elfenbein.Image"), System.Drawing.Image)
        Me.B_lc_Elfenbein.Location = New System.Drawing.Point(66, 12)
        Me.B_lc_Elfenbein.Name = "B_lc_Elfenbein"
        Me.B_lc_Elfenbein.Size = New System.Drawing.Size(27, 63)
        Me.B_lc_Elfenbein.TabIndex = 2
        Me.B_lc_Elfenbein.Text = "BgcMonster"
        Me.B_lc_Elfenbein.UseVisualStyleBackColor = True
        '
        'B_lc_Klotz
        '
        Me.B_lc_Klotz.FlatAppearance.BorderSize = 0
        Me.B_lc_Klotz.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_lc_Klotz.Image = CType(resources.GetObject("B_lc_Klotz.Image"), System.Drawing.Image)
        Me.B_lc_Klotz.Location = New System.Drawing.Point(118, 12)
        Me.B_lc_Klotz.Name = "B_lc_Klotz"
        Me.B_lc_Klotz.Size = New System.Drawing.Size(27, 63)
        Me.B_lc_Klotz.TabIndex = 3
        Me.B_lc_Klotz.Text = "BgcMonster"
        Me.B_lc_Klotz.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(125, 104)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(15, 16)
        Me.Label8.TabIndex = 25
        Me.Label8.Text = "3"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(72, 104)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(15, 16)
        Me.Label9.TabIndex = 24
        Me.Label9.Text = "2"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(20, 104)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(15, 16)
        Me.Label10.TabIndex = 23
        Me.Label10.Text = "1"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(124, 85)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(16, 16)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "K"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(72, 85)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(17, 16)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "E"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(20, 85)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(18, 16)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "R"
        '
        'FSkinLC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(162, 133)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.B_lc_Klotz)
        Me.Controls.Add(Me.B_lc_Elfenbein)
        Me.Controls.Add(Me.B_lc_Runen)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FSkinLC"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Wählen sie den Skin"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents B_lc_Runen As System.Windows.Forms.Button
    Friend WithEvents B_lc_Elfenbein As System.Windows.Forms.Button
    Friend WithEvents B_lc_Klotz As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
