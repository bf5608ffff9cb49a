''' <summary>
''' Modal dialog that moves a set of items to one Muli chosen from a given list. Umlagern shows the
''' dialog, then saves and reloads the main form's data.
''' </summary>
Public Class FUmlagern

    Private myItems As List(Of clsItem)
    Private myMulis As List(Of String)

    ' Initialiesierungsroutine
    Public Sub New(ByVal Items As List(Of clsItem), ByVal Mulis As List(Of String))
        ' Der Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        myItems = Items
        myMulis = Mulis
    End Sub

    Public Shared Sub Umlagern(ByVal frmMain As FMain, ByVal Items As List(Of clsItem), ByVal Mulis As List(Of String))
        Dim FU As New FUmlagern(Items, Mulis)
        FU.ShowDialog()
        FU.Dispose()
        ' This runs after the dialog closes, whether it was confirmed or cancelled.
        frmMain.WriteItemsToXML()
        frmMain.LoadMuliItems()
        frmMain.LoadMulisToComboBox()
    End Sub

    ' Abbrechen
    Private Sub BAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BAbbrechen.Click
        Close()
    End Sub

    ' Formular anzeigen
    Private Sub FUmlagern_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        CBMuli.Items.Clear()
        For Each s As String In myMulis
            CBMuli.Items.Add(s)
        Next s
        ' Preselects the first item's Muli, so the item list must not be empty.
        CBMuli.Text = myItems(0).Muli
    End Sub

    ' Bestätigen
    Private Sub BOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BOk.Click
        For Each _Item As clsItem In myItems
            ' Every item receives the combo box's current text. Nothing is saved here, because
            ' Umlagern writes the XML afterwards.
            _Item.Muli = CBMuli.Text
        Next _Item
        Close()
    End Sub

End Class
