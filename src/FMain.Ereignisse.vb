' Main-form event handlers: a timer watches for the configured shortcut, takes a screenshot, turns
' it into black-and-white text through OCR, and fills the item editor, saving straight away when
' auto-save is on. The grid handlers look items up in the shared clsItem.Items list by the grid's
' "ID" cell, then pass them to the stats popup, the edit, move and delete dialogs, or the shop
' form. The toolbar and context-menu enable rules both follow the count of selected rows. Helpers
' at the end write all items to XML and load the status, sub-group, breakpoint and affix lists
' from text files and embedded resources.
Imports System.Text
Imports System.Reflection
Imports System.Xml
Imports WeifenLuo.WinFormsUI.Docking
Imports Tesseract
Imports System.ComponentModel

Partial Public Class FMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so that frmShop_FormClosed can reset it; there is at most one shop
    ''' window at a time.
    ''' </summary>
    Dim WithEvents frmShop As FShop

    ''' <summary>
    ''' Polls the shortcut on each tick instead of using a key hook. The timer is stopped while the
    ''' capture and OCR run, so a held key cannot start a second scan, and every exit path turns it
    ''' back on.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If GetPressedKey(My.Settings.ShortCut) Then
            Timer1.Enabled = False
            ' The item box and toolbar stay locked during the scan so the fields being filled
            ' cannot be edited meanwhile.
            GBItem.Enabled = False
            TSItem.Enabled = False
            BildanpassungToolStripMenuItem.Enabled = True
            TSSLStatus.Text = "Screenshot erstellen ..."
            Activate()
            Dim tempImage As Bitmap = SnippingTool.Snip
            ' Nothing means the snip was cancelled or failed; controls are restored and the scan
            ' ends without touching the current item.
            If tempImage Is Nothing Then
                TSSLStatus.Text = "Screenshotfehler!"
                GBItem.Enabled = True
                TSItem.Enabled = True
                Timer1.Enabled = True
                BildanpassungToolStripMenuItem.Enabled = False
                Exit Sub
            End If
            ' With FehlerFinden set, the raw capture and its black-and-white form are written as
            ' bitmaps into the working directory.
            If FehlerFinden Then
                tempImage.Save("Debug1.bmp")
            End If
            ' The colour capture is kept in Screentemp and shown in FShowPic; OCR gets only the
            ' converted copy.
            Screentemp = tempImage
            FShowPic.PBPic.Image = tempImage
            TSSLStatus.Text = "Screenshot umwandeln ..."
            ' Refresh repaints the status text now, because the conversion and OCR below block the
            ' UI thread.
            Refresh()
            Dim ActualPic As Image = GetSchriftBWfast(tempImage)
            If FehlerFinden Then
                ActualPic.Save("Debug1_BW.bmp")
            End If
            TSSLStatus.Text = "Texterkennung läuft ..."
            Refresh()
            Dim OCRText As String = ReadByTesseract(ActualPic)
            If OCRText Is Nothing Then
                TSSLStatus.Text = "Texterkennungsfehler!"
                GBItem.Enabled = True
                TSItem.Enabled = True
                Timer1.Enabled = True
                Exit Sub
            End If
            Dim item As clsItem = OCR2Item(OCRText)
            ' In VB, comparing a string with Nothing treats Nothing as "", so both a null and an
            ' empty name count as "no item found".
            If Not item.Name = Nothing Then
                CBColor.Text = item.Color

                TBName.Text = item.Name
                TBType.Text = item.Type
                ' The stats grid is fed a one-column table with one row per recognised stat line.
                Dim DT As New DataTable
                Dim DR As DataRow
                DT.Columns.Add("Value", GetType(String))
                For Each Stat As String In item.Stats
                    DR = DT.NewRow
                    DR("Value") = Stat
                    DT.Rows.Add(DR)
                Next
                ZeigeStats(Me.DGWStats, DT)

                TSSLStatus.Text = "Neues Item gefunden!"
                Refresh()
                ' The preview is only opened for manual saving; with auto-save the item is stored
                ' without it.
                If Not TSBAutoSave.Checked Then
                    FShowPic.Show()
                    Activate()
                End If
            Else
                ' Resets the editor to the same blank state as TSBClearItem, with colour "Weiss".
                CBColor.Text = "Weiss"

                TBName.Clear()
                TBType.Clear()
                Dim DT As New DataTable
                DT.Columns.Add("Value", GetType(String))
                ZeigeStats(Me.DGWStats, DT)

                TSSLStatus.Text = "Kein neues Item gefunden."
                Refresh()
            End If
            GBItem.Enabled = True
            TSItem.Enabled = True
            Timer1.Enabled = True

            ' The status text is the marker for a successful scan: the OCR-failure path exits
            ' earlier and the empty path sets a different text, so only a found item is
            ' auto-saved, after the controls are enabled again.
            If TSBAutoSave.Checked And TSSLStatus.Text = "Neues Item gefunden!" Then
                SaveItem()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Every key press is swallowed, so the colour can only be chosen from the list or set by code.
    ''' </summary>
    Private Sub CBColor_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CBColor.KeyPress
        e.Handled = True
    End Sub

    Private Sub TSBDelete_Click(sender As Object, e As EventArgs) Handles TSBDeleteMuliItems.Click
        DeleteSelectedItems()
    End Sub

    Private Sub TSMIDelete_Click(sender As Object, e As EventArgs) Handles TSMIDelete.Click
        DeleteSelectedItems()
    End Sub

    Private Sub TSBSaveItem_Click(sender As Object, e As EventArgs) Handles TSBSaveItem.Click
        ' The preview is closed before saving, so it does not stay open for an item that has
        ' already been stored.
        FShowPic.Close()
        SaveItem()
    End Sub

    Private Sub TSBClearItem_Click(sender As Object, e As EventArgs) Handles TSBClearItem.Click
        CBColor.Text = "Weiss"

        TBName.Clear()
        TBType.Clear()
        Dim DT As New DataTable
        DT.Columns.Add("Value", GetType(String))
        ZeigeStats(Me.DGWStats, DT)
        FShowPic.Close()
    End Sub

    Private Sub DGVMuli_Items_CellMouseEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DGVMuli_Items.CellMouseEnter
        ' RowIndex -1 is the header row. A popup that has been pinned (Fixed) is neither moved nor
        ' replaced by hovering.
        If Not frmItemStats.Fixed And e.RowIndex > -1 Then
            ' The popup is placed 20 pixels right of and below the pointer so that it does not sit
            ' under the cursor.
            frmItemStats.Location = Cursor.Position
            frmItemStats.Top += 20
            frmItemStats.Left += 20
            For Each Item As clsItem In clsItem.Items
                ' The grid only holds the ID, so the item is found by a linear search of
                ' clsItem.Items.
                If DGVMuli_Items.Rows(e.RowIndex).Cells("ID").Value = Item.ID Then
                    frmItemStats.Item = Item
                    frmItemStats.Show()
                    ' The popup must not keep the keyboard: under Mono the Del key went to it.
                    DGVMuli_Items.Focus()
                    Exit For
                End If
            Next
        End If
    End Sub

    Private Sub DGVMuli_Items_CellMouseLeave(sender As Object, e As DataGridViewCellEventArgs) Handles DGVMuli_Items.CellMouseLeave
        ' Leaving a cell hides an unpinned popup. Moving to the next cell fires Enter again, which
        ' shows it at the new spot.
        If Not frmItemStats.Fixed Then
            frmItemStats.Hide()
        End If
    End Sub

    Private Sub TSBAutoSave_Click(sender As Object, e As EventArgs) Handles TSBAutoSave.Click
        TSBAutoSave.Checked = Not TSBAutoSave.Checked
    End Sub

    Private Sub TSBExtras_Click(sender As Object, e As EventArgs) Handles TSBScanExtras.Click
        TSBScanExtras.Checked = Not TSBScanExtras.Checked
    End Sub

    Private Sub DGVMuli_Items_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DGVMuli_Items.CellMouseDown
        ' A right-click on an unselected row moves a single selection to that row, so the context
        ' menu acts on the clicked item. With several rows selected the selection is kept, so a
        ' bulk delete or move is not lost.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If e.RowIndex > -1 Then
                If Not DGVMuli_Items.Rows(e.RowIndex).Selected Then
                    If DGVMuli_Items.SelectedRows.Count = 1 Then
                        For Each Row As DataGridViewRow In DGVMuli_Items.SelectedRows
                            Row.Selected = False
                        Next
                        DGVMuli_Items.Rows(e.RowIndex).Selected = True
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The grid selects whole rows (FullRowSelect), so the enable rules below can count SelectedRows
    ''' alone.
    ''' </summary>
    Private Sub DGVMuli_Items_SelectionChanged(sender As Object, e As EventArgs) Handles DGVMuli_Items.SelectionChanged
        ' Show and Edit read SelectedRows(0), so they are only offered for exactly one row. Delete
        ' and move work on any non-empty selection.
        If DGVMuli_Items.SelectedRows.Count = 1 Then
            TSBShow.Enabled = True
            TSBEdit.Enabled = True
        Else
            TSBShow.Enabled = False
            TSBEdit.Enabled = False
        End If

        If DGVMuli_Items.SelectedRows.Count = 0 Then
            TSBDeleteMuliItems.Enabled = False
            TSBUmlagern.Enabled = False
        Else
            TSBDeleteMuliItems.Enabled = True
            TSBUmlagern.Enabled = True
        End If
    End Sub

    Private Sub TSMIFixItemStats_Click(sender As Object, e As EventArgs) Handles TSMIFixItemStats.Click
        For Each Item As clsItem In clsItem.Items
            ' Takes the first selected row; the enable rules make sure exactly one row is selected
            ' when this runs from the menu or the toolbar.
            If Item.ID = DGVMuli_Items.SelectedRows.Item(0).Cells("ID").Value Then
                frmItemStats.Item = Item
                frmItemStats.Show()
                Exit For
            End If
        Next
        ' Stay is called after the loop whether or not an ID matched.
        frmItemStats.Stay()
    End Sub

    Private Sub frmItemStats_VisibleChanged(sender As Object, e As EventArgs) Handles frmItemStats.VisibleChanged
        If Not frmItemStats.Visible Then
            ' Repaints the main form when the popup hides, so the area it covered is drawn again.
            Invalidate()
        End If
    End Sub

    ''' <summary>
    ''' Enable states are set each time the menu opens, using the same rules as the toolbar in
    ''' SelectionChanged.
    ''' </summary>
    Private Sub CMSMuli_Items_Opening(sender As Object, e As CancelEventArgs) Handles CMSMuli_Items.Opening
        If DGVMuli_Items.SelectedRows.Count = 1 Then
            TSMIFixItemStats.Enabled = True
            TSMIItemBearbeiten.Enabled = True
        Else
            TSMIFixItemStats.Enabled = False
            TSMIItemBearbeiten.Enabled = False
        End If

        If DGVMuli_Items.SelectedRows.Count = 0 Then
            TSMIDelete.Enabled = False
            TSMIUmlagern.Enabled = False
        Else
            TSMIDelete.Enabled = True
            TSMIUmlagern.Enabled = True
        End If
    End Sub

    Private Sub TSMIOptionen_Click(sender As Object, e As EventArgs) Handles TSMIOptionen.Click
        ' Opened modally with this form as owner, so option changes are finished before the user
        ' goes back to scanning.
        Dim FOptionen As New FOptionen(Me)
        FOptionen.ShowDialog()
    End Sub

    Private Sub TSMIInfo_Click(sender As Object, e As EventArgs) Handles TSMIInfo.Click
        Dim FInfo As New FInfo
        FInfo.ShowDialog()
    End Sub

    Private Sub TSMIItemBearbeiten_Click(sender As Object, e As EventArgs) Handles TSMIItemBearbeiten.Click
        For Each Item As clsItem In clsItem.Items
            If Item.ID = DGVMuli_Items.SelectedRows.Item(0).Cells("ID").Value Then
                ' An empty mode string opens the normal edit. The count menu items pass
                ' "Increase", "Decrease" or "Enter" instead.
                FEditItem.EditItem(Me, Item, "")
                Exit Sub
            End If
        Next
    End Sub

    Private Sub TSMIHilfe_Click(sender As Object, e As EventArgs) Handles TSMIHilfe.Click
        OeffneUrl("https://forum.example/threads/itemreader-hilfe/")
    End Sub

    Private Sub TSMIBugReport_Click(sender As Object, e As EventArgs) Handles TSMIBugReport.Click
        OeffneUrl("https://forum.example/threads/itemreader-support/")
    End Sub

    ''' <summary>
    ''' Gibt eine Adresse an den Browser des Systems. Mono startet für eine Adresse allein kein
    ''' Programm (Process.Start wirft dort), daher unter Linux ausdrücklich xdg-open.
    ''' </summary>
    Private Sub OeffneUrl(Url As String)
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            Process.Start("xdg-open", Url)
        Else
            Process.Start(Url)
        End If
    End Sub

    Private Sub TSBEdit_Click(sender As Object, e As EventArgs) Handles TSBEdit.Click
        ' Toolbar buttons reuse the menu handlers, so both paths share one lookup and one enable
        ' rule.
        TSMIItemBearbeiten_Click(sender, New EventArgs)
    End Sub

    Private Sub TSBShow_Click(sender As Object, e As EventArgs) Handles TSBShow.Click
        TSMIFixItemStats_Click(sender, New EventArgs)
    End Sub

    Private Sub TSMIBeenden_Click(sender As Object, e As EventArgs) Handles TSMIBeenden.Click
        Close()
    End Sub

    Private Sub TSMIUmlagern_Click(sender As Object, e As EventArgs) Handles TSMIUmlagern.Click
        ' Every muli name that occurs in the item list is collected once, in order of first
        ' appearance, as the possible targets.
        Dim ListOfMulis As New List(Of String)
        Dim ListOfItems As New List(Of clsItem)
        For Each Item As clsItem In clsItem.Items
            If Not ListOfMulis.Contains(Item.Muli) Then
                ListOfMulis.Add(Item.Muli)
            End If
        Next
        ' Items are gathered in SelectedRows order; a row whose ID is in no item adds nothing.
        For Each Row As DataGridViewRow In DGVMuli_Items.SelectedRows
            For Each Item As clsItem In clsItem.Items
                If Item.ID = Row.Cells("ID").Value Then
                    ListOfItems.Add(Item)
                    Exit For
                End If
            Next
        Next
        FUmlagern.Umlagern(Me, ListOfItems, ListOfMulis)
    End Sub

    Private Sub TSBUmlagern_Click(sender As Object, e As EventArgs) Handles TSBUmlagern.Click
        TSMIUmlagern_Click(sender, New EventArgs)
    End Sub

    Private Sub TSMIShop_Click(sender As Object, e As EventArgs) Handles TSMIShop.Click
        ' A closed modeless form is disposed, so FormClosed sets the field to Nothing and the next
        ' click creates a fresh FShop.
        If frmShop Is Nothing Then
            frmShop = New FShop(Me)
        End If
        frmShop.Show()
    End Sub

    Private Sub frmShop_FormClosed(sender As Object, e As FormClosedEventArgs) Handles frmShop.FormClosed
        frmShop = Nothing
    End Sub

    Private Sub CBMuli_TextChanged(sender As Object, e As EventArgs) Handles CBMuli.TextChanged
        ' Reloads the grid on every text change, so typing a muli name filters after each key.
        LoadMuliItems()
    End Sub

    Private Sub DGVMuli_Items_KeyDown(sender As Object, e As KeyEventArgs) Handles DGVMuli_Items.KeyDown
        ' The Delete key in the grid does the same as the toolbar and menu delete.
        If e.KeyCode = Keys.Delete Then
            DeleteSelectedItems()
        End If
    End Sub

    Private Sub TSMIFMS_Click(sender As Object, e As EventArgs) Handles TSMIFMS.Click
        FFreeMuliSpace.Show()
    End Sub

    Private Sub TSMIAnzahlInc_Click(sender As Object, e As EventArgs) Handles TSMIAnzahlInc.Click
        For Each Item As clsItem In clsItem.Items
            If Item.ID = DGVMuli_Items.SelectedRows.Item(0).Cells("ID").Value Then
                FEditItem.EditItem(Me, Item, "Increase")
                Exit Sub
            End If
        Next
    End Sub

    Private Sub TSMIAnzahlDec_Click(sender As Object, e As EventArgs) Handles TSMIAnzahlDec.Click
        For Each Item As clsItem In clsItem.Items
            If Item.ID = DGVMuli_Items.SelectedRows.Item(0).Cells("ID").Value Then
                FEditItem.EditItem(Me, Item, "Decrease")
                Exit Sub
            End If
        Next
    End Sub

    Private Sub TSMIAnzahlEingeben_Click(sender As Object, e As EventArgs) Handles TSMIAnzahlEingeben.Click
        For Each Item As clsItem In clsItem.Items
            If Item.ID = DGVMuli_Items.SelectedRows.Item(0).Cells("ID").Value Then
                FEditItem.EditItem(Me, Item, "Enter")
                Exit Sub
            End If
        Next
    End Sub

    Private Sub RunenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RunenToolStripMenuItem.Click
        RunenCount.Show()
    End Sub

    Private Sub KeysOrganeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KeysOrganeToolStripMenuItem.Click
        KeysCount.Show()
    End Sub

    Private Sub PerfekteEdelsteineToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PerfekteEdelsteineToolStripMenuItem.Click
        GemsCount.Show()
    End Sub

    Private Sub MuliScannenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MuliScannenToolStripMenuItem.Click
        ' A Nothing comparison is also true for empty text, so a blank muli box stops the scan
        ' before it starts.
        If CBMuli.Text = Nothing Then
            MsgBox("Bitte zuerst einen Muli auswählen/eingeben!")
            Exit Sub
        End If
        RunenScan.Show()
    End Sub

    Private Sub WörterExtraierenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WörterExtraierenToolStripMenuItem.Click
        ' Builds a word-frequency list from the names and stats of base, set/unique and runeword
        ' items and copies it to the clipboard. Example: "+20% Schaden" becomes the lines "20" and
        ' "Schaden" once spaces and symbols are handled; "20" is dropped because it has a digit,
        ' and "Schaden" is counted.
        Dim CPBText As String = ""
        Dim StrLst As Dictionary(Of String, Short) = New Dictionary(Of String, Short)
        For Each BaseItem As clsBaseItem In BaseItems
            CPBText &= BaseItem.Name & vbNewLine
        Next
        For Each SetoderUniqueItem As clsSetAndUniqueItem In SetAndUniqueItems
            CPBText &= SetoderUniqueItem.Name & vbNewLine
            CPBText &= SetoderUniqueItem.GetStatsAsBasic(False, " ") & vbNewLine
        Next
        For Each RWItem As clsRWItem In RWItems
            CPBText &= RWItem.Name & vbNewLine
            CPBText &= RWItem.GetStatsAsBasic(False, " ") & vbNewLine
        Next
        ' " - " is reduced to a single space first, so the dash does not survive as a word of its
        ' own once spaces turn into line breaks.
        CPBText = CPBText.Replace(" - ", " ")
        CPBText = CPBText.Replace(" ", vbNewLine)
        CPBText = CPBText.Replace(":", "")
        CPBText = CPBText.Replace("+", "")
        CPBText = CPBText.Replace("(", "")
        CPBText = CPBText.Replace(")", "")
        CPBText = CPBText.Replace("[", "")
        CPBText = CPBText.Replace("]", "")
        CPBText = CPBText.Replace("%", "")
        CPBText = CPBText.Replace(".", "")
        CPBText = CPBText.Replace(",", "")
        ' Splitting at carriage returns leaves a line feed at the start of each piece, which the
        ' Trim below removes.
        Dim Zeilen() As String = CPBText.Split(vbCr)
        CPBText = ""

        For Each Wort As String In Zeilen
            Wort = Wort.Trim
            If Not Wort = "" Then
                If Not (Wort.Contains("0") Or Wort.Contains("1") Or Wort.Contains("2") Or Wort.Contains("3") Or Wort.Contains("4") Or Wort.Contains("4") Or Wort.Contains("5") Or Wort.Contains("6") Or Wort.Contains("7") Or Wort.Contains("8") Or Wort.Contains("9")) Then
                    CPBText &= Wort & vbNewLine
                    If Not StrLst.ContainsKey(Wort) Then
                        StrLst.Add(Wort, 1)
                    Else
                        StrLst(Wort) = StrLst(Wort) + 1
                    End If
                End If
            End If
        Next

        CPBText = ""
        ' Words are listed by descending count, so the most frequent terms come first.
        Dim Worte As List(Of String) = StrLst.OrderByDescending(Function(tPair) tPair.Value).Select(Function(tPair) tPair.Key).ToList
        For Each Wort As String In Worte
            CPBText &= Wort & vbNewLine
        Next
        My.Computer.Clipboard.SetText(CPBText)
        MsgBox("In Zwischenablage kopiert")

    End Sub

    Private Sub TestseiteGenerierenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TestseiteGenerierenToolStripMenuItem.Click
        ' Collects each set/unique item name with its stat lines, leaving out lines that contain
        ' drop, frame, range, potion-slot, rarity, speed or mlvl text. The result is shown in a
        ' message box and also put on the clipboard.
        Dim CPBText As String = ""
        For Each SetoderUniqueItem As clsSetAndUniqueItem In SetAndUniqueItems
            CPBText &= SetoderUniqueItem.Name & vbNewLine
            For Each Zeile As String In SetoderUniqueItem.Stats
                If Not (Zeile.Contains("Drop") Or Zeile.Contains("Frames") Or Zeile.Contains("Reichweite") Or Zeile.Contains("Trank-Plätze") Or Zeile.Contains("Seltenheit") Or Zeile.Contains("Geschwindigkeit: (") Or Zeile.Contains("mlvl")) Then
                    CPBText &= Zeile & vbNewLine
                End If
            Next
        Next

        MsgBox(CPBText)
        My.Computer.Clipboard.SetText(CPBText)
        MsgBox("Text in Zwischenablage kopiert")
        Exit Sub
    End Sub

    ''' <summary>
    ''' Keeps the preview window attached to the left edge of the main form, overlapping it by 6
    ''' pixels. Example: main form at X=500 with a 300-pixel-wide preview gives X=206.
    ''' </summary>
    Private Sub FormMove() Handles Me.Move
        If FShowPic.Visible Then
            FShowPic.SetDesktopLocation(Me.Location.X - FShowPic.Size.Width + 6, Me.Location.Y)
        End If
    End Sub

    Public Sub LoadMulisToComboBox()
        ' Rebuilds the muli list from the items, with each name once in order of first appearance.
        CBMuli.Items.Clear()
        For Each Item As clsItem In clsItem.Items
            If Not CBMuli.Items.Contains(Item.Muli) Then
                CBMuli.Items.Add(Item.Muli)
            End If
        Next
    End Sub

    Public Sub WriteItemsToXML()
        Dim utf As New System.Text.UTF8Encoding()
        ' Overwrites XMlFileName in full on each call with indented UTF-8 output. There is one
        ' Item element per item, holding its fields as attributes and its stats as Stat children.
        Dim TextWriter As New XmlTextWriter(XMlFileName, utf)

        With TextWriter
            .Formatting = Formatting.Indented
            .Indentation = 4
            .WriteStartDocument()
            .WriteStartElement("Items")
            For Each mItem As clsItem In clsItem.Items
                .WriteStartElement("Item")
                .WriteAttributeString("ID", mItem.ID)
                .WriteAttributeString("Muli", mItem.Muli)
                .WriteAttributeString("Color", mItem.Color)
                .WriteAttributeString("Name", mItem.Name)
                .WriteAttributeString("Type", mItem.Type)
                .WriteAttributeString("Comment", mItem.Comment)
                .WriteAttributeString("Status", mItem.Status)
                .WriteAttributeString("Timestamp", mItem.Timestamp)
                .WriteStartElement("Stats")
                For Each Stat As String In mItem.Stats
                    .WriteStartElement("Stat")
                    .WriteAttributeString("Value", Stat)
                    .WriteEndElement()
                Next
                .WriteEndElement()
                .WriteEndElement()
            Next
            .WriteEndElement()
            .Close()
        End With
        ' The writer is already closed by .Close above.
        TextWriter = Nothing
    End Sub

    Public Sub LoadItemStatusFromTXT()
        ' Each entry is trimmed before it is added, so leftover line-break characters vanish. A
        ' blank line, such as one after a trailing newline, becomes an empty status entry.
        Dim Values() As String = IO.File.ReadAllText(Application.StartupPath & IO.Path.DirectorySeparatorChar & "ItemStatus.txt").Split(vbNewLine)
        For Each Value As String In Values
            ItemStatus.Add(Value.Trim)
        Next
    End Sub

    Public Sub LoadRareMagicSubGroups()
        Dim tempRMSGs As New clsRareMagicSubGroups
        Dim Daten() As String = IO.File.ReadAllText(Application.StartupPath & IO.Path.DirectorySeparatorChar & "RareMagicSubGroups.txt").Split(vbNewLine)
        Dim daten2() As String
        For Each Zeile As String In Daten
            ' Lines starting with an apostrophe are comments and blank lines are skipped. Every
            ' other line needs at least four ";" fields: colour; type; heading; stats separated by
            ' "/".
            If Not Zeile.Trim.StartsWith("'") And Not Zeile.Trim = Nothing Then
                ' A new object for each line, since every entry is added to RMSGs as its own
                ' group.
                tempRMSGs = New clsRareMagicSubGroups
                daten2 = Zeile.Split(";")
                tempRMSGs.Farbe = daten2(0).Trim
                tempRMSGs.Typ = daten2(1).Trim
                tempRMSGs.Ueberschrift = daten2(2).Trim

                Dim StatsTexts() As String = daten2(3).Split("/")
                tempRMSGs.Stats = New List(Of String)
                For Each StatText As String In StatsTexts
                    tempRMSGs.Stats.Add(StatText.Trim)
                Next
                RMSGs.Add(tempRMSGs)
            End If
        Next
    End Sub

    Public Sub LoadLLPvPBreakpointsFromTXT()
        ' Same file handling as LoadItemStatusFromTXT: one trimmed entry per line, blanks
        ' included.
        Dim Values() As String = IO.File.ReadAllText(Application.StartupPath & IO.Path.DirectorySeparatorChar & "LLPvPBreakpoints.txt").Split(vbNewLine)
        For Each Value As String In Values
            LLPvPBreakpoints.Add(Value.Trim)
        Next
    End Sub

    Private Sub LoadAffixList()
        Dim TeileTemp() As String
        Dim Affix As New sAffixe
        Dim AffixString As String = ""
        Try
            Dim assm As Assembly = Assembly.GetExecutingAssembly()
            ' Embedded resources are named by the root namespace followed by the file name.
            Dim read As IO.StreamReader = New IO.StreamReader(assm.GetManifestResourceStream("D2RItemReader.AffixList.txt"))
            AffixString = read.ReadToEnd()
            read.Close()
        Catch ex As Exception
            MessageBox.Show("Resource wasn't found!", "Error")
            Application.Exit()
        End Try
        ' One affix per line. Fields are separated by "@"; field 0 is the name and field 9 the
        ' affix text without quotes, so every line needs at least ten fields.
        Dim affixTexte() As String = AffixString.Split(vbLf)
        For Each Text As String In affixTexte
            TeileTemp = Text.Split("@")
            Affix.Name = TeileTemp(0)
            Affix.Affix = TeileTemp(9).Replace("""", "")
            Affixe.Add(Affix)
        Next
        ' The count goes to the console as a quick check on how many affixes were loaded.
        Console.WriteLine("Affixe: " & Affixe.Count)
    End Sub

    Private Sub LoadAdditionalAffixe()
        Dim AddAffixeStr As String = ""
        Try
            Dim assm As Assembly = Assembly.GetExecutingAssembly()
            Dim read As IO.StreamReader = New IO.StreamReader(assm.GetManifestResourceStream("D2RItemReader.AdditionalAffixes.txt"))
            AddAffixeStr = read.ReadToEnd()
            read.Close()
        Catch ex As Exception
            MessageBox.Show("Resource wasn't found!", "Error")
            Application.Exit()
        End Try
        ' Each line of the resource becomes one trimmed entry in AdditionalAffixe.
        Dim AddAffixe() As String = AddAffixeStr.Split(vbLf)
        For Each Text As String In AddAffixe
            AdditionalAffixe.Add(Text.Trim)
        Next
        Console.WriteLine("Zusätzliche Affixe: " & AdditionalAffixe.Count)
    End Sub

End Class
