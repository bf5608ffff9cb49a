Public Class FShowPic

    ''' <summary>
    ''' Beim Anzeigen wird das Fenster auf die Größe der Aufnahme gebracht (höchstens halb so breit
    ''' und so hoch wie der Arbeitsbereich) und links neben das Hauptfenster gelegt, wie FMain es beim Verschieben tut.
    ''' </summary>
    Private Sub FShowPic_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        If PBPic.Image IsNot Nothing Then
            Dim Bereich As Rectangle = Screen.FromControl(FMain).WorkingArea
            ClientSize = New Size(Math.Min(PBPic.Image.Width, Bereich.Width \ 2), Math.Min(PBPic.Image.Height, Bereich.Height))
        End If
        SetDesktopLocation(FMain.Location.X - Size.Width + 6, FMain.Location.Y)
    End Sub

End Class
