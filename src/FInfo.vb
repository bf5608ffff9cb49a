''' <summary>
''' Dialog that shows the application's product version when loaded, flagging pre-1.0 versions as
''' BETA, and closes on OK.
''' </summary>
Public Class FInfo

    Private Sub BOk_Click(sender As Object, e As EventArgs) Handles BOk.Click
        Me.Close()
    End Sub

    Private Sub FInfo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LInfo_Version.Text = "Version: "
        ' The prefix check makes 0.9.1 display as "Version: BETA 0.9.1", while 1.0.0 displays as
        ' "Version: 1.0.0".
        If Application.ProductVersion.StartsWith("0.") Then LInfo_Version.Text &= "BETA "
        LInfo_Version.Text &= Application.ProductVersion
    End Sub
End Class
