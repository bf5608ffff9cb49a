' Editor window for a single shop: it copies the shop's texts, colors and layout flags into
' controls on Load, and copies them back in Save. A trailing "*" on TabText is the only record
' that the window has unsaved changes. Changed and PB_Click add that marker and enable the Save
' button and menu item on FShop.frmShop, which every edit window shares. Save removes the marker,
' and Activated and Leave re-sync those shared controls whenever focus moves. The initialized flag
' keeps TSB_Click from switching panels until Load has filled the controls. FormClosing offers to
' Save and then writes all shops to XML.
Partial Public Class FShop_Shop_Edit
    Inherits WeifenLuo.WinFormsUI.Docking.DockContent

    ''' <summary>
    ''' Copies every control back into the shop object without checking any field except the name.
    ''' It then refreshes an open shop list and clears the modified state. Load calls it to create a
    ''' new shop, and FormClosing calls it before writing XML.
    ''' </summary>
    Public Sub Save()
        ' An empty name stops the whole save before anything changes, so no half-filled shop is
        ' created or registered. FormClosing checks the same condition afterwards to cancel the
        ' close.
        If TBName.Text = "" Then
            MsgBox("Sie müssen zuerst einen Namen für den Shop eingeben.")
            Exit Sub
        End If
        ' Only the first successful save of a new window creates the shop and adds it to
        ' clsShop.Shops. Later saves reuse myShop, so saving twice does not register the shop
        ' twice.
        If myShop Is Nothing Then
            myShop = New clsShop
            clsShop.Shops.Add(myShop)
        End If
        myShop.Name = TBName.Text
        myShop.Bezeichnung = TBBezeichnung.Text
        Shop.Einleitung = TBEinleitung.Text
        Shop.Anhang = TBAnhang.Text

        Shop.InhaltE1 = TB_InhaltE1.Text
        Shop.InhaltE2 = TB_InhaltE2.Text
        Shop.Kategorie = TB_Kategorie.Text

        ' Each color comes from the BackColor of its swatch PictureBox, which PB_Click is the only
        ' code here to change.
        Shop.Colors.Uniques.Name = PBUnique_Name.BackColor
        Shop.Colors.Uniques.Type = PBUnique_Type.BackColor
        Shop.Colors.Uniques.Stats = PBUnique_Stats.BackColor
        Shop.Colors.Uniques.Muli = PBUnique_Muli.BackColor

        Shop.Colors.Sets.Name = PBSets_Name.BackColor
        Shop.Colors.Sets.Type = PBSets_Type.BackColor
        Shop.Colors.Sets.Stats = PBSets_Stats.BackColor
        Shop.Colors.Sets.Muli = PBSets_Muli.BackColor

        Shop.Colors.Rares.Name = PBRares_Name.BackColor
        Shop.Colors.Rares.Type = PBRares_Type.BackColor
        Shop.Colors.Rares.Stats = PBRares_Stats.BackColor
        Shop.Colors.Rares.Muli = PBRares_Muli.BackColor

        Shop.Colors.Magics.Name = PBMagics_Name.BackColor
        Shop.Colors.Magics.Type = PBMagics_Type.BackColor
        Shop.Colors.Magics.Stats = PBMagics_Stats.BackColor
        Shop.Colors.Magics.Muli = PBMagics_Muli.BackColor

        Shop.Colors.Graue.Name = PBGraue_Name.BackColor
        Shop.Colors.Graue.Type = PBGraue_Type.BackColor
        Shop.Colors.Graue.Stats = PBGraue_Stats.BackColor
        Shop.Colors.Graue.Muli = PBGraue_Muli.BackColor

        Shop.Colors.Weisse.Name = PBWeisse_Name.BackColor
        Shop.Colors.Weisse.Type = PBWeisse_Type.BackColor
        Shop.Colors.Weisse.Stats = PBWeisse_Stats.BackColor
        Shop.Colors.Weisse.Muli = PBWeisse_Muli.BackColor

        Shop.Colors.Crafted.Name = PBCrafted_Name.BackColor
        Shop.Colors.Crafted.Type = PBCrafted_Type.BackColor
        Shop.Colors.Crafted.Stats = PBCrafted_Stats.BackColor
        Shop.Colors.Crafted.Muli = PBCrafted_Muli.BackColor

        Shop.Colors.Allgemein.Standard = PBAllgemein_Standard.BackColor
        Shop.Colors.Allgemein.Seperatoren = PBAllgemein_Separatoren.BackColor
        Shop.Colors.Allgemein.Comment = PBAllgemein_Comment.BackColor

        ' The checkbox states are taken as they stand. Changed has already cleared any dependent
        ' box whose prerequisite was unchecked, so the stored flags follow the same dependency
        ' rules.
        Shop.Layout.LinkSetItems = CBSetLink.Checked
        Shop.Layout.LinkUniqueItems = CBUniqueLink.Checked
        Shop.Layout.SortItemsColor = CBGroup_Colors.Checked
        Shop.Layout.SortItemsType = CBGroup_Type.Checked
        Shop.Layout.Long2Short = CBLong2Short.Checked
        Shop.Layout.NoVarStats = CBNoVarStats.Checked
        Shop.Layout.LLPvP = CBLLPvP.Checked
        Shop.Layout.Setnames = CBSetnames.Checked
        Shop.Layout.SetNoGroupType = CBSetNoGroupType.Checked
        Shop.Layout.LayoutUniques.Layout = TBLayout_Uniques.Text
        ' CInt(True) is -1 in VB, so a checked nebeneinander button stores -1 + 1 = 0 and an
        ' unchecked one stores 0 + 1 = 1, and every category below uses the same mapping. Load
        ' reads the value back through the named enum members, so those members have to match
        ' these numbers for the radio buttons to survive a save and reload.
        Shop.Layout.LayoutUniques.StatsAlignment = CType(CInt(RBUniques_nebeneinander.Checked) + 1, clsShop.clsShop_Layout.clsShop_Layout_ColorSpezific.enuShop_Layout_ColorSpezific_StatsAlignment)
        Shop.Layout.LayoutRWs.Layout = TBLayout_RWs.Text
        Shop.Layout.LayoutRWs.StatsAlignment = CType(CInt(RBRWs_nebeneinander.Checked) + 1, clsShop.clsShop_Layout.clsShop_Layout_ColorSpezific.enuShop_Layout_ColorSpezific_StatsAlignment)
        Shop.Layout.LayoutSets.Layout = TBLayout_Sets.Text
        Shop.Layout.LayoutSets.StatsAlignment = CType(CInt(RBSets_nebeneinander.Checked) + 1, clsShop.clsShop_Layout.clsShop_Layout_ColorSpezific.enuShop_Layout_ColorSpezific_StatsAlignment)
        Shop.Layout.LayoutRares.Layout = TBLayout_Rares.Text
        Shop.Layout.LayoutRares.StatsAlignment = CType(CInt(RBRares_nebeneinander.Checked) + 1, clsShop.clsShop_Layout.clsShop_Layout_ColorSpezific.enuShop_Layout_ColorSpezific_StatsAlignment)
        Shop.Layout.LayoutMagics.Layout = TBLayout_Magics.Text
        Shop.Layout.LayoutMagics.StatsAlignment = CType(CInt(RBMagics_nebeneinander.Checked) + 1, clsShop.clsShop_Layout.clsShop_Layout_ColorSpezific.enuShop_Layout_ColorSpezific_StatsAlignment)
        Shop.Layout.LayoutGraue.Layout = TBLayout_Graue.Text
        Shop.Layout.LayoutGraue.StatsAlignment = CType(CInt(RBGraue_nebeneinander.Checked) + 1, clsShop.clsShop_Layout.clsShop_Layout_ColorSpezific.enuShop_Layout_ColorSpezific_StatsAlignment)
        Shop.Layout.LayoutWeisse.Layout = TBLayout_Weisse.Text
        Shop.Layout.LayoutWeisse.StatsAlignment = CType(CInt(RBWeisse_nebeneinander.Checked) + 1, clsShop.clsShop_Layout.clsShop_Layout_ColorSpezific.enuShop_Layout_ColorSpezific_StatsAlignment)
        Shop.Layout.LayoutCrafted.Layout = TBLayout_Crafted.Text
        Shop.Layout.LayoutCrafted.StatsAlignment = CType(CInt(RBCrafted_nebeneinander.Checked) + 1, clsShop.clsShop_Layout.clsShop_Layout_ColorSpezific.enuShop_Layout_ColorSpezific_StatsAlignment)

        ' MyBase.Text on the next line is this same Text, so TabText becomes the bare name, which
        ' drops the "*" modified marker.
        Me.Text = myShop.Name
        Me.TabText = MyBase.Text
        ' GetForm is expected to return Nothing when no shop list window is open, and in that case
        ' the refresh is skipped.
        Dim myForm As FShop_Shops = CType(FShop.frmShop.GetForm(GetType(FShop_Shops)), FShop_Shops)
        If myForm Is Nothing = False Then
            myForm.LoadShops()
        End If
        ' The shared Save controls are switched off here to match the cleared "*" marker.
        FShop.frmShop.TSBSave.Enabled = False
        FShop.frmShop.SpeichernToolStripMenuItem.Enabled = False
    End Sub

    ''' <summary>
    ''' Every text box, checkbox and radio button that feeds Save is wired here, so any edit marks
    ''' the window modified. The color swatches are missing from this list because a BackColor
    ''' change raises none of these events, so PB_Click sets the marker itself.
    ''' </summary>
    Private Sub Changed(sender As Object, e As System.EventArgs) Handles CBGroup_Type.CheckedChanged, CBGroup_Colors.CheckedChanged, CBSetLink.CheckedChanged, CBUniqueLink.CheckedChanged, TBName.TextChanged, TBBezeichnung.TextChanged, TBEinleitung.TextChanged, TBAnhang.TextChanged, CBLong2Short.CheckedChanged, CBNoVarStats.CheckedChanged, CBLLPvP.CheckedChanged, CBSetnames.CheckedChanged, CBSetNoGroupType.CheckedChanged, RBUniques_nebeneinander.CheckedChanged, RBUniques_uebereinander.CheckedChanged, RBRWs_nebeneinander.CheckedChanged, RBRWs_uebereinander.CheckedChanged, RBSets_nebeneinander.CheckedChanged, RBSets_uebereinander.CheckedChanged, RBRares_nebeneinander.CheckedChanged, RBRares_uebereinander.CheckedChanged, RBMagics_nebeneinander.CheckedChanged, RBMagics_uebereinander.CheckedChanged, RBGraue_nebeneinander.CheckedChanged, RBGraue_uebereinander.CheckedChanged, RBWeisse_nebeneinander.CheckedChanged, RBWeisse_uebereinander.CheckedChanged, RBCrafted_nebeneinander.CheckedChanged, RBCrafted_uebereinander.CheckedChanged, TBLayout_Uniques.TextChanged, TBLayout_RWs.TextChanged, TBLayout_Sets.TextChanged, TBLayout_Rares.TextChanged, TBLayout_Magics.TextChanged, TBLayout_Graue.TextChanged, TBLayout_Weisse.TextChanged, TBLayout_Crafted.TextChanged, TB_InhaltE1.TextChanged, TB_InhaltE2.TextChanged, TB_Kategorie.TextChanged
        ' While TabText is Nothing nothing is marked and no dependency rule runs.
        If Not Me.TabText Is Nothing Then
            ' The marker and the shared buttons change only on the first edit after a save. Later
            ' edits find the "*" already present and leave TabText as it is.
            If Me.TabText.EndsWith("*") = False Then
                Me.TabText &= "*"
                FShop.frmShop.TSBSave.Enabled = True
                FShop.frmShop.SpeichernToolStripMenuItem.Enabled = True
            End If
            ' LLPvP grouping and set-name grouping both require color grouping. Setting Checked to
            ' False raises CheckedChanged again and re-enters this handler; the marker is already
            ' present then, so re-entry only repeats these rules.
            If CBGroup_Colors.Checked = True Then
                CBLLPvP.Enabled = True
            Else
                CBLLPvP.Checked = False
                CBLLPvP.Enabled = False
            End If
            If CBGroup_Colors.Checked = True Then
                CBSetnames.Enabled = True
            Else
                CBSetnames.Checked = False
                CBSetnames.Enabled = False
            End If
            ' This check must come after the set-name block. For example, unchecking color
            ' grouping clears CBSetnames above, and the same pass then clears and disables
            ' CBSetNoGroupType.
            If CBSetnames.Checked = True Then
                CBSetNoGroupType.Enabled = True
            Else
                CBSetNoGroupType.Checked = False
                CBSetNoGroupType.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Every edit window drives the same Save controls on FShop.frmShop, so activation sets them
    ''' from this window's own "*" marker.
    ''' </summary>
    Private Sub FShop_Shop_Edit_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        If Me.TabText.EndsWith("*") Then
            FShop.frmShop.TSBSave.Enabled = True
            FShop.frmShop.SpeichernToolStripMenuItem.Enabled = True
        Else
            FShop.frmShop.TSBSave.Enabled = False
            FShop.frmShop.SpeichernToolStripMenuItem.Enabled = False
        End If
        ' Repeats the dependency rules from Changed, so a window whose boxes were loaded from a
        ' stored shop still obeys them when it becomes active.
        If CBGroup_Colors.Checked = True Then
            CBLLPvP.Enabled = True
        Else
            CBLLPvP.Checked = False
            CBLLPvP.Enabled = False
        End If
        If CBGroup_Colors.Checked = True Then
            CBSetnames.Enabled = True
        Else
            CBSetnames.Checked = False
            CBSetnames.Enabled = False
        End If
        If CBSetnames.Checked = True Then
            CBSetNoGroupType.Enabled = True
        Else
            CBSetNoGroupType.Checked = False
            CBSetNoGroupType.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Save only updates the in-memory shop. SaveShopsToXML is called afterwards to write it out.
    ''' Answering No discards the edits. Closing is cancelled only when Yes finds no name to save
    ''' under, so the edits stay in the window.
    ''' </summary>
    Private Sub FShop_Shop_Edit_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.TabText.EndsWith("*") Then
            If MsgBox("Möchten Sie die Änderungen an diesem Shop speichern?", MsgBoxStyle.YesNo, "Achtung!") = MsgBoxResult.Yes Then
                Save()
                ' Save already showed its message and returned without storing anything;
                ' cancelling keeps the window and its edits open.
                If TBName.Text = "" Then
                    e.Cancel = True
                    Exit Sub
                End If
                ' Writing XML runs only on Yes, after the in-memory shop has been updated.
                FShop.frmShop.SaveShopsToXML()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Leaving the window switches the shared Save controls off until another window's Activated
    ''' sets them again.
    ''' </summary>
    Private Sub FShop_Shop_Edit_Leave(sender As Object, e As System.EventArgs) Handles Me.Leave
        FShop.frmShop.TSBSave.Enabled = False
        FShop.frmShop.SpeichernToolStripMenuItem.Enabled = False
    End Sub

    ''' <summary>
    ''' myShop must be set before Load runs to edit an existing shop; if it is Nothing, a new shop
    ''' is created.
    ''' </summary>
    Private Sub FShop_Shop_Edit_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ToolTip1.SetToolTip(CBLLPvP, "Items werden gemäß LLPvP-Liste gruppiert." & vbNewLine & "Funtioniert nur mit magischen, raren und crafted Items," & vbNewLine & "außerdem muss die Farbgruppierung aktiviert sein.")
        ToolTip1.SetToolTip(CBSetnames, "Setitems werden zuerst nach Sets gruppiert." & vbNewLine & "Die Farbgruppierung aktiviert sein.")
        ToolTip1.SetToolTip(CBSetNoGroupType, "Die Gruppierung nach Typ wird" & vbNewLine & "für Setitems unterdrückt." & vbNewLine & "Die Gruppierung nach Sets muss aktiviert sein.")
        ' A new shop takes the default title as its name and is saved immediately. That registers
        ' it in clsShop.Shops and refreshes the shop list at once.
        If myShop Is Nothing Then
            Me.Text = "Shop - Neu"
            TBName.Text = MyBase.Text
            ' The "*" added here is gone again after Save, because Save resets Text to the bare
            ' name.
            Me.Text = MyBase.Text & "*"
            Save()

        Else
            ' The name goes into both the window title and the text box. Filling the controls
            ' raises the events wired to Changed, and any marker they add is overwritten at the
            ' end of Load.
            Me.Text = myShop.Name
            TBName.Text = myShop.Name
            TBBezeichnung.Text = myShop.Bezeichnung
            TBEinleitung.Text = Shop.Einleitung
            TBAnhang.Text = Shop.Anhang
            TB_InhaltE1.Text = Shop.InhaltE1
            TB_InhaltE2.Text = Shop.InhaltE2
            TB_Kategorie.Text = Shop.Kategorie
            PBUnique_Name.BackColor = Shop.Colors.Uniques.Name
            PBUnique_Type.BackColor = Shop.Colors.Uniques.Type
            PBUnique_Stats.BackColor = Shop.Colors.Uniques.Stats
            PBUnique_Muli.BackColor = Shop.Colors.Uniques.Muli
            PBSets_Name.BackColor = Shop.Colors.Sets.Name
            PBSets_Type.BackColor = Shop.Colors.Sets.Type
            PBSets_Stats.BackColor = Shop.Colors.Sets.Stats
            PBSets_Muli.BackColor = Shop.Colors.Sets.Muli
            PBRares_Name.BackColor = Shop.Colors.Rares.Name
            PBRares_Type.BackColor = Shop.Colors.Rares.Type
            PBRares_Stats.BackColor = Shop.Colors.Rares.Stats
            PBRares_Muli.BackColor = Shop.Colors.Rares.Muli
            PBMagics_Name.BackColor = Shop.Colors.Magics.Name
            PBMagics_Type.BackColor = Shop.Colors.Magics.Type
            PBMagics_Stats.BackColor = Shop.Colors.Magics.Stats
            PBMagics_Muli.BackColor = Shop.Colors.Magics.Muli
            PBGraue_Name.BackColor = Shop.Colors.Graue.Name
            PBGraue_Type.BackColor = Shop.Colors.Graue.Type
            PBGraue_Stats.BackColor = Shop.Colors.Graue.Stats
            PBGraue_Muli.BackColor = Shop.Colors.Graue.Muli
            PBWeisse_Name.BackColor = Shop.Colors.Weisse.Name
            PBWeisse_Type.BackColor = Shop.Colors.Weisse.Type
            PBWeisse_Stats.BackColor = Shop.Colors.Weisse.Stats
            PBWeisse_Muli.BackColor = Shop.Colors.Weisse.Muli
            PBCrafted_Name.BackColor = Shop.Colors.Crafted.Name
            PBCrafted_Type.BackColor = Shop.Colors.Crafted.Type
            PBCrafted_Stats.BackColor = Shop.Colors.Crafted.Stats
            PBCrafted_Muli.BackColor = Shop.Colors.Crafted.Muli
            PBAllgemein_Standard.BackColor = Shop.Colors.Allgemein.Standard
            PBAllgemein_Separatoren.BackColor = Shop.Colors.Allgemein.Seperatoren
            PBAllgemein_Comment.BackColor = Shop.Colors.Allgemein.Comment

            ' CBGroup_Colors and CBSetnames are loaded before their dependent boxes. Events raised
            ' here can still clear a dependent box before its own stored value is assigned,
            ' depending on the TabText state at that moment.
            CBSetLink.Checked = Shop.Layout.LinkSetItems
            CBUniqueLink.Checked = Shop.Layout.LinkUniqueItems
            CBGroup_Colors.Checked = Shop.Layout.SortItemsColor
            CBGroup_Type.Checked = Shop.Layout.SortItemsType
            CBLong2Short.Checked = Shop.Layout.Long2Short
            CBNoVarStats.Checked = Shop.Layout.NoVarStats
            CBLLPvP.Checked = Shop.Layout.LLPvP
            CBSetnames.Checked = Shop.Layout.Setnames
            CBSetNoGroupType.Checked = Shop.Layout.SetNoGroupType
            TBLayout_Uniques.Text = Shop.Layout.LayoutUniques.Layout
            ' Each category clears the opposite radio button before checking the stored one. A
            ' value that matches neither named member leaves both buttons as the designer set
            ' them.
            Select Case Shop.Layout.LayoutUniques.StatsAlignment
                Case clsShop.clsShop_Layout.clsShop_Layout_ColorSpezific.enuShop_Layout_ColorSpezific_StatsAlignment.nebeneinander
                    RBUniques_uebereinander.Checked = False
                    RBUniques_nebeneinander.Checked = True
                Case clsShop.clsShop_Layout.clsShop_Layout_ColorSpezific.enuShop_Layout_ColorSpezific_StatsAlignment.uebereinander
                    RBUniques_nebeneinander.Checked = False
                    RBUniques_uebereinander.Checked = True
            End Select

            TBLayout_RWs.Text = Shop.Layout.LayoutRWs.Layout
            Select Case Shop.Layout.LayoutRWs.StatsAlignment
                Case clsShop.clsShop_Layout.clsShop_Layout_ColorSpezific.enuShop_Layout_ColorSpezific_StatsAlignment.nebeneinander
                    RBRWs_uebereinander.Checked = False
                    RBRWs_nebeneinander.Checked = True
                Case clsShop.clsShop_Layout.clsShop_Layout_ColorSpezific.enuShop_Layout_ColorSpezific_StatsAlignment.uebereinander
                    RBRWs_nebeneinander.Checked = False
                    RBRWs_uebereinander.Checked = True
            End Select

            TBLayout_Sets.Text = Shop.Layout.LayoutSets.Layout
            Select Case Shop.Layout.LayoutSets.StatsAlignment
                Case clsShop.clsShop_Layout.clsShop_Layout_ColorSpezific.enuShop_Layout_ColorSpezific_StatsAlignment.nebeneinander
                    RBSets_uebereinander.Checked = False
                    RBSets_nebeneinander.Checked = True
                Case clsShop.clsShop_Layout.clsShop_Layout_ColorSpezific.enuShop_Layout_ColorSpezific_StatsAlignment.uebereinander
                    RBSets_nebeneinander.Checked = False
                    RBSets_uebereinander.Checked = True
            End Select

            TBLayout_Rares.Text = Shop.Layout.LayoutRares.Layout
            Select Case Shop.Layout.LayoutRares.StatsAlignment
                Case clsShop.clsShop_Layout.clsShop_Layout_ColorSpezific.enuShop_Layout_ColorSpezific_StatsAlignment.nebeneinander
                    RBRares_uebereinander.Checked = False
                    RBRares_nebeneinander.Checked = True
                Case clsShop.clsShop_Layout.clsShop_Layout_ColorSpezific.enuShop_Layout_ColorSpezific_StatsAlignment.uebereinander
                    RBRares_nebeneinander.Checked = False
                    RBRares_uebereinander.Checked = True
            End Select

            TBLayout_Magics.Text = Shop.Layout.LayoutMagics.Layout
            Select Case Shop.Layout.LayoutMagics.StatsAlignment
                Case clsShop.clsShop_Layout.clsShop_Layout_ColorSpezific.enuShop_Layout_ColorSpezific_StatsAlignment.nebeneinander
                    RBMagics_uebereinander.Checked = False
                    RBMagics_nebeneinander.Checked = True
                Case clsShop.clsShop_Layout.clsShop_Layout_ColorSpezific.enuShop_Layout_ColorSpezific_StatsAlignment.uebereinander
                    RBMagics_nebeneinander.Checked = False
                    RBMagics_uebereinander.Checked = True
            End Select

            TBLayout_Graue.Text = Shop.Layout.LayoutGraue.Layout
            Select Case Shop.Layout.LayoutGraue.StatsAlignment
                Case clsShop.clsShop_Layout.clsShop_Layout_ColorSpezific.enuShop_Layout_ColorSpezific_StatsAlignment.nebeneinander
                    RBGraue_uebereinander.Checked = False
                    RBGraue_nebeneinander.Checked = True
                Case clsShop.clsShop_Layout.clsShop_Layout_ColorSpezific.enuShop_Layout_ColorSpezific_StatsAlignment.uebereinander
                    RBGraue_nebeneinander.Checked = False
                    RBGraue_uebereinander.Checked = True
            End Select

            TBLayout_Weisse.Text = Shop.Layout.LayoutWeisse.Layout
            Select Case Shop.Layout.LayoutWeisse.StatsAlignment
                Case clsShop.clsShop_Layout.clsShop_Layout_ColorSpezific.enuShop_Layout_ColorSpezific_StatsAlignment.nebeneinander
                    RBWeisse_uebereinander.Checked = False
                    RBWeisse_nebeneinander.Checked = True
                Case clsShop.clsShop_Layout.clsShop_Layout_ColorSpezific.enuShop_Layout_ColorSpezific_StatsAlignment.uebereinander
                    RBWeisse_nebeneinander.Checked = False
                    RBWeisse_uebereinander.Checked = True
            End Select

            TBLayout_Crafted.Text = Shop.Layout.LayoutCrafted.Layout
            Select Case Shop.Layout.LayoutCrafted.StatsAlignment
                Case clsShop.clsShop_Layout.clsShop_Layout_ColorSpezific.enuShop_Layout_ColorSpezific_StatsAlignment.nebeneinander
                    RBCrafted_uebereinander.Checked = False
                    RBCrafted_nebeneinander.Checked = True
                Case clsShop.clsShop_Layout.clsShop_Layout_ColorSpezific.enuShop_Layout_ColorSpezific_StatsAlignment.uebereinander
                    RBCrafted_nebeneinander.Checked = False
                    RBCrafted_uebereinander.Checked = True
            End Select


        End If
        ' Resets TabText to the plain title and discards any "*" that Changed added while the
        ' fields were filled. A freshly opened window therefore starts unmodified.
        Me.TabText = Me.Text
        ' Set only after every control is filled, so TSB_Click could not switch panels while the
        ' form was still loading.
        initialized = True
        ' Called directly so that only the panel of the selected tab is visible when the window
        ' first appears.
        TSB_Click(Me, New EventArgs)
    End Sub


    ''' <summary>
    ''' The dock layout stores this string to identify the window. It joins the full type name and
    ''' the shop ID with an underscore; for an ID of 3 it ends in "_3".
    ''' </summary>
    Protected Overrides Function GetPersistString() As String
        If Not myShop.ID Then
            Return [GetType]().FullName & "_" & myShop.ID
        End If
    End Function

    ''' <summary>
    ''' Draws a one-pixel line along the bottom edge of the top-right panel.
    ''' </summary>
    Private Sub PRightTop_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles PRightTop.Paint
        Using myPen As New Pen(Color.FromArgb(148, 168, 185))
            ' Height - 1 and Width - 1 address the last visible row and column, because drawing at
            ' Height itself would fall outside the panel.
            e.Graphics.DrawLine(myPen, 0, PRightTop.Height - 1, PRightTop.Width - 1, PRightTop.Height - 1)
        End Using
    End Sub

    ''' <summary>
    ''' All three toolbar buttons share this handler, which hides every panel and then shows the one
    ''' matching the selected tab's name.
    ''' </summary>
    Private Sub TSB_Click(sender As Object, e As System.EventArgs) Handles TSBAllgemein.Click, TSBLayout.Click, TSBFarben.Click
        ' Clicks that arrive before Load has finished are ignored.
        If initialized = False Then Exit Sub
        TLPAllgemein.Visible = False
        TLPFarben.Visible = False
        TLPLayout.Visible = False
        ' A tab whose name matches none of the three cases leaves all panels hidden.
        Select Case TabStrip.SelectedTab.Name
            Case TSBAllgemein.Name
                TLPAllgemein.Visible = True
            Case TSBFarben.Name
                TLPFarben.Visible = True
            Case TSBLayout.Name
                TLPLayout.Visible = True
        End Select
    End Sub

    ''' <summary>
    ''' All 31 color swatches share this handler, and the clicked box is identified through sender.
    ''' </summary>
    Private Sub PB_Click(sender As Object, e As System.EventArgs) Handles PBAllgemein_Comment.Click, PBAllgemein_Separatoren.Click, PBAllgemein_Standard.Click, PBCrafted_Muli.Click, PBCrafted_Stats.Click, PBCrafted_Type.Click, PBCrafted_Name.Click, PBWeisse_Muli.Click, PBWeisse_Stats.Click, PBWeisse_Type.Click, PBWeisse_Name.Click, PBGraue_Muli.Click, PBGraue_Stats.Click, PBGraue_Type.Click, PBGraue_Name.Click, PBMagics_Muli.Click, PBMagics_Stats.Click, PBMagics_Type.Click, PBMagics_Name.Click, PBRares_Muli.Click, PBRares_Stats.Click, PBRares_Type.Click, PBRares_Name.Click, PBSets_Muli.Click, PBSets_Stats.Click, PBSets_Type.Click, PBSets_Name.Click, PBUnique_Muli.Click, PBUnique_Stats.Click, PBUnique_Type.Click, PBUnique_Name.Click
        Dim myPB As PictureBox = sender
        ' The box takes the color only on OK: Mono's dialog changes Color as soon as a swatch is
        ' clicked, so after Cancel it no longer holds the preset.
        CDFarben.Color = myPB.BackColor
        If CDFarben.ShowDialog() = DialogResult.OK Then myPB.BackColor = CDFarben.Color

        ' The window is marked modified after the dialog closes, whichever button was pressed.
        If Me.TabText.EndsWith("*") = False Then
            Me.TabText &= "*"
            FShop.frmShop.TSBSave.Enabled = True
            FShop.frmShop.SpeichernToolStripMenuItem.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Draws a one-pixel frame around each swatch so that a color close to the background stays
    ''' visible.
    ''' </summary>
    Private Sub PB_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles PBAllgemein_Comment.Paint, PBAllgemein_Separatoren.Paint, PBAllgemein_Standard.Paint, PBCrafted_Muli.Paint, PBCrafted_Stats.Paint, PBCrafted_Type.Paint, PBCrafted_Name.Paint, PBWeisse_Muli.Paint, PBWeisse_Stats.Paint, PBWeisse_Type.Paint, PBWeisse_Name.Paint, PBGraue_Muli.Paint, PBGraue_Stats.Paint, PBGraue_Type.Paint, PBGraue_Name.Paint, PBMagics_Muli.Paint, PBMagics_Stats.Paint, PBMagics_Type.Paint, PBMagics_Name.Paint, PBRares_Muli.Paint, PBRares_Stats.Paint, PBRares_Type.Paint, PBRares_Name.Paint, PBSets_Muli.Paint, PBSets_Stats.Paint, PBSets_Type.Paint, PBSets_Name.Paint, PBUnique_Muli.Paint, PBUnique_Stats.Paint, PBUnique_Type.Paint, PBUnique_Name.Paint
        Dim myPB As PictureBox = sender
        Using myPen As New Pen(Color.FromArgb(123, 158, 189))
            ' The frame is Width - 1 by Height - 1, because the pen draws on the rectangle's outer
            ' edge and a full-size rectangle would lose its right and bottom lines.
            e.Graphics.DrawRectangle(myPen, 0, 0, myPB.Width - 1, myPB.Height - 1)
        End Using
    End Sub

    ''' <summary>
    ''' Inserts Tag at the caret of the layout text box that belongs to the selected layout tab. A
    ''' tab with no matching case inserts nothing.
    ''' </summary>
    Private Sub InsertTagToCurrentTextBox(ByVal Tag As String)
        Select Case TCLayout.SelectedTab.Name
            Case TPUniques.Name
                ' Assigning the new Text raises TextChanged, so Changed marks the window modified.
                ' Selected text is not replaced; the tag goes in at the start of the selection.
                ' For example, Text "AB" with SelectionStart 1 and Tag "[Typ]" becomes "A[Typ]B".
                TBLayout_Uniques.Text = TBLayout_Uniques.Text.Insert(TBLayout_Uniques.SelectionStart, Tag)
            Case TPRWs.Name
                TBLayout_RWs.Text = TBLayout_RWs.Text.Insert(TBLayout_RWs.SelectionStart, Tag)
            Case TPSets.Name
                TBLayout_Sets.Text = TBLayout_Sets.Text.Insert(TBLayout_Sets.SelectionStart, Tag)
            Case TPRares.Name
                TBLayout_Rares.Text = TBLayout_Rares.Text.Insert(TBLayout_Rares.SelectionStart, Tag)
            Case TPMagics.Name
                TBLayout_Magics.Text = TBLayout_Magics.Text.Insert(TBLayout_Magics.SelectionStart, Tag)
            Case TPGraue.Name
                TBLayout_Graue.Text = TBLayout_Graue.Text.Insert(TBLayout_Graue.SelectionStart, Tag)
            Case TPWeisse.Name
                TBLayout_Weisse.Text = TBLayout_Weisse.Text.Insert(TBLayout_Weisse.SelectionStart, Tag)
            Case TPCrafted.Name
                TBLayout_Crafted.Text = TBLayout_Crafted.Text.Insert(TBLayout_Crafted.SelectionStart, Tag)
        End Select
    End Sub

    ''' <summary>
    ''' Each toolbar button inserts one fixed placeholder tag into the layout text of the selected
    ''' category.
    ''' </summary>
    Private Sub TSBLayout_Name_Click(sender As Object, e As System.EventArgs) Handles TSBLayout_Name.Click
        InsertTagToCurrentTextBox("[Name]")
    End Sub

    Private Sub TSBLayout_Type_Click(sender As Object, e As System.EventArgs) Handles TSBLayout_Type.Click
        ' The type placeholder is spelled "[Typ]" here, unlike the button name.
        InsertTagToCurrentTextBox("[Typ]")
    End Sub

    Private Sub TSBLayout_Stats_Click(sender As Object, e As System.EventArgs) Handles TSBLayout_Stats.Click
        InsertTagToCurrentTextBox("[Stats]")
    End Sub

    ''' <summary>
    ''' Inserts the "[Muli]" placeholder, matching the Muli color slots that each category stores.
    ''' </summary>
    Private Sub TSB_Layout_Muli_Click(sender As Object, e As System.EventArgs) Handles TSB_Layout_Muli.Click
        InsertTagToCurrentTextBox("[Muli]")
    End Sub

    Private Sub TSB_Layout_Comment_Click(sender As Object, e As System.EventArgs) Handles TSB_Layout_Comment.Click
        ' "[Comment]" is offered for every category, while its color exists only once, in
        ' Allgemein.
        InsertTagToCurrentTextBox("[Comment]")
    End Sub

End Class
