''' <summary>
''' Dialog for tuning FMain.Gamma with a trackbar, previewing the black-and-white conversion of
''' PBColor's image and the detected item color on every scroll; Cancel restores the gamma saved at
''' load.
''' </summary>
Public Class FAdjustPic
    Private myGammaVorher As Double

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        FMain.Gamma = myGammaVorher
        Close()
    End Sub

    Private Sub FAdjustPic_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Places the dialog left of FMain, overlapping it by 6 pixels.
        Me.SetDesktopLocation(FMain.Location.X - Me.Size.Width + 6, FMain.Location.Y)
        myGammaVorher = FMain.Gamma
        ' The trackbar stores gamma times 100, so 1.25 becomes 125.
        TBRot.Value = Convert.ToInt16(FMain.Gamma * 100)
        ' Called directly so the preview appears before the first scroll.
        AdjustHelligkeit(Nothing, Nothing)
    End Sub

    Private Sub AdjustHelligkeit(sender As Object, e As EventArgs) Handles TBRot.Scroll
        TextBoxRot.Text = TBRot.Value.ToString
        ' Dividing back gives a Double: 125 becomes 1.25.
        FMain.Gamma = TBRot.Value / 100
        Console.WriteLine("Gamma: " & FMain.Gamma)
        PBBlackWhite.Image = FMain.GetSchriftBWfast(PBColor.Image)
        TBColor.Text = "Erkannte Itemfarbe: " & FMain.Itemfarbe
    End Sub

    Private Sub TextboxChange() Handles TextBoxRot.TextChanged
        '' NOP
    End Sub

    Private Sub TextboxChange(sender As Object, e As EventArgs) Handles TextBoxRot.TextChanged
    End Sub


End Class
