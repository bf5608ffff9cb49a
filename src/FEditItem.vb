''' <summary>
''' Edits one item in a modal dialog and can also adjust its quantity automatically. EditItem stores
''' the requested mode in a shared field, shows the dialog, and afterwards has the main form write
''' all items to XML and reload them. On load the item's fields fill the controls, and its stats are
''' copied into a one-column table. The "Anzahl=" entry is raised, lowered or replaced according to
''' the mode. With a non-empty mode the form commits through BOk_Click straight away and closes, so
''' the user never interacts with it.
''' </summary>
Public Class FEditItem
    Private myItem As clsItem

    Public Sub New(ByVal Item As clsItem)
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        myItem = Item
        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
    End Sub
    ''' <summary>
    ''' Shared rather than per instance, because it is set before ShowDialog and read by the Load
    ''' handler.
    ''' </summary>
    Private Shared Funktion As String
    Public Shared Sub EditItem(ByVal frmMain As FMain, ByVal Item As clsItem, ByVal Funktionswert As String)
        Dim oform As New FEditItem(Item)
        Funktion = Funktionswert
        oform.ShowDialog()
        ' Saving and reloading happen however the dialog was closed, including through the cancel
        ' button.
        oform.Dispose()
        frmMain.WriteItemsToXML()
        frmMain.LoadMuliItems()
    End Sub
    Private Sub FEditItem_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim DT As New DataTable
        Dim DR As DataRow
        Dim Hilfswert As Integer = 0
        Dim Anzahl As Boolean = False
        DT.Columns.Add("Value", GetType(String))
        CBColor.Text = myItem.Color
        TBName.Text = myItem.Name
        TBType.Text = myItem.Type
        TBComment.Text = myItem.Comment
        ' Both suffixes are removed anywhere in the name, so "Open_1" is offered as "Open".
        For Each status As String In FMain.ItemStatus
            status = status.Replace("_0", "")
            status = status.Replace("_1", "")
            CBStatus.Items.Add(status.Trim)
        Next
        CBStatus.Text = myItem.Status
        ' For example, "Anzahl=3" becomes "Anzahl=4" under Increase and "Anzahl=2" under Decrease.
        For Each Stats As String In myItem.Stats
            DR = DT.NewRow
            ' A stored quantity that is no whole number, as one typed into the stats grid, stays.
            If Funktion = "Increase" And Stats.StartsWith("Anzahl=") Then
                If Integer.TryParse(Stats.Replace("Anzahl=", ""), Hilfswert) Then
                    Hilfswert += 1
                    Stats = "Anzahl=" & Hilfswert.ToString
                End If
                Anzahl = True
            ElseIf Funktion = "Decrease" And Stats.StartsWith("Anzahl=") Then
                If Integer.TryParse(Stats.Replace("Anzahl=", ""), Hilfswert) Then
                    Hilfswert -= 1
                    Stats = "Anzahl=" & Hilfswert.ToString
                End If
                Anzahl = True
            ElseIf Funktion = "Enter" And Stats.StartsWith("Anzahl=") Then
                Dim Hilfstring As String = InputBox("Anzahl eingeben", "Anzahl")
                Anzahl = True
                ' An answer that is no whole number, as the empty one from Cancel, keeps the stored
                ' quantity.
                If Integer.TryParse(Hilfstring, Hilfswert) Then
                    Stats = "Anzahl=" & Hilfswert.ToString
                End If
            End If
            DR("Value") = Stats
            DT.Rows.Add(DR)
        Next
        ' If there is no quantity entry, Increase appends "Anzahl=2" and Decrease adds nothing.
        If Funktion = "Increase" And Anzahl = False Then
            DR = DT.NewRow
            DR("Value") = "Anzahl=2"
            DT.Rows.Add(DR)
        ElseIf Funktion = "Enter" And Anzahl = False Then
            Dim Hilfstring As String = InputBox("Anzahl eingeben", "Anzahl")
            If Integer.TryParse(Hilfstring, Hilfswert) Then
                DR = DT.NewRow
                DR("Value") = "Anzahl=" & Hilfswert.ToString
                DT.Rows.Add(DR)
            End If
        End If
        FMain.ZeigeStats(DGWStats, DT)
        ' Any set mode applies the changes and closes the dialog inside Load.
        If Funktion <> "" Then BOk_Click(sender, e)
    End Sub
    Private Sub BAbbrechen_Click(sender As Object, e As EventArgs) Handles BAbbrechen.Click
        Me.Close()
    End Sub
    Private Sub BOk_Click(sender As Object, e As EventArgs) Handles BOk.Click
        myItem.Color = CBColor.Text
        myItem.Name = TBName.Text
        myItem.Type = TBType.Text
        myItem.Comment = TBComment.Text
        myItem.Status = CBStatus.Text
        ' The timestamp changes only when the box is checked, otherwise it keeps its old value.
        If CBTimestamp.Checked Then myItem.Timestamp = Now
        myItem.Stats.Clear()
        For Each DGV_Row As DataGridViewRow In DGWStats.Rows
            ' A null cell is skipped, because Nothing compares equal to "" in VB.
            If DGV_Row.Cells("Value").Value IsNot DBNull.Value AndAlso Not DGV_Row.Cells("Value").Value = "" Then
                myItem.Stats.Add(DGV_Row.Cells("Value").Value)
            End If
        Next
        Me.Close()
    End Sub
End Class
