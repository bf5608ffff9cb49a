<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FSkinRing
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FSkinRing))
        Me.B_ring_Perle = New System.Windows.Forms.Button()
        Me.B_ring_kleinerBlauer = New System.Windows.Forms.Button()
        Me.B_ring_grosserBlauer = New System.Windows.Forms.Button()
        Me.B_ring_Rubin = New System.Windows.Forms.Button()
        Me.B_ring_Krone = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'B_ring_Perle
        '
        Me.B_ring_Perle.FlatAppearance.BorderSize = 0
        Me.B_ring_Perle.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_ring_Perle.Image = CType(resources.GetObject("B_ring_Perle.Image"), System.Drawing.Image)
        Me.B_ring_Perle.Location = New System.Drawing.Point(12, 12)
        Me.B_ring_Perle.Name = "B_ring_Perle"
        Me.B_ring_Perle.Size = New System.Drawing.Size(27, 36)
        Me.B_ring_Perle.TabIndex = 1
        Me.B_ring_Perle.Text = "BgcMonster"
        Me.B_ring_Perle.UseVisualStyleBackColor = True
        '
        'B_ring_kleinerBlauer
        '
        Me.B_ring_kleinerBlauer.FlatAppearance.BorderSize = 0
        Me.B_ring_kleinerBlauer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_ring_kleinerBlauer.Image = CType(resources.GetObject("B_ring_kleinerBlauer.Image"), System.Drawing.Image)
        Me.B_ring_kleinerBlauer.Location = New System.Drawing.Point(66, 12)
        Me.B_ring_kleinerBlauer.Name = "B_ring_kleinerBlauer"
        Me.B_ring_kleinerBlauer.Size = New System.Drawing.Size(27, 36)
        Me.B_ring_kleinerBlauer.TabIndex = 2
        Me.B_ring_kleinerBlauer.Text = "BgcMonster"
        Me.B_ring_kleinerBlauer.UseVisualStyleBackColor = True
        '
        'B_ring_grosserBlauer
        '
        Me.B_ring_grosserBlauer.FlatAppearance.BorderSize = 0
        Me.B_ring_grosserBlauer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_ring_grosserBlauer.Image = CType(resources.GetObject("B_ring_grosserBlauer.Image"), System.Drawing.Image)
        Me.B_ring_grosserBlauer.Location = New System.Drawing.Point(118, 12)
        Me.B_ring_grosserBlauer.Name = "B_ring_grosserBlauer"
        Me.B_ring_grosserBlauer.Size = New System.Drawing.Size(27, 36)
        Me.B_ring_grosserBlauer.TabIndex = 3
        Me.B_ring_grosserBlauer.Text = "BgcMonster"
        Me.B_ring_grosserBlauer.UseVisualStyleBackColor = True
        '
        'B_ring_Rubin
        '
        Me.B_ring_Rubin.FlatAppearance.BorderSize = 0
        Me.B_ring_Rubin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_ring_Rubin.Image = CType(resources.GetObject("B_ring_Rubin.Image"), System.Drawing.Image)
        Me.B_ring_Rubin.Location = New System.Drawing.Point(172, 12)
        Me.B_ring_Rubin.Name = "B_ring_Rubin"
        Me.B_ring_Rubin.Size = New System.Drawing.Size(27, 36)
        Me.B_ring_Rubin.TabIndex = 4
        Me.B_ring_Rubin.Text = "BgcMonster"
        Me.B_ring_Rubin.UseVisualStyleBackColor = True
        '
        'B_ring_Krone
        '
        Me.B_ring_Krone.FlatAppearance.BorderSize = 0
        Me.B_ring_Krone.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_ring_Krone.Image = CType(resources.GetObject("B_ring_Krone.Image"), System.Drawing.Image)
        Me.B_ring_Krone.Location = New System.Drawing.Point(225, 13)
        Me.B_ring_Krone.Name = "B_ring_Krone"
        Me.B_ring_Krone.Size = New System.Drawing.Size(27, 35)
        Me.B_ring_Krone.TabIndex = 5
        Me.B_ring_Krone.Text = "BgcMonster"
        Me.B_ring_Krone.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(21, 58)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(17, 16)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "P"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(73, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(15, 16)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "L"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(125, 58)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(17, 16)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "B"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(178, 58)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(18, 16)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "R"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(234, 58)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(17, 16)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "C"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(235, 77)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(15, 16)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "5"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(179, 77)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(15, 16)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "4"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(126, 77)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(15, 16)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "3"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(73, 77)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(15, 16)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "2"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(21, 77)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(15, 16)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "1"
        '
        'FSkinRing
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(276, 108)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.B_ring_Krone)
        Me.Controls.Add(Me.B_ring_Rubin)
        Me.Controls.Add(Me.B_ring_grosserBlauer)
        Me.Controls.Add(Me.B_ring_kleinerBlauer)
        Me.Controls.Add(Me.B_ring_Perle)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FSkinRing"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Wählen sie den Skin"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents B_ring_Perle As System.Windows.Forms.Button
    Friend WithEvents B_ring_kleinerBlauer As System.Windows.Forms.Button
    Friend WithEvents B_ring_grosserBlauer As System.Windows.Forms.Button
    Friend WithEvents B_ring_Rubin As System.Windows.Forms.Button
    Friend WithEvents B_ring_Krone As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
End Class
