''' <summary>
''' Zählt Items aus clsItem.Items; gemeinsam genutzt von RunenCount, KeysCount, GemsCount und
''' FFreeMuliSpace.
''' </summary>
Module ItemZaehlung

    ''' <summary>
    ''' Die Anzahl eines Items: n aus dem ersten Stat "Anzahl=n", sonst 1.
    ''' </summary>
    Public Function GetAnzahl(ByVal Item As clsItem) As Integer
        Dim n As Integer
        For Each Stat As String In Item.Stats
            If Stat.StartsWith("Anzahl=") Then
                If Integer.TryParse(Stat.Replace("Anzahl=", "").Trim, n) Then Return n
                Exit For
            End If
        Next
        Return 1
    End Function

    ''' <summary>
    ''' Summiert die Anzahl aller Items, die die Bedingung erfüllen, je Itemname.
    ''' </summary>
    Public Function ZaehleItems(ByVal Bedingung As Func(Of clsItem, Boolean)) As Dictionary(Of String, Integer)
        Dim Summen As New Dictionary(Of String, Integer)
        For Each Item As clsItem In clsItem.Items
            If Bedingung(Item) Then
                If Summen.ContainsKey(Item.Name) Then
                    Summen(Item.Name) += GetAnzahl(Item)
                Else
                    Summen.Add(Item.Name, GetAnzahl(Item))
                End If
            End If
        Next
        Return Summen
    End Function

    ''' <summary>
    ''' Füllt ein Raster mit den Spalten Name und Anzahl, nach Namen sortiert.
    ''' </summary>
    Public Sub ZeigeAnzahlen(ByVal DGV As DataGridView, ByVal Bedingung As Func(Of clsItem, Boolean))
        DGV.Rows.Clear()
        For Each Summe As KeyValuePair(Of String, Integer) In ZaehleItems(Bedingung).OrderBy(Function(s) s.Key)
            DGV.Rows.Add(Summe.Key, Summe.Value)
        Next
    End Sub

End Module
