''' <summary>
''' Die Regeln, nach denen FShop_Script den Post baut, und das Zurücklesen der Shop-Datei, mit Items,
''' die nur im Shop liegen (nicht in clsItem.Items).
''' </summary>
Public Class ShopRegelTest
    Implements IDisposable

    ''' <summary>
    ''' A new instance is built for every test, so each test opens the shop window fresh. Dispose
    ''' clears the shops, closes the window and deletes its files.
    ''' </summary>
    Public Sub New()
        ShopFenster()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        clsShop.Shops.Clear()
        ShopFensterSchliessen()
        ShopDateienLoeschen()
    End Sub

    Private Shared Function Item(Farbe As String, Name As String, Typ As String, ParamArray Stats() As String) As clsItem
        ' The ID is 9000 plus the name length, with muli MuliT and the current time.
        Dim I As New clsItem(9000 + Name.Length) With {.Color = Farbe, .Name = Name, .Type = Typ, .Muli = "MuliT", .Timestamp = Now}
        I.Stats.AddRange(Stats)
        Return I
    End Function

    ''' <summary>
    ''' Gold, green and RW items, used as the unique, set and runeword examples across tests.
    ''' </summary>
    Private Shared ReadOnly Nagelring As clsItem = Item("Gold", "Nagelring", "Ring", "+60 zu Angriffswert", "Magieschaden um 3 reduziert", "22% bessere Chance, magische Gegenstände zu finden")
    Private Shared ReadOnly TodesWache As clsItem = Item("Grün", "Todes Wache", "Schärpe", "+20 Verteidigung", "+8 zu Geschicklichkeit")
    Private Shared ReadOnly Einsicht As clsItem = Item("RW", "Einsicht", "Hellebarde", "Stufe 15 Meditation-Aura, wenn getragen", "+240% Erhöhter Schaden", "+35% Schnellere Zauberrate")

    <Fact>
    Public Sub PostGruppiertNachFarbeSetUndTyp()
        ' The items are given out of color order, so the grouping must produce the expected
        ' sequence rather than the input order.
        Dim Shop = TestShop("Regeln", Einsicht, TodesWache, Nagelring)
        Shop.Layout.SortItemsColor = True
        Shop.Layout.SortItemsType = True
        Shop.Layout.Setnames = True
        Dim Text = Post(Shop)
        ' The green set item is expected under an anchor for its set name, placed before the
        ' color-and-category anchor; the sash falls under "Gürtel".
        Dim Folge = {"----- Gold -----", "[anker=GoldRing]", "Nagelring", "----- Grün -----", "[anker=Todes Verkleidung]", "[anker=GrünGürtel]", "Todes Wache", "----- RW -----", "Einsicht"}
        ' IndexOf gives -1 for a missing part, and a position list equal to its sorted copy proves
        ' that the parts appear in this order.
        Dim Stellen = Folge.Select(Function(S) Text.IndexOf(S)).ToList()
        Assert.DoesNotContain(-1, Stellen)
        Assert.Equal(Stellen.OrderBy(Function(P) P), Stellen)
    End Sub

    <Fact>
    Public Sub PvPStufenUeberschriften()
        ' The required levels 12, 40 and 60 fall into three level brackets.
        Dim Shop = TestShop("PvP", Item("Gelb", "Wut Windung", "Ring", "Benötigte Stufe: 12"),
                            Item("Gelb", "Sturm Auge", "Amulett", "Benötigte Stufe: 40"), Item("Gelb", "Zorn Auge", "Amulett", "Benötigte Stufe: 60"))
        Shop.Layout.SortItemsColor = True
        Shop.Layout.LLPvP = True
        Dim Text = Post(Shop)
        ' Each item must come after its bracket heading: 12 under max 18, 40 under max 49, and 60
        ' under greater than 49.
        Assert.True(Text.IndexOf("max. Stufe: 18") < Text.IndexOf("Wut Windung"))
        Assert.True(Text.IndexOf("max. Stufe: 49") < Text.IndexOf("Sturm Auge"))
        Assert.True(Text.IndexOf("größer Stufe: 49") < Text.IndexOf("Zorn Auge"))
        ' The trailing space keeps a heading with a longer number that starts with 9 from
        ' matching.
        Assert.DoesNotContain("max. Stufe: 9 ", Text)
    End Sub

    <Fact>
    Public Sub VariableStatsVonSetUniqueUndRunenwort()
        Dim Text = Post(TestShop("Var", Nagelring, TodesWache, Einsicht))
        ' Each variable stat gets its reference range in brackets, and the ring's fixed
        ' Magieschaden stat is left out entirely.
        Assert.Contains("(+60 zu Angriffswert [50-75]) (22% bessere Chance, magische Gegenstände zu finden [15-30])", Text)
        Assert.Contains("(+8 zu Geschicklichkeit [5-10])", Text)
        Assert.Contains("(Stufe 15 Meditation-Aura, wenn getragen [12-17]) (+240% Erhöhter Schaden [200-260])", Text)
        Assert.DoesNotContain("Magieschaden", Text)
    End Sub

    <Fact>
    Public Sub ErsetzungslistenLangUndKurz()
        Dim Shop = TestShop("Listen", Item("Gelb", "Wut Windung", "Ring", "Magieschaden um 3 reduziert", "+2 zu allen Fertigkeiten", "Fügt 1 bis 4 Kälteschaden zu"),
                            Item("Grau", "Kriegsschwert", "Kriegsschwert", "Ätherisch (Reparatur nicht möglich.)", "Gesockelt (5)"))
        ' The placeholder [InhaltLong] expands to a contents list whose jump tags match the
        ' anchors.
        Shop.Einleitung = "[InhaltLong]"
        Shop.Layout.SortItemsType = True
        Dim Lang = Post(Shop)
        ' The grey war sword's heading is its color, the category Einhandschwert, "eth" and the
        ' socket count.
        Assert.Contains("[sprung=GrauEinhandschwert - eth - Sockel: 5]", Lang)
        Assert.Contains("[anker=GrauEinhandschwert - eth - Sockel: 5]", Lang)
        ' The long list rewrites the Magieschaden wording. The short list abbreviates skills and
        ' cold damage but keeps Magieschaden as scanned.
        Assert.Contains("Magieschaden reduziert um 3", Lang)
        Assert.Contains("+2 zu allen Fertigkeiten", Lang)
        Shop.Layout.Long2Short = True
        Dim Kurz = Post(Shop)
        Assert.Contains("+2 Skills", Kurz)
        Assert.Contains("+1-4 Kälte", Kurz)
        Assert.Contains("Magieschaden um 3 reduziert", Kurz)
    End Sub

    <Fact>
    Public Sub LinksUndAusrichtungJeFarbe()
        Dim Shop = TestShop("Links", Nagelring, TodesWache, Einsicht)
        Shop.Layout.SortItemsColor = True
        ' Set names are wrapped in [SET] tags, while unique names stay unlinked. "uebereinander"
        ' on runewords puts each stat on its own line, while the gold item's stats stay on one
        ' line.
        Shop.Layout.LinkSetItems = True
        Shop.Layout.LayoutRWs.StatsAlignment = clsShop.clsShop_Layout.clsShop_Layout_ColorSpezific.enuShop_Layout_ColorSpezific_StatsAlignment.uebereinander
        Dim Text = Post(Shop)
        Assert.Contains("[SET]Todes Wache[/SET]", Text)
        Assert.DoesNotContain("[UNIQUE]", Text)
        Assert.Contains("[12-17]) " & vbNewLine & "(+240%", Text)
        Assert.Contains("[50-75]) (22%", Text)
    End Sub

    <Fact>
    Public Sub LangerPostWirdGeteilt()
        ' 300 items with a 250-character stat each push the post far beyond 70000 characters.
        Dim Items = Enumerable.Range(1, 300).Select(Function(N) Item("Gelb", "Langer Ring " & N, "Ring", New String("x"c, 250))).ToArray()
        Dim Text As String = Nothing
        ' The split notice is answered with OK.
        Antworten(DialogResult.OK, Sub() Text = Post(TestShop("Lang", Items)))
        Dim Teile = Text.Split({"--------------------- Ab hier bitte neues Posting beginnen! ---------------------"}, StringSplitOptions.None)
        ' The number of parts is the length divided by 70000, rounded down, plus one; a
        ' 150000-character post gives Int(2.14) + 1 = 3.
        Assert.Equal(CInt(Int(Text.Length / 70000)) + 1, Teile.Length)
        Assert.All(Teile, Sub(T) Assert.InRange(T.Length, 1, 70000))
        ' Every part after the first starts anew with a line break and a size tag.
        Assert.All(Teile.Skip(1), Sub(T) Assert.StartsWith(vbNewLine & "[size=4]", T))
        Assert.DoesNotContain(vbTab, Text)

        ' Im Fenster baut jede Aktivierung den Post neu; die Teilung wird trotzdem nur einmal gemeldet.
        Assert.Equal(1, Antworten(DialogResult.OK, Sub()
                                                       ' Shown as a document, the form is activated
                                                       ' repeatedly while messages are pumped for two
                                                       ' seconds, yet only one modal notice may appear.
                                                       Dim P As New FShop_Script(Hauptfenster(), clsShop.Shops.Single())
                                                       P.Show(FShop.frmShop.DPMain, WeifenLuo.WinFormsUI.Docking.DockState.Document)
                                                       Dim Bis As Date = Now.AddSeconds(2)
                                                       Do Until Now > Bis
                                                           Pumpen()
                                                       Loop
                                                   End Sub))
    End Sub

    <Fact>
    Public Sub FesterStatOhneSpanneBekommtKeineSpanne()
        Dim Referenz As New clsSetAndUniqueItem
        ' The reference holds one ranged stat and one fixed stat.
        Referenz.Stats.AddRange({"+[50-75] zu Angriffswert", "+3 zu Zauberinnenfertigkeit bis Level 24"})
        Dim Stueck = Item("Gold", "Probe", "Ring", "+60 zu Angriffswert", "+3 zu Zauberinnenfertigkeit bis Level 24")
        ' The ranged stat comes back with the item's value followed by the range; the fixed stat
        ' is not listed.
        Assert.Equal({"+60 zu Angriffswert [50-75]"}, clsSetAndUniqueItem.GetVariableStats(Stueck, Referenz, False))
        Referenz.Stats.RemoveAt(0)
        ' With only the fixed stat left, nothing is variable.
        Assert.Empty(clsSetAndUniqueItem.GetVariableStats(Stueck, Referenz, False))
        ' An item that lacks a reference stat gets a marker line naming that stat instead.
        Assert.Equal({"--- Variabler Stat nicht gefunden!!! (+3 zu Zauberinnenfertigkeit bis Level 24) ---"}, clsSetAndUniqueItem.GetVariableStats(Item("Gold", "Probe", "Ring"), Referenz, False))
    End Sub

    <Fact>
    Public Sub ShopDateiWirdSoZurueckgelesenWieGeschrieben()
        ' Uses the item from clsItem.Items, so the loaded shop can refer back to it.
        Dim Ring = clsItem.Items.First(Function(I) I.Name = "Nagelring")
        ' Name, description and layout carry XML markup characters, quotes and a CrLf, so the
        ' round trip checks escaping.
        Dim Shop = TestShop("Zurück & <gelesen>", Ring)
        Shop.Bezeichnung = "Bez ""1"""
        Shop.Timestamp = #2026-03-04 05:06:07#
        Shop.Colors.Sets.Stats = Color.FromArgb(1, 2, 3)
        Shop.Colors.Allgemein.Seperatoren = Color.FromArgb(200, 100, 50)
        Shop.Layout.LinkSetItems = True
        Shop.Layout.LLPvP = True
        Shop.Layout.LayoutCrafted.Layout = "[Name]" & vbCrLf & "[Stats] & <mehr>"
        Shop.Layout.LayoutRWs.StatsAlignment = clsShop.clsShop_Layout.clsShop_Layout_ColorSpezific.enuShop_Layout_ColorSpezific_StatsAlignment.uebereinander
        ' Saves and reloads through the shop window; the loaded shop must be a new object with the
        ' same values.
        FShop.frmShop.SaveShopsToXML()
        Aufrufen(FShop.frmShop, "LoadShopsFromXML")

        Dim Gelesen = clsShop.Shops.Single()
        Assert.NotSame(Shop, Gelesen)
        Assert.Equal({Shop.ID.ToString, Shop.Name, Shop.Bezeichnung, Shop.Einleitung, Shop.Anhang, Shop.InhaltE1, Shop.InhaltE2},
                     {Gelesen.ID.ToString, Gelesen.Name, Gelesen.Bezeichnung, Gelesen.Einleitung, Gelesen.Anhang, Gelesen.InhaltE1, Gelesen.InhaltE2})
        Assert.Equal(Shop.Timestamp, Gelesen.Timestamp)
        ' Colors are compared through ToArgb because Color equality also compares name and kind,
        ' not only the value.
        Assert.Equal(Color.FromArgb(1, 2, 3).ToArgb(), Gelesen.Colors.Sets.Stats.ToArgb())
        Assert.Equal(Color.FromArgb(200, 100, 50).ToArgb(), Gelesen.Colors.Allgemein.Seperatoren.ToArgb())
        ' LinkUniqueItems was left off, so a loader that turned on every flag would fail here.
        Assert.True(Gelesen.Layout.LinkSetItems And Gelesen.Layout.LLPvP And Not Gelesen.Layout.LinkUniqueItems)
        Assert.Equal(Shop.Layout.LayoutCrafted.Layout, Gelesen.Layout.LayoutCrafted.Layout)
        Assert.Equal(Shop.Layout.LayoutRWs.StatsAlignment, Gelesen.Layout.LayoutRWs.StatsAlignment)
        Assert.Equal({Ring}, Gelesen.Items)
    End Sub
End Class
