<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FInfo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FInfo))
        Me.LInfo_Title = New System.Windows.Forms.Label()
        Me.LInfo_Subtitle = New System.Windows.Forms.Label()
        Me.LInfo_Developer = New System.Windows.Forms.Label()
        Me.BOk = New System.Windows.Forms.Button()
        Me.LCopyright = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LInfo_Version = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'LInfo_Title
        '
        Me.LInfo_Title.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LInfo_Title.ForeColor = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.LInfo_Title.Location = New System.Drawing.Point(12, 9)
        Me.LInfo_Title.Name = "LInfo_Title"
        Me.LInfo_Title.Size = New System.Drawing.Size(268, 19)
        Me.LInfo_Title.TabIndex = 0
        Me.LInfo_Title.Text = "D2R ItemReader"
        Me.LInfo_Title.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LInfo_Subtitle
        '
        Me.LInfo_Subtitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LInfo_Subtitle.Location = New System.Drawing.Point(12, 28)
        Me.LInfo_Subtitle.Name = "LInfo_Subtitle"
        Me.LInfo_Subtitle.Size = New System.Drawing.Size(268, 19)
        Me.LInfo_Subtitle.TabIndex = 0
        Me.LInfo_Subtitle.Text = "(Diablo II Resurrected - Item-Reader)"
        Me.LInfo_Subtitle.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LInfo_Developer
        '
        Me.LInfo_Developer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LInfo_Developer.Location = New System.Drawing.Point(12, 68)
        Me.LInfo_Developer.Name = "LInfo_Developer"
        Me.LInfo_Developer.Size = New System.Drawing.Size(268, 19)
        Me.LInfo_Developer.TabIndex = 0
        Me.LInfo_Developer.Text = "Entwickelt von Max Mustermann"
        Me.LInfo_Developer.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'BOk
        '
        Me.BOk.Location = New System.Drawing.Point(108, 236)
        Me.BOk.Name = "BOk"
        Me.BOk.Size = New System.Drawing.Size(75, 23)
        Me.BOk.TabIndex = 2
        Me.BOk.Text = "Ok"
        Me.BOk.UseVisualStyleBackColor = True
        '
        'LCopyright
        '
        Me.LCopyright.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LCopyright.Location = New System.Drawing.Point(12, 151)
        Me.LCopyright.Name = "LCopyright"
        Me.LCopyright.Size = New System.Drawing.Size(268, 53)
        Me.LCopyright.TabIndex = 0
        Me.LCopyright.Text = "Dieses Programm darf frei verwendet und verteilt werden." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Copyright © 2021 Max Mustermann"
        Me.LCopyright.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 100)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(268, 29)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Auf Basis des D2 ItemReaders von Jan Beispiel und Max Mustermann"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LInfo_Version
        '
        Me.LInfo_Version.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LInfo_Version.Location = New System.Drawing.Point(13, 47)
        Me.LInfo_Version.Name = "LInfo_Version"
        Me.LInfo_Version.Size = New System.Drawing.Size(268, 19)
        Me.LInfo_Version.TabIndex = 0
        Me.LInfo_Version.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 271)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BOk)
        Me.Controls.Add(Me.LCopyright)
        Me.Controls.Add(Me.LInfo_Developer)
        Me.Controls.Add(Me.LInfo_Version)
        Me.Controls.Add(Me.LInfo_Subtitle)
        Me.Controls.Add(Me.LInfo_Title)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FInfo"
        Me.ShowInTaskbar = False
        Me.Text = "Info"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LInfo_Title As Label
    Friend WithEvents LInfo_Subtitle As Label
    Friend WithEvents LInfo_Developer As Label
    Friend WithEvents BOk As Button
    Friend WithEvents LCopyright As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents LInfo_Version As Label
End Class
