''' <summary>
''' Orders items by the category from clsItem.GetCategory over the base item list given to the
''' constructor, without comparing colour first. When either item is grey or white, a tie on
''' category (including any ethereal tag) falls to the name with a leading "gut" prefix stripped,
''' and only then to the socket count. Items still tied, or sharing a category otherwise, are
''' ordered by name, except that two Regenbogenfacette items are ordered by damage element label.
''' Each stage only breaks ties left by the earlier ones.
''' </summary>
Public Class ItemTypeNameComparer
    Implements IComparer(Of clsItem)

    Private myBaseItems As List(Of clsBaseItem)
    Public Sub New(BaseItems As List(Of clsBaseItem))
        myBaseItems = BaseItems
    End Sub


    Function Compare(x As clsItem, y As clsItem) As Integer Implements IComparer(Of clsItem).Compare
        Dim a As String
        Dim b As String
        Dim c As Integer
        a = x.GetCategory(myBaseItems)
        b = y.GetCategory(myBaseItems)
        Dim xGrauOderWeiss As Boolean = x.Color = "Grau" Or x.Color = "Weiss"
        Dim yGrauOderWeiss As Boolean = y.Color = "Grau" Or y.Color = "Weiss"
        ' Runs when either item is grey or white. The ethereal and socket tags go only to a grey or
        ' white item, whatever it is compared with, so the order stays the same in every pairing.
        ' List.Contains needs the whole stat line to match exactly.
        If xGrauOderWeiss Or yGrauOderWeiss Then
            If xGrauOderWeiss And x.Stats.Contains("Ätherisch (Reparatur nicht möglich.)") Then
                a &= " - Ätherisch"
            End If
            If yGrauOderWeiss And y.Stats.Contains("Ätherisch (Reparatur nicht möglich.)") Then
                b &= " - Ätherisch"
            End If
            c = String.Compare(a, b)
            If c = 0 Then
                c = String.Compare(Text.RegularExpressions.Regex.Replace(x.Name, "^gut.* ", ""), Text.RegularExpressions.Regex.Replace(y.Name, "^gut.* ", ""))
            End If
            ' Socket tags are only added once category and name tie, and a magic or better item
            ' gets none. An item without sockets sorts before any socketed one, since its key is a
            ' prefix of theirs.
            If c = 0 Then
                If Not xGrauOderWeiss Then
                ElseIf x.Stats.Contains("Gesockelt (1)") Then
                    a &= " - Sockel: 1"
                ElseIf x.Stats.Contains("Gesockelt (2)") Then
                    a &= " - Sockel: 2"
                ElseIf x.Stats.Contains("Gesockelt (3)") Then
                    a &= " - Sockel: 3"
                ElseIf x.Stats.Contains("Gesockelt (4)") Then
                    a &= " - Sockel: 4"
                ElseIf x.Stats.Contains("Gesockelt (5)") Then
                    a &= " - Sockel: 5"
                ElseIf x.Stats.Contains("Gesockelt (6)") Then
                    a &= " - Sockel: 6"
                End If
                If Not yGrauOderWeiss Then
                ElseIf y.Stats.Contains("Gesockelt (1)") Then
                    b &= " - Sockel: 1"
                ElseIf y.Stats.Contains("Gesockelt (2)") Then
                    b &= " - Sockel: 2"
                ElseIf y.Stats.Contains("Gesockelt (3)") Then
                    b &= " - Sockel: 3"
                ElseIf y.Stats.Contains("Gesockelt (4)") Then
                    b &= " - Sockel: 4"
                ElseIf y.Stats.Contains("Gesockelt (5)") Then
                    b &= " - Sockel: 5"
                ElseIf y.Stats.Contains("Gesockelt (6)") Then
                    b &= " - Sockel: 6"
                End If
                c = String.Compare(a, b)
            End If
        End If
        If c = 0 Then
            c = String.Compare(a, b)
        End If
        If c = 0 Then
            If x.Name.Contains("Regenbogenfacette") And y.Name.Contains("Regenbogenfacette") Then
                Dim s As String = x.StatsAsString()
                Dim t As String = y.StatsAsString()
                If s.Contains("Kälteschaden") Then
                    s = "Cold"
                ElseIf s.Contains("Blitzschaden") Then
                    s = "Light"
                ElseIf s.Contains("Feuerschaden") Then
                    s = "Fire"
                ElseIf s.Contains("Giftschaden") Then
                    s = "Poison"
                End If

                If t.Contains("Kälteschaden") Then
                    t = "Cold"
                ElseIf t.Contains("Blitzschaden") Then
                    t = "Light"
                ElseIf t.Contains("Feuerschaden") Then
                    t = "Fire"
                ElseIf t.Contains("Giftschaden") Then
                    t = "Poison"
                End If
                c = String.Compare(s, t)
            Else
                c = String.Compare(Text.RegularExpressions.Regex.Replace(x.Name, "^gut.* ", ""), Text.RegularExpressions.Regex.Replace(y.Name, "^gut.* ", ""))
            End If
        End If
        Return c
    End Function
End Class
