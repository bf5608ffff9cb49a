''' <summary>
''' Ein Scan wie nach dem Hotkey: aus einer Aufnahme (Itemtext in Spielfarben auf Schwarz) über
''' GetSchriftBWfast, ReadByTesseract und OCR2Item zum Item.
''' </summary>
Public Class ScanTest

    ''' <summary>
    ''' These are the same RGB values that the color test maps to Gold, Weiss and Blau.
    ''' </summary>
    Private Shared ReadOnly Gold As Color = Color.FromArgb(199, 179, 119)
    Private Shared ReadOnly Weiss As Color = Color.FromArgb(255, 255, 255)
    Private Shared ReadOnly Blau As Color = Color.FromArgb(105, 105, 255)

    ''' <summary>Zeichnet die Zeilen untereinander auf Schwarz, jede in ihrer Farbe.</summary>
    Private Shared Function Aufnahme(ParamArray Zeilen() As (Farbe As Color, Text As String)) As Bitmap
        ' The height leaves 10 pixels above the first line, 24 pixels per line and the remainder
        ' below.
        Dim Bild As New Bitmap(520, 30 + 24 * Zeilen.Length)
        Using g As Graphics = Graphics.FromImage(Bild), Schrift As New Font(FontFamily.GenericSansSerif, 13)
            g.Clear(Color.Black)
            For i As Integer = 0 To Zeilen.Length - 1
                Using Pinsel As New SolidBrush(Zeilen(i).Farbe)
                    g.DrawString(Zeilen(i).Text, Schrift, Pinsel, 10, 10 + 24 * i)
                End Using
            Next
        End Using
        Return Bild
    End Function

    <Fact>
    Public Sub UniqueWirdAusDerAufnahmeGelesen()
        Dim F As FMain = Hauptfenster()
        Dim Bild As Bitmap = Aufnahme((Gold, "Tarnhelm"), (Gold, "Schädelkappe"), (Weiss, "Benötigte Stufe: 15"),
                                      (Blau, "+1 zu allen Fertigkeiten"), (Blau, "37% bessere Chance, magische Gegenstände zu finden"),
                                      (Blau, "33% mehr Gold von Monstern"))

        ' The full chain: black and white image, then OCR text, then item.
        Dim Text As String = Aufrufen(F, "ReadByTesseract", F.GetSchriftBWfast(Bild))
        Dim Item As clsItem = Aufrufen(F, "OCR2Item", Text)

        ' The first gold line is expected as the name, the second as the type, and the rest as
        ' stats in their order.
        Assert.Equal("Gold", Item.Color)
        Assert.Equal("Tarnhelm", Item.Name)
        Assert.Equal("Schädelkappe", Item.Type)
        Assert.Equal({"Benötigte Stufe: 15", "+1 zu allen Fertigkeiten", "37% bessere Chance, magische Gegenstände zu finden",
                      "33% mehr Gold von Monstern"}, Item.Stats)
    End Sub
End Class
