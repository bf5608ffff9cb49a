' Options dialog that shows the stored settings on load and writes them back only when OK is
' pressed. Cancel closes without saving, although picking a file already changes the main form. A
' new shortcut is captured in two steps: the button switches on capture mode, and the next form
' KeyDown stores the key in a field until OK. After saving, the item list is cleared and the main
' form reloads items and mulis from the chosen XML file.
Imports System.ComponentModel
Public Class FOptionen
    Private myfrmMain As FMain
    Private myShortCut As Short
    ''' <summary>
    ''' True only between the shortcut button click and the next key press.
    ''' </summary>
    Private myChangeShortCut As Boolean = False

    Private Declare Function GetKeyNameText& Lib "user32" Alias "GetKeyNameTextA" (ByVal lParam As _
        UInteger, ByVal lpBuffer As System.Text.StringBuilder, ByVal nSize As Integer)
    Private Declare Function MapVirtualKey& Lib "user32" Alias "MapVirtualKeyA" (ByVal wCode As UInteger, _
     ByVal wMapType As Integer)

    Sub New(ByVal frmMain As FMain)
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        myfrmMain = frmMain
    End Sub

    Private Sub FOptionen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TBMuliDatei.Text = My.Settings.MuliXMLDatei
        myShortCut = My.Settings.ShortCut
        CBDebugMode.Checked = FMain.FehlerFinden
        CBOptimiseScanUSR.Checked = My.Settings.OptimiseScanUSR
        CBOptimiseScanAffixes.Checked = My.Settings.OptimiseScanAffixes
        TBShortCut.Text = GetKeyText(My.Settings.ShortCut)
        TB_ScreenRes.Text = My.Settings.ScreenRes.ToString()

        ' Puts the dialog left of the main form, overlapping it by 6 pixels. If that would start
        ' left of the screen edge, it goes on the right side instead. Example: main form at X=100
        ' and dialog width 300 gives -194, so the right side is used.
        If FMain.Location.X - Me.Size.Width + 6 < 0 Then
            Me.SetDesktopLocation(FMain.Location.X + FMain.Size.Width - 6, FMain.Location.Y)
        Else
            Me.SetDesktopLocation(FMain.Location.X - Me.Size.Width + 6, FMain.Location.Y)
        End If

    End Sub

    Private Sub BAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BAbbrechen.Click
        Me.Close()
    End Sub

    Private Sub BOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BOk.Click
        My.Settings.MuliXMLDatei = TBMuliDatei.Text
        My.Settings.ShortCut = myShortCut
        My.Settings.OptimiseScanUSR = CBOptimiseScanUSR.Checked
        My.Settings.OptimiseScanAffixes = CBOptimiseScanAffixes.Checked
        ' The KeyPress filter allows only digits and Backspace, so the scaling is a whole
        ' percentage. An empty box or pasted text that is no number keeps the stored scaling.
        Dim Skalierung As Single
        If Single.TryParse(TB_ScreenRes.Text, Skalierung) Then My.Settings.ScreenRes = Skalierung

        My.Settings.FehlerFinden = CBDebugMode.Checked
        FMain.FehlerFinden = CBDebugMode.Checked

        My.Settings.Save()
        ' Clears the list first so the reload starts empty. The file name is set before loading so
        ' the new file is read.
        clsItem.Items.Clear()
        myfrmMain.XMlFileName = TBMuliDatei.Text
        myfrmMain.LoadItemsFromXML()
        myfrmMain.LoadMulisToComboBox()
        myfrmMain.LoadMuliItems()
        Me.Close()
    End Sub

    Private Sub BSelectMuliDatei_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSelectMuliDatei.Click
        SFDMuliDatei.ShowDialog()
    End Sub

    Private Sub SFDMuliDatei_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SFDMuliDatei.FileOk
        ' The case-insensitive check keeps "Data.XML" unchanged.
        If Not SFDMuliDatei.FileName.ToLower.EndsWith(".xml") Then
            SFDMuliDatei.FileName &= ".xml"
        End If
        TBMuliDatei.Text = SFDMuliDatei.FileName
        ' Takes effect as soon as a file is chosen, before OK.
        clsItem.Items.Clear()
        FMain.XMlFileName = TBMuliDatei.Text
        FMain.CBMuli.Text = Nothing

    End Sub

    Private Sub BShortCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BShortCut.Click
        ' Both stay disabled until the KeyDown handler takes a key.
        BShortCut.Enabled = False
        GBMuliDatei.Enabled = False

        myChangeShortCut = True
        TBShortCut.Text = "Neue Taste drücken ..."
    End Sub

    Private Function GetKeyText(ByVal KeyCode As UInt32) As String
        ' Returns the name of the Keys member, or Nothing when no member has that value.
        Return System.Enum.GetName(GetType(System.Windows.Forms.Keys), KeyCode)
    End Function

    Private Sub FOptionen_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If myChangeShortCut Then
            myChangeShortCut = False
            ' Only the key code is kept, without Shift, Ctrl or Alt.
            myShortCut = e.KeyCode
            TBShortCut.Text = GetKeyText(myShortCut)
            BShortCut.Enabled = True
            GBMuliDatei.Enabled = True
        End If
    End Sub

    Private Sub NurZahlenInSceenRes(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TB_ScreenRes.KeyPress
        ' Character codes 48 to 57 are the digits; setting Handled drops any other character.
        Select Case Asc(e.KeyChar)
            Case 48 To 57 'Alle Zahlen zulassen
            Case 8 'Backspace zulassen
            Case Else : e.Handled = True
        End Select
    End Sub
End Class
