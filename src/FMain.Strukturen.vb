Partial Public Class FMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This is a value type. Changing an element taken from a list changes only the copy, so write
    ''' it back to keep the change.
    ''' </summary>
    Private Structure sScannedRow
        Dim Text As String
        ''' <summary>
        ''' The edges and Y are Short, so pixel positions above 32767 raise OverflowException when
        ''' assigned.
        ''' </summary>
        Dim LeftEnd As Short
        Dim RightEnd As Short
        Dim Y As Short
    End Structure
    Private Structure sLev
        Dim Zahl As Short
        Dim ZahlMin As Short
        Dim Text As String
    End Structure
    Private Structure sTypFarben
        Dim gelb As Integer
        Dim weiss As Integer
        Dim orange As Integer
        Dim rot As Integer
        Dim grau As Integer
        Dim gold As Integer
        Dim gruen As Integer
        Dim blau As Integer
    End Structure
    Private Structure sBuchstabe
        Dim Zeichen As Char
        ''' <summary>
        ''' Bitmap is a reference type, so copies of this structure share one image. Disposing it
        ''' through one copy affects every copy.
        ''' </summary>
        Dim Bild As Bitmap
        Dim OffsetX As Short
        Dim Checksum As Double
    End Structure

    Private Structure sAffixe
        Dim Name As String
        Dim Affix As String
    End Structure

    Private Structure sAreaChecksum
        Dim Checksum As Double
        ''' <summary>
        ''' Width and Height are Byte, so they hold only 0 to 255. With VB's default overflow
        ''' checking, assigning a larger area size throws OverflowException.
        ''' </summary>
        Dim Width As Byte
        Dim Height As Byte
    End Structure
End Class
