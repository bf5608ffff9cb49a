<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FSkinJuwel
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FSkinJuwel))
        Me.B_juwel_blau = New System.Windows.Forms.Button()
        Me.B_juwel_Gruen = New System.Windows.Forms.Button()
        Me.B_juwel_Lachs = New System.Windows.Forms.Button()
        Me.B_juwel_Pink = New System.Windows.Forms.Button()
        Me.B_juwel_Rot = New System.Windows.Forms.Button()
        Me.B_juwel_Weiss = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'B_juwel_blau
        '
        Me.B_juwel_blau.FlatAppearance.BorderSize = 0
        Me.B_juwel_blau.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_juwel_blau.Image = CType(resources.GetObject("B_juwel_blau.Image"), System.Drawing.Image)
        Me.B_juwel_blau.Location = New System.Drawing.Point(12, 12)
        Me.B_juwel_blau.Name = "B_juwel_blau"
        Me.B_juwel_blau.Size = New System.Drawing.Size(27, 40)
        Me.B_juwel_blau.TabIndex = 1
        Me.B_juwel_blau.Text = "BgcMonster"
        Me.B_juwel_blau.UseVisualStyleBackColor = True
        '
        'B_juwel_Gruen
        '
        Me.B_juwel_Gruen.FlatAppearance.BorderSize = 0
        Me.B_juwel_Gruen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_juwel_Gruen.Image = CType(resources.GetObject("B_juwel_Gruen.Image"), System.Drawing.Image)
        Me.B_juwel_Gruen.Location = New System.Drawing.Point(66, 12)
        Me.B_juwel_Gruen.Name = "B_juwel_Gruen"
        Me.B_juwel_Gruen.Size = New System.Drawing.Size(27, 40)
        Me.B_juwel_Gruen.TabIndex = 2
        Me.B_juwel_Gruen.Text = "BgcMonster"
        Me.B_juwel_Gruen.UseVisualStyleBackColor = True
        '
        'B_juwel_Lachs
        '
        Me.B_juwel_Lachs.FlatAppearance.BorderSize = 0
        Me.B_juwel_Lachs.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_juwel_Lachs.Image = CType(resources.GetObject("B_juwel_Lachs.Image"), System.Drawing.Image)
        Me.B_juwel_Lachs.Location = New System.Drawing.Point(118, 12)
        Me.B_juwel_Lachs.Name = "B_juwel_Lachs"
        Me.B_juwel_Lachs.Size = New System.Drawing.Size(27, 40)
        Me.B_juwel_Lachs.TabIndex = 3
        Me.B_juwel_Lachs.Text = "BgcMonster"
        Me.B_juwel_Lachs.UseVisualStyleBackColor = True
        '
        'B_juwel_Pink
        '
        Me.B_juwel_Pink.FlatAppearance.BorderSize = 0
        Me.B_juwel_Pink.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_juwel_Pink.Image = CType(resources.GetObject("B_juwel_Pink.Image"), System.Drawing.Image)
        Me.B_juwel_Pink.Location = New System.Drawing.Point(172, 12)
        Me.B_juwel_Pink.Name = "B_juwel_Pink"
        Me.B_juwel_Pink.Size = New System.Drawing.Size(27, 40)
        Me.B_juwel_Pink.TabIndex = 4
        Me.B_juwel_Pink.Text = "BgcMonster"
        Me.B_juwel_Pink.UseVisualStyleBackColor = True
        '
        'B_juwel_Rot
        '
        Me.B_juwel_Rot.FlatAppearance.BorderSize = 0
        Me.B_juwel_Rot.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_juwel_Rot.Image = CType(resources.GetObject("B_juwel_Rot.Image"), System.Drawing.Image)
        Me.B_juwel_Rot.Location = New System.Drawing.Point(225, 13)
        Me.B_juwel_Rot.Name = "B_juwel_Rot"
        Me.B_juwel_Rot.Size = New System.Drawing.Size(27, 39)
        Me.B_juwel_Rot.TabIndex = 5
        Me.B_juwel_Rot.Text = "BgcMonster"
        Me.B_juwel_Rot.UseVisualStyleBackColor = True
        '
        'B_juwel_Weiss
        '
        Me.B_juwel_Weiss.FlatAppearance.BorderSize = 0
        Me.B_juwel_Weiss.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_juwel_Weiss.Image = CType(resources.GetObject("B_juwel_Weiss.Image"), System.Drawing.Image)
        Me.B_juwel_Weiss.Location = New System.Drawing.Point(278, 13)
        Me.B_juwel_Weiss.Name = "B_juwel_Weiss"
        Me.B_juwel_Weiss.Size = New System.Drawing.Size(27, 39)
        Me.B_juwel_Weiss.TabIndex = 6
        Me.B_juwel_Weiss.Text = "BgcMonster"
        Me.B_juwel_Weiss.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(233, 77)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(15, 16)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "5"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(177, 77)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(15, 16)
        Me.Label7.TabIndex = 24
        Me.Label7.Text = "4"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(124, 77)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(15, 16)
        Me.Label8.TabIndex = 23
        Me.Label8.Text = "3"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(71, 77)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(15, 16)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "2"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(19, 77)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(15, 16)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = "1"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(232, 58)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(18, 16)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "R"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(176, 58)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 16)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "P"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(123, 58)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(15, 16)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "L"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(71, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(18, 16)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "G"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(19, 58)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(17, 16)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "B"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(286, 77)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(15, 16)
        Me.Label11.TabIndex = 27
        Me.Label11.Text = "6"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(285, 58)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(21, 16)
        Me.Label12.TabIndex = 26
        Me.Label12.Text = "W"
        '
        'FSkinJuwel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(325, 110)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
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
        Me.Controls.Add(Me.B_juwel_Weiss)
        Me.Controls.Add(Me.B_juwel_Rot)
        Me.Controls.Add(Me.B_juwel_Pink)
        Me.Controls.Add(Me.B_juwel_Lachs)
        Me.Controls.Add(Me.B_juwel_Gruen)
        Me.Controls.Add(Me.B_juwel_blau)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FSkinJuwel"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Wählen sie den Skin"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents B_juwel_blau As System.Windows.Forms.Button
    Friend WithEvents B_juwel_Gruen As System.Windows.Forms.Button
    Friend WithEvents B_juwel_Lachs As System.Windows.Forms.Button
    Friend WithEvents B_juwel_Pink As System.Windows.Forms.Button
    Friend WithEvents B_juwel_Rot As System.Windows.Forms.Button
    Friend WithEvents B_juwel_Weiss As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
End Class
