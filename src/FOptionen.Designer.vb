<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FOptionen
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FOptionen))
        Me.GBMuliDatei = New System.Windows.Forms.GroupBox
        Me.BSelectMuliDatei = New System.Windows.Forms.Button
        Me.TBMuliDatei = New System.Windows.Forms.TextBox
        Me.BOk = New System.Windows.Forms.Button
        Me.BAbbrechen = New System.Windows.Forms.Button
        Me.SFDMuliDatei = New System.Windows.Forms.SaveFileDialog
        Me.GBShortCut = New System.Windows.Forms.GroupBox
        Me.BShortCut = New System.Windows.Forms.Button
        Me.TBShortCut = New System.Windows.Forms.TextBox
        Me.LShortCut = New System.Windows.Forms.Label
        Me.CBDebugMode = New System.Windows.Forms.CheckBox
        Me.GBErweitert = New System.Windows.Forms.GroupBox
        Me.CBOptimiseScanAffixes = New System.Windows.Forms.CheckBox
        Me.CBOptimiseScanUSR = New System.Windows.Forms.CheckBox
        Me.GB_Aufloesung = New System.Windows.Forms.GroupBox
        Me.TB_ScreenRes = New System.Windows.Forms.TextBox
        Me.LB_Aufloesung = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GBMuliDatei.SuspendLayout()
        Me.GBShortCut.SuspendLayout()
        Me.GBErweitert.SuspendLayout()
        Me.GB_Aufloesung.SuspendLayout()
        Me.SuspendLayout()
        '
        'GBMuliDatei
        '
        Me.GBMuliDatei.Controls.Add(Me.BSelectMuliDatei)
        Me.GBMuliDatei.Controls.Add(Me.TBMuliDatei)
        Me.GBMuliDatei.Location = New System.Drawing.Point(12, 12)
        Me.GBMuliDatei.Name = "GBMuliDatei"
        Me.GBMuliDatei.Size = New System.Drawing.Size(268, 49)
        Me.GBMuliDatei.TabIndex = 0
        Me.GBMuliDatei.TabStop = False
        Me.GBMuliDatei.Text = "Muli-Datei"
        '
        'BSelectMuliDatei
        '
        Me.BSelectMuliDatei.Location = New System.Drawing.Point(233, 17)
        Me.BSelectMuliDatei.Name = "BSelectMuliDatei"
        Me.BSelectMuliDatei.Size = New System.Drawing.Size(29, 23)
        Me.BSelectMuliDatei.TabIndex = 1
        Me.BSelectMuliDatei.Text = "..."
        Me.BSelectMuliDatei.UseVisualStyleBackColor = True
        '
        'TBMuliDatei
        '
        Me.TBMuliDatei.Location = New System.Drawing.Point(6, 19)
        Me.TBMuliDatei.Name = "TBMuliDatei"
        Me.TBMuliDatei.Size = New System.Drawing.Size(226, 20)
        Me.TBMuliDatei.TabIndex = 0
        '
        'BOk
        '
        Me.BOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BOk.Location = New System.Drawing.Point(114, 319)
        Me.BOk.Name = "BOk"
        Me.BOk.Size = New System.Drawing.Size(80, 23)
        Me.BOk.TabIndex = 1
        Me.BOk.Text = "Ok"
        Me.BOk.UseVisualStyleBackColor = True
        '
        'BAbbrechen
        '
        Me.BAbbrechen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BAbbrechen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BAbbrechen.Location = New System.Drawing.Point(200, 319)
        Me.BAbbrechen.Name = "BAbbrechen"
        Me.BAbbrechen.Size = New System.Drawing.Size(80, 23)
        Me.BAbbrechen.TabIndex = 2
        Me.BAbbrechen.Text = "Abbrechen"
        Me.BAbbrechen.UseVisualStyleBackColor = True
        '
        'SFDMuliDatei
        '
        Me.SFDMuliDatei.Filter = "XML-Datei | *.xml"
        Me.SFDMuliDatei.OverwritePrompt = False
        Me.SFDMuliDatei.Title = "Muli-Datei auswählen"
        '
        'GBShortCut
        '
        Me.GBShortCut.Controls.Add(Me.BShortCut)
        Me.GBShortCut.Controls.Add(Me.TBShortCut)
        Me.GBShortCut.Controls.Add(Me.LShortCut)
        Me.GBShortCut.Location = New System.Drawing.Point(12, 67)
        Me.GBShortCut.Name = "GBShortCut"
        Me.GBShortCut.Size = New System.Drawing.Size(268, 62)
        Me.GBShortCut.TabIndex = 3
        Me.GBShortCut.TabStop = False
        Me.GBShortCut.Text = "ShortCut"
        '
        'BShortCut
        '
        Me.BShortCut.Location = New System.Drawing.Point(178, 30)
        Me.BShortCut.Name = "BShortCut"
        Me.BShortCut.Size = New System.Drawing.Size(84, 23)
        Me.BShortCut.TabIndex = 2
        Me.BShortCut.Text = "Ändern"
        Me.BShortCut.UseVisualStyleBackColor = True
        '
        'TBShortCut
        '
        Me.TBShortCut.Enabled = False
        Me.TBShortCut.Location = New System.Drawing.Point(9, 32)
        Me.TBShortCut.Name = "TBShortCut"
        Me.TBShortCut.Size = New System.Drawing.Size(163, 20)
        Me.TBShortCut.TabIndex = 1
        '
        'LShortCut
        '
        Me.LShortCut.AutoSize = True
        Me.LShortCut.Location = New System.Drawing.Point(6, 16)
        Me.LShortCut.Name = "LShortCut"
        Me.LShortCut.Size = New System.Drawing.Size(166, 13)
        Me.LShortCut.TabIndex = 0
        Me.LShortCut.Text = "Taste zum Auslösen eines Scans:"
        '
        'CBDebugMode
        '
        Me.CBDebugMode.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CBDebugMode.AutoSize = True
        Me.CBDebugMode.Location = New System.Drawing.Point(151, 296)
        Me.CBDebugMode.Name = "CBDebugMode"
        Me.CBDebugMode.Size = New System.Drawing.Size(129, 17)
        Me.CBDebugMode.TabIndex = 4
        Me.CBDebugMode.Text = "Debugmodus aktiviert"
        Me.CBDebugMode.UseVisualStyleBackColor = True
        '
        'GBErweitert
        '
        Me.GBErweitert.Controls.Add(Me.CBOptimiseScanAffixes)
        Me.GBErweitert.Controls.Add(Me.CBOptimiseScanUSR)
        Me.GBErweitert.Location = New System.Drawing.Point(12, 144)
        Me.GBErweitert.Name = "GBErweitert"
        Me.GBErweitert.Size = New System.Drawing.Size(268, 65)
        Me.GBErweitert.TabIndex = 4
        Me.GBErweitert.TabStop = False
        Me.GBErweitert.Text = "Scan zusätzlich prüfen mit..."
        '
        'CBOptimiseScanAffixes
        '
        Me.CBOptimiseScanAffixes.AutoSize = True
        Me.CBOptimiseScanAffixes.Location = New System.Drawing.Point(9, 42)
        Me.CBOptimiseScanAffixes.Name = "CBOptimiseScanAffixes"
        Me.CBOptimiseScanAffixes.Size = New System.Drawing.Size(115, 17)
        Me.CBOptimiseScanAffixes.TabIndex = 6
        Me.CBOptimiseScanAffixes.Text = "alle übrigen Affixen"
        Me.CBOptimiseScanAffixes.UseVisualStyleBackColor = True
        '
        'CBOptimiseScanUSR
        '
        Me.CBOptimiseScanUSR.AutoSize = True
        Me.CBOptimiseScanUSR.Location = New System.Drawing.Point(9, 19)
        Me.CBOptimiseScanUSR.Name = "CBOptimiseScanUSR"
        Me.CBOptimiseScanUSR.Size = New System.Drawing.Size(219, 17)
        Me.CBOptimiseScanUSR.TabIndex = 5
        Me.CBOptimiseScanUSR.Text = "Uniques/Sets/Runenwörtern der ItemDB"
        Me.CBOptimiseScanUSR.UseVisualStyleBackColor = True
        '
        'GB_Aufloesung
        '
        Me.GB_Aufloesung.Controls.Add(Me.Label1)
        Me.GB_Aufloesung.Controls.Add(Me.TB_ScreenRes)
        Me.GB_Aufloesung.Controls.Add(Me.LB_Aufloesung)
        Me.GB_Aufloesung.Location = New System.Drawing.Point(12, 228)
        Me.GB_Aufloesung.Name = "GB_Aufloesung"
        Me.GB_Aufloesung.Size = New System.Drawing.Size(268, 44)
        Me.GB_Aufloesung.TabIndex = 4
        Me.GB_Aufloesung.TabStop = False
        Me.GB_Aufloesung.Text = "Bildschirmskalierung"
        '
        'TB_ScreenRes
        '
        Me.TB_ScreenRes.Location = New System.Drawing.Point(160, 13)
        Me.TB_ScreenRes.Name = "TB_ScreenRes"
        Me.TB_ScreenRes.Size = New System.Drawing.Size(49, 20)
        Me.TB_ScreenRes.TabIndex = 1
        Me.TB_ScreenRes.Text = "100"
        '
        'LB_Aufloesung
        '
        Me.LB_Aufloesung.AutoSize = True
        Me.LB_Aufloesung.Location = New System.Drawing.Point(6, 16)
        Me.LB_Aufloesung.Name = "LB_Aufloesung"
        Me.LB_Aufloesung.Size = New System.Drawing.Size(152, 13)
        Me.LB_Aufloesung.TabIndex = 0
        Me.LB_Aufloesung.Text = "Bildschirmskalierung einstellen:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(215, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(15, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "%"
        '
        'FOptionen
        '
        Me.AcceptButton = Me.BOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BAbbrechen
        Me.ClientSize = New System.Drawing.Size(292, 354)
        Me.Controls.Add(Me.GB_Aufloesung)
        Me.Controls.Add(Me.GBErweitert)
        Me.Controls.Add(Me.CBDebugMode)
        Me.Controls.Add(Me.GBShortCut)
        Me.Controls.Add(Me.BAbbrechen)
        Me.Controls.Add(Me.BOk)
        Me.Controls.Add(Me.GBMuliDatei)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FOptionen"
        Me.ShowInTaskbar = False
        Me.Text = "Optionen"
        Me.TopMost = True
        Me.GBMuliDatei.ResumeLayout(False)
        Me.GBMuliDatei.PerformLayout()
        Me.GBShortCut.ResumeLayout(False)
        Me.GBShortCut.PerformLayout()
        Me.GBErweitert.ResumeLayout(False)
        Me.GBErweitert.PerformLayout()
        Me.GB_Aufloesung.ResumeLayout(False)
        Me.GB_Aufloesung.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GBMuliDatei As System.Windows.Forms.GroupBox
    Friend WithEvents BSelectMuliDatei As System.Windows.Forms.Button
    Friend WithEvents TBMuliDatei As System.Windows.Forms.TextBox
    Friend WithEvents BOk As System.Windows.Forms.Button
    Friend WithEvents BAbbrechen As System.Windows.Forms.Button
    Friend WithEvents SFDMuliDatei As System.Windows.Forms.SaveFileDialog
    Friend WithEvents GBShortCut As System.Windows.Forms.GroupBox
    Friend WithEvents LShortCut As System.Windows.Forms.Label
    Friend WithEvents BShortCut As System.Windows.Forms.Button
    Friend WithEvents TBShortCut As System.Windows.Forms.TextBox
    Friend WithEvents CBDebugMode As System.Windows.Forms.CheckBox
    Friend WithEvents GBErweitert As System.Windows.Forms.GroupBox
    Friend WithEvents CBOptimiseScanUSR As System.Windows.Forms.CheckBox
    Friend WithEvents CBOptimiseScanAffixes As System.Windows.Forms.CheckBox
    Friend WithEvents GB_Aufloesung As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TB_ScreenRes As System.Windows.Forms.TextBox
    Friend WithEvents LB_Aufloesung As System.Windows.Forms.Label
End Class
