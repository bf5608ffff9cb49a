''' <summary>
''' Lets the user pick one of six jewel skins, either by clicking a button or by pressing a key,
''' then writes the skin's name into FMain.Skin and closes the dialog. The button handlers and the
''' timer assign the same six strings, so a new colour has to be added in both places. The timer
''' polls FMain.GetPressedKey on every tick, and a letter or a digit from 1 to 6 selects a skin.
''' </summary>
Public Class FSkinJuwel

    ''' <summary>
    ''' The assigned string is written exactly as Timer1_Tick writes it, including the umlaut in
    ''' "Grün".
    ''' </summary>
    Private Sub B_juwel_Blau_Button_Click(sender As System.Object, e As System.EventArgs) Handles B_juwel_blau.Click
        FMain.Skin = "Blau"
        Me.Close()
    End Sub

    Private Sub B_juwel_Gruen_Button_Click(sender As System.Object, e As System.EventArgs) Handles B_juwel_Gruen.Click
        FMain.Skin = "Grün"
        Me.Close()
    End Sub

    Private Sub B_juwel_Lachs_Button_Click(sender As System.Object, e As System.EventArgs) Handles B_juwel_Lachs.Click
        FMain.Skin = "Lachs"
        Me.Close()
    End Sub

    Private Sub B_juwel_Pink_Click(sender As System.Object, e As System.EventArgs) Handles B_juwel_Pink.Click
        FMain.Skin = "Pink"
        Me.Close()
    End Sub

    Private Sub B_juwel_Rot_Click(sender As System.Object, e As System.EventArgs) Handles B_juwel_Rot.Click
        FMain.Skin = "Rot"
        Me.Close()
    End Sub

    Private Sub B_juwel_Weiss_Click(sender As System.Object, e As System.EventArgs) Handles B_juwel_Weiss.Click
        FMain.Skin = "Weiss"
        Me.Close()
    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        'TimerKeyboard
        If FMain.GetPressedKey(Keys.B) Or FMain.GetPressedKey(Keys.D1) Then
            ' Keys are tested from top to bottom, so if B and G are both held, Blau wins. Because
            ' Or does not short-circuit, both keys of a pair are always queried.
            FMain.Skin = "Blau"
            Me.Close()
        ElseIf FMain.GetPressedKey(Keys.G) Or FMain.GetPressedKey(Keys.D2) Then
            FMain.Skin = "Grün"
            Me.Close()
        ElseIf FMain.GetPressedKey(Keys.L) Or FMain.GetPressedKey(Keys.D3) Then
            FMain.Skin = "Lachs"
            Me.Close()
        ElseIf FMain.GetPressedKey(Keys.P) Or FMain.GetPressedKey(Keys.D4) Then
            FMain.Skin = "Pink"
            Me.Close()
        ElseIf FMain.GetPressedKey(Keys.R) Or FMain.GetPressedKey(Keys.D5) Then
            FMain.Skin = "Rot"
            Me.Close()
        ElseIf FMain.GetPressedKey(Keys.W) Or FMain.GetPressedKey(Keys.D6) Then
            FMain.Skin = "Weiss"
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Der Dialog bleibt nach dem Schließen als Standardinstanz bestehen: sein Timer fragt die Tasten
    ''' nur, solange er sichtbar ist, sonst setzte eine Taste danach den Skin des nächsten Items.
    ''' </summary>
    Private Sub FSkinJuwel_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' Visible already holds its new value here, so showing the dialog starts the timer and
        ' hiding it stops the timer.
        Timer1.Enabled = Visible
    End Sub
End Class
