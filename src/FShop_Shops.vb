' Shows every shop in a dockable grid and opens per-shop documents (items, properties, generated
' script) inside the shop window's dock panel FShop.frmShop.DPMain. Toolbar buttons, context-menu
' entries and double-clicks all find the shop by matching the hidden ID cell against the shared
' clsShop.Shops list. Open documents are looked up through FShop.frmShop.GetForm by type and shop
' ID, so an already open document is activated rather than duplicated. Deleting removes the shop
' from clsShop.Shops, rebuilds the grid, closes that shop's open documents and reloads the
' available-items view. FShop.frmShop must be set before any toolbar or grid action runs.
Imports WeifenLuo.WinFormsUI.Docking

Public Class FShop_Shops
    ''' <summary>
    ''' Kept only to be handed on to FShop_Script when a script document is opened.
    ''' </summary>
    Private myfrmMain As FMain

    Public Sub New(frmMain As FMain)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        myfrmMain = frmMain
    End Sub

    ''' <summary>
    ''' Unchecks the menu item and toolbar button that toggle this view, so they match its closed
    ''' state; the Nothing check skips this once the shop window itself is gone.
    ''' </summary>
    Private Sub FShop_Shops_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If Not FShop.frmShop Is Nothing Then
            FShop.frmShop.ShopsToolStripMenuItem.Checked = False
            FShop.frmShop.TSBShops.Checked = False
        End If
    End Sub

    Private Sub FShop_Shops_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MyBase.TabText = "Shops"
        Me.Text = MyBase.TabText

        LoadShops()
    End Sub

    ''' <summary>
    ''' The loop has no Exit For, so every shop sharing the clicked ID is passed on; ShowShopItems
    ''' reuses an already open document for a repeated ID.
    ''' </summary>
    Private Sub DGVShops_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGVShops.CellDoubleClick
        For Each mShop As clsShop In clsShop.Shops
            If mShop.ID = DGVShops.Rows(e.RowIndex).Cells("ID").Value Then
                ShowShopItems(mShop)
            End If
        Next
    End Sub

    ''' <summary>
    ''' A right-click on an unselected row clears the selection and selects that row, so
    ''' context-menu actions, which read SelectedRows(0), work on the clicked row; a right-click on
    ''' an already selected row leaves a multi-selection alone, and RowIndex -1 (the header) is
    ''' ignored.
    ''' </summary>
    Private Sub DGVShops_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DGVShops.CellMouseDown
        If (e.Button = Windows.Forms.MouseButtons.Right) Then
            If e.RowIndex > -1 Then
                If DGVShops.Rows(e.RowIndex).Selected = False Then
                    For Each row As DataGridViewRow In DGVShops.SelectedRows
                        row.Selected = False
                    Next
                    DGVShops.Rows(e.RowIndex).Selected = True
                End If
            End If
        End If
    End Sub

    Private Sub TSBShop_New_Click(sender As Object, e As EventArgs) Handles TSBShop_New.Click
        ' Passing Nothing opens the edit form for a new shop rather than an existing one.
        Dim NewShop As New FShop_Shop_Edit(Nothing)
        NewShop.Show(FShop.frmShop.DPMain, DockState.Document)
    End Sub

    Private Sub TSBShop_Properties_Click(sender As Object, e As EventArgs) Handles TSBShop_Properties.Click
        If DGVShops.SelectedRows.Count > 0 Then
            For Each mShop As clsShop In clsShop.Shops
                If mShop.ID = DGVShops.SelectedRows(0).Cells("ID").Value Then
                    ShowShopProperties(mShop)
                End If
            Next
        End If
    End Sub

    Private Sub TSBShop_Delete_Click(sender As Object, e As EventArgs) Handles TSBShop_Delete.Click
        ' Stays Nothing when nothing is selected or no ID matches; DeleteShop then does nothing.
        Dim delShop As clsShop = Nothing
        If DGVShops.SelectedRows.Count > 0 Then
            For Each mShop As clsShop In clsShop.Shops
                If mShop.ID = DGVShops.SelectedRows(0).Cells("ID").Value Then
                    delShop = mShop
                    Exit For
                End If
            Next
        End If
        DeleteShop(delShop)
    End Sub

    Private Sub TSBShopItems_Click(sender As Object, e As EventArgs) Handles TSBShopItems.Click
        If DGVShops.SelectedRows.Count > 0 Then
            For Each mShop As clsShop In clsShop.Shops
                If mShop.ID = DGVShops.SelectedRows(0).Cells("ID").Value Then
                    ShowShopItems(mShop)
                    Exit For
                End If
            Next
        End If
    End Sub

    Private Sub TSBGenerateShop_Click(sender As Object, e As EventArgs) Handles TSBGenerateShop.Click
        If DGVShops.SelectedRows.Count > 0 Then
            For Each mShop As clsShop In clsShop.Shops
                If mShop.ID = DGVShops.SelectedRows(0).Cells("ID").Value Then
                    ShowShopScript(mShop)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' The context-menu entries reuse the toolbar handlers, so both paths act on the first selected
    ''' row.
    ''' </summary>
    Private Sub EigenschaftenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EigenschaftenToolStripMenuItem.Click
        TSBShop_Properties_Click(sender, New EventArgs)
    End Sub

    Private Sub ItemsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ItemsToolStripMenuItem.Click
        TSBShopItems_Click(sender, New EventArgs)
    End Sub

    Private Sub ShopGenerierenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShopGenerierenToolStripMenuItem.Click
        TSBGenerateShop_Click(sender, New EventArgs)
    End Sub

    Private Sub LöschenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LöschenToolStripMenuItem.Click
        TSBShop_Delete_Click(sender, New EventArgs)
    End Sub

    Private Sub ShowShopItems(ByVal Shop As clsShop)
        ' GetForm finds an open document of the given type for this shop ID; when none is
        ' returned, a new one is created and docked as a document, otherwise the existing one is
        ' brought to the front.
        Dim frmShopItems As FShop_Items = CType(FShop.frmShop.GetForm(GetType(FShop_Items), Shop.ID), FShop_Items)

        If frmShopItems Is Nothing Then
            frmShopItems = New FShop_Items(Shop)
            frmShopItems.Show(FShop.frmShop.DPMain, DockState.Document)
        Else
            frmShopItems.Activate()
        End If
    End Sub

    Private Sub ShowShopProperties(ByVal Shop As clsShop)
        Dim frmShopProperties As FShop_Shop_Edit = CType(FShop.frmShop.GetForm(GetType(FShop_Shop_Edit), Shop.ID), FShop_Shop_Edit)

        If frmShopProperties Is Nothing Then
            frmShopProperties = New FShop_Shop_Edit(Shop)
            frmShopProperties.Show(FShop.frmShop.DPMain, DockState.Document)
        Else
            frmShopProperties.Activate()
        End If
    End Sub

    Private Sub ShowShopScript(ByVal Shop As clsShop)
        Dim frmShopScript As FShop_Script = CType(FShop.frmShop.GetForm(GetType(FShop_Script), Shop.ID), FShop_Script)

        If frmShopScript Is Nothing Then
            frmShopScript = New FShop_Script(myfrmMain, Shop)
            frmShopScript.Show(FShop.frmShop.DPMain, DockState.Document)
        Else
            frmShopScript.Activate()
        End If
    End Sub

    ''' <summary>
    ''' Columns are created only on the first call; later calls only clear and refill the rows. The
    ''' ID column is hidden but is read by name in every handler.
    ''' </summary>
    Sub LoadShops()
        DGVShops.Rows.Clear()
        If DGVShops.Columns.Count = 0 Then
            DGVShops.Columns.Add("ID", "ID")
            DGVShops.Columns.Add("Name", "Name")
            DGVShops.Columns("ID").Visible = False
        End If

        For Each mShop As clsShop In clsShop.Shops
            DGVShops.Rows.Add(
                mShop.ID,
                mShop.Name
            )
        Next
    End Sub

    Private Sub DeleteShop(ByVal Shop As clsShop)
        ' Nothing happens unless a shop was found and the user answers Yes.
        If Not Shop Is Nothing AndAlso MsgBox($"Möchten Sie den Shop ""{Shop.Name}"" wirklich löschen?", MsgBoxStyle.YesNo, "Löschen bestätigen") = MsgBoxResult.Yes Then
            ' The shop is removed and the grid rebuilt before its open items, properties and
            ' script documents are closed.
            clsShop.Shops.Remove(Shop)
            LoadShops()
            Dim frmShopItems As DockContent = FShop.frmShop.GetForm(GetType(FShop_Items), Shop.ID)
            If Not frmShopItems Is Nothing Then
                frmShopItems.Close()
            End If

            Dim frmShopProperties As DockContent = FShop.frmShop.GetForm(GetType(FShop_Shop_Edit), Shop.ID)
            If Not frmShopProperties Is Nothing Then
                frmShopProperties.Close()
            End If

            Dim frmShopScript As DockContent = FShop.frmShop.GetForm(GetType(FShop_Script), Shop.ID)
            If Not frmShopScript Is Nothing Then
                frmShopScript.Close()
            End If

            ' This lookup passes no shop ID, so the single available-items view is found and its
            ' content reloaded after the removal.
            Dim frmVorhandeneItems As DockContent = FShop.frmShop.GetForm(GetType(FShop_VerfuegbareItems))
            If Not frmVorhandeneItems Is Nothing Then
                CType(frmVorhandeneItems, FShop_VerfuegbareItems).LoadVerfuegbareItems()
            End If
        End If
    End Sub

End Class
