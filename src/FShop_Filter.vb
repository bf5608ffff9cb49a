''' <summary>
''' Filtert die Liste "Verfügbare Items" im offenen Shop-Fenster nach Name, Farbe oder Muli.
''' </summary>
Public Class FShop_Filter

    Private Sub TBFilter_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TBFilter.TextChanged
        Filtern(TBFilter.Text)
    End Sub

    ''' <summary>
    ''' Beim Schließen wird der Filter aufgehoben, damit keine Zeilen versteckt bleiben.
    ''' </summary>
    Private Sub FShop_Filter_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Filtern("")
    End Sub

    ''' <summary>
    ''' Blendet die Zeilen aus, deren Name, Farbe und Muli den Text nicht enthalten (ohne Groß-/
    ''' Kleinschreibung); ein leerer Text zeigt alle Zeilen.
    ''' </summary>
    Friend Sub Filtern(ByVal Filtertext As String)
        If FShop.frmShop Is Nothing OrElse FShop.frmShop.IsDisposed Then Exit Sub
        Dim frmItems As FShop_VerfuegbareItems = CType(FShop.frmShop.GetForm(GetType(FShop_VerfuegbareItems)), FShop_VerfuegbareItems)
        If frmItems Is Nothing Then Exit Sub
        Dim DGV As DataGridView = frmItems.DGVVerfuegbareItems
        Dim Suchtext As String = Filtertext.ToLower
        ' Die aktuelle Zeile lässt sich nicht ausblenden, und versteckte Zeilen sollen nicht
        ' ausgewählt bleiben.
        DGV.CurrentCell = Nothing
        DGV.ClearSelection()
        For Each Row As DataGridViewRow In DGV.Rows
            Row.Visible = Suchtext = "" _
                OrElse CStr(Row.Cells("Name").Value).ToLower.Contains(Suchtext) _
                OrElse CStr(Row.Cells("Color").Value).ToLower.Contains(Suchtext) _
                OrElse CStr(Row.Cells("Muli").Value).ToLower.Contains(Suchtext)
        Next
    End Sub

End Class
