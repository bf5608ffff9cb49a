' Search window that matches a typed query against the global item and shop lists and shows the
' hits in a grid. The query is lowercased and split into terms, with each quoted span kept as one
' phrase. An item or shop is listed only if its joined text contains every term. Pressing Enter
' runs the same search as the button, and closing the window unticks the search toggles on the
' shop form.
Imports WeifenLuo.WinFormsUI.Docking

Public Class FSuche


    Private myfrmMain As FMain

    Public Sub New(ByVal frmMain As FMain)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        myfrmMain = frmMain
    End Sub

    Private Sub TSSuche_Resize(sender As Object, e As System.EventArgs) Handles TSSuche.Resize
        If Me Is Nothing = False Then
            ' Keeps the text box filling the toolbar beside the button with a 20-pixel margin; for
            ' example, 300 - 40 - 20 gives a width of 240.
            TSTBSearch.Width = TSSuche.ClientSize.Width - TSBSearch.Width - 20
            ' Mono legt die Leiste nach der bevorzugten Größe des Textfelds an (der seines Texts), trotz AutoSize = False.
            TSTBSearch.TextBox.MinimumSize = TSTBSearch.Size
        End If
    End Sub

    ''' <summary>
    ''' ItemID and ShopID are hidden key columns carried on each row, and Stats takes whatever width
    ''' the other columns leave.
    ''' </summary>
    Private Sub FSuche_Load(sender As Object, e As EventArgs) Handles Me.Load
        DGVSucheItems.Columns.Add("ItemID", "Item-ID")
        DGVSucheItems.Columns.Add("ShopID", "Shop-ID")
        DGVSucheItems.Columns.Add("Object-Type", "Objekt")
        DGVSucheItems.Columns.Add("Name", "Name")
        DGVSucheItems.Columns.Add("Stats", "Stats")
        DGVSucheItems.Columns.Add("Muli", "Muli")
        DGVSucheItems.Columns.Add("Shop", "Shop")
        DGVSucheItems.Columns.Item("ItemID").Visible = False
        DGVSucheItems.Columns.Item("ShopID").Visible = False
        DGVSucheItems.Columns.Item("Stats").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
    End Sub

    Private Sub FSuche_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' The shop form is reached through a shared instance, so the toggles are unticked only
        ' while that form exists.
        If FShop.frmShop IsNot Nothing Then
            FShop.frmShop.SucheToolStripMenuItem.Checked = False
            FShop.frmShop.TSBSuche.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Parses the query into terms, then refills the grid with matching items followed by matching
    ''' shops.
    ''' </summary>
    Private Sub TSBSearch_Click(sender As System.Object, e As System.EventArgs) Handles TSBSearch.Click
        Dim myWord As String = TSTBSearch.Text.ToLower
        Dim ToSearch As New List(Of String)
        Dim myValue As String
        ' A VB string compared with Nothing equals the empty string, so the loop ends once all
        ' input is consumed.
        While myWord <> Nothing
            ' Example: `red "long sword" fire` first adds "red" from before the quote, then the
            ' phrase "long sword", then "fire" on the next pass. An empty pair of quotes adds an
            ' empty term, which every text contains.
            If myWord.IndexOf("""") > -1 Then
                myValue = myWord.Substring(0, myWord.IndexOf(""""))
                For Each s As String In myValue.Split(" ")
                    If s.Trim <> "" Then
                        ToSearch.Add(s)
                    End If
                Next s
                myWord = myWord.Remove(0, myValue.Length + 1)
                If myWord.IndexOf("""") > -1 Then
                    myValue = myWord.Substring(0, myWord.IndexOf(""""))
                Else
                    myValue = myWord
                End If
                ' Math.Min covers an unclosed quote, where the rest of the input becomes the
                ' phrase and no closing quote remains to remove.
                myWord = myWord.Remove(0, Math.Min(myValue.Length + 1, myWord.Length))
                ToSearch.Add(myValue)
            Else
                For Each s As String In myWord.Split(" ")
                    If s.Trim <> "" Then
                        ToSearch.Add(s)
                    End If
                Next s
                myWord = ""
            End If
        End While

        ' Rows are cleared so that results from earlier searches do not accumulate.
        DGVSucheItems.Rows.Clear()

        ' This is the same layout as in Load; the Rows.Add calls below depend on these seven
        ' columns in this order.
        If DGVSucheItems.Columns.Count = 0 Then
            DGVSucheItems.Columns.Add("ItemID", "Item-ID")
            DGVSucheItems.Columns.Add("ShopID", "Shop-ID")
            DGVSucheItems.Columns.Add("Object-Type", "Objekt")
            DGVSucheItems.Columns.Add("Name", "Name")
            DGVSucheItems.Columns.Add("Stats", "Stats")
            DGVSucheItems.Columns.Add("Muli", "Muli")
            DGVSucheItems.Columns.Add("Shop", "Shop")
            DGVSucheItems.Columns.Item("ItemID").Visible = False
            DGVSucheItems.Columns.Item("ShopID").Visible = False
            DGVSucheItems.Columns.Item("Stats").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End If

        Dim mySearchString As String
        Dim myShop As clsShop

        ' Fields are joined with newlines so that a space-free term cannot match across two
        ' fields. The text is lowercased to match the already lowercased terms.
        For Each Item As clsItem In clsItem.Items
            myShop = Nothing
            mySearchString = Nothing
            mySearchString &= Item.Name & vbNewLine
            mySearchString &= Item.Muli & vbNewLine
            mySearchString &= Item.Type & vbNewLine
            For Each s As String In Item.Stats
                mySearchString &= s & vbNewLine
            Next s
            If StringContainAllStrings(mySearchString.ToLower, ToSearch) Then
                ' The first shop that holds the item supplies the shop columns, and an item in no
                ' shop gets empty ones.
                For Each _Shop As clsShop In clsShop.Shops
                    If _Shop.Items.Contains(Item) Then
                        myShop = _Shop
                        Exit For
                    End If
                Next _Shop
                If myShop Is Nothing Then
                    DGVSucheItems.Rows.Add(Item.ID, Nothing, "Item", Item.Name, Item.StatsAsString(False, " "), Item.Muli, Nothing)
                Else
                    DGVSucheItems.Rows.Add(Item.ID, myShop.ID, "Item", Item.Name, Item.StatsAsString(False, " "), Item.Muli, myShop.Name)
                End If
            End If
        Next Item

        ' Shops are matched on their four text fields, but only their ID and name are shown.
        For Each _Shop As clsShop In clsShop.Shops
            mySearchString = Nothing
            mySearchString &= _Shop.Name & vbNewLine
            mySearchString &= _Shop.Anhang & vbNewLine
            mySearchString &= _Shop.Bezeichnung & vbNewLine
            mySearchString &= _Shop.Einleitung & vbNewLine
            If StringContainAllStrings(mySearchString.ToLower, ToSearch) Then
                DGVSucheItems.Rows.Add(Nothing, _Shop.ID, "Shop", _Shop.Name, Nothing, Nothing, Nothing)
            End If
        Next _Shop

        ' These strings become column indexes 2, 3, 5 and 6 (Objekt, Name, Muli, Shop), while
        ' Stats keeps its fill mode.
        DGVSucheItems.AutoResizeColumn("2")
        DGVSucheItems.AutoResizeColumn("3")
        DGVSucheItems.AutoResizeColumn("5")
        DGVSucheItems.AutoResizeColumn("6")

    End Sub

    Private Sub TSTBSearch_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TSTBSearch.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            TSBSearch_Click(sender, New System.EventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Case-sensitive substring test on each term. An empty term list returns True, so an empty
    ''' query lists every item and shop.
    ''' </summary>
    Public Function StringContainAllStrings(ByVal [String] As String, ByVal ContainingStrings As List(Of String)) As Boolean
        For Each s As String In ContainingStrings
            If [String].Contains(s) = False Then
                Return False
            End If
        Next s
        Return True
    End Function

End Class
