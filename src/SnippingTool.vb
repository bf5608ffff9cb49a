Imports System.Drawing.Imaging

''' <summary>
''' Randloses Vollbildfenster über einer Aufnahme des ganzen (virtuellen) Bildschirms, in dem der
''' Benutzer mit der Maus einen Bereich aufzieht.
''' </summary>
Public Class SnippingTool
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The screen capture that Snip owns and disposes after the dialog closes; this form only draws
    ''' from it and copies regions out of it.
    ''' </summary>
    Private myBild As Bitmap
    Private myStart As Point
    Private myAuswahl As Rectangle
    Private myZiehen As Boolean
    ''' <summary>
    ''' Set only by a successful MouseUp; Snip hands it to the caller, so disposing the form leaves
    ''' it intact.
    ''' </summary>
    Private myErgebnis As Bitmap

    ''' <summary>
    ''' Nimmt den Bildschirm auf und lässt einen Bereich wählen. Gibt den Bereich als neue Bitmap
    ''' zurück, oder Nothing bei Esc oder leerer Auswahl.
    ''' </summary>
    Public Shared Function Snip() As Bitmap
        Dim Bereich As Rectangle = SystemInformation.VirtualScreen
        Using Bild As New Bitmap(Bereich.Width, Bereich.Height, PixelFormat.Format32bppArgb)
            Using g As Graphics = Graphics.FromImage(Bild)
                ' The virtual screen can start at negative coordinates when a monitor sits left of
                ' or above the primary one, so the copy starts at its Left and Top rather than at
                ' 0,0.
                g.CopyFromScreen(Bereich.Left, Bereich.Top, 0, 0, Bereich.Size)
            End Using
            Using Fenster As New SnippingTool(Bild, Bereich)
                If Fenster.ShowDialog() = DialogResult.OK Then Return Fenster.myErgebnis
            End Using
        End Using
        Return Nothing
    End Function

    Public Sub New(ByVal Bild As Bitmap, ByVal Bereich As Rectangle)
        myBild = Bild
        FormBorderStyle = FormBorderStyle.None
        StartPosition = FormStartPosition.Manual
        ' Borderless and placed exactly over the virtual screen, so client coordinates match pixel
        ' positions in the capture one to one.
        Bounds = Bereich
        TopMost = True
        ShowInTaskbar = False
        DoubleBuffered = True
        KeyPreview = True
        Cursor = Cursors.Cross
        Text = "SnippingTool"
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        e.Graphics.DrawImageUnscaled(myBild, 0, 0)
        ' The selection is Empty right after MouseDown, so no frame is drawn until the mouse
        ' moves.
        If myZiehen AndAlso myAuswahl.Width > 0 AndAlso myAuswahl.Height > 0 Then
            Using Stift As New Pen(Color.Red, 1)
                e.Graphics.DrawRectangle(Stift, myAuswahl)
            End Using
        End If
    End Sub

    Protected Overrides Sub OnPaintBackground(e As PaintEventArgs)
        ' Der Hintergrund ist die Aufnahme selbst (OnPaint), sonst flackert es.
    End Sub

    Private Sub SnippingTool_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown
        If e.Button <> MouseButtons.Left Then Exit Sub
        myStart = e.Location
        myAuswahl = Rectangle.Empty
        myZiehen = True
    End Sub

    ''' <summary>Das Rechteck vom Startpunkt bis Ende, in welche Richtung auch gezogen wurde.</summary>
    Private Function AuswahlBis(ByVal Ende As Point) As Rectangle
        ' Example: start (50,40) and end (10,70) give left 10, top 40, right 50, bottom 70, so the
        ' selection is 40 wide and 30 high.
        Return Rectangle.FromLTRB(Math.Min(myStart.X, Ende.X), Math.Min(myStart.Y, Ende.Y), Math.Max(myStart.X, Ende.X), Math.Max(myStart.Y, Ende.Y))
    End Function

    Private Sub SnippingTool_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        If Not myZiehen Then Exit Sub
        myAuswahl = AuswahlBis(e.Location)
        Invalidate()
    End Sub

    Private Sub SnippingTool_MouseUp(sender As Object, e As MouseEventArgs) Handles Me.MouseUp
        If Not myZiehen Then Exit Sub
        myZiehen = False
        myAuswahl = AuswahlBis(e.Location)
        ' The mouse can be released outside the window; clipping keeps the source rectangle inside
        ' the capture.
        myAuswahl.Intersect(New Rectangle(0, 0, myBild.Width, myBild.Height))
        ' A plain click without dragging leaves zero width or height, which cancels, so Snip
        ' returns Nothing.
        If myAuswahl.Width > 0 AndAlso myAuswahl.Height > 0 Then
            myErgebnis = New Bitmap(myAuswahl.Width, myAuswahl.Height, PixelFormat.Format32bppArgb)
            Using g As Graphics = Graphics.FromImage(myErgebnis)
                g.DrawImage(myBild, New Rectangle(0, 0, myAuswahl.Width, myAuswahl.Height), myAuswahl, GraphicsUnit.Pixel)
            End Using
            ' Setting DialogResult on the modal form closes it, and ShowDialog in Snip returns
            ' this value.
            DialogResult = DialogResult.OK
        Else
            DialogResult = DialogResult.Cancel
        End If
    End Sub

    Private Sub SnippingTool_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then DialogResult = DialogResult.Cancel
    End Sub

End Class
