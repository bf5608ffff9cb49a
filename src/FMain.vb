' Acts as the main window that restores saved window and option settings on load, loads the item,
' status, breakpoint and affix data, and fills the status combo box from that data. On closing, it
' writes the same settings back and closes the shop form if one is open. The fields
' originalColorDepth and cd link CheckColorDepth to FormClosing: a screen switch to 16 bits is
' recorded in them, and FormClosing then switches the screen back.
Imports System.Xml
Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FMain
    Inherits System.Windows.Forms.Form

    Const maxLevZahl As Short = 10
    Const BLANKWIDTH As Byte = 6 'Breite für Leerzeichen
    Public XMlFileName As String
    Private Buchstaben As New List(Of sBuchstabe)
    Public BaseItems As New List(Of clsBaseItem)
    Public SetAndUniqueItems As New List(Of clsSetAndUniqueItem)
    Public RWItems As New List(Of clsRWItem)
    Public ItemStatus As New List(Of String)
    Public LLPvPBreakpoints As New List(Of String)
    Public WithEvents frmItemStats As New FItemStats
    ''' <summary>
    ''' Stays 0 until CheckColorDepth records the depth it is about to replace, so FormClosing
    ''' treats a nonzero value as "the depth was changed and must be restored".
    ''' </summary>
    Dim originalColorDepth As Integer
    ''' <summary>
    ''' Created only on the Yes path of CheckColorDepth, together with setting originalColorDepth,
    ''' so it is never Nothing when FormClosing uses it.
    ''' </summary>
    Dim cd As ClassDisplay
    Public Skin As String = ""
    Public RMSGs As New List(Of clsRareMagicSubGroups)
    Public FehlerFinden As Boolean = False
    Public Itemfarbe As String = "" 'Um einen Verdachtsitem zu reporten
    Public Vergleichsliste As New List(Of String) 'Zum vergleich von einscannen und auf Bild angezeigter Item
    Public Vergleichselement As String = ""
    Public Gamma As Double
    Public Screentemp As Bitmap 'Bild, welche speicherstand eingescannt wird
    Private Affixe As New List(Of sAffixe)
    Private AdditionalAffixe As New List(Of String)
    Public Devmodus As Boolean = False

    Private components As System.ComponentModel.IContainer

    Friend WithEvents TSBShow As ToolStripButton
    Friend WithEvents TSMIUmlagern As ToolStripMenuItem
    Friend WithEvents TSBUmlagern As ToolStripButton
    Friend WithEvents TSMIShop As ToolStripMenuItem
    Friend WithEvents TSMIFMS As ToolStripMenuItem
    Friend WithEvents TSBScanExtras As ToolStripButton
    Friend WithEvents CBStatus As ComboBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents LStatus As Label
    Friend WithEvents TSMIAnzahlEingeben As ToolStripMenuItem
    Friend WithEvents TSMIAnzahlInc As ToolStripMenuItem
    Friend WithEvents TSMIAnzahlDec As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents KeysUndRunenZählenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RunenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents KeysOrganeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PerfekteEdelsteineToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MuliScannenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMIDev As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WörterExtraierenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TestscanAusDateiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TestseiteGenerierenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SNIPToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TpyauswahlToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FastpixTestToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GößerGleichTestToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ShowPicToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents XMLVonRessourceToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BildanpassungToolStripMenuItem As ToolStripMenuItem

    Private Declare Function GetAsyncKeyState Lib "user32.dll" (ByVal nVirtKey As Integer) As Short
    Private Declare Sub keybd_event Lib "user32" (ByVal bVk As Byte, ByVal bScan As Byte, ByVal dwFlags As Integer, ByVal dwExtraInfo As Integer)

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub FMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Devmodus defaults to False and nothing in Load sets it before this check, so the
        ' developer menu is hidden unless the field is set beforehand.
        If Devmodus = False Then
            TSMIDev.Visible = False
        End If

        MuliScannenToolStripMenuItem.Visible = False

        ' Upgrade brings over values saved by the previous application version, and setting
        ' Upgraded then saving keeps this from running again until the settings are reset to
        ' defaults.
        If My.Settings.Upgraded = False Then 'Settings.Sichern kopiert nur bis _ und bei neuem Kompilieren von DB in Anwendungsdaten kopiert
            My.Settings.Upgrade()
            My.Settings.Upgraded = True
            My.Settings.Save()
        End If
        Me.Location = My.Settings.Location
        ' Only a negative left or top edge is pulled back to 0; a saved location beyond the right
        ' or bottom screen edge is kept as is.
        If Me.Left < 0 Then
            Me.Left = 0
        End If
        If Me.Top < 0 Then
            Me.Top = 0
        End If
        Me.Size = My.Settings.Size
        SCMain.SplitterDistance = My.Settings.SplitterDistanze
        TSBAutoSave.Checked = My.Settings.AutoSave
        TSBScanExtras.Checked = My.Settings.ScanExtras
        Me.XMlFileName = My.Settings.MuliXMLDatei
        Me.FehlerFinden = My.Settings.FehlerFinden
        Gamma = My.Settings.Gamma
        Console.WriteLine("Gamma aus Speicher: " & Gamma)

        ' The loaders run before the combo box is filled, and LoadItemStatusFromTXT must come
        ' before the loop below because that loop reads ItemStatus.
        LoadItemsFromXML()

        LoadBaseItemsFromXML("D2RItemReader.ItemDB-BI.xml")

        LoadBaseItemsFromXML("D2RItemReader.ItemDB-Misc.xml")

        LoadSetAndUniqueItemsFromXMLRessource()
        LoadRWItemsFromXML()
        LoadMulisToComboBox()
        LoadItemStatusFromTXT()
        LoadLLPvPBreakpointsFromTXT()
        LoadAffixList()
        LoadAdditionalAffixe()

        'Kopfzeile in Lab einstellen
        Dim dt As DataTable = New DataTable()
        ' ZeigeStats receives an empty table that has a single string column named Value.
        dt.Columns.Add("Value", GetType(String))
        ZeigeStats(DGWStats, dt)

        LoadRareMagicSubGroups()


        ' The blank first entry gives the combo box a "no status" choice ahead of the loaded ones.
        CBStatus.Items.Add("")

        For Each status As String In ItemStatus
            ' Replace removes every "_0" and "_1" anywhere in the text, not just a suffix; for
            ' example "Keep_1 " becomes "Keep" after Trim, but "A_10" becomes "A0".
            status = status.Replace("_0", "")
            status = status.Replace("_1", "")
            CBStatus.Items.Add(status.Trim)
        Next

    End Sub

    Private Sub FMain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        'Speichere AppSettings
        My.Settings.Location = Me.Location
        My.Settings.Size = Me.Size
        My.Settings.SplitterDistanze = SCMain.SplitterDistance
        My.Settings.AutoSave = TSBAutoSave.Checked
        My.Settings.ScanExtras = TSBScanExtras.Checked
        My.Settings.FehlerFinden = FehlerFinden
        My.Settings.Gamma = Gamma
        ' Settings are saved before the shop form closes and the screen is restored, so they
        ' persist even if one of those steps fails.
        My.Settings.Save()

        If frmShop IsNot Nothing Then frmShop.Close()
        ' The Integer is used as a condition, so any nonzero recorded depth counts as True and the
        ' depth is restored at the primary screen's current size.
        If originalColorDepth Then cd.ChangeRes(Screen.PrimaryScreen.Bounds.Size, originalColorDepth)


    End Sub


    ''' <summary>
    ''' Returns True only when the primary screen already runs at 16 bits per pixel. Declining and
    ''' switching both return False, so the caller does not scan in the same call. It has no
    ''' declared type, so the Boolean comes back as Object.
    ''' </summary>
    Private Function CheckColorDepth()

        ' Any depth other than 16, whether higher or lower, leads to the prompt.
        If Screen.PrimaryScreen.BitsPerPixel <> 16 Then
            Me.Focus()
            If MsgBox("Die Farbtiefe ist zur Zeit nicht auf 16bit sondern " & Screen.PrimaryScreen.BitsPerPixel & "bit eingestellt. Wollen sie die Auflösung ändern, um Items einscannen zu können?", MsgBoxStyle.YesNo, "Achtung!") = MsgBoxResult.Yes Then
                ' The old depth is stored before the switch, because afterwards BitsPerPixel would
                ' already report 16.
                originalColorDepth = Screen.PrimaryScreen.BitsPerPixel
                cd = New ClassDisplay(Screen.PrimaryScreen.DeviceName)
                cd.ChangeRes(Screen.PrimaryScreen.Bounds.Size, 16)
                ' Returns False even after a successful switch, so the caller only scans when it
                ' calls again and the screen already reports 16 bits.
                Return False
            Else
                Return False
            End If
        Else
            Return True
        End If

    End Function

End Class
