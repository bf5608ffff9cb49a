''' <summary>
''' Shows one shop's items in a grid and lets the user move items into it by drag and drop, either
''' from another shop's window or from the available-items window. The shop passed to the
''' constructor is the state every handler uses. LoadItems rebuilds the grid from that shop's Items
''' list after every change, and drops also make the source window reload. Hovering over the Name
''' cell shows a shared item-stats window, and editing the Comment cell writes the item list to XML.
''' A form created without a shop closes itself shortly after loading.
''' </summary>
Public Class FShop_Items
    ''' <summary>
    ''' The shop whose Items list the grid mirrors. When it is Nothing, Load only schedules the form
    ''' to close.
    ''' </summary>
    Dim myShop As clsShop
    ''' <summary>
    ''' Closing is deferred to a tick 500 ms after Load instead of being done inside the Load
    ''' handler.
    ''' </summary>
    Private WithEvents myCloseTimer As New Timer
    Public Sub New(Shop As clsShop)
        InitializeComponent()
        myShop = Shop
    End Sub

    ReadOnly Property Shop As clsShop
        Get
            Shop = myShop
        End Get

    End Property
    ''' <summary>
    ''' Clears all rows, then adds one row per item of myShop.Items in list order, colouring each
    ''' row with the item's DrawingColor. Afterwards it re-applies whatever column sort the grid
    ''' already had.
    ''' </summary>
    Public Sub LoadItems()

        Dim myItem As clsItem
        DGVShopItems.Rows.Clear()
        ' Columns are created only on the first call, so later reloads keep the user's sort column
        ' and column widths.
        If DGVShopItems.Columns.Count = 0 Then
            DGVShopItems.Columns.Add("ID", "ID")
            DGVShopItems.Columns.Add("Name", "Name")
            DGVShopItems.Columns.Add("Color", "Farbe")
            DGVShopItems.Columns.Add("Muli", "Muli")
            DGVShopItems.Columns.Add("Comment", "Comment")
            ' The hidden ID cell is the only link from a row back to its clsItem; every handler
            ' below matches items by comparing it with item.ID.
            DGVShopItems.Columns("ID").Visible = False
            DGVShopItems.Columns("Comment").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            ' Only Comment stays editable, and CellEndEdit copies its edits into the item.
            DGVShopItems.Columns("Name").ReadOnly = True
            DGVShopItems.Columns("Color").ReadOnly = True
            DGVShopItems.Columns("Muli").ReadOnly = True
        End If
        For Each myItem In myShop.Items
            DGVShopItems.Rows.Add(myItem.ID, myItem.Name, myItem.Color, myItem.Muli, myItem.Comment)
            ' The row just added is always the last one, at Rows.Count - 1.
            DGVShopItems.Rows(DGVShopItems.Rows.Count - 1).DefaultCellStyle.ForeColor = myItem.DrawingColor
        Next myItem
        ' Rows added to a sorted grid are not placed in order. If the user had sorted Name
        ' descending, the rows are sorted by Name descending again here.
        If Not IsNothing(DGVShopItems.SortedColumn) Then
            If DGVShopItems.SortOrder = SortOrder.Ascending Then
                DGVShopItems.Sort(DGVShopItems.Columns(DGVShopItems.SortedColumn.Name), System.ComponentModel.ListSortDirection.Ascending)
            Else
                DGVShopItems.Sort(DGVShopItems.Columns(DGVShopItems.SortedColumn.Name), System.ComponentModel.ListSortDirection.Descending)
            End If
        End If
        ' Indexes 1 to 3 are Name, Color and Muli; the hidden ID and the filling Comment column
        ' are left alone.
        DGVShopItems.AutoResizeColumn("1")
        DGVShopItems.AutoResizeColumn("2")
        DGVShopItems.AutoResizeColumn("3")

    End Sub

    Private Sub FShop_Items_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If myShop Is Nothing Then
            myCloseTimer.Interval = 500
            myCloseTimer.Start()
            Exit Sub
        End If
        Me.TabText = myShop.Name & " - Items"
        Me.Text = Me.TabText
        LoadItems()

    End Sub
    Private Sub FShop_Items_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated

        ' The text is read as a date (Date.MinValue); a shop whose timestamp was never set leaves
        ' the date picker unchanged.
        If myShop IsNot Nothing AndAlso myShop.Timestamp <> "01.01.0001 00:00:00" Then
            FShop.frmShop.DateTimePicker.Value = myShop.Timestamp
        End If

    End Sub

    Private Sub DGVShopItems_DragEnter(sender As Object, e As DragEventArgs) Handles DGVShopItems.DragEnter

        ' Any offered effect is accepted here; the payload type is checked only on drop.
        e.Effect = e.AllowedEffect

    End Sub

    Private Sub DGVShopItems_DragDrop(sender As Object, e As DragEventArgs) Handles DGVShopItems.DragDrop
        Dim DragDrop_Item As clsDragDropItem
        ' Data that is not a clsDragDropItem is ignored.
        If e.Data.GetDataPresent(GetType(clsDragDropItem)) Then

            DragDrop_Item = e.Data.GetData(GetType(clsDragDropItem))

            Select Case DragDrop_Item.FromType

                Case clsDragDropItem.enuFromType.Shop
                    ' Dropping items back onto their own shop changes nothing.
                    If DragDrop_Item.FromID = myShop.ID Then
                        Exit Sub
                    End If
                    Dim tmpShop As clsShop
                    ' Finds the source shop by ID and removes each dragged item from it by ID
                    ' match. Exit For leaves the loop right after Remove, before the modified list
                    ' is enumerated again.
                    For Each tmpShop In clsShop.Shops
                        If tmpShop.ID = DragDrop_Item.FromID Then
                            For Each tmpItem As clsItem In DragDrop_Item.Items
                                For Each item As clsItem In tmpShop.Items
                                    If item.ID = tmpItem.ID Then
                                        tmpShop.Items.Remove(item)
                                        Exit For
                                    End If
                                Next item

                            Next tmpItem

                            Exit For
                        End If

                    Next tmpShop

                    ' The dragged item objects are appended to this shop, and then both windows
                    ' are reloaded. The source window is found by form type plus source shop ID.
                    For Each item As clsItem In DragDrop_Item.Items
                        myShop.Items.Add(item)
                    Next item
                    LoadItems()
                    DirectCast(FShop.frmShop.GetForm(GetType(FShop_Items), DragDrop_Item.FromID), FShop_Items).LoadItems()
                Case clsDragDropItem.enuFromType.VerfuegbareItems
                    For Each item As clsItem In DragDrop_Item.Items
                        myShop.Items.Add(item)

                    Next item
                    LoadItems()
                    DirectCast(FShop.frmShop.GetForm(GetType(FShop_VerfuegbareItems)), FShop_VerfuegbareItems).LoadVerfuegbareItems()

            End Select
            DGVShopItems.AutoResizeColumn("1")
            DGVShopItems.AutoResizeColumn("3")
            DGVShopItems.AutoResizeColumn("4")

        End If
    End Sub

    ' Das Ziehen beginnt erst beim Bewegen mit gedrückter Taste: Unter Mono endet ein DoDragDrop schon beim
    ' bloßen Klick mit einem Drop, zuweilen mit den Items des vorigen Ziehens.
    Private Sub DGVShopItems_MouseMove(sender As Object, e As MouseEventArgs) Handles DGVShopItems.MouseMove

        Dim DGVRow As DataGridViewRow
        ' The payload records this shop as its source, so a drop into another shop can remove the
        ' items here.
        Dim DragDrop_Item As New clsDragDropItem(clsDragDropItem.enuFromType.Shop, myShop.ID)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim HTI As DataGridView.HitTestInfo = DGVShopItems.HitTest(e.X, e.Y)
            ' RowIndex is -1 over headers or empty grid space, where no drag starts.
            If HTI.RowIndex <> -1 Then

                For Each DGVRow In DGVShopItems.SelectedRows
                    For Each Item As clsItem In myShop.Items
                        If Item.ID = DGVRow.Cells("ID").Value Then
                            DragDrop_Item.Items.Add(Item)
                            Exit For
                        End If

                    Next Item

                Next DGVRow
                ' With exactly one item selected, the payload becomes the row under the cursor.
                ' For example, if row 2 is selected and the drag starts on row 5, row 5's item is
                ' dragged. With several rows selected, all of their items go.
                If DragDrop_Item.Items.Count = 1 Then
                    DragDrop_Item.Items.Clear()
                    For Each Item As clsItem In myShop.Items
                        If Item.ID = DGVShopItems.Rows(HTI.RowIndex).Cells("ID").Value Then

                            DragDrop_Item.Items.Add(Item)
                            Exit For
                        End If

                    Next Item
                End If
                If DragDrop_Item.Items.Count > 0 Then
                    DGVShopItems.DoDragDrop(DragDrop_Item, DragDropEffects.Move)
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' The key combines the type name with the shop ID, for example ending in "_7" for shop 7, so
    ''' each shop's window gets its own saved layout entry.
    ''' </summary>
    Protected Overrides Function GetPersistString() As String
        Return Me.GetType().FullName & "_" & myShop.ID

    End Function

    Private Sub myCloseTimer_Tick(sender As Object, e As EventArgs) Handles myCloseTimer.Tick

        ' Stopped first so that Close runs only once.
        myCloseTimer.Stop()
        Me.Close()

    End Sub

    Private Sub DGVShopItems_CellMouseEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DGVShopItems.CellMouseEnter

        ' While the stats window is not pinned, it follows the cursor over Name cells (column 1),
        ' offset 20 px right and down. The item is looked up in the global clsItem.Items list.
        If Not FMain.frmItemStats.Fixed And e.RowIndex > -1 And e.ColumnIndex = 1 Then
            FMain.frmItemStats.Location = System.Windows.Forms.Cursor.Position
            With FMain.frmItemStats
                .Top += 20
                .Left += 20
            End With
            For Each item As clsItem In clsItem.Items
                If DGVShopItems.Rows(e.RowIndex).Cells("ID").Value = item.ID Then
                    FMain.frmItemStats.Item = item
                    FMain.frmItemStats.Show()
                    Exit For
                End If
            Next item

        End If

    End Sub
    Private Sub DGVShopItems_CellMouseLeave(sender As Object, e As DataGridViewCellEventArgs) Handles DGVShopItems.CellMouseLeave

        ' A pinned stats window stays visible when the pointer leaves the cell.
        If Not FMain.frmItemStats.Fixed Then
            FMain.frmItemStats.Hide()

        End If


    End Sub

    Private Sub DGVShopItems_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DGVShopItems.CellEndEdit


        ' The edited row's item is searched in the global item list by ID, and a DBNull comment is
        ' stored as an empty string.
        For Each Item As clsItem In clsItem.Items
            If Item.ID = DGVShopItems.Item("ID", e.RowIndex).Value Then
                If IsDBNull(DGVShopItems.Item("Comment", e.RowIndex).Value) Then
                    Item.Comment = ""
                Else
                    Item.Comment = DGVShopItems.Item("Comment", e.RowIndex).Value
                End If
                Exit For

            End If

        Next Item
        ' The item list is saved after every finished edit, even when no item matched the row.
        FMain.WriteItemsToXML()
    End Sub

End Class
