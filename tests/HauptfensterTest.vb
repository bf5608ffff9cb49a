''' <summary>
''' Die Arbeiten des Hauptfensters, je ein Test, ausgelöst wie von Klicks, Menüs und Tasten.
''' </summary>
Public Class HauptfensterTest

    ''' <summary>
    ''' Collects the Name cell of every grid row in display order, so the assertions can compare the
    ''' items listed for the current muli as a plain string array.
    ''' </summary>
    Private Shared Function Namen(F As FMain) As String()
        Return F.DGVMuli_Items.Rows.Cast(Of DataGridViewRow).Select(Function(R) CStr(R.Cells("Name").Value)).ToArray()
    End Function

    ''' <summary>
    ''' ClearSelection runs first so that rows picked in an earlier step do not stay selected.
    ''' Afterwards exactly the rows whose Name appears in Auswahl are selected. Names that are not
    ''' listed are skipped silently, and a name on several rows selects all of them.
    ''' </summary>
    Private Shared Sub Waehle(F As FMain, ParamArray Auswahl() As String)
        F.DGVMuli_Items.ClearSelection()
        For Each Zeile As DataGridViewRow In F.DGVMuli_Items.Rows
            If Auswahl.Contains(CStr(Zeile.Cells("Name").Value)) Then Zeile.Selected = True
        Next
    End Sub

    ''' <summary>
    ''' Ein Mausklick auf die Zeile des Items.
    ''' </summary>
    Private Shared Sub Klicken(F As FMain, Name As String)
        ' The row index is found by name through Namen, and the cell in column 1 is targeted. A
        ' point 5 pixels inside its top-left corner lies within that cell, so the name must be
        ' listed for the click to hit a row.
        Dim Zelle As Rectangle = F.DGVMuli_Items.GetCellDisplayRectangle(1, Array.IndexOf(Namen(F), Name), False)
        Dim Maus As New MouseEventArgs(MouseButtons.Left, 1, Zelle.X + 5, Zelle.Y + 5, 0)
        ' Down and up are sent with the same arguments so the grid sees one complete left click.
        ' Unlike Waehle, this selects the row through the grid's own mouse handling.
        Aufrufen(F.DGVMuli_Items, "OnMouseDown", Maus)
        Aufrufen(F.DGVMuli_Items, "OnMouseUp", Maus)
    End Sub

    <Fact>
    Public Sub ItemVonHandSpeichernUndFormularLeeren()
        Dim F As FMain = Hauptfenster()
        F.CBMuli.Text = "MuliNeu"
        F.CBColor.Text = "Blau"
        F.TBName.Text = "Ring der Probe"
        F.TBType.Text = "Ring"
        F.DGWStats.Rows.Add("+5 zu Leben")
        ' Saving takes muli, color, name, type and the entered stat rows. The new item is expected
        ' as the last entry of clsItem.Items, in the muli combo, in the grid and in the XML file.
        ' The form then resets color to "Weiss" and empties name and type.
        F.TSBSaveItem.PerformClick()
        Dim Item As clsItem = clsItem.Items.Last()
        Try
            ' The four fields and Stats are joined into one sequence and compared in order, so a
            ' reordered, missing or extra stat fails the test.
            Assert.Equal({"MuliNeu", "Blau", "Ring der Probe", "Ring", "+5 zu Leben"}, {Item.Muli, Item.Color, Item.Name, Item.Type}.Concat(Item.Stats))
            Assert.Contains("MuliNeu", F.CBMuli.Items.Cast(Of String))
            Assert.Equal({"Ring der Probe"}, Namen(F))
            Assert.Contains("Name=""Ring der Probe""", IO.File.ReadAllText(Itemdatei))
            Assert.Equal({"Saved.", "Weiss", "", ""}, {F.TSSLStatus.Text, F.CBColor.Text, F.TBName.Text, F.TBType.Text})

            F.CBColor.Text = "Gelb"
            F.TBName.Text = "Entwurf"
            F.DGWStats.Rows.Add("+1 zu Stärke")
            ' Clearing resets the same fields as saving does but stores nothing, and the stats
            ' grid keeps only its placeholder new row.
            F.TSBClearItem.PerformClick()
            Assert.Equal({"Weiss", "", ""}, {F.CBColor.Text, F.TBName.Text, F.TBType.Text})
            Assert.True(F.DGWStats.Rows.Cast(Of DataGridViewRow).All(Function(R) R.IsNewRow))
        Finally
            ' Removing the item, rewriting the XML and reloading the combo puts the shared data
            ' back for later tests, with MuliA shown again.
            clsItem.Items.Remove(Item)
            F.WriteItemsToXML()
            F.LoadMulisToComboBox()
            F.CBMuli.Text = "MuliA"
        End Try
    End Sub

    <Fact>
    Public Sub ItemsInIhrerFarbeListenUndStatsZeigen()
        Dim F As FMain = Hauptfenster()
        F.CBMuli.Text = "MuliA"
        ' The row's fore color comes from the item's color string: "Gold" mapped through
        ' clsItem.StringColorToDrawingColor.
        Assert.Equal(clsItem.StringColorToDrawingColor("Gold"), F.DGVMuli_Items.Rows(0).DefaultCellStyle.ForeColor)

        ' Hovering a cell shows frmItemStats unfixed for that row's item while the grid keeps
        ' focus. Leaving the cell hides it again.
        Aufrufen(F.DGVMuli_Items, "OnCellMouseEnter", New DataGridViewCellEventArgs(1, 0))
        Assert.True(F.frmItemStats.Visible And Not F.frmItemStats.Fixed)
        Assert.Equal("Nagelring", F.frmItemStats.Item.Name)
        Assert.True(F.DGVMuli_Items.Focused)
        Aufrufen(F.DGVMuli_Items, "OnCellMouseLeave", New DataGridViewCellEventArgs(1, 0))
        Assert.False(F.frmItemStats.Visible)

        Waehle(F, "Nagelring")
        ' Fixing works from the selected row. Closing the fixed window clears both Visible and
        ' Fixed.
        F.TSMIFixItemStats.PerformClick()
        Assert.True(F.frmItemStats.Visible And F.frmItemStats.Fixed)
        F.frmItemStats.Close()
        Assert.False(F.frmItemStats.Visible Or F.frmItemStats.Fixed)
    End Sub

    <Fact>
    Public Sub ItemBearbeitenUndAnzahlAendern()
        Dim F As FMain = Hauptfenster()
        F.CBMuli.Text = "MuliB"
        ' Rune starts at Anzahl=3, as restored in the Finally block. One increment gives 4, and
        ' two decrements give 2.
        Dim Rune As clsItem = clsItem.Items.First(Function(I) I.Name = "El-Rune")
        Try
            Waehle(F, "El-Rune")
            F.TSMIAnzahlInc.PerformClick()
            Assert.Equal({"Anzahl=4"}, Rune.Stats)
            F.TSMIAnzahlDec.PerformClick()
            F.TSMIAnzahlDec.PerformClick()
            Assert.Equal({"Anzahl=2"}, Rune.Stats)
            ' Eine Eingabe, die keine Zahl ist, lässt die Anzahl stehen.
            For Each Eingabe As String In {"7", "sieben"}
                ' Each pass writes the text into the dialog's first TextBox and confirms. "7" sets
                ' the count to 7. "sieben" is not a number, so the same assertion must still see
                ' 7.
                MitDialog(Sub() F.TSMIAnzahlEingeben.PerformClick(),
                          Sub(D)
                              D.Controls.OfType(Of TextBox)().First().Text = Eingabe
                              Klicke(D, "OK")
                          End Sub)
                Assert.Equal({"Anzahl=7"}, Rune.Stats)
            Next
            ' With a non-numeric count stored, increment and decrement leave the stat text
            ' unchanged instead of failing.
            Rune.Stats(0) = "Anzahl=sieben"
            F.TSMIAnzahlInc.PerformClick()
            F.TSMIAnzahlDec.PerformClick()
            Assert.Equal({"Anzahl=sieben"}, Rune.Stats)
            Rune.Stats(0) = "Anzahl=7"

            ' The edit dialog changes comment and status only. The stat list stays Anzahl=7.
            MitDialog(Sub() F.TSMIItemBearbeiten.PerformClick(),
                      Sub(D)
                          Dim Bearbeiten As FEditItem = D
                          Bearbeiten.TBComment.Text = "geprüft"
                          Bearbeiten.CBStatus.Text = "Tausch"
                          Bearbeiten.BOk.PerformClick()
                      End Sub)
            Assert.Equal({"geprüft", "Tausch", "Anzahl=7"}, {Rune.Comment, Rune.Status}.Concat(Rune.Stats))
            ' This string match depends on Comment and Status being written as adjacent attributes
            ' in that order.
            Assert.Contains("Comment=""geprüft"" Status=""Tausch""", IO.File.ReadAllText(Itemdatei))
        Finally
            ' Restores empty comment and status and Anzahl=3, which the count arithmetic above
            ' expects on the next run.
            Rune.Comment = ""
            Rune.Status = ""
            Rune.Stats.Clear()
            Rune.Stats.Add("Anzahl=3")
            F.WriteItemsToXML()
        End Try
    End Sub

    <Fact>
    Public Sub ItemsUmlagernUndMitRueckfrageLoeschen()
        Dim F As FMain = Hauptfenster()
        ' Three items on their own muli MuliT keep the data of MuliA and MuliB unchanged by the
        ' moves and deletions below.
        Dim Steine As clsItem() = {ItemDazu("MuliT", "Stein A", "Stein", "Weiss"), ItemDazu("MuliT", "Stein B", "Stein", "Weiss"), ItemDazu("MuliT", "Stein C", "Stein", "Weiss")}
        Try
            F.LoadMulisToComboBox()
            F.CBMuli.Text = "MuliT"
            Waehle(F, "Stein A", "Stein B")
            ' Only the two selected items move to MuliU. Stein C stays on MuliT, and MuliU becomes
            ' a combo entry.
            MitDialog(Sub() F.TSBUmlagern.PerformClick(),
                      Sub(D)
                          Dim Umlagern As FUmlagern = D
                          Umlagern.CBMuli.Text = "MuliU"
                          Umlagern.BOk.PerformClick()
                      End Sub)
            Assert.Equal({"MuliU", "MuliU", "MuliT"}, Steine.Select(Function(I) I.Muli))
            Assert.Contains("MuliU", F.CBMuli.Items.Cast(Of String))

            F.CBMuli.Text = "MuliU"
            Klicken(F, "Stein B")
            ' Answering "No" deletes nothing, so both items stay listed. The confirmation text
            ' itself is also checked.
            Assert.Equal("Möchten Sie die ausgewählten Items wirklich löschen?", MitMeldung(Sub() F.TSBDeleteMuliItems.PerformClick(), "No"))
            Assert.Equal({"Stein A", "Stein B"}, Namen(F))
            ' "Yes" removes only the row selected by the earlier click, Stein B.
            MitMeldung(Sub() F.TSBDeleteMuliItems.PerformClick(), "Yes")
            Assert.Equal({"Stein A"}, Namen(F))
            Klicken(F, "Stein A")
            ' The context menu entry is a second delete path with the same confirmation.
            MitMeldung(Sub() F.TSMIDelete.PerformClick(), "Yes")
            Assert.Empty(Namen(F))
            F.CBMuli.Text = "MuliT"
            Waehle(F, "Stein C")
            ' The Delete key on the grid is the third path. After all three, no Stein item is left
            ' in the list, the item collection or the file.
            MitMeldung(Sub() Aufrufen(F.DGVMuli_Items, "OnKeyDown", New KeyEventArgs(Keys.Delete)), "Yes")
            Assert.Empty(Namen(F))
            Assert.DoesNotContain(clsItem.Items, Function(I) I.Name.StartsWith("Stein"))
            Assert.DoesNotContain("Stein", IO.File.ReadAllText(Itemdatei))
        Finally
            ' Runs whatever step failed. Items already deleted are simply not found in the
            ' collection.
            For Each Stein As clsItem In Steine
                clsItem.Items.Remove(Stein)
            Next
            F.WriteItemsToXML()
            F.LoadMulisToComboBox()
            F.CBMuli.Text = "MuliA"
        End Try
    End Sub

    <Fact>
    Public Sub OptionenUebernehmen()
        Dim F As FMain = Hauptfenster()
        Dim S As My.MySettings = My.MySettings.Default
        ' Six settings are captured. Index 5 (ScreenRes) also serves as the expected value,
        ' because an empty scaling field must leave it unchanged.
        Dim Vorher As Object() = {S.MuliXMLDatei, S.ShortCut, S.OptimiseScanUSR, S.OptimiseScanAffixes, S.FehlerFinden, S.ScreenRes}
        Dim Andere As String = IO.Path.ChangeExtension(Itemdatei, ".andere.xml")
        ' A separate item file with a single item on MuliX, used to check that switching files
        ' replaces all loaded items.
        IO.File.WriteAllText(Andere, "<Items><Item ID=""1"" Muli=""MuliX"" Color=""Weiss"" Name=""Tal-Rune"" Type=""Rune"" Comment="""" Status="""" Timestamp=""2026-01-01T10:00:00""><Stats /></Item></Items>")
        Try
            F.CBMuli.Text = "MuliA"
            MitDialog(Sub() F.TSMIOptionen.PerformClick(),
                      Sub(D)
                          Dim Optionen As FOptionen = D
                          Optionen.TBMuliDatei.Text = Andere
                          ' After BShortCut, the next key pressed on the dialog becomes the
                          ' shortcut. It is stored as CShort(Keys.F5).
                          Optionen.BShortCut.PerformClick()
                          Aufrufen(Optionen, "OnKeyDown", New KeyEventArgs(Keys.F5))
                          Optionen.CBOptimiseScanUSR.Checked = False
                          Optionen.CBOptimiseScanAffixes.Checked = False
                          Optionen.CBDebugMode.Checked = True
                          ' Ein leeres Feld für die Skalierung lässt deren Wert stehen.
                          Optionen.TB_ScreenRes.Text = ""
                          Optionen.BOk.PerformClick()
                      End Sub)
            ' Ein zweites OK liest die Datei erneut, ohne ein Item doppelt aufzunehmen.
            MitDialog(Sub() F.TSMIOptionen.PerformClick(), Sub(D) CType(D, FOptionen).BOk.PerformClick())
            ' After OK, only the other file's item is loaded and only MuliX is offered. The grid
            ' is empty because MuliA has no items there.
            Assert.Equal(Andere, F.XMlFileName)
            Assert.Equal({"Tal-Rune"}, clsItem.Items.Select(Function(I) I.Name))
            Assert.Equal({"MuliX"}, F.CBMuli.Items.Cast(Of String))
            Assert.Empty(Zeilen(F.DGVMuli_Items))
            Assert.True(F.FehlerFinden)
            ' Reload reads the persisted values back, so the assertion checks what was actually
            ' saved rather than in-memory values.
            S.Reload()
            Assert.Equal(New Object() {Andere, CShort(Keys.F5), False, False, True, Vorher(5)}, {S.MuliXMLDatei, S.ShortCut, S.OptimiseScanUSR, S.OptimiseScanAffixes, S.FehlerFinden, S.ScreenRes})
        Finally
            ' Restores the five changed settings, then reloads items from Itemdatei, because the
            ' item collection was replaced by the other file.
            S.MuliXMLDatei = Vorher(0)
            S.ShortCut = Vorher(1)
            S.OptimiseScanUSR = Vorher(2)
            S.OptimiseScanAffixes = Vorher(3)
            S.FehlerFinden = Vorher(4)
            S.Save()
            F.FehlerFinden = False
            F.XMlFileName = Itemdatei
            clsItem.Items.Clear()
            F.LoadItemsFromXML()
            F.LoadMulisToComboBox()
            F.CBMuli.Text = "MuliA"
            F.LoadMuliItems()
            IO.File.Delete(Andere)
        End Try
    End Sub

    <Fact>
    Public Sub RunenKeysEdelsteineZaehlenUndMuliplatzZeigen()
        Dim F As FMain = Hauptfenster()
        F.RunenToolStripMenuItem.PerformClick()
        F.KeysOrganeToolStripMenuItem.PerformClick()
        F.PerfekteEdelsteineToolStripMenuItem.PerformClick()
        F.TSMIFMS.PerformClick()
        Try
            Assert.True(My.Forms.RunenCount.Visible And My.Forms.KeysCount.Visible And My.Forms.GemsCount.Visible And My.Forms.FFreeMuliSpace.Visible)
            ' Expected strings: the only rune is El-Rune with count 3. In both muli rows the
            ' second and third values add up to 100 (1+99, 3+97).
            Assert.Equal({"El-Rune/3"}, Zeilen(My.Forms.RunenCount.DGVRunen))
            Assert.Empty(Zeilen(My.Forms.KeysCount.DGVKeys).Concat(Zeilen(My.Forms.GemsCount.DGVGems)))
            Assert.Equal({"MuliA/1/99", "MuliB/3/97"}, Zeilen(My.Forms.FFreeMuliSpace.DGVMuliSpace))
        Finally
            ' The four count windows are closed so they do not stay open for other tests.
            My.Forms.RunenCount.Close()
            My.Forms.KeysCount.Close()
            My.Forms.GemsCount.Close()
            My.Forms.FFreeMuliSpace.Close()
        End Try
    End Sub

    <Fact>
    Public Sub InfoZeigtVersionUndLinksGehenAnDenBrowser()
        Dim F As FMain = Hauptfenster()
        Dim Version As String = Nothing
        Dim Passt As Boolean
        MitDialog(Sub() F.TSMIInfo.PerformClick(),
                  Sub(D)
                      Dim Zeile As Label = CType(D, FInfo).LInfo_Version
                      Version = Zeile.Text
                      ' Passt is True only if the version text, measured in the label's own font,
                      ' fits the label's width.
                      Passt = TextRenderer.MeasureText(Version, Zeile.Font).Width <= Zeile.Width
                      D.Close()
                  End Sub)
        Assert.True(Passt)
        ' Expects "Version: " followed by the assembly's informational version, read from the
        ' first AssemblyInformationalVersionAttribute.
        Assert.Equal("Version: " & GetType(FMain).Assembly.GetCustomAttributes(GetType(Reflection.AssemblyInformationalVersionAttribute), False)(0).InformationalVersion, Version)

        ' Ein xdg-open vorn im PATH schreibt auf, was es bekommt.
        Dim Ordner As String = IO.Directory.CreateDirectory(IO.Path.ChangeExtension(Itemdatei, ".browser")).FullName
        Dim Protokoll As String = IO.Path.Combine(Ordner, "aufrufe.txt")
        ' The script appends its first argument to the log file. chmod makes it executable, and
        ' putting Ordner first in PATH makes an xdg-open call find it.
        IO.File.WriteAllText(IO.Path.Combine(Ordner, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" >> '" & Protokoll & "'" & vbLf)
        Process.Start("chmod", "+x " & IO.Path.Combine(Ordner, "xdg-open")).WaitForExit()
        Dim Pfad As String = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", Ordner & IO.Path.PathSeparator & Pfad)
        Try
            ' Polls every 50 ms for up to 10 seconds until the log has at least Anzahl lines,
            ' because the browser call runs in another process. If the file never appears,
            ' ReadAllLines throws and the test fails.
            Dim Aufrufe = Function(Anzahl As Integer)
                              Dim Bis As Date = Now.AddSeconds(10)
                              Do Until (IO.File.Exists(Protokoll) AndAlso IO.File.ReadAllLines(Protokoll).Length >= Anzahl) Or Now > Bis
                                  Threading.Thread.Sleep(50)
                              Loop
                              Return IO.File.ReadAllLines(Protokoll)
                          End Function
            ' The help entry must log exactly one link. The bug report then adds a second line,
            ' checked with Last.
            F.TSMIHilfe.PerformClick()
            Assert.Equal({"https://forum.example/threads/itemreader-hilfe/"}, Aufrufe(1))
            F.TSMIBugReport.PerformClick()
            Assert.Equal("https://forum.example/threads/itemreader-support/", Aufrufe(2).Last())
        Finally
            ' Restores PATH and removes the fake xdg-open folder.
            Environment.SetEnvironmentVariable("PATH", Pfad)
            IO.Directory.Delete(Ordner, True)
        End Try
    End Sub

    <Fact>
    Public Sub FensterwerteUndGammaKommenNachNeustartWieder()
        Dim F As FMain = Hauptfenster()
        ' Location, size and splitter distance are kept so the window can be restored in Finally.
        Dim Vorher As Object() = {F.Location, F.Size, F.SCMain.SplitterDistance}
        Dim Items As List(Of clsItem) = clsItem.Items.ToList()
        ' Neu is constructed before the values are saved, so the test relies on it picking them up
        ' when shown.
        Dim Neu As New FMain
        Try
            F.Location = New Point(40, 30)
            F.Size = New Size(300, 760)
            F.SCMain.SplitterDistance = 280
            F.TSBAutoSave.PerformClick()
            F.TSBScanExtras.PerformClick()
            ' Bildanpassung: der Regler stellt Gamma und zeichnet die letzte Aufnahme neu.
            F.Screentemp = New Bitmap(40, 40)
            F.BildanpassungToolStripMenuItem.Enabled = True
            F.BildanpassungToolStripMenuItem.PerformClick()
            ' A slider value of 110 must give Gamma 1.1. Later, 90 would give 0.9, but Cancel
            ' keeps 1.1.
            My.Forms.FAdjustPic.TBRot.Value = 110
            Aufrufen(My.Forms.FAdjustPic.TBRot, "OnScroll", EventArgs.Empty)
            Assert.NotNull(My.Forms.FAdjustPic.PBBlackWhite.Image)
            My.Forms.FAdjustPic.OK_Button.PerformClick()
            Assert.Equal(1.1, F.Gamma)
            ' Abbrechen nimmt den verschobenen Regler zurück.
            F.BildanpassungToolStripMenuItem.PerformClick()
            My.Forms.FAdjustPic.TBRot.Value = 90
            Aufrufen(My.Forms.FAdjustPic.TBRot, "OnScroll", EventArgs.Empty)
            My.Forms.FAdjustPic.Cancel_Button.PerformClick()
            Assert.Equal(1.1, F.Gamma)

            ' Calls the closing handler directly so settings are saved without F being closed.
            Aufrufen(F, "FMain_FormClosing", F, New FormClosingEventArgs(CloseReason.UserClosing, False))
            Neu.Show()
            Assert.Equal(New Object() {New Point(40, 30), New Size(300, 760), 280, True, True, 1.1},
                         {Neu.Location, Neu.Size, Neu.SCMain.SplitterDistance, Neu.TSBAutoSave.Checked, Neu.TSBScanExtras.Checked, Neu.Gamma})
        Finally
            ' Restores items, window values, toggles and gamma, then runs the closing handler
            ' again so the saved settings revert too.
            Neu.Dispose()
            clsItem.Items.Clear()
            clsItem.Items.AddRange(Items)
            F.Location = Vorher(0)
            F.Size = Vorher(1)
            F.SCMain.SplitterDistance = Vorher(2)
            F.TSBAutoSave.Checked = False
            F.TSBScanExtras.Checked = False
            F.Gamma = 1
            Aufrufen(F, "FMain_FormClosing", F, New FormClosingEventArgs(CloseReason.UserClosing, False))
        End Try
    End Sub
End Class
