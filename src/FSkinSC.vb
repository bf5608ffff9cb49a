Public Class FSkinSC
    Private Sub B_sc_Brown_Button_Click(sender As Object, e As EventArgs) Handles B_sc_Brown.Click
        ' Buttons and keys must write the same three Skin strings.
        FMain.Skin = "Brown"
        Me.Close()
    End Sub

    Private Sub B_sc_Tatze_Button_Click(sender As Object, e As EventArgs) Handles B_sc_Tatze.Click
        FMain.Skin = "Tatze"
        Me.Close()
    End Sub

    Private Sub B_sc_M_Button_Click(sender As Object, e As EventArgs) Handles B_sc_M.Click
        FMain.Skin = "M"
        Me.Close()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Runs on each Timer1 tick; B/1 is tested before T/2 and M/3, so Brown wins when several
        ' keys are down.
        If FMain.GetPressedKey(Keys.B) Or FMain.GetPressedKey(Keys.D1) Then
            'Brown
            FMain.Skin = "Brown"
            Me.Close()
        ElseIf FMain.GetPressedKey(Keys.T) Or FMain.GetPressedKey(Keys.D2) Then
            'Tatze
            FMain.Skin = "Tatze"
            Me.Close()
        ElseIf FMain.GetPressedKey(Keys.M) Or FMain.GetPressedKey(Keys.D3) Then
            'M
            FMain.Skin = "M"
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Der Dialog bleibt nach dem Schließen als Standardinstanz bestehen: sein Timer fragt die Tasten
    ''' nur, solange er sichtbar ist, sonst setzte eine Taste danach den Skin des nächsten Items.
    ''' </summary>
    Private Sub FSkinSC_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        Timer1.Enabled = Visible
    End Sub
End Class
