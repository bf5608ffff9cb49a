''' <summary>
''' Die Regeln, auf denen der Scan beruht: Farbentscheidung, StatAnalyse, Levenshtein und die
''' Sondernamen in OCR2Item.
''' </summary>
Public Class ScanRegelnTest

    <Theory>
    <InlineData(199, 179, 119, "Gold")>
    <InlineData(0, 255, 0, "Grün")>
    <InlineData(255, 255, 255, "Weiss")>
    <InlineData(105, 105, 255, "Blau")>
    Public Sub FarbeWirdAusDenErsten31ZeilenBestimmt(r As Integer, g As Integer, b As Integer, Farbe As String)
        Dim F As FMain = Hauptfenster()
        ' The scan sets Itemfarbe and the test changes Gamma, so both are saved here and restored
        ' in Finally.
        Dim AlteFarbe As String = F.Itemfarbe, AltesGamma As Double = F.Gamma
        Try
            ' A gamma of 1 keeps the test colors as given instead of letting the stored setting
            ' shift them.
            F.Gamma = 1
            ' Über 32767 Pixel einer Farbe: so viele zählt der Scan auch bei großen Aufnahmen.
            Dim Bild As New Bitmap(200, 200)
            Using Zeichner As Graphics = Graphics.FromImage(Bild)
                Zeichner.Clear(Color.Black)
                ' The rectangle covers 180 × 190 = 34200 pixels and leaves a black border of 10
                ' pixels at the sides and 5 at the top and bottom.
                Zeichner.FillRectangle(New SolidBrush(Color.FromArgb(r, g, b)), 10, 5, 180, 190)
            End Using

            ' Besides returning the black and white image, the call is expected to set Itemfarbe.
            Dim Schwarzweiss As Bitmap = F.GetSchriftBWfast(Bild)

            Assert.Equal(Farbe, F.Itemfarbe)
            ' Inside the colored area the result is black and in the border it is white, so text
            ' comes out dark on light.
            Assert.Equal(Color.Black.ToArgb, Schwarzweiss.GetPixel(15, 10).ToArgb)
            Assert.Equal(Color.White.ToArgb, Schwarzweiss.GetPixel(2, 2).ToArgb)
        Finally
            F.Itemfarbe = AlteFarbe
            F.Gamma = AltesGamma
        End Try
    End Sub

    ''' <summary>
    ''' A value within the range is inserted with distance 0. A missing umlaut costs one edit, and
    ''' the pattern's spelling wins. A "[a|b|c]" list picks the nearest alternative, here one
    ''' misread letter away.
    ''' </summary>
    <Theory>
    <InlineData("+15% Erhöhter Schaden", "+[10-20]% Erhöhter Schaden", "+15% Erhöhter Schaden", 0)>
    <InlineData("+15% Erhohter Schaden", "+[10-20]% Erhöhter Schaden", "+15% Erhöhter Schaden", 1)>
    <InlineData("Fügt 2 bis 4 Kälteschaden zu", "Fügt [1-2] bis [3-5] Kälteschaden zu", "Fügt 2 bis 4 Kälteschaden zu", 0)>
    <InlineData("+3 zu Zauberinfertigkelten", "[+3 zu Amazonenfertigkeiten|+3 zu Zauberinfertigkeiten|+3 zu Paladinfertigkeiten]", "+3 zu Zauberinfertigkeiten", 1)>
    Public Sub StatAnalyseSetztDenGewuerfeltenWertEin(Zeile As String, Stat As String, Erwartet As String, Abstand As Short)
        ' The result is read late-bound through Object for its Text and ZahlMin.
        Dim Ergebnis As Object = Aufrufen(Hauptfenster(), "StatAnalyse", Zeile, Stat, CShort(1000))

        Assert.Equal(Erwartet, Ergebnis.Text)
        ' ZahlMin is expected to hold that edit distance.
        Assert.Equal(Abstand, Ergebnis.ZahlMin)
    End Sub

    <Fact>
    Public Sub StatAnalyseNimmtBeiCharakterstufeNurSolcheStats()
        Dim F As FMain = Hauptfenster()
        Dim Zeile As String = "+37 zu Stärke (Basierend auf Charakterstufe)"

        ' A stat based on character level matches only a pattern that says so too; a plain pattern
        ' gives an empty Text, and so does the reverse case.
        Assert.Equal("+[0-74] zu Stärke (Basierend auf Charakterstufe)", Aufrufen(F, "StatAnalyse", Zeile, "+[0-74] zu Stärke (Basierend auf Charakterstufe)", CShort(1000)).Text)
        Assert.Equal("", Aufrufen(F, "StatAnalyse", Zeile, "+[10-40] zu Stärke", CShort(1000)).Text)
        Assert.Equal("", Aufrufen(F, "StatAnalyse", "+37 zu Stärke", "+[0-74] zu Stärke (Basierend auf Charakterstufe)", CShort(1000)).Text)
    End Sub

    <Fact>
    Public Sub StatAnalyseSammeltGleichNaheStatsZurAuswahl()
        Dim F As FMain = Hauptfenster()

        ' "+1%" lies outside 10 to 20, so no value fits exactly.
        Dim Ergebnis As Object = Aufrufen(F, "StatAnalyse", "+1% Erhöhter Schaden", "+[10-20]% Erhöhter Schaden", CShort(1000))

        Assert.Equal(1S, Ergebnis.ZahlMin)
        ' Each of +10% to +19% is one inserted digit away from "+1%", while +20% needs two edits.
        ' These ten values, after the scanned line itself at index 0, make eleven entries.
        Assert.Equal(11, F.Vergleichsliste.Count)
        Assert.Equal("+1% Erhöhter Schaden", F.Vergleichsliste(0))
        Assert.Equal("+19% Erhöhter Schaden", F.Vergleichsliste(10))
    End Sub

    <Theory>
    <InlineData("Axt", "Akt", 1)>
    <InlineData("Axt", "axt", 1)>
    <InlineData("Eisbeißer", "Eisbeisser", 2)>
    <InlineData("", "Ring", 4)>
    <InlineData("kitten", "sitting", 3)>
    Public Sub LevenshteinZaehltEinfuegenLoeschenErsetzen(s As String, t As String, Abstand As Integer)
        ' Case counts ("Axt" against "axt" is 1), ß to ss is one substitution plus one insertion,
        ' and the empty string against four letters costs four insertions.
        Assert.Equal(Abstand, Hauptfenster().Levenshtein(s, t))
    End Sub

    <Fact>
    Public Sub RunenwortNameLaesstSetsUndUniquesUnveraendert()
        Dim F As FMain = Hauptfenster()
        Dim AlteFarbe As String = F.Itemfarbe
        ' The function re-reads the reference list on each call, so comparing the result before
        ' and after shows whether OCR2Item changed any entry.
        Dim Beschreibung = Function() F.SetAndUniqueItems.Select(Function(S) S.Name & "|" & S.Color & "|" & String.Join("|", S.Stats)).ToList()
        Dim Vorher = Beschreibung()
        Try
            F.Itemfarbe = "Gold"
            ' A gold scan whose name is a runeword is expected to come out with the color "RW".
            Dim Item As clsItem = Aufrufen(F, "OCR2Item", "Einsicht" & vbLf & "Hellebarde" & vbLf & "+35% Schnellere Zauberrate" & vbLf)

            Assert.Equal({"RW", "Einsicht"}, {Item.Color, Item.Name})
            Assert.Equal(Vorher, Beschreibung())
        Finally
            F.Itemfarbe = AlteFarbe
        End Try
    End Sub

    <Theory>
    <InlineData("El-Rune", "Rune")>
    <InlineData("Schlüssel des Terrors", "Schlüssel")>
    <InlineData("Mephistos Gehirn", "Organ")>
    <InlineData("Verdrehte Essenz des Leidens", "Essenz")>
    <InlineData("Zeichen der Absolution", "Essenz")>
    Public Sub SondernamenBestimmenDenTyp(Name As String, Typ As String)
        Dim F As FMain = Hauptfenster()
        Dim AlteFarbe As String = F.Itemfarbe
        Try
            F.Itemfarbe = "Orange"
            ' With the color Orange, these names fix the type from the name alone; the text holds
            ' only the name line.
            Dim Item As clsItem = Aufrufen(F, "OCR2Item", Name & vbLf)

            Assert.Equal(Name, Item.Name)
            Assert.Equal(Typ, Item.Type)
        Finally
            F.Itemfarbe = AlteFarbe
        End Try
    End Sub
End Class
