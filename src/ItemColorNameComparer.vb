' Orders items by colour, then, when the constructor flags allow it, by set name and by required
' level for yellow, blue and orange items, and finally by name. Each stage runs only while the
' result is still zero, so it only breaks ties left by the earlier stages.
Imports System.Text.RegularExpressions
Public Class ItemColorNameComparer
    Implements IComparer(Of clsItem)

    Private myLLPvP As Boolean
    Private mySetnames As Boolean
    Public Sub New(LLPvP As Boolean, Setnames As Boolean)
        Me.myLLPvP = LLPvP
        Me.mySetnames = Setnames
    End Sub
    Function Compare(x As clsItem, y As clsItem) As Integer Implements IComparer(Of clsItem).Compare
        Dim a As Integer
        Dim c As String = Nothing
        Dim d As String = Nothing
        ' String.Compare is case-sensitive and culture-aware, so colours tie only when they are
        ' spelled the same way.
        a = String.Compare(x.Color, y.Color)
        If a = 0 And mySetnames Then
            ' Set names are found by a case-insensitive name match, and they are compared only
            ' once both items have been found. If either item has no entry, the result stays zero.
            For Each SaU As clsSetAndUniqueItem In FMain.SetAndUniqueItems
                If x.Name.ToLower = SaU.Name.ToLower Then
                    c = SaU.Setname
                End If
                If y.Name.ToLower = SaU.Name.ToLower Then
                    d = SaU.Setname
                End If
                If c <> Nothing And d <> Nothing Then
                    a = String.Compare(c, d)
                    Exit For
                End If
            Next
        End If

        ' The colours already compare equal here, so testing x alone decides for both items.
        If a = 0 And myLLPvP Then
            If x.Color = "Gelb" Or x.Color = "Blau" Or x.Color = "Orange" Then
                Dim e As Integer
                Dim f As Integer
                For Each Stats In x.Stats
                    If Stats.Contains("Benötigte Stufe:") Then
                        ' Takes the first stat line holding the level label, so "Benötigte Stufe:
                        ' 12" gives 12. An item without such a line counts as level 0, and CInt
                        ' throws if the remaining text is not numeric.
                        e = CInt(Stats.Replace("Benötigte Stufe:", "").Trim)
                        Exit For
                    End If
                Next
                For Each Stats In y.Stats
                    If Stats.Contains("Benötigte Stufe:") Then
                        f = CInt(Stats.Replace("Benötigte Stufe:", "").Trim)
                        Exit For
                    End If
                Next
                a = e.CompareTo(f)
            End If
        End If

        If a = 0 Then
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

                a = String.Compare(s, t)
            Else
                ' The greedy pattern removes everything from a leading lowercase "gut" up to the
                ' last space, so only the text after that space is compared.
                a = String.Compare(Regex.Replace(x.Name, "^gut.* ", ""), Regex.Replace(y.Name, "^gut.* ", ""))
            End If
        End If
        Return a
    End Function
End Class
