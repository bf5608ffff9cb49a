Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices

''' <summary>
''' Schneller Pixelzugriff auf eine Bitmap: die Pixel werden per LockBits (32bpp ARGB) in ein
''' Array kopiert und beim Dispose zurückgeschrieben.
''' </summary>
Public Class FastPix
    Implements IDisposable

    Private myBitmap As Bitmap
    Private myDaten As BitmapData
    Private myPixel() As Integer
    Private myBreite As Integer
    Private myNurLesen As Boolean

    ''' <param name="nurLesen">True: nur lesen, gesetzte Pixel werden nicht in die Bitmap zurückgeschrieben.</param>
    Public Sub New(ByVal Bild As Bitmap, ByVal nurLesen As Boolean)
        myBitmap = Bild
        myNurLesen = nurLesen
        Dim Modus As ImageLockMode = If(nurLesen, ImageLockMode.ReadOnly, ImageLockMode.ReadWrite)
        myDaten = Bild.LockBits(New Rectangle(0, 0, Bild.Width, Bild.Height), Modus, PixelFormat.Format32bppArgb)
        ' Stride ist die Zeilenlänge in Bytes; 4 Bytes je Pixel.
        myBreite = myDaten.Stride \ 4
        ReDim myPixel(myBreite * Bild.Height - 1)
        Marshal.Copy(myDaten.Scan0, myPixel, 0, myPixel.Length)
    End Sub

    Public Function GetPixel(ByVal x As Integer, ByVal y As Integer) As Color
        Return Color.FromArgb(myPixel(y * myBreite + x))
    End Function

    Public Sub SetPixel(ByVal x As Integer, ByVal y As Integer, ByVal Farbe As Color)
        myPixel(y * myBreite + x) = Farbe.ToArgb
    End Sub

    ''' <summary>
    ''' Schreibt die Pixel zurück (außer bei nurLesen) und gibt die Bitmap wieder frei.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If myDaten Is Nothing Then Exit Sub
        If Not myNurLesen Then Marshal.Copy(myPixel, 0, myDaten.Scan0, myPixel.Length)
        myBitmap.UnlockBits(myDaten)
        myDaten = Nothing
        myPixel = Nothing
    End Sub

End Class
