Public Class FSkinGC
    Private Sub B_gc_Monster_Button_Click(sender As Object, e As EventArgs) Handles B_gc_Monster.Click
        FMain.Skin = "Monster" : Me.Close()
    End Sub

    Private Sub B_gc_Spaghetti_Button_Click(sender As Object, e As EventArgs) Handles B_gc_Spaghetti.Click
        FMain.Skin = "Spaghetti" : Me.Close()
    End Sub

    Private Sub B_gc_Auge_Button_Click(sender As Object, e As EventArgs) Handles B_gc_Auge.Click
        FMain.Skin = "Auge" : Me.Close()
    End Sub

    ''' <summary>
    ''' Timer1 runs from the designer at the default 100 ms interval, so keys are polled here rather
    ''' than through key events.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' With several keys held, the earlier branch wins: Monster, then Spaghetti, then Auge.
        If FMain.GetPressedKey(Keys.M) Or FMain.GetPressedKey(Keys.D1) Then
            FMain.Skin = "Monster" : Me.Close()
        ElseIf FMain.GetPressedKey(Keys.S) Or FMain.GetPressedKey(Keys.D2) Then
            FMain.Skin = "Spaghetti" : Me.Close()
        ElseIf FMain.GetPressedKey(Keys.A) Or FMain.GetPressedKey(Keys.D3) Then
            FMain.Skin = "Auge" : Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Der Dialog bleibt nach dem Schließen als Standardinstanz bestehen: sein Timer fragt die Tasten
    ''' nur, solange er sichtbar ist, sonst setzte eine Taste danach den Skin des nächsten Items.
    ''' </summary>
    Private Sub FSkinGC_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        Timer1.Enabled = Visible
    End Sub
End Class
