''' <summary>
''' Alle Schlüssel und Organe (Typ "Schlüssel" oder "Organ") aller Mulis mit ihrer Gesamtanzahl.
''' </summary>
Public Class KeysCount

    ''' <summary>
    ''' Zählt bei jedem Aufruf neu, auch wenn das Fenster schon offen ist.
    ''' </summary>
    Public Shadows Sub Show()
        ItemZaehlung.ZeigeAnzahlen(DGVKeys, Function(Item As clsItem) Item.Type = "Schlüssel" Or Item.Type = "Organ")
        MyBase.Show()
        Me.Activate()
    End Sub

End Class
