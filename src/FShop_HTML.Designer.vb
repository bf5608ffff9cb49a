<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FShop_HTML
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
        Me.WBHTML = New System.Windows.Forms.WebBrowser()
        Me.SuspendLayout()
        '
        'WBHTML
        '
        Me.WBHTML.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WBHTML.Location = New System.Drawing.Point(0, 0)
        Me.WBHTML.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WBHTML.Name = "WBHTML"
        Me.WBHTML.Size = New System.Drawing.Size(684, 561)
        Me.WBHTML.TabIndex = 0
        '
        'FShop_HTML
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(684, 561)
        Me.Controls.Add(Me.WBHTML)
        Me.Name = "FShop_HTML"
        Me.Text = "HTML-Vorschau"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents WBHTML As System.Windows.Forms.WebBrowser
End Class
