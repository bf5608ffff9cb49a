Public Class Statauswahl

    ''' <summary>
    ''' Der erste Eintrag von FMain.Vergleichsliste ist die eingescannte Zeile, die übrigen sind die
    ''' gleich gut passenden Stats, aus denen gewählt wird.
    ''' </summary>
    Private Sub Statauswahl_Load(sender As Object, e As EventArgs) Handles Me.Load
        LBStats.Items.Clear()
        If FMain.Vergleichsliste.Count > 0 Then LGescannt.Text = FMain.Vergleichsliste(0)
        For i As Integer = 1 To FMain.Vergleichsliste.Count - 1
            LBStats.Items.Add(FMain.Vergleichsliste(i))
        Next
        If LBStats.Items.Count > 0 Then LBStats.SelectedIndex = 0
    End Sub

    ' Bestätigen
    Private Sub BOk_Click(sender As Object, e As EventArgs) Handles BOk.Click, LBStats.DoubleClick
        If LBStats.SelectedItem Is Nothing Then Exit Sub
        FMain.Vergleichselement = LBStats.SelectedItem.ToString
        DialogResult = DialogResult.OK
    End Sub

End Class
