''' <summary>
''' Zeigt je Muli, wie viele Felder seine Items belegen und wie viele von Truhe, Inventar und
''' Würfel noch frei sind.
''' </summary>
Public Class FFreeMuliSpace

    ''' <summary>
    ''' Felder je Muli wie in RunenScan: Truhe 6 x 8, Inventar 10 x 4, Würfel 3 x 4.
    ''' </summary>
    Private Const MuliPlatz As Integer = 6 * 8 + 10 * 4 + 3 * 4

    ''' <summary>
    ''' Rechnet bei jedem Aufruf neu, auch wenn das Fenster schon offen ist.
    ''' </summary>
    Public Shadows Sub Show()
        LoadMuliSpace()
        MyBase.Show()
        Me.Activate()
    End Sub

    ''' <summary>
    ''' Ein Item belegt die ItemSize des Basisitems, dessen Name sein Typ ist (ohne Treffer oder
    ''' ohne Größe 1 Feld), mal seiner Anzahl.
    ''' </summary>
    Private Sub LoadMuliSpace()
        Dim BelegteFelder As New Dictionary(Of String, Integer)
        Dim Groesse As Integer
        For Each Item As clsItem In clsItem.Items
            Groesse = 1
            For Each BaseItem As clsBaseItem In FMain.BaseItems
                If Item.Type IsNot Nothing AndAlso Item.Type.ToLower.Trim = BaseItem.Name.ToLower.Trim Then
                    If BaseItem.ItemSize > 0 Then Groesse = BaseItem.ItemSize
                    Exit For
                End If
            Next
            Dim MuliName As String = If(Item.Muli, "")
            If BelegteFelder.ContainsKey(MuliName) Then
                BelegteFelder(MuliName) += Groesse * ItemZaehlung.GetAnzahl(Item)
            Else
                BelegteFelder.Add(MuliName, Groesse * ItemZaehlung.GetAnzahl(Item))
            End If
        Next
        DGVMuliSpace.Rows.Clear()
        For Each Eintrag As KeyValuePair(Of String, Integer) In BelegteFelder.OrderBy(Function(b) b.Key)
            DGVMuliSpace.Rows.Add(Eintrag.Key, Eintrag.Value, MuliPlatz - Eintrag.Value)
        Next
    End Sub

End Class
