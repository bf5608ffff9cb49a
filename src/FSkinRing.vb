''' <summary>
''' Lets the player choose one of five ring skins, either by clicking its button or by pressing its
''' letter or digit key. Each choice writes a fixed name to FMain.Skin and then closes the dialog.
''' Timer1 polls FMain.GetPressedKey on every tick, and the VisibleChanged handler starts or stops
''' that polling.
''' </summary>
Public Class FSkinRing

    ''' <summary>
    ''' Each click handler sets the same skin name as the matching key branch in Timer1_Tick, so
    ''' both paths stay in step.
    ''' </summary>
    Private Sub B_ring_Perle_Button_Click(sender As Object, e As EventArgs) Handles B_ring_Perle.Click
        FMain.Skin = "Perle"
        Me.Close()

    End Sub

    Private Sub B_ring_kleinerBlauer_Button_Click(sender As Object, e As EventArgs) Handles B_ring_kleinerBlauer.Click
        FMain.Skin = "kl.Blau"
        Me.Close()
    End Sub

    Private Sub B_ring_grosserBlauer_Button_Click(sender As Object, e As EventArgs) Handles B_ring_grosserBlauer.Click
        FMain.Skin = "gr.Blau"
        Me.Close()
    End Sub

    Private Sub B_ring_Rubin_Click(sender As Object, e As EventArgs) Handles B_ring_Rubin.Click
        FMain.Skin = "Rubin"
        Me.Close()
    End Sub

    Private Sub B_ring_Krone_Click(sender As Object, e As EventArgs) Handles B_ring_Krone.Click
        FMain.Skin = "Krone"
        Me.Close()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        ' The branches are tested top to bottom and only the first match counts. If P and R are
        ' both reported, "Perle" wins. Or evaluates both key checks, not just the first.
        If FMain.GetPressedKey(Keys.P) Or FMain.GetPressedKey(Keys.D1) Then
            FMain.Skin = "Perle"
            Me.Close()
        ElseIf FMain.GetPressedKey(Keys.L) Or FMain.GetPressedKey(Keys.D2) Then
            FMain.Skin = "kl.Blau"
            Me.Close()
        ElseIf FMain.GetPressedKey(Keys.B) Or FMain.GetPressedKey(Keys.D3) Then
            FMain.Skin = "gr.Blau"
            Me.Close()
        ElseIf FMain.GetPressedKey(Keys.R) Or FMain.GetPressedKey(Keys.D4) Then
            FMain.Skin = "Rubin"
            Me.Close()
        ElseIf FMain.GetPressedKey(Keys.C) Or FMain.GetPressedKey(Keys.D5) Then
            FMain.Skin = "Krone"
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Der Dialog bleibt nach dem Schließen als Standardinstanz bestehen: sein Timer fragt die Tasten
    ''' nur, solange er sichtbar ist, sonst setzte eine Taste danach den Skin des nächsten Items.
    ''' </summary>
    Private Sub FSkinRing_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        Timer1.Enabled = Visible
    End Sub
End Class
