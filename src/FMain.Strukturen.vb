Partial Public Class FMain
    Inherits System.Windows.Forms.Form

    Private Structure sScannedRow
        Dim Text As String
        Dim LeftEnd As Short
        Dim RightEnd As Short
        Dim Y As Short
    End Structure
    ''' <summary>
    ''' StatAnalyse's result. ZahlMin is the best distance so far and must be passed back in for the
    ''' next stat. Zahl may be only the last candidate's distance, and an empty Text means no better
    ''' match.
    ''' </summary>
    Private Structure sLev
        Dim Zahl As Short
        Dim ZahlMin As Short
        Dim Text As String
    End Structure
    ''' <summary>
    ''' GetSchriftBWfast counts pixels here: each pixel it turns black adds one to exactly one
    ''' field.
    ''' </summary>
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
        Dim Width As Byte
        Dim Height As Byte
    End Structure
End Class
