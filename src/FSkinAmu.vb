''' <summary>
''' Every choice sets FMain.Skin before closing. Closing the dialog any other way leaves Skin
''' unchanged.
''' </summary>
Public Class FSkinAmu
    Private Sub B_amu_Kreuz_Button_Click(sender As Object, e As EventArgs) Handles B_amu_Kreuz.Click
        FMain.Skin = "Kreuz"
        Me.Close()
    End Sub

    Private Sub B_amu_Pentagram_Button_Click(sender As Object, e As EventArgs) Handles B_amu_Pentagram.Click
        FMain.Skin = "Pentagram"
        Me.Close()
    End Sub

    Private Sub B_amu_Sonne_Button_Click(sender As Object, e As EventArgs) Handles B_amu_Sonne.Click
        FMain.Skin = "Sonne"
        Me.Close()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Timer1 starts enabled with the default 100 ms interval, so keys are polled. If several
        ' are held, Kreuz beats Pentagram, which beats Sonne.
        If FMain.GetPressedKey(Keys.K) Or FMain.GetPressedKey(Keys.D1) Then
            FMain.Skin = "Kreuz"
            Me.Close()
        ElseIf FMain.GetPressedKey(Keys.P) Or FMain.GetPressedKey(Keys.D2) Then
            FMain.Skin = "Pentagram"
            Me.Close()
        ElseIf FMain.GetPressedKey(Keys.S) Or FMain.GetPressedKey(Keys.D3) Then
            FMain.Skin = "Sonne"
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Der Dialog bleibt nach dem Schließen als Standardinstanz bestehen: sein Timer fragt die Tasten
    ''' nur, solange er sichtbar ist, sonst setzte eine Taste danach den Skin des nächsten Items.
    ''' </summary>
    Private Sub FSkinAmu_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        Timer1.Enabled = Visible
    End Sub
End Class
