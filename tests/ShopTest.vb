Imports WeifenLuo.WinFormsUI.Docking

''' <summary>
''' Hilfen für die Tests des Shop-Fensters (Extras > Shop). Seine Dateien legt es neben der Itemdatei
''' der Tests ab (Shops_ und ShopLayout_ vor deren Namen), nicht beim Programm.
''' </summary>
Module ShopUmgebung

    Public Function ShopFenster() As FShop
        ' The main window's menu handler opens the shop window, and pumping lets the docked panes
        ' appear before frmShop is returned.
        Aufrufen(Hauptfenster(), "TSMIShop_Click", Nothing, EventArgs.Empty)
        Pumpen()
        Return FShop.frmShop
    End Function

    Public Sub Pumpen()
        ' Several rounds let messages that were posted while earlier ones were handled run as
        ' well.
        For i = 1 To 5
            Application.DoEvents()
        Next
    End Sub

    ''' <summary>Schließt das Shop-Fenster; eine Rückfrage nach ungespeicherten Änderungen wird verneint.</summary>
    Public Sub ShopFensterSchliessen()
        ' There is nothing to close when the window was never opened or is already disposed.
        If FShop.frmShop Is Nothing OrElse FShop.frmShop.IsDisposed Then Exit Sub
        ' Answers "No" to the question about unsaved changes, so closing never saves leftovers.
        Antworten(DialogResult.No, Sub() FShop.frmShop.Close())
        Pumpen()
    End Sub

    Public Sub ShopDateienLoeschen()
        Dim Name = IO.Path.GetFileName(Itemdatei)
        ' File.Delete does not throw for a missing file, so this also works after tests that wrote
        ' no shop files.
        For Each Datei In {"Shops_" & Name, "ShopLayout_" & Name}
            IO.File.Delete(IO.Path.Combine(IO.Path.GetDirectoryName(Itemdatei), Datei))
        Next
    End Sub

    ''' <summary>
    ''' Führt Aktion aus, beantwortet dabei jede MsgBox (ein modales Formular) mit Antwort und gibt
    ''' zurück, wie viele es waren.
    ''' </summary>
    Public Function Antworten(Antwort As DialogResult, Aktion As Action) As Integer
        ' A set, because the same dialog can be seen on several ticks before it closes; its count
        ' is what the function returns.
        Dim Beantwortet As New HashSet(Of Form)
        ' The Windows Forms timer ticks on the UI thread whenever a message loop runs, including
        ' the modal box's own loop, so it can answer boxes that block Aktion.
        Dim Uhr As New Timer With {.Interval = 50}
        AddHandler Uhr.Tick, Sub()
                                 ' ToList takes a snapshot because setting DialogResult closes the
                                 ' form and changes OpenForms during the loop.
                                 For Each F In Application.OpenForms.Cast(Of Form).Where(Function(O) O.Modal).ToList()
                                     Beantwortet.Add(F)
                                     F.DialogResult = Antwort
                                 Next
                             End Sub
        Uhr.Start()
        Try
            Aktion()
        Finally
            ' Disposing stops the timer even when Aktion throws.
            Uhr.Dispose()
        End Try
        Return Beantwortet.Count
    End Function

    ''' <summary>Lässt Items auf einer Liste fallen, wie es das Ziehen mit der Maus tut.</summary>
    Public Sub Fallenlassen(Ziel As Object, Handler As String, Von As clsDragDropItem.enuFromType, VonID As Integer, Item As clsItem)
        ' The drag data records the source type and ID. The handler is then invoked directly, with
        ' Move both allowed and in effect.
        Dim Daten As New clsDragDropItem(Von, VonID)
        Daten.Items.Add(Item)
        Aufrufen(Ziel, Handler, Nothing, New DragEventArgs(New DataObject(Daten), 0, 0, 0, DragDropEffects.Move, DragDropEffects.Move))
    End Sub

    Public Function SichtbareWerte(DGV As DataGridView, Spalte As String) As List(Of String)
        ' Filtered-out rows stay in the grid but are hidden, so only the visible rows count.
        Return DGV.Rows.Cast(Of DataGridViewRow).Where(Function(R) R.Visible).Select(Function(R) CStr(R.Cells(Spalte).Value)).ToList()
    End Function

    ''' <summary>Ein Shop mit Texten und Layouts für alle Farben, in clsShop.Shops.</summary>
    Public Function TestShop(Name As String, ParamArray Items() As clsItem) As clsShop
        ' Every text part is filled, so the post has content to place.
        Dim S As New clsShop With {.Name = Name, .Einleitung = "Hallo", .Anhang = "Tschüss", .InhaltE1 = "[InhE1]", .InhaltE2 = "[InhE2]"}
        ' All eight color layouts share one template, so every item shows its name, stats, muli
        ' and comment whatever its color.
        For Each L In {S.Layout.LayoutUniques, S.Layout.LayoutRWs, S.Layout.LayoutSets, S.Layout.LayoutRares, S.Layout.LayoutMagics, S.Layout.LayoutGraue, S.Layout.LayoutWeisse, S.Layout.LayoutCrafted}
            L.Layout = "[Name] [Stats] [Muli] [Comment]"
        Next
        S.Items.AddRange(Items)
        ' Registered in clsShop.Shops, which the Dispose methods clear again.
        clsShop.Shops.Add(S)
        Return S
    End Function

    Public Function Post(Shop As clsShop) As String
        ' The script form is built without being shown; GenerateShop fills TBScript, whose text is
        ' returned.
        Dim P As New FShop_Script(Hauptfenster(), Shop)
        P.GenerateShop()
        Return P.TBScript.Text
    End Function
End Module

''' <summary>Die Aufgaben des Shop-Fensters, so ausgeführt, wie die Menüs, Knöpfe und Listen es tun.</summary>
Public Class ShopTest
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Resets the NeuFunktion flag on FShop, so the marking mode does not carry over into the
        ' next test.
        FShop.NeuFunktion = False
        ShopFensterSchliessen()
        ShopDateienLoeschen()
        clsShop.Shops.Clear()
    End Sub

    <Fact>
    Public Sub FensterZeigtBereicheUndBehaeltSeinLayout()
        Dim S = ShopFenster()
        Assert.Equal(DocumentStyle.DockingMdi, S.DPMain.DocumentStyle)
        Assert.Equal(DockState.DockRight, S.GetForm(GetType(FShop_Shops)).DockState)
        Assert.Equal(DockState.DockRight, S.GetForm(GetType(FShop_VerfuegbareItems)).DockState)
        ' Opening the search places it auto-hidden at the bottom.
        Aufrufen(S, "SucheToolStripMenuItem_Click", Nothing, EventArgs.Empty)
        Assert.Equal(DockState.DockBottomAutoHide, S.GetForm(GetType(FSuche)).DockState)

        ' After closing and reopening, the search pane keeps its place and the menu keeps its
        ' check, so the layout is restored from the layout file that Dispose deletes.
        ShopFensterSchliessen()
        S = ShopFenster()
        Assert.Equal(DockState.DockBottomAutoHide, S.GetForm(GetType(FSuche)).DockState)
        Assert.Equal(DockState.DockRight, S.GetForm(GetType(FShop_Shops)).DockState)
        Assert.True(S.SucheToolStripMenuItem.Checked)
    End Sub

    <Fact>
    Public Sub ShopAnlegenBearbeitenSpeichernWiederOeffnenLoeschen()
        Dim S = ShopFenster()
        ' A new shop opens its editor as the active MDI child.
        Aufrufen(S, "NeuerShopToolStripMenuItem_Click", Nothing, EventArgs.Empty)
        Pumpen()
        Dim E = Assert.IsType(Of FShop_Shop_Edit)(S.ActiveMdiChild)
        E.TBName.Text = "Teststand"
        E.TBEinleitung.Text = "Willkommen"
        E.TSBFarben.PerformClick()
        Assert.True(E.TLPFarben.Visible)
        E.PBUnique_Name.BackColor = Color.Red
        ' The dialog's color is set to blue, but Cancel must leave the box red.
        MitDialog(Sub() Aufrufen(E, "PB_Click", E.PBUnique_Name, EventArgs.Empty), Sub(D)
                                                                                      E.CDFarben.Color = Color.Blue
                                                                                      Klicke(D, "Cancel")
                                                                                  End Sub)
        Assert.Equal(Color.Red, E.PBUnique_Name.BackColor)
        E.TSBLayout.PerformClick()
        Assert.True(E.TLPLayout.Visible And Not E.TLPFarben.Visible)
        ' With the caret at the start, the type button inserts "[Typ]" before the existing layout,
        ' which is checked after reopening.
        E.TBLayout_Uniques.SelectionStart = 0
        E.TSBLayout_Type.PerformClick()
        Assert.True(S.SpeichernToolStripMenuItem.Enabled)
        ' Saving names the tab after the shop.
        Aufrufen(S, "SpeichernToolStripMenuItem_Click", Nothing, EventArgs.Empty)
        Assert.Equal("Teststand", E.TabText)
        ' Ohne Namen bleibt der Editor nach "Ja" beim Schließen offen, mit der Änderung.
        E.TBName.Text = ""
        ' With an empty name, answering "Yes" to saving keeps the editor open with the empty
        ' field, while the stored shop keeps its saved name.
        Antworten(DialogResult.Yes, Sub() E.Close())
        Assert.False(E.IsDisposed)
        Assert.Equal({"", "Teststand"}, {E.TBName.Text, clsShop.Shops.Single().Name})

        ShopFensterSchliessen()
        ' Reopening reads from the file, so the name, intro, red color and layout must all have
        ' been written, and the shop's editor opens again.
        S = ShopFenster()
        Dim Shop = clsShop.Shops.Single()
        Assert.Equal({"Teststand", "Willkommen"}, {Shop.Name, Shop.Einleitung})
        Assert.Equal(Color.Red.ToArgb(), Shop.Colors.Uniques.Name.ToArgb())
        Assert.StartsWith("[Typ][Name]", Shop.Layout.LayoutUniques.Layout)
        Assert.NotNull(S.GetForm(GetType(FShop_Shop_Edit), Shop.ID))

        Dim Liste = CType(S.GetForm(GetType(FShop_Shops)), FShop_Shops)
        ' A selected row and "Yes" to the confirmation remove the shop and close its editor.
        Liste.DGVShops.Rows(0).Selected = True
        Antworten(DialogResult.Yes, Sub() Aufrufen(Liste, "LöschenToolStripMenuItem_Click", Nothing, EventArgs.Empty))
        Assert.Empty(clsShop.Shops)
        Assert.Null(S.GetForm(GetType(FShop_Shop_Edit), Shop.ID))
    End Sub

    <Fact>
    Public Sub ItemsZiehenUndKommentieren()
        Dim S = ShopFenster()
        Dim A = TestShop("A"), B = TestShop("B")
        Dim Liste = CType(S.GetForm(GetType(FShop_Shops)), FShop_Shops)
        ' Opening both item lists creates forms that are found by shop ID.
        Aufrufen(Liste, "ShowShopItems", A)
        Aufrufen(Liste, "ShowShopItems", B)
        Dim IA = CType(S.GetForm(GetType(FShop_Items), A.ID), FShop_Items)
        Dim IB = CType(S.GetForm(GetType(FShop_Items), B.ID), FShop_Items)
        Dim V = CType(S.GetForm(GetType(FShop_VerfuegbareItems)), FShop_VerfuegbareItems)
        Dim Ring = clsItem.Items.First(Function(I) I.Name = "Nagelring")
        Liste.LoadShops()
        ' Clicks column 1 of row 1, then of row 0, through the grid's protected mouse handlers;
        ' the generate button is then expected to open a script only for A.
        For Each Zeile In {1, 0}
            Dim Zelle = Liste.DGVShops.GetCellDisplayRectangle(1, Zeile, False)
            Dim Maus As New MouseEventArgs(MouseButtons.Left, 1, Zelle.X + 5, Zelle.Y + 5, 0)
            Aufrufen(Liste.DGVShops, "OnMouseDown", Maus)
            Aufrufen(Liste.DGVShops, "OnMouseUp", Maus)
        Next
        Liste.TSBGenerateShop.PerformClick()
        Assert.NotNull(S.GetForm(GetType(FShop_Script), A.ID))
        Assert.Null(S.GetForm(GetType(FShop_Script), B.ID))

        ' A drop from the available items adds the ring to A and hides its row in the available
        ' list.
        Fallenlassen(IA, "DGVShopItems_DragDrop", clsDragDropItem.enuFromType.VerfuegbareItems, 0, Ring)
        Assert.Equal({Ring}, A.Items)
        Assert.DoesNotContain("Nagelring", SichtbareWerte(V.DGVVerfuegbareItems, "Name"))
        ' A drop from shop A onto B moves the ring there.
        Fallenlassen(IB, "DGVShopItems_DragDrop", clsDragDropItem.enuFromType.Shop, A.ID, Ring)
        Assert.Equal({Ring}, B.Items)
        Assert.Empty(A.Items)
        Assert.Equal({"Nagelring"}, SichtbareWerte(IB.DGVShopItems, "Name"))
        Fallenlassen(IA, "DGVShopItems_DragDrop", clsDragDropItem.enuFromType.Shop, B.ID, Ring)
        Assert.Equal({"Nagelring"}, SichtbareWerte(IA.DGVShopItems, "Name"))
        Assert.Empty(SichtbareWerte(IB.DGVShopItems, "Name"))

        ' Editing the comment cell and ending the edit writes the comment into the item and saves
        ' the item file.
        IA.DGVShopItems.Item("Comment", 0).Value = "geprüft"
        Aufrufen(IA, "DGVShopItems_CellEndEdit", IA.DGVShopItems, New DataGridViewCellEventArgs(4, 0))
        Assert.Equal("geprüft", Ring.Comment)
        Assert.Contains("Comment=""geprüft""", IO.File.ReadAllText(Itemdatei))
        ' Clearing the comment and rewriting restores the item file.
        Ring.Comment = ""
        Hauptfenster().WriteItemsToXML()

        ' A drop back onto the available list takes the item out of the shop and shows it there
        ' again.
        Fallenlassen(V, "DGVVerfuegbareItems_DragDrop", clsDragDropItem.enuFromType.Shop, A.ID, Ring)
        Assert.Empty(A.Items)
        Assert.Contains("Nagelring", SichtbareWerte(V.DGVVerfuegbareItems, "Name"))
    End Sub

    <Fact>
    Public Sub PostErzeugenKopierenUndNeuMarkieren()
        ' The setting starts off, so the first post carries no new marks.
        My.MySettings.Default.NeuFunktion = False
        Dim S = ShopFenster()
        Dim Ring = clsItem.Items.First(Function(I) I.Name = "Nagelring")
        Dim Shop = TestShop("Alpha", Ring)
        Shop.Layout.Long2Short = True
        Dim P As New FShop_Script(Hauptfenster(), Shop)
        ' Showing the form already generates the post, before any explicit GenerateShop call.
        P.Show(S.DPMain, DockState.Document)
        Pumpen()
        ' Long2Short abbreviates "zu Angriffswert" to "AR" and keeps the range.
        Assert.Contains("(+60 AR [50-75])", P.TBScript.Text)
        Shop.Layout.Long2Short = False
        ' A layout change takes effect only on the next generation.
        P.GenerateShop()
        Assert.Contains("(+60 zu Angriffswert [50-75])", P.TBScript.Text)

        Aufrufen(P, "TSMCopyToClipboard_Click", Nothing, EventArgs.Empty)
        Assert.Equal(P.TBScript.Text, Clipboard.GetText())
        ' The second copy command also stamps the shop with the current time.
        Aufrufen(P, "InZwischenablageKopierenUndTimestampSetzenToolStripMenuItem_Click", Nothing, EventArgs.Empty)
        Assert.InRange(Shop.Timestamp, Now.AddMinutes(-1), Now)

        ' Turning on the new marking enables the date picker; items newer than its date are marked
        ' ":new:".
        Aufrufen(S, "TSMI_NeuFunktion_Click", Nothing, EventArgs.Empty)
        Assert.True(S.DateTimePicker.Enabled)
        ' A date one day before the ring's timestamp marks the ring, and one day after does not.
        S.DateTimePicker.Value = Ring.Timestamp.AddDays(-1)
        P.GenerateShop()
        Assert.Contains(":new:", P.TBScript.Text)
        S.DateTimePicker.Value = Ring.Timestamp.AddDays(1)
        P.GenerateShop()
        Assert.DoesNotContain(":new:", P.TBScript.Text)
    End Sub

    <Fact>
    Public Sub HtmlVorschau()
        ShopFenster()
        Dim P As New FShop_Script(Hauptfenster(), TestShop("Alpha", clsItem.Items.First(Function(I) I.Name = "Nagelring")))
        P.GenerateShop()
        ' The conversion turns BBCode color tags into font tags with hex colors and opens the
        ' preview window.
        Aufrufen(P, "TSMHTML_Click", Nothing, EventArgs.Empty)
        Assert.Contains("<font color=#", FShop.ScriptTextasHTML)
        Assert.Contains("Nagelring", FShop.ScriptTextasHTML)
        Assert.DoesNotContain("[COLOR", FShop.ScriptTextasHTML)
        Assert.True(My.Forms.FShop_HTML.Visible)
        My.Forms.FShop_HTML.Close()
    End Sub

    <Fact>
    Public Sub ItemsUndShopsSuchen()
        Dim S = ShopFenster()
        TestShop("Alpha Laden", clsItem.Items.First(Function(I) I.Name = "Nagelring"))
        Aufrufen(S, "SucheToolStripMenuItem_Click", Nothing, EventArgs.Empty)
        Dim Suche = CType(S.GetForm(GetType(FSuche)), FSuche)

        ' A bare word plus a quoted phrase; the item matching both is listed with its shop's name.
        Suche.TSTBSearch.Text = "ring ""zu angriffswert"""
        Aufrufen(Suche, "TSBSearch_Click", Nothing, EventArgs.Empty)
        Assert.Equal({"Nagelring"}, SichtbareWerte(Suche.DGVSucheItems, "Name"))
        Assert.Equal({"Alpha Laden"}, SichtbareWerte(Suche.DGVSucheItems, "Shop"))
        ' A quoted shop name finds the shop itself, listed as object type "Shop".
        Suche.TSTBSearch.Text = """alpha laden"""
        Aufrufen(Suche, "TSBSearch_Click", Nothing, EventArgs.Empty)
        Assert.Equal({"Shop"}, SichtbareWerte(Suche.DGVSucheItems, "Object-Type"))
    End Sub

    <Fact>
    Public Sub VerfuegbareItemsFiltern()
        Dim S = ShopFenster()
        Dim V = CType(S.GetForm(GetType(FShop_VerfuegbareItems)), FShop_VerfuegbareItems)
        Dim A = TestShop("A", clsItem.Items.First(Function(I) I.Name = "Nagelring"))
        ' Opens A's item list and then activates the available list, so the filter menu applies to
        ' that list.
        Aufrufen(S.GetForm(GetType(FShop_Shops)), "ShowShopItems", A)
        V.Activate()
        Pumpen()
        Aufrufen(S, "FilterToolStripMenuItem_Click", Nothing, EventArgs.Empty)
        ' The filter "weiss" leaves only El-Rune visible, and Nagelring is in shop A.
        My.Forms.FShop_Filter.TBFilter.Text = "weiss"
        Assert.Equal({"El-Rune"}, SichtbareWerte(V.DGVVerfuegbareItems, "Name"))
        ' Nagelring returns while the filter is on and stays hidden because it does not match.
        Fallenlassen(V, "DGVVerfuegbareItems_DragDrop", clsDragDropItem.enuFromType.Shop, A.ID, A.Items(0))
        Assert.Equal({"El-Rune"}, SichtbareWerte(V.DGVVerfuegbareItems, "Name"))
        ' Closing the filter shows every row again, now including Nagelring.
        My.Forms.FShop_Filter.Close()
        Assert.Equal({"Nagelring", "El-Rune"}, SichtbareWerte(V.DGVVerfuegbareItems, "Name"))
    End Sub
End Class
