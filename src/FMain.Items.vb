' Manages the per-muli item list on the main form and turns scanned item text into item records.
' OCR2Item reads the recognised lines in order. The first usable line gives the name, a later one
' usually the type, and the rest become stats, each matched by Levenshtein distance against the
' known set/unique items, runewords, base items and affixes. SaveItem builds an item from the edit
' fields and the stats grid, adds it to the shared clsItem.Items list and writes that list to XML.
' DeleteSelectedItems removes entries from the same list and also writes it to XML. Both then
' rebuild the grid with LoadMuliItems, which shows only items of the muli currently named in
' CBMuli. The regex helpers and GetPressedKey are small stand-alone utilities.
Imports System.Text.RegularExpressions
Imports WeifenLuo.WinFormsUI.Docking

Partial Public Class FMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the item grid from clsItem.Items, showing only items whose Muli equals the text in
    ''' CBMuli. The ID column stays hidden but is what DeleteSelectedItems and SaveItem use to find
    ''' rows again.
    ''' </summary>
    Public Sub LoadMuliItems()
        DGVMuli_Items.Rows.Clear()
        ' Columns are added only on the first call; later calls just clear and refill the rows, so
        ' the column set and any user column sizing survive each reload.
        If DGVMuli_Items.Columns.Count = 0 Then
            DGVMuli_Items.Columns.Add("ID", "ID")
            DGVMuli_Items.Columns.Add("Name", "Name")
            DGVMuli_Items.Columns.Add("Color", "Farbe")
            DGVMuli_Items.Columns("ID").Visible = False
            DGVMuli_Items.Columns("Name").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End If
        ' The match against CBMuli.Text is exact, so an empty combo text shows only items whose
        ' Muli is also empty.
        For Each i In clsItem.Items
            If i.Muli = CBMuli.Text Then
                DGVMuli_Items.Rows.Add(i.ID, i.Name, i.Color)
                ' The row just added is the last one, so its index is Count - 1; each row is drawn
                ' in the item's own DrawingColor.
                DGVMuli_Items.Rows(DGVMuli_Items.Rows.Count - 1).DefaultCellStyle.ForeColor = i.DrawingColor
            End If
        Next
        ' The grid is unbound, so rows added after an earlier sort are not placed in order by
        ' themselves; the column and direction the user last sorted by are read back and applied
        ' again to the fresh rows.
        If Not IsNothing(DGVMuli_Items.SortedColumn) Then
            If DGVMuli_Items.SortOrder = SortOrder.Ascending Then
                DGVMuli_Items.Sort(DGVMuli_Items.Columns(DGVMuli_Items.SortedColumn.Name), System.ComponentModel.ListSortDirection.Ascending)
            Else
                DGVMuli_Items.Sort(DGVMuli_Items.Columns(DGVMuli_Items.SortedColumn.Name), System.ComponentModel.ListSortDirection.Descending)
            End If
        End If
        ' The string converts to column index 2, the color column, which is sized to its content
        ' while the name column fills the remaining width.
        DGVMuli_Items.AutoResizeColumn("2")
    End Sub
    ''' <summary>
    ''' Zeigt die Spalte "Value" einer Tabelle Zeile für Zeile im Statsraster. Das Raster bleibt
    ''' ungebunden: Mono legt in einem an eine Tabelle gebundenen Raster jede eingetippte Zeile doppelt
    ''' an und bricht beim nächsten Klick ab.
    ''' </summary>
    Public Shared Sub ZeigeStats(DGV As DataGridView, DT As DataTable)
        ' The single Value column is created only when the grid has no columns yet; the table
        ' passed in must have a "Value" column or reading Zeile("Value") fails.
        If DGV.Columns.Count = 0 Then DGV.Columns.Add("Value", "Value")
        DGV.Rows.Clear()
        ' An empty table leaves the grid with no data rows, which SaveItem uses to reset the stats
        ' grid after saving.
        For Each Zeile As DataRow In DT.Rows
            DGV.Rows.Add(Zeile("Value"))
        Next
    End Sub
    ''' <summary>
    ''' Asks for confirmation, then removes from clsItem.Items every item whose ID matches a
    ''' selected row, and saves and reloads.
    ''' </summary>
    Private Sub DeleteSelectedItems()
        If MsgBox("Möchten Sie die ausgewählten Items wirklich löschen?", MsgBoxStyle.YesNo, "Löschen bestätigen") = MsgBoxResult.Yes Then
            ' Each selected row is matched against the list by its hidden ID cell; a row whose ID
            ' has no matching item removes nothing.
            For Each Selectedrow As DataGridViewRow In DGVMuli_Items.SelectedRows
                For Each Item In clsItem.Items
                    If Item.ID = Selectedrow.Cells("ID").Value Then
                        ' Leaving the inner loop right after Remove is required, because the
                        ' enumeration of clsItem.Items must not continue once the collection has
                        ' changed. One match per selected row is enough since IDs identify a
                        ' single item.
                        clsItem.Items.Remove(Item)
                        Exit For
                    End If
                Next
            Next
            ' The remaining items are written to XML first and the grid is rebuilt afterwards, so the
            ' grid shows the stored state.
            WriteItemsToXML()
            LoadMuliItems()
        End If
    End Sub
    ''' <summary>
    ''' Checks that muli, color, name and type are filled, in that order, stopping at the first
    ''' empty one with a message and an error status. Only then does it create, store and show the
    ''' new item.
    ''' </summary>
    Private Sub SaveItem()
        Dim NeuesItem As clsItem = Nothing
        'Wenn Muli, Name und Typ gefüllt sind, dann ist Item erkannt und wird gespeichert
        If CBMuli.Text = "" Then
            MsgBox("You must enter a muli to save this item.")
            TSSLStatus.Text = "Error."
            Exit Sub
        End If
        If CBColor.Text = "" Then
            MsgBox("You must enter a color to save this item.")
            TSSLStatus.Text = "Error."
            Exit Sub
        End If
        If TBName.Text = "" Then
            MsgBox("You must enter a name to save this item.")
            TSSLStatus.Text = "Error."
            Exit Sub
        End If
        If TBType.Text = "" Then
            MsgBox("You must enter a type to save this item.")
            TSSLStatus.Text = "Error."
            Exit Sub
        End If
        ' A muli typed in for the first time is added to the combo list, so it can be picked again
        ' later in the session.
        If Not CBMuli.Items.Contains(CBMuli.Text) Then
            CBMuli.Items.Add(CBMuli.Text)
        End If
        NeuesItem = New clsItem
        NeuesItem.Muli = CBMuli.Text
        NeuesItem.Color = CBColor.Text
        NeuesItem.Name = TBName.Text
        NeuesItem.Type = TBType.Text
        NeuesItem.Status = CBStatus.Text
        ' The save time is stamped here, not when the item was scanned.
        NeuesItem.Timestamp = Now
        'Stats ins Itemobjekt übernehmen
        For Each R As DataGridViewRow In DGWStats.Rows
            ' Empty cells are skipped. This covers DBNull, an empty string and Nothing, because in
            ' Visual Basic Nothing = "" is True. The blank new-row line of an editable grid
            ' therefore adds no stat.
            If R.Cells("Value").Value IsNot DBNull.Value AndAlso Not R.Cells("Value").Value = "" Then
                NeuesItem.Stats.Add(CStr(R.Cells("Value").Value))
            End If
        Next
        'Item speichern
        clsItem.Items.Add(NeuesItem)
        'Items in XML speichern
        WriteItemsToXML()
        'UI:
        CBColor.Text = "Weiss"
        TBName.Clear()
        TBType.Clear()
        ' An empty one-column table passed to ZeigeStats clears the stats grid while keeping its
        ' Value column for the next item.
        Dim DT As New DataTable
        DT.Columns.Add("Value", GetType(String))
        ZeigeStats(DGWStats, DT)
        TSSLStatus.Text = "Saved."
        ' The grid is rebuilt before searching for the new row; the item's Muli is the current
        ' CBMuli text, so it is always among the loaded rows.
        LoadMuliItems()
        ' Scrolls so the saved item is the first row shown, found by comparing the hidden ID cell
        ' with the new item's ID.
        For Each row As DataGridViewRow In DGVMuli_Items.Rows
            If row.Cells("ID").Value = NeuesItem.ID Then
                DGVMuli_Items.FirstDisplayedScrollingRowIndex = row.Index
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Verarbeitet einen String anhand eines Regex
    ''' </summary>
    ''' <param name="Text">zu verarbeitende Text</param>
    ''' <param name="Regex">Regex-Anweisung als String</param>
    ''' <param name="Ersetzer">leer wenn nur Match anstatt Replace</param>
    ''' <returns>Bearbeiteter Text als String</returns>
    Private Shared Function ReplaceRegex(ByVal Text As String, ByVal Regex As String, ByVal Ersetzer As String) As String
        '' Erstellen des Objekts
        Dim aRegexOptions As RegexOptions = RegexOptions.None  '' Optionen setzen
        'Optionen sind:
        '(RegexOptions.Compiled) kompiliert die Regex für bessere Execution Performance
        '(RegexOptions.IgnoreCase) Groß-Kleinschreibung ignorieren
        '(RegexOptions.IgnorePatternWhitespace) Whitespace ignorieren (wir sind also im Pattern nicht mehr auf konkrete Ein-, Einrückungen angewiesen)
        '(RegexOptions.Multiline) Multiline-Modus
        '(RegexOptions.RightToLeft) Von rechts nach links (selten)
        Dim aRegEx As New Regex(Regex, aRegexOptions)
        ' Replace changes every match, not only the first; passing an empty Ersetzer therefore
        ' deletes all matches from the text. An invalid pattern throws when the Regex is
        ' constructed, before any text is touched.
        Return aRegEx.Replace(Text, Ersetzer)
    End Function
    ''' <summary>
    ''' Erkennt einen String anhand eines Regex
    ''' </summary>
    ''' <param name="Text">zu verarbeitende Text</param>
    ''' <param name="Regex">Regex-Anweisung als String</param>
    ''' <returns>erkannte Text als String, oder Nix</returns>
    Private Shared Function MatchRegex(ByVal Text As String, ByVal Regex As String) As String
        '' Erstellen des Objekts
        Dim aRegexOptions As RegexOptions = RegexOptions.None  '' Optionen setzen
        ' No options are set, so matching is case-sensitive and "." does not cross line breaks.
        Dim aRegEx As New Regex(Regex, aRegexOptions)    '' Match ohne Replace
        ' Only the first match is returned; when nothing matches, Match.Value is an empty string,
        ' not Nothing.
        Return aRegEx.Match(Text).Value
    End Function
    ''' <summary>
    ''' Erkennt mehrere Strings anhand eines Regex
    ''' </summary>
    ''' <param name="Text">zu verarbeitende Text</param>
    ''' <param name="Regex">Regex-Anweisung als String</param>
    ''' <returns>Erkannte Strings</returns>
    Private Shared Function MatchRegexs(ByVal Text As String, ByVal Regex As String) As MatchCollection
        '' Erstellen des Objekts
        Dim aRegexOptions As RegexOptions = RegexOptions.None  '' Optionen setzen
        'Optionen sind:
        '(RegexOptions.Compiled) kompiliert die Regex für bessere Execution Performance
        '(RegexOptions.IgnoreCase) Groß-Kleinschreibung ignorieren
        '(RegexOptions.IgnorePatternWhitespace) Whitespace ignorieren (wir sind also im Pattern nicht mehr auf konkrete Ein-, Einrückungen angewiesen)
        '(RegexOptions.Multiline) Multiline-Modus
        '(RegexOptions.RightToLeft) Von rechts nach links (selten)
        Dim aRegEx As New Regex(Regex, aRegexOptions)    '' Match ohne Replace
        ' Returns every non-overlapping match in order; an empty collection means no match.
        Return aRegEx.Matches(Text)
    End Function
    ''' <summary>
    ''' Sucht nach gedrückte Taste und gibt den Ausgang zurück
    ''' </summary>
    Public Function GetPressedKey(Key As Keys) As Boolean
        'Suche nach gedrückte Taste
        If GetAsyncKeyState(Key) Then
            ' Any non-zero return value converts to True here, so every set bit in the key state
            ' counts as pressed.
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Builds one item from the OCR text line by line. While Name is empty the line sets the name
    ''' (and for some items the type); while Type is empty it sets the type; every later line is
    ''' turned into a stat. The item starts in the current Itemfarbe, which decides which lists are
    ''' searched.
    ''' </summary>
    Private Function OCR2Item(OCRText As String) As clsItem
        Dim Ergebnisitem As New clsItem(Nothing)
        ' Holds the best matching base item name while the name line is processed. The start value
        ' "0" also sets the minimum length a base name must exceed to be taken, one character.
        Dim BaseItemTypeName As String = "0"
        Dim Zahl As Short '' Fehlerzahl beim Levenshtein erkennung
        ' 1000 is a starting value above any expected edit distance, so the first compared
        ' candidate always becomes the best one.
        Dim ZahlMin As Short = 1000 ''Zwischenspeicher für Levenshtein
        Dim Name As String = "" ''Zwischenspeicher für Levenshtein
        ' Best set/unique (or runeword) record found for the name; its BaseItemID and Stats are
        ' used later for the type and stat lines of the same item.
        Dim SUIValues As New clsSetAndUniqueItem
        Dim Lev As New sLev

        ' Splitting on line feed only leaves any carriage returns on the pieces; they are removed
        ' by the Trim on each row below.
        Dim AllRows() As String = OCRText.Trim.Split(CChar(vbLf))
        '' Farbe auf Levelfarbe setzen
        Ergebnisitem.Color = Itemfarbe
        ''Mithilfe des OCRTextes das Item erstellen:
        For Each Row As String In AllRows
            ' The comparison list is emptied for every row, so the count checked before showing
            ' the choice dialog refers to the current row only.
            Vergleichsliste.Clear()
            '------------------------------------------------------------------
            '' OCR Text zum Item Verarbeiten
            '------------------------------------------------------------------
            Row = Row.Trim ''vbCr und vbLf entfernen.
            ' Lines of three characters or fewer are ignored as OCR noise and do not move the
            ' name, type or stat steps forward.
            If Not Row = "" AndAlso Row.Length > 3 Then
                ' Visual Basic treats a Nothing string as equal to "", so this test also holds
                ' when the new item starts without a name.
                If Ergebnisitem.Name = "" Then
                    ' Only gold or green items with the set/unique option switched on get their
                    ' name corrected against the known lists; all others keep the raw OCR line as
                    ' their name.
                    If (Ergebnisitem.Color = "Gold" Or Ergebnisitem.Color = "Grün") AndAlso My.Settings.OptimiseScanUSR Then
                        '' Name Ermitteln 
                        '########################
                        '' Versuchen, SU anhand Name zu erkennen:
                        '########################
                        For Each SUI In SetAndUniqueItems
                            ' Keeps the set/unique item with the smallest edit distance. Because
                            ' the test is strictly smaller, the earlier candidate wins a tie, and
                            ' an exact match stops the search.
                            Zahl = Me.Levenshtein(Row, SUI.Name.Trim)
                            If Zahl < ZahlMin Then
                                ZahlMin = Zahl
                                Name = SUI.Name
                                SUIValues = SUI
                                If Zahl = 0 Then Exit For
                            End If
                        Next
                        ' Gold items are also compared with runewords, continuing from the best
                        ' set/unique distance. A runeword replaces the set/unique result only when
                        ' it is strictly closer, e.g. set/unique best 3 and runeword 2 gives a
                        ' runeword.
                        If Ergebnisitem.Color = "Gold" Then
                            '########################
                            '' runeword
                            '########################
                            For Each RWI In RWItems
                                Zahl = Me.Levenshtein(Row, RWI.Name.Trim)
                                If Zahl < ZahlMin Then
                                    ZahlMin = Zahl
                                    Name = RWI.Name
                                    ' Marking the color as RW sends later lines of this item
                                    ' through the runeword branches of the stat and type handling.
                                    Ergebnisitem.Color = "RW"
                                    ' A record of its own, so the shared set/unique record and an
                                    ' earlier runeword candidate's stats stay untouched.
                                    SUIValues = New clsSetAndUniqueItem
                                    SUIValues.Name = RWI.Name
                                    SUIValues.Color = RWI.Color
                                    For Each Stat In RWI.Stats
                                        SUIValues.Stats.Add(Stat)
                                    Next
                                    If Zahl = 0 Then Exit For
                                End If
                            Next
                        End If
                        ' When every list searched is empty, Name stays "" and so does the item
                        ' name, so the next row is again treated as a name line.
                        Ergebnisitem.Name = Name.Trim
                        '#######################
                        ' Eventuell Name vom auf GUI anzeigen
                        '#######################
                        If FehlerFinden Then
                            MsgBox("Levenshteinzahl: " & ZahlMin.ToString & vbCrLf & "Itemname: " & Name)
                        End If
                    Else
                        '########################
                        '' Name aus OCR vom Rohdaten entnehmen
                        '########################
                        Ergebnisitem.Name = Row
                    End If
                    '' Sonderfälle checken:
                    If Ergebnisitem.Name.Contains("Standarte") Or Ergebnisitem.Name.Contains(" Ohr") Then
                        '########################
                        ' Misc checken
                        '########################
                        Ergebnisitem.Type = "Misc"
                    ElseIf Ergebnisitem.Name.StartsWith("Diablos Horn") Or Ergebnisitem.Name.StartsWith("Baals Auge") Or Ergebnisitem.Name.StartsWith("Mephistos Gehirn") Then
                        ''Organname checken
                        Ergebnisitem.Type = "Organ"
                    ElseIf Ergebnisitem.Name.StartsWith("Schlüssel des") Or Ergebnisitem.Name.StartsWith("Schlüssel der") Then
                        ''Schlüssel checken
                        Ergebnisitem.Type = "Schlüssel"
                    ElseIf Ergebnisitem.Name.Contains("Essenz") Or Ergebnisitem.Name.Contains("Zeichen der Absolution") Then
                        ''Essenz checken
                        Ergebnisitem.Type = "Essenz"
                    ElseIf Ergebnisitem.Name.EndsWith("-Rune") Then
                        ''Runen checken
                        Ergebnisitem.Type = "Rune"
                    ElseIf Ergebnisitem.Color = "Weiss" Or Ergebnisitem.Color = "Blau" Or Ergebnisitem.Color = "Grau" Then
                        ' With both scan optimisations off, the raw name line is also used as the
                        ' type, so the next line goes straight to the stats.
                        If (Not My.Settings.OptimiseScanUSR) And (Not My.Settings.OptimiseScanAffixes) Then
                            Ergebnisitem.Type = Row
                        Else
                            ' Picks the longest base item name contained in the item name,
                            ' compared case-insensitively and independent of list order. Example:
                            ' a name containing both "Schild" and "Großer Schild" gets "Großer
                            ' Schild". If none is contained, the type falls back to the raw line.
                            For Each B In BaseItems
                                If Ergebnisitem.Name.ToLower.Trim.Contains(B.Name.ToLower.Trim) And B.Name.ToLower.Trim.Length > BaseItemTypeName.Length Then
                                    BaseItemTypeName = B.Name
                                    Ergebnisitem.Type = B.Name
                                End If
                                ' Type is rewritten on each pass, but only the value after the
                                ' last pass counts: the best base name found, or the raw line.
                                If BaseItemTypeName <> "0" Then
                                    Ergebnisitem.Type = BaseItemTypeName
                                Else
                                    Ergebnisitem.Type = Row
                                End If
                            Next
                            ' Workaround für Zauberbücher, ist nur temporär, da komplizierter zu erkennen
                            If Ergebnisitem.Type = "Riesenzauber" Then
                                ' Items typed "Riesenzauber" are refined by the first word of
                                ' their name into a class-specific "Skiller" type; a name with
                                ' none of these prefixes keeps "Riesenzauber".
                                If Ergebnisitem.Name.StartsWith("shogukusha-beseelter", StringComparison.InvariantCultureIgnoreCase) Then
                                    '' Assassine Kampfkünste
                                    Ergebnisitem.Type = "Skiller Assassine Kampfkünste"
                                ElseIf Ergebnisitem.Name.StartsWith("mentaler", StringComparison.InvariantCultureIgnoreCase) Then
                                    '' Assassine Schattendisziplinen
                                    Ergebnisitem.Type = "Skiller Assassine Schattendisziplinen"
                                ElseIf Ergebnisitem.Name.StartsWith("umfangender", StringComparison.InvariantCultureIgnoreCase) Then
                                    '' Assassine Fallen
                                    Ergebnisitem.Type = "Skiller Assassine Fallen"
                                ElseIf Ergebnisitem.Name.StartsWith("natürlicher", StringComparison.InvariantCultureIgnoreCase) Then
                                    '' Druide Elementarfertigkeiten
                                    Ergebnisitem.Type = "Skiller Druide Elementarfertigkeiten"
                                ElseIf Ergebnisitem.Name.StartsWith("spiritueller", StringComparison.InvariantCultureIgnoreCase) Then
                                    '' Druide Gestaltwandelfertigkeiten
                                    Ergebnisitem.Type = "Skiller Druide Gestaltwandelfertigkeiten"
                                ElseIf Ergebnisitem.Name.StartsWith("ungeübter", StringComparison.InvariantCultureIgnoreCase) Then
                                    '' Druide Herbeiberufungsfertigkeiten
                                    Ergebnisitem.Type = "Skiller Druide Herbeiberufungsfertigkeiten"
                                ElseIf Ergebnisitem.Name.StartsWith("tönender", StringComparison.InvariantCultureIgnoreCase) Then
                                    '' Barbar Kriegsschreien 
                                    Ergebnisitem.Type = "Skiller Barbar Kriegsschreien"
                                ElseIf Ergebnisitem.Name.StartsWith("fanatischer", StringComparison.InvariantCultureIgnoreCase) Then
                                    '' Barbar Beherrschungsfertigkeiten
                                    Ergebnisitem.Type = "Skiller Barbar Beherrschungsfertigkeiten"
                                ElseIf Ergebnisitem.Name.StartsWith("meisterlicher", StringComparison.InvariantCultureIgnoreCase) Then
                                    '' Barbar Kampffertigkeiten
                                    Ergebnisitem.Type = "Skiller Barbar Kampffertigkeiten"
                                ElseIf Ergebnisitem.Name.StartsWith("Pfeilmacher", StringComparison.InvariantCultureIgnoreCase) Then
                                    '' Amazone Bogen- und Armbrustfertigkeiten
                                    Ergebnisitem.Type = "Skiller Amazone Bogen- und Armbrustfertigkeiten"
                                ElseIf Ergebnisitem.Name.StartsWith("akrobatischer", StringComparison.InvariantCultureIgnoreCase) Then
                                    '' Amazone passiven und magischen Fertigkeiten
                                    Ergebnisitem.Type = "Skiller Amazone passiven und magischen Fertigkeiten"
                                ElseIf Ergebnisitem.Name.StartsWith("gezielter", StringComparison.InvariantCultureIgnoreCase) Then
                                    '' Amazone Wurfspieß- und Speerfertigkeiten
                                    Ergebnisitem.Type = "Skiller Amazone Wurfspieß- und Speerfertigkeiten"
                                ElseIf Ergebnisitem.Name.StartsWith("funkenschlagender", StringComparison.InvariantCultureIgnoreCase) Then
                                    '' Zauberin Blitzfertigkeiten
                                    Ergebnisitem.Type = "Skiller Zauberin Blitzfertigkeiten"
                                ElseIf Ergebnisitem.Name.StartsWith("brennender", StringComparison.InvariantCultureIgnoreCase) Then
                                    '' Zauberin Feuerfertigkeiten
                                    Ergebnisitem.Type = "Skiller Zauberin Feuerfertigkeiten"
                                ElseIf Ergebnisitem.Name.StartsWith("frostiger", StringComparison.InvariantCultureIgnoreCase) Then
                                    '' Zauberin Kältefertigkeiten
                                    Ergebnisitem.Type = "Skiller Zauberin Kältefertigkeiten"
                                ElseIf Ergebnisitem.Name.StartsWith("hexender", StringComparison.InvariantCultureIgnoreCase) Then
                                    '' Totenbeschwörer Flüchen
                                    Ergebnisitem.Type = "Skiller Totenbeschwörer Flüchen"
                                ElseIf Ergebnisitem.Name.StartsWith("schwammiger", StringComparison.InvariantCultureIgnoreCase) Then
                                    '' Totenbeschwörer Gift- und Knochenfertigkeiten
                                    Ergebnisitem.Type = "Skiller Totenbeschwörer Gift- und Knochenfertigkeiten"
                                ElseIf Ergebnisitem.Name.StartsWith("räuberischer", StringComparison.InvariantCultureIgnoreCase) Then
                                    '' Totenbeschwörer Herbeiberufungsfertigkeiten
                                    Ergebnisitem.Type = "Skiller Totenbeschwörer Herbeiberufungsfertigkeiten"
                                ElseIf Ergebnisitem.Name.StartsWith("wackerer", StringComparison.InvariantCultureIgnoreCase) Then
                                    '' Paladin Offensivauren
                                    Ergebnisitem.Type = "Skiller Paladin Offensivauren"
                                ElseIf Ergebnisitem.Name.StartsWith("eingebrannter", StringComparison.InvariantCultureIgnoreCase) Then
                                    '' Paladin Kampffertigkeiten
                                    Ergebnisitem.Type = "Skiller Paladin Kampffertigkeiten"
                                ElseIf Ergebnisitem.Name.StartsWith("erhaltender", StringComparison.InvariantCultureIgnoreCase) Then
                                    '' Paladin Defensivenauren
                                    Ergebnisitem.Type = "Skiller Paladin Defensivenauren"
                                End If
                            End If
                        End If
                    End If
                ElseIf Ergebnisitem.Type = "" Then
                    '########################
                    '' Itemtyp Ermitteln
                    '########################
                    If (Not My.Settings.OptimiseScanUSR) And (Not My.Settings.OptimiseScanAffixes) Then
                        ' With both optimisations off, the raw line becomes the type without any
                        ' matching.
                        Ergebnisitem.Type = Row
                    ElseIf Ergebnisitem.Color = "Gold" Or Ergebnisitem.Color = "Grün" Then
                        ''Suche Typ aus Set und Unique
                        For Each B In BaseItems
                            ' Gold and green items first take the base item the matched set/unique
                            ' record points to. With FehlerFinden on, the found type is also shown
                            ' in a message box.
                            If SUIValues.BaseItemID = B.ID Then
                                Ergebnisitem.Type = B.Name
                                If Not FehlerFinden Then Exit For
                                MsgBox("Itemtyp aus Set/Unique: " & Ergebnisitem.Type)
                                Exit For
                            End If
                        Next
                        ' When no base item has that ID, for example when no set/unique entry was
                        ' matched, the type is taken from the closest base item name by edit
                        ' distance instead.
                        If Ergebnisitem.Type = "" Then
                            ' #######################
                            ' Itemtyp aus rows ermitteln
                            ' #######################
                            ZahlMin = 1000
                            Name = ""
                            ' Same nearest-name search as for the item name: strictly smaller
                            ' distances win, and an exact match ends the loop.
                            For Each B In BaseItems
                                Zahl = Me.Levenshtein(Row, B.Name.Trim)
                                If Zahl < ZahlMin Then
                                    ZahlMin = Zahl
                                    Name = B.Name
                                    If Zahl = 0 Then Exit For
                                End If
                            Next
                            Ergebnisitem.Type = Name.Trim
                            '#######################
                            ' Eventuell Name vom auf GUI anzeigen
                            '#######################
                            If FehlerFinden Then
                                MsgBox("Levenshteinzahl: " & ZahlMin.ToString & vbCrLf & "Itemtyp aus row: " & Name)
                            End If
                        End If
                    Else
                        ' #######################
                        ' Itemtyp aus rows ermitteln
                        ' #######################
                        ZahlMin = 1000
                        Name = ""
                        ' Runeword items also reach this branch, as their color is now RW; for
                        ' them and for all non-gold, non-green items, the type is the closest base
                        ' item name.
                        For Each B In BaseItems
                            Zahl = Me.Levenshtein(Row, B.Name.Trim)
                            If Zahl < ZahlMin Then
                                ZahlMin = Zahl
                                Name = B.Name
                                If Zahl = 0 Then Exit For
                            End If
                        Next
                        Ergebnisitem.Type = Name.Trim
                        '#######################
                        ' Eventuell Name vom auf GUI anzeigen
                        '#######################
                        If FehlerFinden Then
                            MsgBox("Levenshteinzahl: " & ZahlMin.ToString & vbCrLf & "Itemtyp: " & Name)
                        End If
                    End If
                Else
                    '########################
                    '' Itemstats Ermitteln
                    '########################
                    ZahlMin = 1000
                    ' Each stat line starts its own search, so the best distance of one line does
                    ' not limit the next.
                    Name = ""
                    '#######################
                    ' Stat per Levenshtein erkennen
                    '#######################
                    ''Wenn Set|Unique|RW:
                    If (Ergebnisitem.Color = "Gold" Or Ergebnisitem.Color = "Grün" Or Ergebnisitem.Color = "RW") And My.Settings.OptimiseScanUSR And (Not Row.Contains(":")) Then
                        ' Set, unique and runeword lines without a colon are compared first with
                        ' the stats of the matched record. The current best distance is passed in,
                        ' and a non-empty result text is taken as the new best.
                        For Each S In SUIValues.Stats
                            Lev = StatAnalyse(Row, S, ZahlMin)
                            If Not Lev.Text = "" Then
                                Name = Lev.Text
                                ZahlMin = Lev.ZahlMin
                                Zahl = Lev.Zahl
                                If ZahlMin = 0 Then Exit For
                            End If
                        Next
                        ''Wenn komplett unbekannt, suche in alle Affixe
                        If ZahlMin > maxLevZahl And My.Settings.OptimiseScanAffixes Then
                            ''Affixkontrolle
                            Console.WriteLine("Affixkontrolle 1:")
                            ' When the record's stats give no close enough match, every affix
                            ' variant, split at "|", is tried too; the variant already chosen as
                            ' best is skipped. An exact match ends only the inner loop over
                            ' variants.
                            For Each A In Affixe
                                Console.WriteLine("Affixkontrolle 2:")
                                For Each F In A.Affix.Split("|")
                                    Console.WriteLine(F)
                                    If F.Trim <> Name.Trim Then
                                        Lev = StatAnalyse(Row, F.Trim, ZahlMin)
                                        If Not Lev.Text = "" Then
                                            Name = Lev.Text
                                            ZahlMin = Lev.ZahlMin
                                            Zahl = Lev.Zahl
                                            If ZahlMin = 0 Then Exit For
                                        End If
                                    End If
                                Next
                            Next
                        Else
                            Console.WriteLine("Affixes not checked")
                        End If
                        ''Wenn Zahl=0 dann ist Name = Text:
                        If ZahlMin = 0 Then
                            ' An exact match stores the known stat text instead of the OCR line.
                            Ergebnisitem.Stats.Add(Name.Trim)
                        ElseIf ZahlMin > 4 And Ergebnisitem.Color = "RW" Then
                            ' Runeword lines with a distance above 4 keep the OCR text; this is
                            ' checked before the general maxLevZahl limit.
                            Ergebnisitem.Stats.Add(Row)
                            Console.WriteLine("RW: " & ZahlMin.ToString & " | " & Row)
                        ElseIf ZahlMin > maxLevZahl Then
                            Ergebnisitem.Stats.Add(Row)
                            Console.WriteLine("nicht erkannt: " & Row)
                        Else
                            ' For a near but not exact match with more than two entries in the
                            ' comparison list, the user picks the stat. Confirming stores
                            ' Vergleichselement; cancelling keeps the raw line.
                            If Me.Vergleichsliste.Count > 2 Then
                                ''Benutzer soll abstimmen
                                Dim Auswahl As New Statauswahl
                                If Auswahl.ShowDialog = Windows.Forms.DialogResult.OK Then
                                    Ergebnisitem.Stats.Add(Me.Vergleichselement)
                                Else
                                    Ergebnisitem.Stats.Add(Row)
                                End If
                                Auswahl.Dispose()
                            Else
                                Ergebnisitem.Stats.Add(Name.Trim)
                            End If
                        End If
                        '#######################
                        ' Eventuell Name vom auf GUI anzeigen
                        '#######################
                        If FehlerFinden Then
                            MsgBox("Levenshteinzahl: " & ZahlMin.ToString & vbCrLf & "Itemstat: " & Name)
                        End If
                    ElseIf Row.Contains(":") Or (Not My.Settings.OptimiseScanAffixes) Then
                        ''Contains ":"    -> Aufnehmen +(max|min) + Wert
                        Console.WriteLine("Skipped by : or Affixes not checked")
                        ' Lines with a colon, or all lines when affix matching is off, are stored
                        ' exactly as read.
                        Ergebnisitem.Stats.Add(Row)
                    Else
                        ' Skips the line repeating the type and the usage hint lines, but only
                        ' before the first stat has been stored; the same text later is processed
                        ' normally.
                        If Not (Ergebnisitem.Stats.Count = 0 And (Ergebnisitem.Type = Row Or Row.StartsWith("Im Inventar behalten", StringComparison.OrdinalIgnoreCase) Or Row.StartsWith("Anbringung möglich an", StringComparison.OrdinalIgnoreCase))) Then
                            ' Wenn nicht der Erste durchlauf, die den Namen enthält, oder diese lautet "im Inventar behalten" actions
                            '# Bodkin Arrows checken
                            If Row.Contains(", Gesockelt ") Then
                                ' A line with ", Gesockelt " becomes two stats, the text before
                                ' and after the first comma. Text after a second comma is dropped.
                                Ergebnisitem.Stats.Add(Row.Split(",")(0).Trim)
                                Ergebnisitem.Stats.Add(Row.Split(",")(1).Trim)
                            Else
                                ''Andere Items finden: Rüstungen, Waffe, Schmuck...
                                ' #############################################
                                ' Checke und learn Affix (und Affixe in Reihe)
                                ' ############################################
                                Console.WriteLine("Affixkontrolle 1:")
                                ' All affix variants are searched. An exact match only leaves the
                                ' inner loop, so later affix groups are still compared, but with a
                                ' best distance of 0.
                                For Each A In Affixe
                                    Console.WriteLine("Affixkontrolle 2:")
                                    For Each F In A.Affix.Split("|")
                                        Console.WriteLine(F)
                                        Lev = StatAnalyse(Row, F.Trim, ZahlMin)
                                        If Not Lev.Text = "" Then
                                            Name = Lev.Text
                                            ZahlMin = Lev.ZahlMin
                                            Zahl = Lev.Zahl
                                            If ZahlMin = 0 Then Exit For
                                        End If
                                    Next
                                Next
                                ' ########################################
                                ' Checke und learn zusätzliche Stats
                                ' ########################################
                                If ZahlMin <> 0 Then
                                    ' The extra stat list is searched only when no affix matched
                                    ' exactly, starting from the best affix distance.
                                    Console.WriteLine("Zus. Affixkontrolle 1:")
                                    For Each A In AdditionalAffixe
                                        Console.WriteLine("Zus. Affixkontrolle 2:")
                                        Lev = StatAnalyse(Row, A.Trim, ZahlMin)
                                        If Not Lev.Text = "" Then
                                            Name = Lev.Text
                                            ZahlMin = Lev.ZahlMin
                                            Zahl = Lev.Zahl
                                            If ZahlMin = 0 Then Exit For
                                        End If
                                    Next
                                End If
                                ''Wenn Zahl=0 dann ist Name = Text:
                                If ZahlMin = 0 Then
                                    Ergebnisitem.Stats.Add(Name.Trim)
                                    Console.WriteLine("Affix: " & ZahlMin & " | " & Name.Trim)
                                ElseIf ZahlMin > maxLevZahl Then
                                    Ergebnisitem.Stats.Add(Row)
                                    Console.WriteLine("nicht erkannt: " & Row)
                                Else
                                    ' The image window is opened first if hidden, so the scanned
                                    ' picture is visible while the user picks the stat.
                                    If Me.Vergleichsliste.Count > 2 Then
                                        ''Benutzer soll abstimmen
                                        If Not FShowPic.Visible Then FShowPic.Show()
                                        If (New Statauswahl).ShowDialog = Windows.Forms.DialogResult.OK Then
                                            Ergebnisitem.Stats.Add(Me.Vergleichselement)
                                        Else
                                            Ergebnisitem.Stats.Add(Row)
                                        End If
                                    Else
                                        Ergebnisitem.Stats.Add(Name.Trim)
                                        Console.WriteLine("Affix: " & ZahlMin & " | " & Name.Trim)
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        Next
        ' In Visual Basic an empty string also equals Nothing, so no extra dialog opens for an
        ' item without a type.
        If Not Ergebnisitem.Type = Nothing Then
            'Hier kann Magie passieren: Item öffnet GUI angelehnt an Itemtyp
            If TSBScanExtras.Checked And (Ergebnisitem.Type = "Riesenzauber" Or Ergebnisitem.Type.StartsWith("Skiller")) Then FSkinGC.ShowDialog()
            If TSBScanExtras.Checked And Ergebnisitem.Type = "Großer Zauber" Then FSkinLC.ShowDialog()
            If TSBScanExtras.Checked And Ergebnisitem.Type = "Kleiner Zauber" Then FSkinSC.ShowDialog()
            If TSBScanExtras.Checked And Ergebnisitem.Type = "Amulett" Then FSkinAmu.ShowDialog()
            If TSBScanExtras.Checked And Ergebnisitem.Type = "Ring" Then FSkinRing.ShowDialog()
            If TSBScanExtras.Checked And Ergebnisitem.Type = "Juwel" Then FSkinJuwel.ShowDialog()
        End If
        ' #########################################
        ' Skin ins stats einsetzen
        ' #########################################
        If Skin <> "" Then
            ' Skin is form-level state. When set, it is appended as a last stat and then cleared,
            ' so it does not carry over to the next scanned item.
            Ergebnisitem.Stats.Add("Skin: " & Skin)
            Skin = ""
        End If
        ' The item is returned without being stored; adding it to clsItem.Items and writing the
        ' XML is left to the caller.
        Return Ergebnisitem
    End Function


End Class
