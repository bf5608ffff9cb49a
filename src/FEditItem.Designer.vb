<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FEditItem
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FEditItem))
        Me.PNavigate = New System.Windows.Forms.Panel()
        Me.CBTimestamp = New System.Windows.Forms.CheckBox()
        Me.PButtons = New System.Windows.Forms.Panel()
        Me.BOk = New System.Windows.Forms.Button()
        Me.BAbbrechen = New System.Windows.Forms.Button()
        Me.PItem = New System.Windows.Forms.Panel()
        Me.PItem_Content_Middle = New System.Windows.Forms.Panel()
        Me.GBStats = New System.Windows.Forms.GroupBox()
        Me.DGWStats = New System.Windows.Forms.DataGridView()
        Me.PItem_Content_Top = New System.Windows.Forms.Panel()
        Me.PItem_Content_Status = New System.Windows.Forms.Panel()
        Me.CBStatus = New System.Windows.Forms.ComboBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LStatus = New System.Windows.Forms.Label()
        Me.LComment = New System.Windows.Forms.Label()
        Me.TBComment = New System.Windows.Forms.TextBox()
        Me.PItem_Content_Type = New System.Windows.Forms.Panel()
        Me.TBType = New System.Windows.Forms.TextBox()
        Me.PItem_Content_Type_Label = New System.Windows.Forms.Panel()
        Me.LType = New System.Windows.Forms.Label()
        Me.PItem_Content_Name = New System.Windows.Forms.Panel()
        Me.TBName = New System.Windows.Forms.TextBox()
        Me.PItem_Content_Name_Label = New System.Windows.Forms.Panel()
        Me.LName = New System.Windows.Forms.Label()
        Me.PItem_Content_Color = New System.Windows.Forms.Panel()
        Me.CBColor = New System.Windows.Forms.ComboBox()
        Me.PItem_Content_Color_Label = New System.Windows.Forms.Panel()
        Me.LColor = New System.Windows.Forms.Label()
        Me.PItem_Content_Spaceholder = New System.Windows.Forms.Panel()
        Me.PNavigate.SuspendLayout()
        Me.PButtons.SuspendLayout()
        Me.PItem.SuspendLayout()
        Me.PItem_Content_Middle.SuspendLayout()
        Me.GBStats.SuspendLayout()
        CType(Me.DGWStats, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PItem_Content_Top.SuspendLayout()
        Me.PItem_Content_Status.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PItem_Content_Type.SuspendLayout()
        Me.PItem_Content_Type_Label.SuspendLayout()
        Me.PItem_Content_Name.SuspendLayout()
        Me.PItem_Content_Name_Label.SuspendLayout()
        Me.PItem_Content_Color.SuspendLayout()
        Me.PItem_Content_Color_Label.SuspendLayout()
        Me.SuspendLayout()
        '
        'PNavigate
        '
        Me.PNavigate.Controls.Add(Me.CBTimestamp)
        Me.PNavigate.Controls.Add(Me.PButtons)
        Me.PNavigate.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PNavigate.Location = New System.Drawing.Point(0, 392)
        Me.PNavigate.Name = "PNavigate"
        Me.PNavigate.Size = New System.Drawing.Size(252, 41)
        Me.PNavigate.TabIndex = 0
        '
        'CBTimestamp
        '
        Me.CBTimestamp.AutoSize = True
        Me.CBTimestamp.Location = New System.Drawing.Point(4, 5)
        Me.CBTimestamp.Name = "CBTimestamp"
        Me.CBTimestamp.Size = New System.Drawing.Size(85, 30)
        Me.CBTimestamp.TabIndex = 3
        Me.CBTimestamp.Text = "Timestamp" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "aktualisieren"
        Me.CBTimestamp.UseVisualStyleBackColor = True
        '
        'PButtons
        '
        Me.PButtons.Controls.Add(Me.BOk)
        Me.PButtons.Controls.Add(Me.BAbbrechen)
        Me.PButtons.Dock = System.Windows.Forms.DockStyle.Right
        Me.PButtons.Location = New System.Drawing.Point(90, 0)
        Me.PButtons.Name = "PButtons"
        Me.PButtons.Size = New System.Drawing.Size(162, 41)
        Me.PButtons.TabIndex = 2
        '
        'BOk
        '
        Me.BOk.Location = New System.Drawing.Point(3, 15)
        Me.BOk.Name = "BOk"
        Me.BOk.Size = New System.Drawing.Size(75, 23)
        Me.BOk.TabIndex = 1
        Me.BOk.Text = "Ok"
        Me.BOk.UseVisualStyleBackColor = True
        '
        'BAbbrechen
        '
        Me.BAbbrechen.Location = New System.Drawing.Point(84, 15)
        Me.BAbbrechen.Name = "BAbbrechen"
        Me.BAbbrechen.Size = New System.Drawing.Size(75, 23)
        Me.BAbbrechen.TabIndex = 0
        Me.BAbbrechen.Text = "Abbrechen"
        Me.BAbbrechen.UseVisualStyleBackColor = True
        '
        'PItem
        '
        Me.PItem.Controls.Add(Me.PItem_Content_Middle)
        Me.PItem.Controls.Add(Me.PItem_Content_Top)
        Me.PItem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PItem.Location = New System.Drawing.Point(0, 0)
        Me.PItem.Name = "PItem"
        Me.PItem.Size = New System.Drawing.Size(252, 392)
        Me.PItem.TabIndex = 1
        '
        'PItem_Content_Middle
        '
        Me.PItem_Content_Middle.Controls.Add(Me.GBStats)
        Me.PItem_Content_Middle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PItem_Content_Middle.Location = New System.Drawing.Point(0, 140)
        Me.PItem_Content_Middle.Name = "PItem_Content_Middle"
        Me.PItem_Content_Middle.Size = New System.Drawing.Size(252, 252)
        Me.PItem_Content_Middle.TabIndex = 12
        '
        'GBStats
        '
        Me.GBStats.Controls.Add(Me.DGWStats)
        Me.GBStats.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GBStats.Location = New System.Drawing.Point(0, 0)
        Me.GBStats.Name = "GBStats"
        Me.GBStats.Size = New System.Drawing.Size(252, 252)
        Me.GBStats.TabIndex = 6
        Me.GBStats.TabStop = False
        Me.GBStats.Text = "Stats"
        '
        'DGWStats
        '
        Me.DGWStats.AllowUserToResizeColumns = False
        Me.DGWStats.AllowUserToResizeRows = False
        Me.DGWStats.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGWStats.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGWStats.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DGWStats.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGWStats.ColumnHeadersVisible = False
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGWStats.DefaultCellStyle = DataGridViewCellStyle2
        Me.DGWStats.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGWStats.Location = New System.Drawing.Point(3, 16)
        Me.DGWStats.Name = "DGWStats"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGWStats.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DGWStats.RowHeadersVisible = False
        Me.DGWStats.Size = New System.Drawing.Size(246, 233)
        Me.DGWStats.TabIndex = 0
        '
        'PItem_Content_Top
        '
        Me.PItem_Content_Top.Controls.Add(Me.PItem_Content_Status)
        Me.PItem_Content_Top.Controls.Add(Me.LComment)
        Me.PItem_Content_Top.Controls.Add(Me.TBComment)
        Me.PItem_Content_Top.Controls.Add(Me.PItem_Content_Type)
        Me.PItem_Content_Top.Controls.Add(Me.PItem_Content_Name)
        Me.PItem_Content_Top.Controls.Add(Me.PItem_Content_Color)
        Me.PItem_Content_Top.Controls.Add(Me.PItem_Content_Spaceholder)
        Me.PItem_Content_Top.Dock = System.Windows.Forms.DockStyle.Top
        Me.PItem_Content_Top.Location = New System.Drawing.Point(0, 0)
        Me.PItem_Content_Top.Name = "PItem_Content_Top"
        Me.PItem_Content_Top.Size = New System.Drawing.Size(252, 140)
        Me.PItem_Content_Top.TabIndex = 11
        '
        'PItem_Content_Status
        '
        Me.PItem_Content_Status.Controls.Add(Me.CBStatus)
        Me.PItem_Content_Status.Controls.Add(Me.Panel2)
        Me.PItem_Content_Status.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PItem_Content_Status.Location = New System.Drawing.Point(0, 113)
        Me.PItem_Content_Status.Name = "PItem_Content_Status"
        Me.PItem_Content_Status.Size = New System.Drawing.Size(252, 27)
        Me.PItem_Content_Status.TabIndex = 15
        '
        'CBStatus
        '
        Me.CBStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CBStatus.FormattingEnabled = True
        Me.CBStatus.Location = New System.Drawing.Point(48, 0)
        Me.CBStatus.Name = "CBStatus"
        Me.CBStatus.Size = New System.Drawing.Size(204, 21)
        Me.CBStatus.TabIndex = 7
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.LStatus)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(48, 27)
        Me.Panel2.TabIndex = 8
        '
        'LStatus
        '
        Me.LStatus.AutoSize = True
        Me.LStatus.Location = New System.Drawing.Point(3, 3)
        Me.LStatus.Name = "LStatus"
        Me.LStatus.Size = New System.Drawing.Size(37, 13)
        Me.LStatus.TabIndex = 0
        Me.LStatus.Text = "Status"
        '
        'LComment
        '
        Me.LComment.AutoSize = True
        Me.LComment.Location = New System.Drawing.Point(3, 87)
        Me.LComment.Name = "LComment"
        Me.LComment.Size = New System.Drawing.Size(39, 13)
        Me.LComment.TabIndex = 13
        Me.LComment.Text = "Comm."
        '
        'TBComment
        '
        Me.TBComment.Location = New System.Drawing.Point(48, 87)
        Me.TBComment.MaximumSize = New System.Drawing.Size(204, 20)
        Me.TBComment.Name = "TBComment"
        Me.TBComment.Size = New System.Drawing.Size(202, 20)
        Me.TBComment.TabIndex = 14
        '
        'PItem_Content_Type
        '
        Me.PItem_Content_Type.Controls.Add(Me.TBType)
        Me.PItem_Content_Type.Controls.Add(Me.PItem_Content_Type_Label)
        Me.PItem_Content_Type.Dock = System.Windows.Forms.DockStyle.Top
        Me.PItem_Content_Type.Location = New System.Drawing.Point(0, 57)
        Me.PItem_Content_Type.Name = "PItem_Content_Type"
        Me.PItem_Content_Type.Size = New System.Drawing.Size(252, 27)
        Me.PItem_Content_Type.TabIndex = 10
        '
        'TBType
        '
        Me.TBType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBType.Location = New System.Drawing.Point(48, 0)
        Me.TBType.Name = "TBType"
        Me.TBType.Size = New System.Drawing.Size(204, 20)
        Me.TBType.TabIndex = 5
        '
        'PItem_Content_Type_Label
        '
        Me.PItem_Content_Type_Label.Controls.Add(Me.LType)
        Me.PItem_Content_Type_Label.Dock = System.Windows.Forms.DockStyle.Left
        Me.PItem_Content_Type_Label.Location = New System.Drawing.Point(0, 0)
        Me.PItem_Content_Type_Label.Name = "PItem_Content_Type_Label"
        Me.PItem_Content_Type_Label.Size = New System.Drawing.Size(48, 27)
        Me.PItem_Content_Type_Label.TabIndex = 6
        '
        'LType
        '
        Me.LType.AutoSize = True
        Me.LType.Location = New System.Drawing.Point(3, 3)
        Me.LType.Name = "LType"
        Me.LType.Size = New System.Drawing.Size(31, 13)
        Me.LType.TabIndex = 4
        Me.LType.Text = "Type"
        '
        'PItem_Content_Name
        '
        Me.PItem_Content_Name.Controls.Add(Me.TBName)
        Me.PItem_Content_Name.Controls.Add(Me.PItem_Content_Name_Label)
        Me.PItem_Content_Name.Dock = System.Windows.Forms.DockStyle.Top
        Me.PItem_Content_Name.Location = New System.Drawing.Point(0, 30)
        Me.PItem_Content_Name.Name = "PItem_Content_Name"
        Me.PItem_Content_Name.Size = New System.Drawing.Size(252, 27)
        Me.PItem_Content_Name.TabIndex = 9
        '
        'TBName
        '
        Me.TBName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBName.Location = New System.Drawing.Point(48, 0)
        Me.TBName.Name = "TBName"
        Me.TBName.Size = New System.Drawing.Size(204, 20)
        Me.TBName.TabIndex = 3
        '
        'PItem_Content_Name_Label
        '
        Me.PItem_Content_Name_Label.Controls.Add(Me.LName)
        Me.PItem_Content_Name_Label.Dock = System.Windows.Forms.DockStyle.Left
        Me.PItem_Content_Name_Label.Location = New System.Drawing.Point(0, 0)
        Me.PItem_Content_Name_Label.Name = "PItem_Content_Name_Label"
        Me.PItem_Content_Name_Label.Size = New System.Drawing.Size(48, 27)
        Me.PItem_Content_Name_Label.TabIndex = 4
        '
        'LName
        '
        Me.LName.AutoSize = True
        Me.LName.Location = New System.Drawing.Point(3, 3)
        Me.LName.Name = "LName"
        Me.LName.Size = New System.Drawing.Size(35, 13)
        Me.LName.TabIndex = 2
        Me.LName.Text = "Name"
        '
        'PItem_Content_Color
        '
        Me.PItem_Content_Color.Controls.Add(Me.CBColor)
        Me.PItem_Content_Color.Controls.Add(Me.PItem_Content_Color_Label)
        Me.PItem_Content_Color.Dock = System.Windows.Forms.DockStyle.Top
        Me.PItem_Content_Color.Location = New System.Drawing.Point(0, 3)
        Me.PItem_Content_Color.Name = "PItem_Content_Color"
        Me.PItem_Content_Color.Size = New System.Drawing.Size(252, 27)
        Me.PItem_Content_Color.TabIndex = 8
        '
        'CBColor
        '
        Me.CBColor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CBColor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBColor.FormattingEnabled = True
        Me.CBColor.Items.AddRange(New Object() {"Weiss", "Grau", "Blau", "Gelb", "Grün", "Gold", "Orange", "RW"})
        Me.CBColor.Location = New System.Drawing.Point(48, 0)
        Me.CBColor.Name = "CBColor"
        Me.CBColor.Size = New System.Drawing.Size(204, 21)
        Me.CBColor.TabIndex = 7
        '
        'PItem_Content_Color_Label
        '
        Me.PItem_Content_Color_Label.Controls.Add(Me.LColor)
        Me.PItem_Content_Color_Label.Dock = System.Windows.Forms.DockStyle.Left
        Me.PItem_Content_Color_Label.Location = New System.Drawing.Point(0, 0)
        Me.PItem_Content_Color_Label.Name = "PItem_Content_Color_Label"
        Me.PItem_Content_Color_Label.Size = New System.Drawing.Size(48, 27)
        Me.PItem_Content_Color_Label.TabIndex = 8
        '
        'LColor
        '
        Me.LColor.AutoSize = True
        Me.LColor.Location = New System.Drawing.Point(3, 3)
        Me.LColor.Name = "LColor"
        Me.LColor.Size = New System.Drawing.Size(31, 13)
        Me.LColor.TabIndex = 0
        Me.LColor.Text = "Color"
        '
        'PItem_Content_Spaceholder
        '
        Me.PItem_Content_Spaceholder.Dock = System.Windows.Forms.DockStyle.Top
        Me.PItem_Content_Spaceholder.Location = New System.Drawing.Point(0, 0)
        Me.PItem_Content_Spaceholder.Name = "PItem_Content_Spaceholder"
        Me.PItem_Content_Spaceholder.Size = New System.Drawing.Size(252, 3)
        Me.PItem_Content_Spaceholder.TabIndex = 12
        '
        'FEditItem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(252, 433)
        Me.Controls.Add(Me.PItem)
        Me.Controls.Add(Me.PNavigate)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(200, 300)
        Me.Name = "FEditItem"
        Me.ShowInTaskbar = False
        Me.Text = "Item bearbeiten"
        Me.TopMost = True
        Me.PNavigate.ResumeLayout(False)
        Me.PNavigate.PerformLayout()
        Me.PButtons.ResumeLayout(False)
        Me.PItem.ResumeLayout(False)
        Me.PItem_Content_Middle.ResumeLayout(False)
        Me.GBStats.ResumeLayout(False)
        CType(Me.DGWStats, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PItem_Content_Top.ResumeLayout(False)
        Me.PItem_Content_Top.PerformLayout()
        Me.PItem_Content_Status.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.PItem_Content_Type.ResumeLayout(False)
        Me.PItem_Content_Type.PerformLayout()
        Me.PItem_Content_Type_Label.ResumeLayout(False)
        Me.PItem_Content_Type_Label.PerformLayout()
        Me.PItem_Content_Name.ResumeLayout(False)
        Me.PItem_Content_Name.PerformLayout()
        Me.PItem_Content_Name_Label.ResumeLayout(False)
        Me.PItem_Content_Name_Label.PerformLayout()
        Me.PItem_Content_Color.ResumeLayout(False)
        Me.PItem_Content_Color_Label.ResumeLayout(False)
        Me.PItem_Content_Color_Label.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PNavigate As System.Windows.Forms.Panel
    Friend WithEvents BOk As System.Windows.Forms.Button
    Friend WithEvents BAbbrechen As System.Windows.Forms.Button
    Friend WithEvents PItem As System.Windows.Forms.Panel
    Friend WithEvents PItem_Content_Middle As System.Windows.Forms.Panel
    Friend WithEvents GBStats As System.Windows.Forms.GroupBox
    Friend WithEvents DGWStats As System.Windows.Forms.DataGridView
    Friend WithEvents PItem_Content_Top As System.Windows.Forms.Panel
    Friend WithEvents PItem_Content_Type As System.Windows.Forms.Panel
    Friend WithEvents TBType As System.Windows.Forms.TextBox
    Friend WithEvents PItem_Content_Type_Label As System.Windows.Forms.Panel
    Friend WithEvents LType As System.Windows.Forms.Label
    Friend WithEvents PItem_Content_Name As System.Windows.Forms.Panel
    Friend WithEvents TBName As System.Windows.Forms.TextBox
    Friend WithEvents PItem_Content_Name_Label As System.Windows.Forms.Panel
    Friend WithEvents LName As System.Windows.Forms.Label
    Friend WithEvents PItem_Content_Color As System.Windows.Forms.Panel
    Friend WithEvents CBColor As System.Windows.Forms.ComboBox
    Friend WithEvents PItem_Content_Color_Label As System.Windows.Forms.Panel
    Friend WithEvents LColor As System.Windows.Forms.Label
    Friend WithEvents PItem_Content_Spaceholder As System.Windows.Forms.Panel
    Friend WithEvents PButtons As System.Windows.Forms.Panel
    Friend WithEvents LComment As System.Windows.Forms.Label
    Friend WithEvents TBComment As System.Windows.Forms.TextBox
    Friend WithEvents PItem_Content_Status As System.Windows.Forms.Panel
    Friend WithEvents CBStatus As System.Windows.Forms.ComboBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LStatus As System.Windows.Forms.Label
    Friend WithEvents CBTimestamp As System.Windows.Forms.CheckBox
End Class
