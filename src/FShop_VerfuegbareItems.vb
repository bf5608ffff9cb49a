' A dockable window lists every item that sits in no shop and whose status is not flagged with a
' "_1" entry in FMain.ItemStatus. LoadVerfuegbareItems rebuilds the grid from the shared
' clsItem.Items and clsShop.Shops lists, so it has to run again after either list changes. Rows
' dragged out of the grid travel as a clsDragDropItem with a Move effect. Items dropped here from
' a shop are removed from that shop's Items list, and then both that shop's FShop_Items window and
' this list are reloaded. Closing the window unchecks its menu entry and toolbar button in
' FShop.frmShop, and hovering a name shows FMain.frmItemStats unless that window is pinned.
Option Explicit On

Public Class FShop_VerfuegbareItems
    Inherits WeifenLuo.WinFormsUI.Docking.DockContent
    Private myfrmMain As FMain
    Public Sub New(ByVal frmMain As FMain)
        InitializeComponent()
        myfrmMain = frmMain
    End Sub

    Private Sub FShop_VerfuegbareItems_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' frmShop can already be Nothing when the shop window closed before this one, so the
        ' toggles are only reset while it exists.
        If Not FShop.frmShop Is Nothing Then
            FShop.frmShop.VerfügbareItemsToolStripMenuItem.Checked = False
            FShop.frmShop.TSBVerfuegbareItems.Checked = False
        End If
    End Sub

    Private Sub FShop_VerfuegbareItems_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Text is copied from TabText so a floating window shows the same caption as its tab.
        Me.TabText = "Verfügbare Items"
        Me.Text = Me.TabText
        LoadVerfuegbareItems()
    End Sub

    ' Das Ziehen beginnt erst beim Bewegen mit gedrückter Taste (siehe FShop_Items).
    Private Sub DGVVerfuegbareItems_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DGVVerfuegbareItems.MouseMove
        ' FromID stays 0 because this list is not a shop; drop targets identify the source by
        ' FromType alone.
        Dim dragdropitem As New clsDragDropItem(clsDragDropItem.enuFromType.VerfuegbareItems, 0)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim hti As DataGridView.HitTestInfo = DGVVerfuegbareItems.HitTest(e.X, e.Y)
            If Not hti.RowIndex = -1 Then
                For Each Row As DataGridViewRow In DGVVerfuegbareItems.SelectedRows
                    For Each it As clsItem In clsItem.Items
                        If it.ID = Row.Cells("ID").Value Then
                            dragdropitem.Items.Add(it)
                            Exit For
                        End If
                    Next
                Next
                'Geht nicht also prüfen ob der Eintrag unter der Maus ein anderen ist als der anderen den man ausgewählt hat
                If dragdropitem.Items.Count = 1 Then
                    ' When only one item was collected, it may still be the old selection. If row
                    ' 3 is selected and the drag starts on row 5, the item of row 5 is dragged
                    ' instead.
                    dragdropitem.Items.Clear()
                    For Each item As clsItem In clsItem.Items
                        If item.ID = Me.DGVVerfuegbareItems.Rows(hti.RowIndex).Cells("ID").Value Then
                            dragdropitem.Items.Add(item)
                            Exit For
                        End If
                    Next
                End If

                'erzeuge unser Datenobjekt
                If dragdropitem.Items.Count > 0 Then Me.DGVVerfuegbareItems.DoDragDrop(dragdropitem, DragDropEffects.Move)
            End If
        End If
    End Sub

    Private Sub DGVVerfuegbareItems_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DGVVerfuegbareItems.DragDrop
        If e.Data.GetDataPresent(GetType(clsDragDropItem)) Then
            Dim DragDropItem As clsDragDropItem
            DragDropItem = CType((e.Data.GetData(GetType(clsDragDropItem))), clsDragDropItem)
            Select Case DragDropItem.FromType
                Case clsDragDropItem.enuFromType.VerfuegbareItems
                    ' Dropping the list onto itself changes nothing and skips the reload.
                    Exit Sub
                Case clsDragDropItem.enuFromType.Shop
                    ' Only the shop whose ID equals FromID loses items, and each dragged item
                    ' removes at most one entry with the same ID.
                    For Each Shop As clsShop In clsShop.Shops
                        If Shop.ID = DragDropItem.FromID Then
                            For Each Item As clsItem In DragDropItem.Items
                                For Each ShpItem As clsItem In Shop.Items
                                    If ShpItem.ID = Item.ID Then
                                        Shop.Items.Remove(ShpItem)
                                        ' Leaving the loop right after Remove stops the
                                        ' enumeration of Shop.Items before it continues over the
                                        ' changed collection.
                                        Exit For
                                    End If
                                Next
                            Next
                            Exit For
                        End If
                    Next
                    ' The source shop's item window is reloaded so its grid no longer shows the
                    ' moved items.
                    CType(FShop.frmShop.GetForm(GetType(FShop_Items), DragDropItem.FromID), FShop_Items).LoadItems()
            End Select
            LoadVerfuegbareItems()
        End If
    End Sub

    Private Sub DGVVerfuegbareItems_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DGVVerfuegbareItems.DragEnter
        ' Accepting whatever effect the source allows (Move from the shop windows) is what lets
        ' the DragDrop event fire on this grid.
        e.Effect = e.AllowedEffect
    End Sub

    Public Sub LoadVerfuegbareItems()
        Dim ImShop, statusok As Boolean
        statusok = True

        DGVVerfuegbareItems.Rows.Clear()
        ' Columns are built on the first load only, while the rows are cleared on every call.
        If DGVVerfuegbareItems.Columns.Count = 0 Then
            DGVVerfuegbareItems.Columns.Add("ID", "ID")
            DGVVerfuegbareItems.Columns.Add("Name", "Name")
            DGVVerfuegbareItems.Columns.Add("Color", "Farbe")
            DGVVerfuegbareItems.Columns.Add("Muli", "Muli")

            DGVVerfuegbareItems.Columns("ID").Visible = False
            DGVVerfuegbareItems.Columns("Name").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End If

        For Each Item As clsItem In clsItem.Items
            ImShop = False
            ' An item counts as in a shop as soon as any shop holds an entry with its ID.
            For Each Shop As clsShop In clsShop.Shops
                For Each ShpItem As clsItem In Shop.Items
                    If ShpItem.ID = Item.ID Then
                        ImShop = True
                        Exit For
                    End If
                Next
                If ImShop Then Exit For
            Next
            If ImShop = False Then
                For Each st As String In FMain.ItemStatus
                    ' And binds tighter than Or. With "Defekt_1" in ItemStatus, an item whose
                    ' Status is "Defekt" is hidden, and "Verkäuflich_1" also hides items with an
                    ' empty Status.
                    If st.Contains("_1") And st.Replace("_1", "") = Item.Status Or st = "Verkäuflich_1" And Item.Status = "" Then
                        statusok = False
                        Exit For
                    End If
                    statusok = True
                Next

                If statusok = True Then
                    DGVVerfuegbareItems.Rows.Add(New Object() {Item.ID, Item.Name, Item.Color, Item.Muli})
                    ' The row just added is the last one, because the sort is only reapplied after
                    ' the loop.
                    DGVVerfuegbareItems.Rows(DGVVerfuegbareItems.Rows.Count - 1).DefaultCellStyle.ForeColor = (Item.DrawingColor)
                End If

            End If
        Next

        ' Column 2 is the colour column ("Farbe").
        DGVVerfuegbareItems.AutoResizeColumn(2, DataGridViewAutoSizeColumnMode.AllCells)

        ' Rows are added in clsItem.Items order, so the user's previous sort column and direction
        ' are applied again.
        If Not IsNothing(DGVVerfuegbareItems.SortedColumn) Then
            If DGVVerfuegbareItems.SortOrder = SortOrder.Ascending Then
                DGVVerfuegbareItems.Sort(DGVVerfuegbareItems.Columns(DGVVerfuegbareItems.SortedColumn.Name), System.ComponentModel.ListSortDirection.Ascending)
            Else
                DGVVerfuegbareItems.Sort(DGVVerfuegbareItems.Columns(DGVVerfuegbareItems.SortedColumn.Name), System.ComponentModel.ListSortDirection.Descending)
            End If
        End If

        ' While the Filter window is open, its text also hides the reloaded rows.
        If Application.OpenForms.OfType(Of FShop_Filter).Any Then FShop_Filter.Filtern(FShop_Filter.TBFilter.Text)
    End Sub

    Private Sub DGVVerfuegbareItems_CellMouseEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVVerfuegbareItems.CellMouseEnter
        ' Only body cells of column 1 (Name) trigger the popup; RowIndex -1 is the header row.
        If Not FMain.frmItemStats.Fixed And e.RowIndex > -1 And e.ColumnIndex = 1 Then 'nur bei nicht angehefteter Itemstats
            ' The popup is placed 20 pixels right of and below the cursor so it does not cover the
            ' hovered cell.
            FMain.frmItemStats.Location = Cursor.Position
            FMain.frmItemStats.Top += 20
            FMain.frmItemStats.Left += 20
            For Each item As clsItem In clsItem.Items
                If Me.DGVVerfuegbareItems.Rows(e.RowIndex).Cells("ID").Value = item.ID Then
                    FMain.frmItemStats.Item = item
                    FMain.frmItemStats.Show()
                    Exit For
                End If
            Next
        End If
    End Sub

    Private Sub DGVVerfuegbareItems_CellMouseLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVVerfuegbareItems.CellMouseLeave
        ' Leaving any cell hides an unpinned popup, even one that was opened from a different
        ' cell.
        If Not FMain.frmItemStats.Fixed Then FMain.frmItemStats.Hide()
    End Sub

End Class
