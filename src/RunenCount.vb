''' <summary>
''' Alle Runen (Name endet auf "-Rune") aller Mulis mit ihrer Gesamtanzahl.
''' </summary>
Public Class RunenCount

    ''' <summary>
    ''' Zählt bei jedem Aufruf neu, auch wenn das Fenster schon offen ist.
    ''' </summary>
    Public Shadows Sub Show()
        ItemZaehlung.ZeigeAnzahlen(DGVRunen, Function(Item As clsItem) Item.Name.EndsWith("-Rune"))
        MyBase.Show()
        Me.Activate()
    End Sub

End Class
