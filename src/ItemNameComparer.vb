' Orders items by name alone, ignoring a leading lowercase "gut" prefix up to the last space. The
' exception is a pair of Regenbogenfacette items, which are ordered by their damage element.
Imports System.Text.RegularExpressions
Public Class ItemNameComparer
    Implements IComparer(Of clsItem)

    Function Compare(x As clsItem, y As clsItem) As Integer Implements IComparer(Of clsItem).Compare
        If x.Name.Contains("Regenbogenfacette") And y.Name.Contains("Regenbogenfacette") Then
            Dim a As String = x.StatsAsString()
            Dim b As String = y.StatsAsString()
            ' Only the first element word found counts. If none is present, the whole stats text
            ' stays as it is and is compared.
            If a.Contains("Kälteschaden") Then
                a = "Cold"
            ElseIf a.Contains("Blitzschaden") Then
                a = "Light"
            ElseIf a.Contains("Feuerschaden") Then
                a = "Fire"
            ElseIf a.Contains("Giftschaden") Then
                a = "Poison"
            End If

            If b.Contains("Kälteschaden") Then
                b = "Cold"
            ElseIf b.Contains("Blitzschaden") Then
                b = "Light"
            ElseIf b.Contains("Feuerschaden") Then
                b = "Fire"
            ElseIf b.Contains("Giftschaden") Then
                b = "Poison"
            End If

            ' The labels sort Cold, Fire, Light, Poison.
            Return String.Compare(a, b)
        Else
            Return String.Compare(Regex.Replace(x.Name, "^gut.* ", ""), Regex.Replace(y.Name, "^gut.* ", ""))
        End If
    End Function
End Class
