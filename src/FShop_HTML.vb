''' <summary>
''' HTML-Vorschau des Shop-Posts: zeigt FShop.ScriptTextasHTML.
''' </summary>
Public Class FShop_HTML

    ''' <summary>
    ''' Übernimmt den aktuellen Text bei jedem Aufruf, auch wenn das Fenster schon offen ist.
    ''' </summary>
    Public Shadows Sub Show()
        WBHTML.DocumentText = FShop.ScriptTextasHTML
        MyBase.Show()
        Me.Activate()
    End Sub

End Class
