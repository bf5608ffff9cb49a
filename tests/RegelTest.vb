''' <summary>
''' Die Regeln, auf denen die Arbeiten des Hauptfensters ruhen.
''' </summary>
Public Class RegelTest

    ''' <summary>
    ''' Builds an item from color, name, type and stats for rule checks that need no window; the
    ''' stats keep the order given, which matters wherever a rule reads the first or last stat.
    ''' </summary>
    Private Shared Function Item(Farbe As String, Name As String, Typ As String, ParamArray Stats() As String) As clsItem
        Dim Neu As New clsItem(0) With {.Color = Farbe, .Name = Name, .Type = Typ}
        Neu.Stats.AddRange(Stats)
        Return Neu
    End Function

    <Fact>
    Public Sub SpeichernVerlangtMuliFarbeNameUndTypInDieserReihenfolge()
        ' The item count is taken first, so the end can prove that none of the four refused saves
        ' added an item to clsItem.Items.
        Dim F As FMain = Hauptfenster()
        Dim Anzahl As Integer = clsItem.Items.Count
        ' All four fields start empty, so the first click must fail on the muli, which is the
        ' first field checked.
        F.CBMuli.Text = ""
        F.CBColor.Text = ""
        F.TBName.Text = ""
        F.TBType.Text = ""
        Dim Meldungen As New List(Of String)
        ' Each pass clicks save and then fills one more field, so the checks are met one at a
        ' time. Pass 1 has nothing and fails on the muli, pass 2 has only the muli and fails on
        ' the color, and so on. The final Nothing makes the fourth click fail on the still empty
        ' type without filling anything after it.
        For Each Fuellen As Action In {Sub() F.CBMuli.Text = "MuliA", Sub() F.CBColor.Text = "Gold", Sub() F.TBName.Text = "Nagelring", Nothing}
            ' Clearing the status before each click makes the "Error." check belong to that click
            ' alone.
            F.TSSLStatus.Text = ""
            Meldungen.Add(MitMeldung(Sub() F.TSBSaveItem.PerformClick(), "OK"))
            Assert.Equal("Error.", F.TSSLStatus.Text)
            If Fuellen IsNot Nothing Then Fuellen()
        Next
        ' The messages are compared as one ordered list, so a change in the order of the save
        ' checks fails here as well.
        Assert.Equal({"You must enter a muli to save this item.", "You must enter a color to save this item.",
                      "You must enter a name to save this item.", "You must enter a type to save this item."}, Meldungen)
        Assert.Equal(Anzahl, clsItem.Items.Count)
        ' Clears the fields the loop left filled, so the window's entry fields do not keep these
        ' values.
        F.TSBClearItem.PerformClick()
    End Sub

    <Fact>
    Public Sub ItemdateiWirdGelesenWieGeschrieben()
        Dim F As FMain = Hauptfenster()
        ' ToList copies the current list, so the Finally block can restore exactly the items that
        ' were there before the test cleared it.
        Dim Vorher As List(Of clsItem) = clsItem.Items.ToList()
        ' Writing to a sibling file with a changed extension leaves the tests' item file
        ' untouched; the Finally block points the window back to it and deletes this file.
        Dim Datei As String = IO.Path.ChangeExtension(Itemdatei, ".rund.xml")
        ' The muli, color and comment carry XML markup characters, an umlaut and embedded quotes,
        ' so the round trip checks escaping and encoding as well as plain values.
        Dim A As New clsItem(3) With {.Muli = "Muli <&>", .Color = "Grün", .Name = "Todes Hand", .Type = "Lederhandschuhe", .Comment = "sagt ""gut""", .Status = "Tausch", .Timestamp = New Date(2026, 3, 4, 5, 6, 7)}
        A.Stats.AddRange({"+30% Angriffsgeschwindigkeit", "Anzahl=2"})
        Dim B As New clsItem(9) With {.Muli = "MuliB", .Color = "Weiss", .Name = "El-Rune", .Type = "Rune", .Comment = "", .Status = "", .Timestamp = New Date(2026, 1, 1)}
        ' Each item is flattened into one string of its ID, text fields, timestamp in sortable "s"
        ' form and all stats. The comparison therefore checks every field while ignoring object
        ' identity; the "s" format drops fractions of a second.
        Dim Beschreibung = Function(I As clsItem) String.Join("|", {CStr(I.ID), I.Muli, I.Color, I.Name, I.Type, I.Comment, I.Status, I.Timestamp.ToString("s")}.Concat(I.Stats))
        Try
            F.XMlFileName = Datei
            clsItem.Items.Clear()
            clsItem.Items.AddRange({A, B})
            F.WriteItemsToXML()
            ' Clearing before the load makes the compared items come only from the file, in the
            ' order they were written.
            clsItem.Items.Clear()
            F.LoadItemsFromXML()
            Assert.Equal({A, B}.Select(Beschreibung), clsItem.Items.Select(Beschreibung))
        Finally
            ' Restores the file name and the list contents and deletes the temporary file, even
            ' when an assertion above failed.
            F.XMlFileName = Itemdatei
            clsItem.Items.Clear()
            clsItem.Items.AddRange(Vorher)
            IO.File.Delete(Datei)
        End Try
    End Sub

    <Fact>
    Public Sub ZaehlfensterSummierenMitUndOhneAnzahl()
        Hauptfenster()
        ' Items with and without an "Anzahl=" stat. One without it counts as 1 (Mephistos
        ' Gehirn/1), and one with it counts its number (Ith-Rune/2, Schlüssel des Hasses/5).
        Dim Dazu As clsItem() = {ItemDazu("MuliT", "El-Rune", "Rune", "Weiss"),
                                 ItemDazu("MuliT", "Ith-Rune", "Rune", "Weiss", "Anzahl=2"),
                                 ItemDazu("MuliT", "Schlüssel des Hasses", "Schlüssel", "Orange", "Anzahl=5"),
                                 ItemDazu("MuliT", "Mephistos Gehirn", "Organ", "Orange"),
                                 ItemDazu("MuliT", "perfekter Rubin", "perfekter Rubin", "Weiss"),
                                 ItemDazu("MuliT", "perfekter Rubin", "perfekter Rubin", "Weiss", "Anzahl=4"),
                                 ItemDazu("MuliT", "Rubin", "Rubin", "Weiss", "Anzahl=9")}
        Try
            ' The windows are shown so that they fill their grids; the rows are then read as
            ' "name/count".
            My.Forms.RunenCount.Show()
            My.Forms.KeysCount.Show()
            My.Forms.GemsCount.Show()
            ' The expected 4 for El-Rune is more than the single El-Rune added here, so El-Runes
            ' already in clsItem.Items are counted along with it.
            Assert.Equal({"El-Rune/4", "Ith-Rune/2"}, Zeilen(My.Forms.RunenCount.DGVRunen))
            Assert.Equal({"Mephistos Gehirn/1", "Schlüssel des Hasses/5"}, Zeilen(My.Forms.KeysCount.DGVKeys))
            ' The two perfect rubies add up to 5 (1 plus 4), while the plain Rubin with Anzahl=9
            ' is expected not to appear in the gem window at all.
            Assert.Equal({"perfekter Rubin/5"}, Zeilen(My.Forms.GemsCount.DGVGems))
        Finally
            ' Closing the windows and removing exactly the added items gives the shared item list
            ' back its earlier contents.
            My.Forms.RunenCount.Close()
            My.Forms.KeysCount.Close()
            My.Forms.GemsCount.Close()
            For Each Weg As clsItem In Dazu
                clsItem.Items.Remove(Weg)
            Next
        End Try
    End Sub

    <Fact>
    Public Sub MuliplatzIstGroesseMalAnzahl()
        Hauptfenster()
        ' An armor, three grand charms in one entry and an unknown type. Rows read
        ' "muli/used/free", and in every expected row used plus free is 100 (1+99, 3+97, 13+87).
        Dim Dazu As clsItem() = {ItemDazu("MuliP", "Kettenhemd", "Kettenhemd", "Weiss"),
                                 ItemDazu("MuliP", "Großer Zauber des Lebens", "großer zauber", "Blau", "Anzahl=3"),
                                 ItemDazu("MuliP", "Unbekanntes", "Gibt es nicht", "Weiss")}
        Try
            My.Forms.FFreeMuliSpace.Show()
            Assert.Equal({"MuliA/1/99", "MuliB/3/97", "MuliP/13/87"}, Zeilen(My.Forms.FFreeMuliSpace.DGVMuliSpace))
        Finally
            My.Forms.FFreeMuliSpace.Close()
            For Each Weg As clsItem In Dazu
                clsItem.Items.Remove(Weg)
            Next
        End Try
    End Sub

    <Fact>
    Public Sub StatsOhneGrundzeilenBeiWeissenUndGrauenRuestungenUndWaffen()
        ' The list mixes base lines (defense, durability, strength requirement, class restriction,
        ' damage, speed class) with one added stat and a socket line.
        Dim Alle As String() = {"Verteidigung: 80", "Haltbarkeit: 26 von 26", "Benötigte Stärke: 30", "(Nur Paladin)", "Einhand-Schaden: 2 bis 8", "Schwert-Klasse - Schnell", "+50% Schaden gegen Untote", "Gesockelt (2)"}
        Dim Stueck As clsItem = Item("Weiss", "Stück", "x", Alle)
        ' With False, the kept stats are each put in parentheses and joined by spaces. For the
        ' category "Rüstung", durability, strength requirement and class restriction are dropped,
        ' while damage and speed class stay.
        Assert.Equal("(Verteidigung: 80) (Einhand-Schaden: 2 bis 8) (Schwert-Klasse - Schnell) (+50% Schaden gegen Untote) (Gesockelt (2))", Stueck.StatsAsString(False, "Rüstung"))
        ' With True, the kept stats are joined by CrLf. The category "Einhandschwert" also drops
        ' damage, speed class and the "+50% Schaden gegen Untote" line, leaving only defense and
        ' sockets.
        Assert.Equal("Verteidigung: 80" & vbCrLf & "Gesockelt (2)", Stueck.StatsAsString(True, "Einhandschwert"))
        ' Called without a category, nothing is dropped and every stat appears on its own line.
        Assert.Equal(String.Join(vbCrLf, Alle), Stueck.StatsAsString(True))
        Stueck.Color = "Grau"
        ' A grey item is trimmed the same way as a white one.
        Assert.Equal("(Verteidigung: 80) (Gesockelt (2))", Stueck.StatsAsString(False, "Stangenwaffe"))
        Stueck.Color = "Blau"
        ' A blue item keeps every line even when a category is given, so the trimming applies only
        ' to white and grey items.
        Assert.Equal(String.Join(vbCrLf, Alle), Stueck.StatsAsString(True, "Helm"))
    End Sub

    <Fact>
    Public Sub RegenbogenfacetteInKurzform()
        ' Five stats: cold damage, cold skill damage, enemy cold resistance, an on-death line and
        ' a skin line.
        Dim Facette As clsItem = Item("Gelb", "Regenbogenfacette", "Juwel", "Fügt 24-38 Kälteschaden hinzu", "+4% zu Kälte-Fertigkeitsschaden",
                                      "-5% auf gegnerischen Kälte-Widerstand", "Bei Tod: Frostnova", "Skin: Eis")
        ' The short form is expected to read: element, then skill damage and resistance as
        ' "+4/-5", then "DIE" for the on-death line, then the skin after " - ".
        Assert.Equal("Cold +4/-5 DIE - Skin: Eis", Facette.RainbowF)
        ' With True, the full stats come back joined by CrLf instead.
        Assert.Equal(String.Join(vbCrLf, Facette.Stats), Facette.RainbowF(True))
        ' With only a socket line, neither number is found, so just the separator "/" is left.
        Assert.Equal("/", Item("Gelb", "Regenbogenfacette", "Juwel", "Gesockelt (1)").RainbowF)
        ' An item with no stats at all gives an empty string.
        Assert.Equal("", Item("Gelb", "Regenbogenfacette", "Juwel").RainbowF)
    End Sub

    <Fact>
    Public Sub KategorieMitUntergruppen()
        ' The main window's BaseItems is the base list that every category lookup below needs.
        Dim Basis As List(Of clsBaseItem) = Hauptfenster().BaseItems
        ' The type " ring" has a leading space and is in lower case, yet it is expected to resolve
        ' to the category Ring.
        Dim Ring As clsItem = Item("Gelb", "Sturmauge", " ring")
        Assert.Equal("Ring", Ring.GetCategory(Basis))
        Ring.Stats.Add("+10% Schnellere Zauberrate")
        ' A yellow ring with faster cast rate gets a subgroup heading.
        Assert.Equal("Rare Ringe - Schnellere Zauberrate", Ring.GetCategory(Basis))
        Ring.Color = "Weiss"
        ' The same stats on a white item fall back to the plain category.
        Assert.Equal("Ring", Ring.GetCategory(Basis))
        ' Die erste Gruppe, deren Stats alle vorkommen, gibt die Überschrift.
        Dim Zauber As clsItem = Item("Blau", "Kleiner Zauber", "Kleiner Zauber", "+20 zu Leben", "Alle Widerstände +5")
        Assert.Equal("Zauber - Leben und Widerstände", Zauber.GetCategory(Basis))
        Zauber.Stats.RemoveAt(1)
        ' Once the resistance stat is removed, only the life group has all its stats present, so
        ' its heading is used.
        Assert.Equal("Zauber - Leben", Zauber.GetCategory(Basis))
        ' A gold item of this name gets its own heading, with the class taken from the skill stat.
        Assert.Equal("Höllenfeuerfackel - Zauberin", Item("Gold", "Höllenfeuerfackel", "Großer Zauber", "+3 zu Zauberinfertigkeiten").GetCategory(Basis))
        ' An unknown base type gives "-unbekannt-", even with a stat that gives a yellow ring a
        ' subgroup.
        Assert.Equal("-unbekannt-", Item("Gelb", "Ding", "Gibt es nicht", "+10% Schnellere Zauberrate").GetCategory(Basis))
    End Sub

    <Fact>
    Public Sub VierSortierungen()
        ' Basis feeds the comparers that sort by category.
        Dim Basis As List(Of clsBaseItem) = Hauptfenster().BaseItems
        ' Sorts a copy so the input array keeps its order, then maps each item to color, name and
        ' last stat. LastOrDefault yields Nothing for an item without stats, which concatenates as
        ' an empty string, and Trim removes the spaces left over.
        Dim Sortiert = Function(Vergleich As IComparer(Of clsItem), Items As clsItem())
                           Dim Liste As List(Of clsItem) = Items.ToList()
                           Liste.Sort(Vergleich)
                           Return Liste.Select(Function(I) Trim(I.Color & " " & I.Name & " " & I.Stats.LastOrDefault()))
                       End Function

        ' Name ohne führendes "gut…"; zwei Regenbogenfacetten nach ihrem Element.
        Assert.Equal({"Weiss gute Axt", "Weiss Bogen", "Weiss Dolch", "Gelb Regenbogenfacette Kälteschaden", "Gelb Regenbogenfacette Blitzschaden"},
                     Sortiert(New ItemNameComparer, {Item("Gelb", "Regenbogenfacette", "Juwel", "Blitzschaden"), Item("Weiss", "Dolch", "Dolch"), Item("Weiss", "gute Axt", "Axt"),
                                                     Item("Gelb", "Regenbogenfacette", "Juwel", "Kälteschaden"), Item("Weiss", "Bogen", "Langbogen")}))
        ' Farbe, dann bei LLPvP die benötigte Stufe, dann der Name.
        Assert.Equal({"Blau Zauber", "Gelb Ring B Benötigte Stufe: 9", "Gelb Ring A Benötigte Stufe: 30", "Gold Nagelring"},
                     Sortiert(New ItemColorNameComparer(True, True), {Item("Gold", "Nagelring", "Ring"), Item("Gelb", "Ring A", "Ring", "Benötigte Stufe: 30"),
                                                                      Item("Blau", "Zauber", "Kleiner Zauber"), Item("Gelb", "Ring B", "Ring", "Benötigte Stufe: 9")}))
        ' Kategorie, bei weißen Items dann ätherisch und Sockel.
        Assert.Equal({"Weiss Schärpe", "Weiss Kettenhemd", "Weiss Kettenhemd Gesockelt (3)", "Weiss Kettenhemd Ätherisch (Reparatur nicht möglich.)"},
                     Sortiert(New ItemTypeNameComparer(Basis), {Item("Weiss", "Kettenhemd", "Kettenhemd", "Ätherisch (Reparatur nicht möglich.)"), Item("Weiss", "Kettenhemd", "Kettenhemd", "Gesockelt (3)"),
                                                                Item("Weiss", "Schärpe", "Schärpe"), Item("Weiss", "Kettenhemd", "Kettenhemd")}))
        ' Ätherisch und Sockel zählen nur bei grauen und weißen Items, auch neben magischen.
        Assert.Equal({"Blau A Ätherisch (Reparatur nicht möglich.)", "Blau B Gesockelt (4)", "Weiss C", "Blau D Gesockelt (5)", "Weiss D Gesockelt (3)"},
                     Sortiert(New ItemTypeNameComparer(Basis), {Item("Weiss", "C", "Kettenhemd"), Item("Blau", "B", "Kettenhemd", "Gesockelt (4)"), Item("Blau", "A", "Kettenhemd", "Ätherisch (Reparatur nicht möglich.)"),
                                                                Item("Weiss", "D", "Kettenhemd", "Gesockelt (3)"), Item("Blau", "D", "Kettenhemd", "Gesockelt (5)")}))
        ' Farbe vor Kategorie vor Name.
        Assert.Equal({"Blau Ring W", "Blau Ring X", "Blau Panzer Y", "Gelb Ring Z"},
                     Sortiert(New ItemColorTypeNameComparer(Basis, False, False), {Item("Gelb", "Ring Z", "Ring"), Item("Blau", "Panzer Y", "Kettenhemd"),
                                                                                   Item("Blau", "Ring X", "Ring"), Item("Blau", "Ring W", "Ring")}))
    End Sub
End Class
