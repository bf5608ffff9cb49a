' Orders items by colour, then optionally by set name and, for yellow, blue and orange items, by
' required level, then by category, and last by name. The category comes from clsItem.GetCategory
' over the base item list passed in. For grey or white items it also gets an ethereal tag and, on
' a tie, a socket count before it is compared. Each stage only breaks ties left by the earlier
' ones.
Imports System.Text.RegularExpressions
Public Class ItemColorTypeNameComparer
    Implements IComparer(Of clsItem)

    Private myBaseItems As List(Of clsBaseItem)
    Private myLLPvP As Boolean
    Private mySetnames As Boolean
    Public Sub New(BaseItems As List(Of clsBaseItem), LLPvP As Boolean, Setnames As Boolean)
        myBaseItems = BaseItems
        Me.myLLPvP = LLPvP
        Me.mySetnames = Setnames
    End Sub
    Function Compare(x As clsItem, y As clsItem) As Integer Implements IComparer(Of clsItem).Compare
        Dim a As String
        Dim b As String
        Dim c As Integer
        Dim d As String = Nothing
        Dim e As String = Nothing
        ' Assigning Nothing to an Integer gives 0, so an item without a level line compares as
        ' level 0.
        Dim f As Integer = Nothing
        Dim g As Integer = Nothing

        c = String.Compare(x.Color, y.Color)

        ' The set names are compared only once both items are found in the list; otherwise c stays
        ' zero.
        If c = 0 And mySetnames Then
            For Each SaU As clsSetAndUniqueItem In FMain.SetAndUniqueItems
                If x.Name.ToLower = SaU.Name.ToLower Then
                    d = SaU.Setname
                End If
                If y.Name.ToLower = SaU.Name.ToLower Then
                    e = SaU.Setname
                End If
                If d <> Nothing And e <> Nothing Then
                    c = String.Compare(d, e)
                    Exit For
                End If
            Next
        End If

        If c = 0 And myLLPvP Then
            ' The colours already compare equal here, so testing x alone decides for both items.
            If x.Color = "Gelb" Or x.Color = "Blau" Or x.Color = "Orange" Then
                For Each Stats In x.Stats
                    If Stats.Contains("Benötigte Stufe:") Then
                        f = CInt(Stats.Replace("Benötigte Stufe:", "").Trim)
                        Exit For
                    End If
                Next
                For Each Stats In y.Stats
                    If Stats.Contains("Benötigte Stufe:") Then
                        ' CInt throws if the text after the level label is not a number.
                        g = CInt(Stats.Replace("Benötigte Stufe:", "").Trim)
                        Exit For
                    End If
                Next
                c = f.CompareTo(g)
            End If
        End If

        If c = 0 Then
            a = x.GetCategory(myBaseItems)
            b = y.GetCategory(myBaseItems)
            ' Since the colours tie, either test being true means both items are grey or white.
            ' List.Contains matches a stat only when the whole line is identical.
            If x.Color = "Grau" Or y.Color = "Grau" Or x.Color = "Weiss" Or y.Color = "Weiss" Then
                If x.Stats.Contains("Ätherisch (Reparatur nicht möglich.)") Then
                    a &= " - Ätherisch"
                End If
                If y.Stats.Contains("Ätherisch (Reparatur nicht möglich.)") Then
                    b &= " - Ätherisch"
                End If
                c = String.Compare(a, b)
                ' Socket tags are added only when the categories tie, and only the first matching
                ' count from 1 to 6 is used. An unsocketed item keeps the bare category, which as
                ' a prefix sorts before, e.g., "Schwert - Sockel: 2".
                If c = 0 Then
                    If x.Stats.Contains("Gesockelt (1)") Then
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
                    If y.Stats.Contains("Gesockelt (1)") Then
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
            ' For pairs that are not grey or white, this is the step where the categories get
            ' compared.
            If c = 0 Then
                c = String.Compare(a, b)
            End If
        End If
        If c = 0 Then
            ' Two items whose names contain Regenbogenfacette are ordered by element label, so
            ' they sort as Cold, Fire, Light, Poison. A stats text with no element word is
            ' compared whole.
            If x.Name.Contains("Regenbogenfacette") And y.Name.Contains("Regenbogenfacette") Then
                Dim i As String = x.StatsAsString()
                Dim j As String = y.StatsAsString()
                If i.Contains("Kälteschaden") Then
                    i = "Cold"
                ElseIf i.Contains("Blitzschaden") Then
                    i = "Light"
                ElseIf i.Contains("Feuerschaden") Then
                    i = "Fire"
                ElseIf i.Contains("Giftschaden") Then
                    i = "Poison"
                End If

                If j.Contains("Kälteschaden") Then
                    j = "Cold"
                ElseIf j.Contains("Blitzschaden") Then
                    j = "Light"
                ElseIf j.Contains("Feuerschaden") Then
                    j = "Fire"
                ElseIf j.Contains("Giftschaden") Then
                    j = "Poison"
                End If

                c = String.Compare(i, j)
            Else
                ' The greedy pattern drops everything from a leading lowercase "gut" to the last
                ' space, leaving only the text after it.
                c = String.Compare(Regex.Replace(x.Name, "^gut.* ", ""), Regex.Replace(y.Name, "^gut.* ", ""))
            End If
        End If
        Return c
    End Function
End Class
