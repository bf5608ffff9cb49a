''' <summary>
''' Alle perfekten Edelsteine (Name beginnt mit "perfekt") aller Mulis mit ihrer Gesamtanzahl.
''' </summary>
Public Class GemsCount

    ''' <summary>
    ''' Zählt bei jedem Aufruf neu, auch wenn das Fenster schon offen ist.
    ''' </summary>
    Public Shadows Sub Show()
        ItemZaehlung.ZeigeAnzahlen(DGVGems, Function(Item As clsItem) Item.Name.StartsWith("perfekt"))
        MyBase.Show()
        Me.Activate()
    End Sub

End Class
