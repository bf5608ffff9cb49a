''' <summary>
''' Lets the user choose one of three skins, Runen, Elfenbein or Klotz, by clicking its button or
''' pressing its letter or digit key, which Timer1 polls through FMain.GetPressedKey; each choice
''' writes the name to FMain.Skin and closes the dialog.
''' </summary>
Public Class FSkinLC
#Region "Events"
    Private Sub B_lc_Runen_Button_Click(ByVal sender As Object, _
                                        ByVal e As System.EventArgs) _
                                        Handles B_lc_Runen.Click
        ' The keyboard path in Timer1_Tick sets these same three strings.
        FMain.Skin = "Runen"
        Close()
    End Sub

    Private Sub B_lc_Elfenbein_Button_Click(ByVal sender As Object, _
                                            ByVal e As System.EventArgs) _
                                            Handles B_lc_Elfenbein.Click
        FMain.Skin = "Elfenbein"
        Close()
    End Sub

    Private Sub B_lc_Klotz_Button_Click(ByVal sender As Object, _
                                        ByVal e As System.EventArgs) _
                                        Handles B_lc_Klotz.Click
        FMain.Skin = "Klotz"
        Close()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, _
                            ByVal e As System.EventArgs) _
                            Handles Timer1.Tick
        ' Or runs both key checks each tick; if several keys are held, the first branch wins, so
        ' Runen beats Elfenbein and Elfenbein beats Klotz.
        If FMain.GetPressedKey(Keys.R) Or FMain.GetPressedKey(Keys.D1) Then
            FMain.Skin = "Runen"
            Me.Close()
        ElseIf FMain.GetPressedKey(Keys.E) Or FMain.GetPressedKey(Keys.D2) Then
            FMain.Skin = "Elfenbein"
            Me.Close()
        ElseIf FMain.GetPressedKey(Keys.K) Or FMain.GetPressedKey(Keys.D3) Then
            FMain.Skin = "Klotz"
            Me.Close()
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Der Dialog bleibt nach dem Schließen als Standardinstanz bestehen: sein Timer fragt die Tasten
    ''' nur, solange er sichtbar ist, sonst setzte eine Taste danach den Skin des nächsten Items.
    ''' </summary>
    Private Sub FSkinLC_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        Timer1.Enabled = Visible
    End Sub
End Class
