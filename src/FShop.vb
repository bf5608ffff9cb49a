' Hosts the shop editor: a dock panel in MDI document mode that holds the FShop_Shops,
' FShop_VerfuegbareItems and FSuche panels together with per-shop edit, item and script documents.
' It also saves and restores both the shop list and the panel layout. Loading reads the shops into
' the shared clsShop.Shops list before the saved layout is restored, because DeserializeContent
' finds shops in that list by the ID inside each persist string. The file named by fi decides
' which data and layout files are used. Menu items and toolbar buttons share handlers whose check
' marks follow GetForm lookups. Closing writes layout, window placement, the NeuFunktion flag and
' all shops back.
Imports WeifenLuo.WinFormsUI.Docking
Imports System.Xml

Public Class FShop
    ''' <summary>
    ''' The main window passed to the constructor. It is handed on to every panel and script
    ''' document this form creates, so their constructors must accept an FMain. It also anchors the
    ''' default window position in FShop_Load.
    ''' </summary>
    Dim myfrmMain As FMain
    ''' <summary>
    ''' Path of the shop data file that LoadShopsFromXML reads and SaveShopsToXML writes. It starts
    ''' as Shops.xml in the application directory and keeps that value only when fi names mulis.xml.
    ''' Otherwise FShop_Load replaces it with Shops_ plus fi's file name in fi's directory, for
    ''' example Shops_Stock.xml beside Stock.xml. It has to be settled before LoadShopsFromXML runs.
    ''' </summary>
    Dim XMlFileName As String = Application.StartupPath & System.IO.Path.DirectorySeparatorChar & "Shops.xml"
    Public Shared ScriptTextasHTML As String
    ''' <summary>
    ''' File information for the path in FMain.XMlFileName, taken when the form is built. Its name
    ''' selects the shop and layout files, and its directory is where the per-file variants live.
    ''' The name is compared after ToLower, so MULIS.XML counts as mulis.xml.
    ''' </summary>
    Public fi As System.IO.FileInfo
    ''' <summary>
    ''' Shared reference to a shop window, assigned in the constructor.
    ''' </summary>
    Public Shared frmShop As FShop
    ''' <summary>
    ''' Shared switch that enables DateTimePicker. FShop_Load loads it from My.Settings and
    ''' TSMI_NeuFunktion_Click flips it. It is written back to the settings only in
    ''' FShop_FormClosing.
    ''' </summary>
    Public Shared NeuFunktion As Boolean = False


    ''' <summary>
    ''' Creating the FileInfo does not read any file. The shop and layout paths are derived from fi
    ''' later, in FShop_Load, so nothing is loaded until the form's Load event runs.
    ''' </summary>
    Public Sub New(ByVal frmMain As FMain)
        Me.fi = New System.IO.FileInfo(FMain.XMlFileName)
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Me.DPMain.Theme = New EinfachesDockThema() ' vor dem ersten Anzeigen; ohne Thema zeigt das DockPanel nichts
        Me.DPMain.DocumentStyle = DocumentStyle.DockingMdi ' Dokumente als MDI-Kindfenster (ActiveMdiChild, MdiChildren); 3.x gibt DockingWindow vor
        Me.myfrmMain = frmMain
        ' Every construction overwrites this shared reference, so with several shop windows it
        ' names the one built last.
        FShop.frmShop = Me
    End Sub

#Region "Form"

    ''' <summary>
    ''' Persists everything the form owns, in this order: the dock layout, then window placement and
    ''' the NeuFunktion flag in My.Settings, then the full shop list. The layout path follows the
    ''' same rule FShop_Load uses to read it, so the two must be changed together. The layout is
    ''' written before the auto-hide panels are hidden further down.
    ''' </summary>
    Private Sub FShop_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Example: fi named Stock.xml in a data folder gives ShopLayout_Stock.xml in that folder,
        ' while fi named mulis.xml gives ShopLayout.xml in the application directory.
        If Me.fi.Name.ToLower <> "mulis.xml" Then
            DPMain.SaveAsXml(fi.DirectoryName & System.IO.Path.DirectorySeparatorChar & "ShopLayout_" & fi.Name)
        Else
            DPMain.SaveAsXml(Application.StartupPath & System.IO.Path.DirectorySeparatorChar & "ShopLayout.xml")
        End If
        ' Bounds are stored only in the Normal state. Closing while maximized or minimized
        ' therefore keeps whatever normal bounds were stored before, instead of the maximized or
        ' minimized ones.
        If Me.WindowState = FormWindowState.Normal Then
            My.Settings.ShopLocation = New System.Drawing.Point(Me.Left, Me.Top)
            My.Settings.ShopSize = New System.Drawing.Size(Me.Width, Me.Height)
        End If
        ' The state is stored as its numeric value in a Short. FShop_Load treats -1 as nothing
        ' stored and casts any other value straight back to FormWindowState.
        My.Settings.ShopWindowState = CShort(Me.WindowState)
        My.Settings.NeuFunktion = NeuFunktion
        My.Settings.Save()
        ' Every close rewrites the whole shop file from clsShop.Shops, whether or not anything
        ' changed. It may show one message box per shop without a Name before the form goes away.
        SaveShopsToXML()

        ' For each pane, only the first control whose direct base type is named DockContent is
        ' examined. An auto-hide content is hidden; any other content leaves the pane as it is. In
        ' both cases Exit For moves on to the next pane.
        For Each pane As DockPane In Me.DPMain.Panes
            For Each ctl As Control In pane.Controls
                ' The test compares type names. It matches classes deriving directly from a class
                ' named DockContent, but not a DockContent itself or classes one level further
                ' down.
                If ctl.GetType.BaseType.Name = GetType(DockContent).Name Then
                    Dim d As DockContent = CType(ctl, DockContent)
                    If Not (d.DockState = DockState.DockBottomAutoHide Or _
                       d.DockState = DockState.DockLeftAutoHide Or _
                       d.DockState = DockState.DockRightAutoHide Or _
                       d.DockState = DockState.DockTopAutoHide) Then
                        ' Exit For leaves only the inner loop over this pane's controls; the outer
                        ' loop carries on with the next pane.
                        Exit For
                    End If
                    ' After Hide, the loop pumps pending window messages with Application.DoEvents
                    ' until the content reports Visible as False, and only then goes to the next
                    ' pane. Other queued events can run meanwhile, inside this closing handler.
                    d.Hide()
                    While d.Visible
                        Application.DoEvents()
                    End While
                    Exit For
                End If
            Next
        Next


        ' The main window is made visible through the type name FMain, not through the myfrmMain
        ' reference held by this form.
        FMain.Visible = True
    End Sub

    ''' <summary>
    ''' Restores state in a fixed order: the NeuFunktion flag, the file paths derived from fi, the
    ''' shop list, the dock layout (or two default panels when no layout file exists), the check
    ''' marks, and finally position, size and window state from My.Settings.
    ''' </summary>
    Private Sub FShop_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.DPMain.BringToFront() ' Mono: sonst liegt der MDI-Client über dem DockPanel
        NeuFunktion = My.Settings.NeuFunktion
        TSMI_NeuFunktion.Checked = NeuFunktion
        ' The date picker is enabled exactly when NeuFunktion is set, the same rule
        ' TSMI_NeuFunktion_Click applies when the flag is toggled.
        If NeuFunktion Then
            DateTimePicker.Enabled = True
        Else
            DateTimePicker.Enabled = False
        End If

        ' strPath defaults to the shared layout file used with mulis.xml. For any other file name,
        ' both the layout path and XMlFileName switch to files prefixed ShopLayout_ and Shops_ in
        ' fi's directory. FShop_FormClosing builds the same layout path when saving.
        Dim strPath As String
        strPath = Application.StartupPath & System.IO.Path.DirectorySeparatorChar & "ShopLayout.xml"
        If Me.fi.Name.ToLower <> "mulis.xml" Then
            strPath = fi.DirectoryName & System.IO.Path.DirectorySeparatorChar & "ShopLayout_" & fi.Name
            Me.XMlFileName = fi.DirectoryName & System.IO.Path.DirectorySeparatorChar & "Shops_" & fi.Name
        End If
        ' The shops must be loaded before the layout. DeserializeContent matches the shop IDs
        ' stored in persist strings against clsShop.Shops, and a document whose ID is not found
        ' there is rebuilt with Nothing as its shop.
        LoadShopsFromXML()
        If System.IO.File.Exists(strPath) Then
            ' LoadFromXml calls DeserializeContent once for each stored persist string, to create
            ' the content that goes into the saved position.
            Me.DPMain.LoadFromXml(strPath, AddressOf DeserializeContent)
        Else
            ' Without a saved layout, the items panel and then the shops panel open docked on the
            ' right; the search panel stays closed.
            ShowVerfuegbareItems(True)
            ShowShops(True)
        End If
        ' Check marks are derived from whether each panel actually exists after loading, so a
        ' restored layout and the menus agree. Each toolbar button copies its menu item's state.
        ShopsToolStripMenuItem.Checked = Not (GetForm(GetType(FShop_Shops)) Is Nothing)
        TSBShops.Checked = ShopsToolStripMenuItem.Checked
        VerfügbareItemsToolStripMenuItem.Checked = Not (GetForm(GetType(FShop_VerfuegbareItems)) Is Nothing)
        TSBVerfuegbareItems.Checked = VerfügbareItemsToolStripMenuItem.Checked
        SucheToolStripMenuItem.Checked = Not (GetForm(GetType(FSuche)) Is Nothing)
        TSBSuche.Checked = SucheToolStripMenuItem.Checked

        ' A saved location of 0,0 counts as nothing stored. The window then opens beside the main
        ' window, level with its top: on its right where the working area has room for it, else
        ' on the side with more room.
        If My.Settings.ShopLocation.X = 0 And My.Settings.ShopLocation.Y = 0 Then
            ' RaumRechts is the free width between the main window's right edge and the right edge
            ' of the primary screen's working area. Example: a working area 1920 wide and a main
            ' window at Left 1000 with Width 700 give 220. For a 600-wide shop window, 220 is
            ' below 600 and below 1000, so the else branch sets Left to 1000 - 600 = 400, left of
            ' the main window.
            Dim RaumRechts As Integer = My.Computer.Screen.WorkingArea.Width - (myfrmMain.Left + myfrmMain.Width)
            ' The right side wins when the shop window fits there, or when there is more room on
            ' the right than on the left; myfrmMain.Left is the room on the left.
            If RaumRechts >= Me.Width OrElse RaumRechts > myfrmMain.Left Then
                Me.Left = myfrmMain.Left + myfrmMain.Width
            Else
                Me.Left = myfrmMain.Left - Me.Width
            End If
            Me.Top = myfrmMain.Top
        Else
            Me.Left = My.Settings.ShopLocation.X
            Me.Top = My.Settings.ShopLocation.Y
        End If
        ' A stored size of 0 by 0 counts as nothing stored and keeps the designer size. This runs
        ' after the placement above, so a default position is computed from the designer width,
        ' not from a stored width.
        If Not (My.Settings.ShopSize.Width = 0 And My.Settings.ShopSize.Height = 0) Then
            Me.Width = My.Settings.ShopSize.Width
            Me.Height = My.Settings.ShopSize.Height
        End If
        ' -1 means no stored state; any other value is cast directly to FormWindowState.
        If My.Settings.ShopWindowState <> -1 Then
            Me.WindowState = CType(My.Settings.ShopWindowState, FormWindowState)
        End If
    End Sub

#End Region

#Region "MenuItem"

#Region "Datei"

    ''' <summary>
    ''' Closing through the menu runs FShop_FormClosing like any other close, so everything is saved
    ''' and the main window is shown again.
    ''' </summary>
    Private Sub SchließenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SchließenToolStripMenuItem.Click
        Me.Close()
    End Sub

#End Region

#Region "Ansicht"

    ''' <summary>
    ''' The menu check mark is flipped first and then drives both the toolbar button and ShowShops,
    ''' which opens or closes the panel to match. The available-items and search entries below
    ''' follow the same pattern.
    ''' </summary>
    Private Sub ShopsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShopsToolStripMenuItem.Click
        ShopsToolStripMenuItem.Checked = Not ShopsToolStripMenuItem.Checked
        TSBShops.Checked = ShopsToolStripMenuItem.Checked
        ShowShops(ShopsToolStripMenuItem.Checked)
    End Sub

    Private Sub VerfügbareItemsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VerfügbareItemsToolStripMenuItem.Click
        VerfügbareItemsToolStripMenuItem.Checked = Not VerfügbareItemsToolStripMenuItem.Checked
        TSBVerfuegbareItems.Checked = VerfügbareItemsToolStripMenuItem.Checked
        ShowVerfuegbareItems(VerfügbareItemsToolStripMenuItem.Checked)
    End Sub


    Private Sub SucheToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SucheToolStripMenuItem.Click
        SucheToolStripMenuItem.Checked = Not SucheToolStripMenuItem.Checked
        TSBSuche.Checked = SucheToolStripMenuItem.Checked
        ShowSuche(SucheToolStripMenuItem.Checked)
    End Sub

    ''' <summary>
    ''' Unlike the other panels, the filter window is shown through its type name and without DPMain
    ''' being passed, so this call does not place it into the shop window's dock panel.
    ''' </summary>
    Private Sub FilterToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FilterToolStripMenuItem.Click
        FShop_Filter.Show()
    End Sub

#End Region

#End Region

#Region "Toolbar"

    ''' <summary>
    ''' Opens an edit document for a shop that does not exist yet: the editor receives Nothing as
    ''' its shop.
    ''' </summary>
    Private Sub NeuerShopToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NeuerShopToolStripMenuItem.Click
        Dim frmNeuerShop As New FShop_Shop_Edit(Nothing)

        ' As a Document, and with the DockingMdi style set in the constructor, the editor becomes
        ' an MDI child. That lets SpeichernToolStripMenuItem_Click reach it through
        ' ActiveMdiChild.
        frmNeuerShop.Show(Me.DPMain, WeifenLuo.WinFormsUI.Docking.DockState.Document)
    End Sub

    ''' <summary>
    ''' Saves only the active MDI child, and only when its type name is FShop_Shop_Edit; any other
    ''' active document is ignored. After the editor's own Save, the whole shop list is written to
    ''' XMlFileName.
    ''' </summary>
    Private Sub SpeichernToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeichernToolStripMenuItem.Click
        If Not (Me.ActiveMdiChild Is Nothing) Then
            ' The match is on the bare type name, so the cast below assumes that any MDI child
            ' with that name is an FShop_Shop_Edit.
            Select Case Me.ActiveMdiChild.GetType.Name
                Case "FShop_Shop_Edit"
                    CType(Me.ActiveMdiChild, FShop_Shop_Edit).Save()
                    SaveShopsToXML()
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Saves every open document whose tab text ends with an asterisk, first among the pane
    ''' controls and then among the MDI children, and finally rewrites the shop file. Save is called
    ''' late-bound through CObj. Each such content must expose a public parameterless Save method,
    ''' or a MissingMemberException is thrown at run time.
    ''' </summary>
    Private Sub AllesSpeichernToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllesSpeichernToolStripMenuItem.Click
        Dim frmChild As WeifenLuo.WinFormsUI.Docking.DockContent = Nothing
        For Each pane As DockPane In Me.DPMain.Panes
            For Each ctrl As Control In pane.Controls
                ' As in FShop_FormClosing, only controls whose direct base type is named
                ' DockContent are considered; other controls in the pane are skipped.
                If ctrl.GetType.BaseType.Name = GetType(DockContent).Name Then
                    frmChild = CType(ctrl, DockContent)
                    If frmChild.TabText.EndsWith("*") Then
                        CObj(frmChild).Save()
                    End If
                End If
            Next
        Next
        ' This loop reuses frmChild, typed as DockContent, so every MDI child of this form is
        ' expected to be a DockContent. The asterisk test is the same as above.
        For Each frmChild In Me.MdiChildren
            If frmChild.TabText.EndsWith("*") Then
                CObj(frmChild).Save()
            End If
        Next
        ' This runs even when no document was marked, so the shop file is rewritten on every Save
        ' All.
        SaveShopsToXML()
    End Sub

    ''' <summary>
    ''' The toolbar buttons forward to the matching menu handlers with fresh EventArgs. Menu and
    ''' toolbar therefore share one code path and one set of check marks.
    ''' </summary>
    Private Sub TSBNewShop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSBNewShop.Click
        NeuerShopToolStripMenuItem_Click(sender, New System.EventArgs)
    End Sub

    Private Sub TSBSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSBSave.Click
        SpeichernToolStripMenuItem_Click(sender, New System.EventArgs)
    End Sub

    Private Sub TSBSaveAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSBSaveAll.Click
        AllesSpeichernToolStripMenuItem_Click(sender, New System.EventArgs)
    End Sub

    Private Sub TSBShops_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSBShops.Click
        ShopsToolStripMenuItem_Click(sender, New System.EventArgs)
    End Sub

    Private Sub TSBVerfuegbareItems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSBVerfuegbareItems.Click
        VerfügbareItemsToolStripMenuItem_Click(sender, New System.EventArgs)
    End Sub
    Private Sub TSBSuche_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSBSuche.Click
        SucheToolStripMenuItem_Click(sender, New System.EventArgs)
    End Sub


    Private Sub TSBFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSBFilter.Click
        FilterToolStripMenuItem_Click(sender, New System.EventArgs)
    End Sub

#End Region

#Region "Funktionen"

#Region "neu"

    ''' <summary>
    ''' Toggles the flag through the menu check mark and enables or disables DateTimePicker to
    ''' match. The new value reaches My.Settings only in FShop_FormClosing.
    ''' </summary>
    Private Sub TSMI_NeuFunktion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMI_NeuFunktion.Click
        Me.TSMI_NeuFunktion.Checked = Not Me.TSMI_NeuFunktion.Checked
        NeuFunktion = Me.TSMI_NeuFunktion.Checked
        If NeuFunktion Then
            DateTimePicker.Enabled = True
        Else
            DateTimePicker.Enabled = False
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Opens or closes the available-items panel to match show. GetForm finds an existing instance
    ''' by type name, and a new one is created only when none exists. Repeated calls with True
    ''' therefore add no second panel, and False on a missing panel does nothing.
    ''' </summary>
    Private Sub ShowVerfuegbareItems(ByVal show As Boolean)
        Dim frmVerfÜgbareItems As FShop_VerfuegbareItems = Nothing
        frmVerfÜgbareItems = CType(GetForm(GetType(FShop_VerfuegbareItems)), FShop_VerfuegbareItems)

        If show And (frmVerfÜgbareItems Is Nothing) Then
            ' The constructor receives myfrmMain, the same single argument DeserializeContent
            ' passes when it restores this type from a layout file.
            frmVerfÜgbareItems = New FShop_VerfuegbareItems(myfrmMain)
            frmVerfÜgbareItems.Show(Me.DPMain, WeifenLuo.WinFormsUI.Docking.DockState.DockRight)
        ElseIf Not show And Not (frmVerfÜgbareItems Is Nothing) Then
            frmVerfÜgbareItems.Close()
        End If
    End Sub

    ''' <summary>
    ''' Same open-or-close logic for the shops panel, which also docks on the right.
    ''' </summary>
    Private Sub ShowShops(ByVal show As Boolean)
        Dim frmShops As FShop_Shops = Nothing
        frmShops = CType(GetForm(GetType(FShop_Shops)), FShop_Shops)

        If show And (frmShops Is Nothing) Then
            frmShops = New FShop_Shops(myfrmMain)
            frmShops.Show(Me.DPMain, WeifenLuo.WinFormsUI.Docking.DockState.DockRight)
        ElseIf Not show And Not (frmShops Is Nothing) Then
            frmShops.Close()
        End If
    End Sub

    ''' <summary>
    ''' Same open-or-close logic for the search panel.
    ''' </summary>
    Private Sub ShowSuche(ByVal show As Boolean)
        Dim frmSuche As FSuche = Nothing
        frmSuche = CType(GetForm(GetType(FSuche)), FSuche)

        If show And (frmSuche Is Nothing) Then
            frmSuche = New FSuche(myfrmMain)
            ' The search panel docks as an auto-hide strip at the bottom. FShop_FormClosing hides
            ' contents in auto-hide states before the form goes away.
            frmSuche.Show(Me.DPMain, DockState.DockBottomAutoHide)
        ElseIf Not show And Not (frmSuche Is Nothing) Then
            frmSuche.Close()
        End If
    End Sub

    ''' <summary>
    ''' Turns a persist string from the saved layout back into dock content. The three panels are
    ''' matched by full type name and built with myfrmMain. Item, edit and script documents use a
    ''' persist string made of full type name, underscore and shop ID; the part after the last
    ''' underscore is the ID and the part before it names the type. Any other string is taken as a
    ''' type name and created with no arguments.
    ''' </summary>
    Private Function DeserializeContent(ByVal typeName As String) As WeifenLuo.WinFormsUI.Docking.IDockContent


        Select Case typeName
            ' These constructors take one argument, the main window, which matches how ShowShops,
            ' ShowVerfuegbareItems and ShowSuche create the same panels.
            Case GetType(FShop_VerfuegbareItems).FullName, GetType(FSuche).FullName, GetType(FShop_Shops).FullName
                Return CType(Activator.CreateInstance(Me.GetType.Assembly.GetType(typeName), New Object() {myfrmMain}), WeifenLuo.WinFormsUI.Docking.IDockContent)
            Case Else
                ' StartsWith is needed because the shop ID is appended. Example: for a string
                ' ending in FShop_Shop_Edit_12, LastIndexOf finds the underscore before 12, so 12
                ' is the ID and the text up to FShop_Shop_Edit names the type. The underscores
                ' inside the type name do not matter because only the last one counts.
                If typeName.StartsWith(GetType(FShop_Items).FullName) _
                    Or typeName.StartsWith(GetType(FShop_Shop_Edit).FullName) Then
                    ' Each shop is compared with CDbl of the ID suffix. A suffix that is not
                    ' numeric makes CDbl throw an InvalidCastException.
                    For Each s As clsShop In clsShop.Shops
                        If s.ID = CDbl(typeName.Substring(typeName.LastIndexOf("_") + 1)) Then
                            ' Item and edit documents take the matching clsShop as their only
                            ' constructor argument.
                            Return CType(Activator.CreateInstance(Me.GetType.Assembly.GetType(typeName.Substring(0, typeName.LastIndexOf("_"))), New Object() {s}), WeifenLuo.WinFormsUI.Docking.IDockContent)
                        End If
                    Next
                    ' No shop with that ID is in clsShop.Shops, for example because SaveShopsToXML
                    ' left a shop without Name out of the file. The document is still created,
                    ' with Nothing as its shop.
                    Return CType(Activator.CreateInstance(Me.GetType.Assembly.GetType(typeName.Substring(0, typeName.LastIndexOf("_"))), New Object() {Nothing}), WeifenLuo.WinFormsUI.Docking.IDockContent)
                ElseIf typeName.StartsWith(GetType(FShop_Script).FullName) Then
                    For Each s As clsShop In clsShop.Shops
                        If s.ID = CDbl(typeName.Substring(typeName.LastIndexOf("_") + 1)) Then
                            ' The type name is again everything before the last underscore.
                            Return CType(Activator.CreateInstance(Me.GetType.Assembly.GetType(typeName.Substring(0, typeName.LastIndexOf("_"))), New Object() {myfrmMain, s}), WeifenLuo.WinFormsUI.Docking.IDockContent)
                        End If
                    Next
                    ' Without a matching shop, the script document is created with Nothing as its
                    ' shop.
                    Return CType(Activator.CreateInstance(Me.GetType.Assembly.GetType(typeName.Substring(0, typeName.LastIndexOf("_"))), New Object() {myfrmMain, Nothing}), WeifenLuo.WinFormsUI.Docking.IDockContent)
                Else
                    ' Fallback for any other persist string. Assembly.GetType looks the name up in
                    ' this form's assembly, and Activator.CreateInstance needs a public
                    ' parameterless constructor on that type.
                    Return CType(Activator.CreateInstance(Me.GetType.Assembly.GetType(typeName)), WeifenLuo.WinFormsUI.Docking.IDockContent)
                End If

        End Select
    End Function

    ''' <summary>
    ''' Rewrites XMlFileName from scratch with every shop in clsShop.Shops. Per shop it writes the
    ''' plain fields as attributes, then a Colors block, a Layout block and an Items list of item
    ''' IDs. LoadShopsFromXML reads this exact structure back by element and attribute names, so any
    ''' rename, new field or reordering here must be mirrored there. In particular, ID has to stay
    ''' the first attribute of Shop.
    ''' </summary>
    Public Sub SaveShopsToXML()
        ' A UTF8Encoding made with its default constructor writes no byte order mark.
        Dim utf8 As New System.Text.UTF8Encoding
        ' XmlTextWriter creates or truncates the file when it is constructed, so the previous
        ' contents are gone before the first shop is written.
        Dim xmlWrt As New XmlTextWriter(Me.XMlFileName, utf8)
        xmlWrt.Formatting = Formatting.Indented
        xmlWrt.Indentation = 4

        xmlWrt.WriteStartDocument()
        ' Shops is the single root element; it is closed after the loop.
        xmlWrt.WriteStartElement("Shops")
        For Each s As clsShop In clsShop.Shops
            ' In Visual Basic, comparing a string with Nothing treats Nothing as an empty string.
            ' A shop whose Name is Nothing or empty is therefore left out of the file and
            ' announced by a message box, one box per such shop.
            If s.Name <> Nothing Then
                xmlWrt.WriteStartElement("Shop")
                ' Values that are not strings are converted to text implicitly here. The reader
                ' turns them back through the clsShop constructor, CDbl, CInt and CBool.
                xmlWrt.WriteAttributeString("ID", s.ID)
                xmlWrt.WriteAttributeString("Name", s.Name)
                xmlWrt.WriteAttributeString("Bezeichnung", s.Bezeichnung)
                xmlWrt.WriteAttributeString("Anhang", s.Anhang)
                xmlWrt.WriteAttributeString("Einleitung", s.Einleitung)
                xmlWrt.WriteAttributeString("Timestamp", s.Timestamp)
                xmlWrt.WriteAttributeString("InhaltE1", s.InhaltE1)
                xmlWrt.WriteAttributeString("InhaltE2", s.InhaltE2)
                xmlWrt.WriteAttributeString("Kategorie", s.Kategorie)


                ''''colors
                xmlWrt.WriteStartElement("Colors")

                ' Uniques
                xmlWrt.WriteStartElement("Uniques")

                ' Each color is stored as separate R, G and B attributes with no alpha channel.
                ' The reader rebuilds colors with Color.FromArgb from three components, which
                ' gives full opacity.
                xmlWrt.WriteStartElement("Name")
                xmlWrt.WriteAttributeString("R", s.Colors.Uniques.Name.R)
                xmlWrt.WriteAttributeString("G", s.Colors.Uniques.Name.G)
                xmlWrt.WriteAttributeString("B", s.Colors.Uniques.Name.B)
                xmlWrt.WriteEndElement()
                xmlWrt.WriteStartElement("Type")
                xmlWrt.WriteAttributeString("R", s.Colors.Uniques.Type.R)
                xmlWrt.WriteAttributeString("G", s.Colors.Uniques.Type.G)
                xmlWrt.WriteAttributeString("B", s.Colors.Uniques.Type.B)
                xmlWrt.WriteEndElement()
                xmlWrt.WriteStartElement("Stats")
                xmlWrt.WriteAttributeString("R", s.Colors.Uniques.Stats.R)
                xmlWrt.WriteAttributeString("G", s.Colors.Uniques.Stats.G)
                xmlWrt.WriteAttributeString("B", s.Colors.Uniques.Stats.B)
                xmlWrt.WriteEndElement()
                xmlWrt.WriteStartElement("Muli")
                xmlWrt.WriteAttributeString("R", s.Colors.Uniques.Muli.R)
                xmlWrt.WriteAttributeString("G", s.Colors.Uniques.Muli.G)
                xmlWrt.WriteAttributeString("B", s.Colors.Uniques.Muli.B)
                xmlWrt.WriteEndElement()

                xmlWrt.WriteEndElement()
                ' END - Uniques

                ' Sets
                xmlWrt.WriteStartElement("Sets")

                ' Sets, Rares, Magics, Graue, Weisse and Crafted repeat the Uniques block: the
                ' children Name, Type, Stats and Muli, each with R, G and B. The reader has one
                ' branch per group and per child, so a new group needs changes in both places.
                xmlWrt.WriteStartElement("Name")
                xmlWrt.WriteAttributeString("R", s.Colors.Sets.Name.R)
                xmlWrt.WriteAttributeString("G", s.Colors.Sets.Name.G)
                xmlWrt.WriteAttributeString("B", s.Colors.Sets.Name.B)
                xmlWrt.WriteEndElement()
                xmlWrt.WriteStartElement("Type")
                xmlWrt.WriteAttributeString("R", s.Colors.Sets.Type.R)
                xmlWrt.WriteAttributeString("G", s.Colors.Sets.Type.G)
                xmlWrt.WriteAttributeString("B", s.Colors.Sets.Type.B)
                xmlWrt.WriteEndElement()
                xmlWrt.WriteStartElement("Stats")
                xmlWrt.WriteAttributeString("R", s.Colors.Sets.Stats.R)
                xmlWrt.WriteAttributeString("G", s.Colors.Sets.Stats.G)
                xmlWrt.WriteAttributeString("B", s.Colors.Sets.Stats.B)
                xmlWrt.WriteEndElement()
                xmlWrt.WriteStartElement("Muli")
                xmlWrt.WriteAttributeString("R", s.Colors.Sets.Muli.R)
                xmlWrt.WriteAttributeString("G", s.Colors.Sets.Muli.G)
                xmlWrt.WriteAttributeString("B", s.Colors.Sets.Muli.B)
                xmlWrt.WriteEndElement()

                xmlWrt.WriteEndElement()
                ' END - Sets


                ' Rares
                xmlWrt.WriteStartElement("Rares")

                xmlWrt.WriteStartElement("Name")
                xmlWrt.WriteAttributeString("R", s.Colors.Rares.Name.R)
                xmlWrt.WriteAttributeString("G", s.Colors.Rares.Name.G)
                xmlWrt.WriteAttributeString("B", s.Colors.Rares.Name.B)
                xmlWrt.WriteEndElement()
                xmlWrt.WriteStartElement("Type")
                xmlWrt.WriteAttributeString("R", s.Colors.Rares.Type.R)
                xmlWrt.WriteAttributeString("G", s.Colors.Rares.Type.G)
                xmlWrt.WriteAttributeString("B", s.Colors.Rares.Type.B)
                xmlWrt.WriteEndElement()
                xmlWrt.WriteStartElement("Stats")
                xmlWrt.WriteAttributeString("R", s.Colors.Rares.Stats.R)
                xmlWrt.WriteAttributeString("G", s.Colors.Rares.Stats.G)
                xmlWrt.WriteAttributeString("B", s.Colors.Rares.Stats.B)
                xmlWrt.WriteEndElement()
                xmlWrt.WriteStartElement("Muli")
                xmlWrt.WriteAttributeString("R", s.Colors.Rares.Muli.R)
                xmlWrt.WriteAttributeString("G", s.Colors.Rares.Muli.G)
                xmlWrt.WriteAttributeString("B", s.Colors.Rares.Muli.B)
                xmlWrt.WriteEndElement()

                xmlWrt.WriteEndElement()
                ' END - Rares

                ' Magics
                xmlWrt.WriteStartElement("Magics")

                xmlWrt.WriteStartElement("Name")
                xmlWrt.WriteAttributeString("R", s.Colors.Magics.Name.R)
                xmlWrt.WriteAttributeString("G", s.Colors.Magics.Name.G)
                xmlWrt.WriteAttributeString("B", s.Colors.Magics.Name.B)
                xmlWrt.WriteEndElement()
                xmlWrt.WriteStartElement("Type")
                xmlWrt.WriteAttributeString("R", s.Colors.Magics.Type.R)
                xmlWrt.WriteAttributeString("G", s.Colors.Magics.Type.G)
                xmlWrt.WriteAttributeString("B", s.Colors.Magics.Type.B)
                xmlWrt.WriteEndElement()
                xmlWrt.WriteStartElement("Stats")
                xmlWrt.WriteAttributeString("R", s.Colors.Magics.Stats.R)
                xmlWrt.WriteAttributeString("G", s.Colors.Magics.Stats.G)
                xmlWrt.WriteAttributeString("B", s.Colors.Magics.Stats.B)
                xmlWrt.WriteEndElement()
                xmlWrt.WriteStartElement("Muli")
                xmlWrt.WriteAttributeString("R", s.Colors.Magics.Muli.R)
                xmlWrt.WriteAttributeString("G", s.Colors.Magics.Muli.G)
                xmlWrt.WriteAttributeString("B", s.Colors.Magics.Muli.B)
                xmlWrt.WriteEndElement()

                xmlWrt.WriteEndElement()
                ' END - Magics


                ' Graue
                xmlWrt.WriteStartElement("Graue")

                xmlWrt.WriteStartElement("Name")
                xmlWrt.WriteAttributeString("R", s.Colors.Graue.Name.R)
                xmlWrt.WriteAttributeString("G", s.Colors.Graue.Name.G)
                xmlWrt.WriteAttributeString("B", s.Colors.Graue.Name.B)
                xmlWrt.WriteEndElement()
                xmlWrt.WriteStartElement("Type")
                xmlWrt.WriteAttributeString("R", s.Colors.Graue.Type.R)
                xmlWrt.WriteAttributeString("G", s.Colors.Graue.Type.G)
                xmlWrt.WriteAttributeString("B", s.Colors.Graue.Type.B)
                xmlWrt.WriteEndElement()
                xmlWrt.WriteStartElement("Stats")
                xmlWrt.WriteAttributeString("R", s.Colors.Graue.Stats.R)
                xmlWrt.WriteAttributeString("G", s.Colors.Graue.Stats.G)
                xmlWrt.WriteAttributeString("B", s.Colors.Graue.Stats.B)
                xmlWrt.WriteEndElement()
                xmlWrt.WriteStartElement("Muli")
                xmlWrt.WriteAttributeString("R", s.Colors.Graue.Muli.R)
                xmlWrt.WriteAttributeString("G", s.Colors.Graue.Muli.G)
                xmlWrt.WriteAttributeString("B", s.Colors.Graue.Muli.B)
                xmlWrt.WriteEndElement()

                xmlWrt.WriteEndElement()
                ' END - Graue


                ' Weisse
                xmlWrt.WriteStartElement("Weisse")
                xmlWrt.WriteStartElement("Name")
                xmlWrt.WriteAttributeString("R", s.Colors.Weisse.Name.R)
                xmlWrt.WriteAttributeString("G", s.Colors.Weisse.Name.G)
                xmlWrt.WriteAttributeString("B", s.Colors.Weisse.Name.B)
                xmlWrt.WriteEndElement()
                xmlWrt.WriteStartElement("Type")
                xmlWrt.WriteAttributeString("R", s.Colors.Weisse.Type.R)
                xmlWrt.WriteAttributeString("G", s.Colors.Weisse.Type.G)
                xmlWrt.WriteAttributeString("B", s.Colors.Weisse.Type.B)
                xmlWrt.WriteEndElement()
                xmlWrt.WriteStartElement("Stats")
                xmlWrt.WriteAttributeString("R", s.Colors.Weisse.Stats.R)
                xmlWrt.WriteAttributeString("G", s.Colors.Weisse.Stats.G)
                xmlWrt.WriteAttributeString("B", s.Colors.Weisse.Stats.B)
                xmlWrt.WriteEndElement()
                xmlWrt.WriteStartElement("Muli")
                xmlWrt.WriteAttributeString("R", s.Colors.Weisse.Muli.R)
                xmlWrt.WriteAttributeString("G", s.Colors.Weisse.Muli.G)
                xmlWrt.WriteAttributeString("B", s.Colors.Weisse.Muli.B)
                xmlWrt.WriteEndElement()

                xmlWrt.WriteEndElement()
                ' END - Weisse


                ' Crafted
                xmlWrt.WriteStartElement("Crafted")

                xmlWrt.WriteStartElement("Name")
                xmlWrt.WriteAttributeString("R", s.Colors.Crafted.Name.R)
                xmlWrt.WriteAttributeString("G", s.Colors.Crafted.Name.G)
                xmlWrt.WriteAttributeString("B", s.Colors.Crafted.Name.B)
                xmlWrt.WriteEndElement()
                xmlWrt.WriteStartElement("Type")
                xmlWrt.WriteAttributeString("R", s.Colors.Crafted.Type.R)
                xmlWrt.WriteAttributeString("G", s.Colors.Crafted.Type.G)
                xmlWrt.WriteAttributeString("B", s.Colors.Crafted.Type.B)
                xmlWrt.WriteEndElement()
                xmlWrt.WriteStartElement("Stats")
                xmlWrt.WriteAttributeString("R", s.Colors.Crafted.Stats.R)
                xmlWrt.WriteAttributeString("G", s.Colors.Crafted.Stats.G)
                xmlWrt.WriteAttributeString("B", s.Colors.Crafted.Stats.B)
                xmlWrt.WriteEndElement()
                xmlWrt.WriteStartElement("Muli")
                xmlWrt.WriteAttributeString("R", s.Colors.Crafted.Muli.R)
                xmlWrt.WriteAttributeString("G", s.Colors.Crafted.Muli.G)
                xmlWrt.WriteAttributeString("B", s.Colors.Crafted.Muli.B)
                xmlWrt.WriteEndElement()

                xmlWrt.WriteEndElement()
                ' END - Crafted

                ' Allgemeine Farben
                xmlWrt.WriteStartElement("Allgemein")

                ' The Allgemein group has different children: Standard, Separatoren and Comment.
                xmlWrt.WriteStartElement("Standard")
                xmlWrt.WriteAttributeString("R", s.Colors.Allgemein.Standard.R)
                xmlWrt.WriteAttributeString("G", s.Colors.Allgemein.Standard.G)
                xmlWrt.WriteAttributeString("B", s.Colors.Allgemein.Standard.B)
                xmlWrt.WriteEndElement()
                ' The element is spelled Separatoren while the property is Seperatoren; the reader
                ' matches the element spelling and stores the value into Seperatoren.
                xmlWrt.WriteStartElement("Separatoren")
                xmlWrt.WriteAttributeString("R", s.Colors.Allgemein.Seperatoren.R)
                xmlWrt.WriteAttributeString("G", s.Colors.Allgemein.Seperatoren.G)
                xmlWrt.WriteAttributeString("B", s.Colors.Allgemein.Seperatoren.B)
                xmlWrt.WriteEndElement()
                xmlWrt.WriteStartElement("Comment")
                xmlWrt.WriteAttributeString("R", s.Colors.Allgemein.Comment.R)
                xmlWrt.WriteAttributeString("G", s.Colors.Allgemein.Comment.G)
                xmlWrt.WriteAttributeString("B", s.Colors.Allgemein.Comment.B)
                xmlWrt.WriteEndElement()

                xmlWrt.WriteEndElement()
                ' END - allgemeine Farben

                xmlWrt.WriteEndElement()
                ''''END - colors

                ''''layout
                xmlWrt.WriteStartElement("Layout")
                ' Boolean switches are written through implicit conversion, so they appear as True
                ' or False, text that CBool reads back.
                xmlWrt.WriteAttributeString("LinkSetItems", s.Layout.LinkSetItems)
                xmlWrt.WriteAttributeString("LinkUniqueItems", s.Layout.LinkUniqueItems)
                xmlWrt.WriteAttributeString("SortItemsColor", s.Layout.SortItemsColor)
                xmlWrt.WriteAttributeString("SortItemsType", s.Layout.SortItemsType)
                xmlWrt.WriteAttributeString("Long2Short", s.Layout.Long2Short)
                xmlWrt.WriteAttributeString("NoVarStats", s.Layout.NoVarStats)
                xmlWrt.WriteAttributeString("LLPvP", s.Layout.LLPvP)
                xmlWrt.WriteAttributeString("Setnames", s.Layout.Setnames)
                xmlWrt.WriteAttributeString("SetNoGroupType", s.Layout.SetNoGroupType)

                'Uniques
                xmlWrt.WriteStartElement("Uniques")
                ' The alignment is stored as the enum's integer value. The reader maps 0 to
                ' nebeneinander and 1 to uebereinander and leaves other values unapplied.
                xmlWrt.WriteAttributeString("StatsAlignment", CInt(s.Layout.LayoutUniques.StatsAlignment))
                ' The template text sits in a child element that is also named Layout, inside the
                ' Layout block. When the reader meets this inner element, its section marker
                ' already reads Layout, so the current group is kept and the following text node
                ' goes to the right group.
                xmlWrt.WriteStartElement("Layout")
                xmlWrt.WriteString(s.Layout.LayoutUniques.Layout)
                xmlWrt.WriteEndElement()
                xmlWrt.WriteEndElement()
                'RWs
                xmlWrt.WriteStartElement("RWs")
                ' RWs exists only in the Layout block; the Colors block has no RWs group.
                xmlWrt.WriteAttributeString("StatsAlignment", CInt(s.Layout.LayoutRWs.StatsAlignment))
                xmlWrt.WriteStartElement("Layout")
                xmlWrt.WriteString(s.Layout.LayoutRWs.Layout)
                xmlWrt.WriteEndElement()
                xmlWrt.WriteEndElement()
                'Sets
                xmlWrt.WriteStartElement("Sets")
                xmlWrt.WriteAttributeString("StatsAlignment", CInt(s.Layout.LayoutSets.StatsAlignment))
                xmlWrt.WriteStartElement("Layout")
                xmlWrt.WriteString(s.Layout.LayoutSets.Layout)
                xmlWrt.WriteEndElement()
                xmlWrt.WriteEndElement()
                'Rares
                xmlWrt.WriteStartElement("Rares")
                xmlWrt.WriteAttributeString("StatsAlignment", CInt(s.Layout.LayoutRares.StatsAlignment))
                xmlWrt.WriteStartElement("Layout")
                xmlWrt.WriteString(s.Layout.LayoutRares.Layout)
                xmlWrt.WriteEndElement()
                xmlWrt.WriteEndElement()
                'Magics
                xmlWrt.WriteStartElement("Magics")
                xmlWrt.WriteAttributeString("StatsAlignment", CInt(s.Layout.LayoutMagics.StatsAlignment))
                xmlWrt.WriteStartElement("Layout")
                xmlWrt.WriteString(s.Layout.LayoutMagics.Layout)
                xmlWrt.WriteEndElement()
                xmlWrt.WriteEndElement()
                'Graue
                xmlWrt.WriteStartElement("Graue")
                xmlWrt.WriteAttributeString("StatsAlignment", CInt(s.Layout.LayoutGraue.StatsAlignment))
                xmlWrt.WriteStartElement("Layout")
                xmlWrt.WriteString(s.Layout.LayoutGraue.Layout)
                xmlWrt.WriteEndElement()
                xmlWrt.WriteEndElement()
                'Weisse
                xmlWrt.WriteStartElement("Weisse")
                xmlWrt.WriteAttributeString("StatsAlignment", CInt(s.Layout.LayoutWeisse.StatsAlignment))
                xmlWrt.WriteStartElement("Layout")
                xmlWrt.WriteString(s.Layout.LayoutWeisse.Layout)
                xmlWrt.WriteEndElement()
                xmlWrt.WriteEndElement()
                'Crafted
                xmlWrt.WriteStartElement("Crafted")
                xmlWrt.WriteAttributeString("StatsAlignment", CInt(s.Layout.LayoutCrafted.StatsAlignment))
                xmlWrt.WriteStartElement("Layout")
                xmlWrt.WriteString(s.Layout.LayoutCrafted.Layout)
                xmlWrt.WriteEndElement()
                xmlWrt.WriteEndElement()


                xmlWrt.WriteEndElement()

                ' Only item IDs are stored. On load each ID is resolved against clsItem.Items, so
                ' items missing from that list at load time drop out of the shop.
                xmlWrt.WriteStartElement("Items")

                For Each i As clsItem In s.Items
                    xmlWrt.WriteStartElement("Item")
                    ' Each Item element carries nothing but its ID attribute.
                    xmlWrt.WriteAttributeString("ID", i.ID)
                    xmlWrt.WriteEndElement()
                Next
                xmlWrt.WriteEndElement()

                xmlWrt.WriteEndElement()
            Else
                ' The message box appears in the middle of writing, while the file is still open.
                MsgBox("Ein Shop hat keine Bezeichung, dieser wird nicht gespeichert!")
            End If
        Next
        ' Closes the root element. Close then flushes the remaining output and releases the file.
        xmlWrt.WriteEndElement()
        xmlWrt.Close()
        xmlWrt = Nothing
    End Sub

    ''' <summary>
    ''' Rebuilds clsShop.Shops from XMlFileName in one forward pass with XmlTextReader. Four strings
    ''' track the position. KnotenName becomes Shop at the first Shop element. KnotenTextRS holds
    ''' the section: Nothing for the shop's own attributes, otherwise Colors, Layout or Items.
    ''' KnotenTextGZ holds the group inside it, and KnotenTextAttribute the innermost element, such
    ''' as Name or Standard. Attributes are dispatched on that position, and text nodes fill in
    ''' layout templates.
    ''' </summary>
    Private Sub LoadShopsFromXML()
        Dim xmlrd As XmlTextReader
        Dim s As clsShop = Nothing
        Dim KnotenName As String = Nothing
        Dim KnotenTextRS As String = Nothing
        Dim KnotenTextGZ As String = Nothing
        Dim KnotenTextAttribute As String = Nothing

        ' The list is emptied before the file check, so a missing file leaves no shops at all
        ' rather than the previous ones.
        clsShop.Shops.Clear()

        If System.IO.File.Exists(Me.XMlFileName) = False Then
            Return
        Else
            xmlrd = New XmlTextReader(Me.XMlFileName)
            ' With no resolver, external resources such as a DTD referenced by the file are not
            ' fetched while reading.
            xmlrd.XmlResolver = Nothing
        End If
        ' Try/Finally closes the reader on every path. A parse or conversion error still
        ' propagates to the caller, FShop_Load, and leaves clsShop.Shops holding the shops read up
        ' to that point.
        Try
            Do While xmlrd.Read
                Select Case xmlrd.NodeType
                    Case XmlNodeType.Element 'If node is an element check which one
                        Select Case xmlrd.Name
                            ' A new Shop element resets the section to Nothing, so its attributes
                            ' are taken as shop fields. KnotenName is set here and never reset, so
                            ' it only separates the part of the file before the first shop.
                            Case "Shop"
                                KnotenName = xmlrd.Name
                                KnotenTextRS = Nothing
                            Case "Colors"
                                ' The empty Then branch leaves KnotenTextGZ untouched when the
                                ' section name repeats. A new section clears the group, so the
                                ' section element's own attributes are handled under the Nothing
                                ' group.
                                If KnotenTextRS = xmlrd.Name Then
                                Else
                                    KnotenTextRS = xmlrd.Name
                                    KnotenTextGZ = Nothing
                                End If

                            Case "Layout"
                                ' The repeat case matters for Layout. The inner Layout elements
                                ' that hold template text arrive while the section is already
                                ' Layout, so the group set by Uniques, RWs and the others survives
                                ' until the text node.
                                If KnotenTextRS = xmlrd.Name Then
                                Else
                                    KnotenTextRS = xmlrd.Name
                                    KnotenTextGZ = Nothing
                                End If
                            Case "Items"
                                If KnotenTextRS = xmlrd.Name Then
                                Else
                                    KnotenTextRS = xmlrd.Name
                                    KnotenTextGZ = Nothing
                                End If
                            ' Group elements set the group and clear the innermost name. The same
                            ' names serve as groups in Colors and in Layout; KnotenTextRS decides
                            ' which branch handles them.
                            Case "Uniques"
                                KnotenTextGZ = xmlrd.Name
                                KnotenTextAttribute = Nothing
                            Case "Sets"
                                KnotenTextGZ = xmlrd.Name
                                KnotenTextAttribute = Nothing
                            Case "Rares"
                                KnotenTextGZ = xmlrd.Name
                                KnotenTextAttribute = Nothing
                            Case "Magics"
                                KnotenTextGZ = xmlrd.Name
                                KnotenTextAttribute = Nothing
                            Case "Graue"
                                KnotenTextGZ = xmlrd.Name
                                KnotenTextAttribute = Nothing
                            Case "Weisse"
                                KnotenTextGZ = xmlrd.Name
                                KnotenTextAttribute = Nothing
                            Case "Crafted"
                                KnotenTextGZ = xmlrd.Name
                                KnotenTextAttribute = Nothing
                            Case "Allgemein"
                                KnotenTextGZ = xmlrd.Name
                                KnotenTextAttribute = Nothing
                            Case "RWs"
                                KnotenTextGZ = xmlrd.Name
                                KnotenTextAttribute = Nothing
                            ' Every other element, such as Name, Type, Stats, Muli, Standard,
                            ' Separatoren, Comment, Item or the root Shops, only records its name
                            ' for the attribute dispatch below.
                            Case Else
                                KnotenTextAttribute = xmlrd.Name
                        End Select
                        ' Attributes are read right after their element, while the position
                        ' markers still describe that element.
                        If xmlrd.AttributeCount > 0 Then
                            Do While xmlrd.MoveToNextAttribute() 'Read the attributes.
                                Select Case KnotenName
                                    Case "Shop"
                                        Select Case KnotenTextRS
                                            ' Nothing as section means the attributes belong to
                                            ' the Shop element itself.
                                            Case Nothing
                                                Select Case xmlrd.Name
                                                    Case "ID"
                                                        ' The ID attribute creates the shop and adds it to
                                                        ' the list, and every later attribute writes into s.
                                                        ' ID must therefore come first in each Shop element,
                                                        ' as SaveShopsToXML writes it. An attribute before
                                                        ' it would land on the previous shop, or throw a
                                                        ' NullReferenceException on the first one.
                                                        s = New clsShop(xmlrd.Value)
                                                        clsShop.Shops.Add(s)
                                                    Case "Bezeichnung"
                                                        s.Bezeichnung = xmlrd.Value
                                                    Case "Anhang"
                                                        s.Anhang = xmlrd.Value
                                                    Case "Name"
                                                        s.Name = xmlrd.Value
                                                    Case "Einleitung"
                                                        s.Einleitung = xmlrd.Value
                                                    Case "Timestamp"
                                                        s.Timestamp = xmlrd.Value
                                                    Case "InhaltE1"
                                                        s.InhaltE1 = xmlrd.Value
                                                    Case "InhaltE2"
                                                        s.InhaltE2 = xmlrd.Value
                                                    Case "Kategorie"
                                                        s.Kategorie = xmlrd.Value
                                                End Select
                                            ' Color attributes are routed by group (KnotenTextGZ),
                                            ' then by channel name, then by the color's element
                                            ' name (KnotenTextAttribute).
                                            Case "Colors"
                                                Select Case KnotenTextGZ
                                                    Case "Uniques"
                                                        Select Case xmlrd.Name
                                                            Case "R"
                                                                Select Case KnotenTextAttribute
                                                                    Case "Name"
                                                                        ' Each channel attribute replaces one component and
                                                                        ' keeps the other two from the current color.
                                                                        ' Example: Name attributes R=200, G=10, B=30 turn
                                                                        ' the color into (200, old G, old B), then (200, 10,
                                                                        ' old B), then (200, 10, 30). Color.FromArgb throws
                                                                        ' ArgumentException for a component outside 0 to
                                                                        ' 255.
                                                                        s.Colors.Uniques.Name = Drawing.Color.FromArgb(CInt(xmlrd.Value), s.Colors.Uniques.Name.G, s.Colors.Uniques.Name.B)
                                                                    Case "Type"
                                                                        s.Colors.Uniques.Type = Drawing.Color.FromArgb(CInt(xmlrd.Value), s.Colors.Uniques.Type.G, s.Colors.Uniques.Type.B)
                                                                    Case "Stats"
                                                                        s.Colors.Uniques.Stats = Drawing.Color.FromArgb(CInt(xmlrd.Value), s.Colors.Uniques.Stats.G, s.Colors.Uniques.Stats.B)
                                                                    Case "Muli"
                                                                        s.Colors.Uniques.Muli = Drawing.Color.FromArgb(CInt(xmlrd.Value), s.Colors.Uniques.Muli.G, s.Colors.Uniques.Muli.B)
                                                                End Select
                                                            Case "G"
                                                                Select Case KnotenTextAttribute
                                                                    Case "Name"
                                                                        s.Colors.Uniques.Name = Drawing.Color.FromArgb(s.Colors.Uniques.Name.R, CInt(xmlrd.Value), s.Colors.Uniques.Name.B)
                                                                    Case "Type"
                                                                        s.Colors.Uniques.Type = Drawing.Color.FromArgb(s.Colors.Uniques.Type.R, CInt(xmlrd.Value), s.Colors.Uniques.Type.B)
                                                                    Case "Stats"
                                                                        s.Colors.Uniques.Stats = Drawing.Color.FromArgb(s.Colors.Uniques.Stats.R, CInt(xmlrd.Value), s.Colors.Uniques.Stats.B)
                                                                    Case "Muli"
                                                                        s.Colors.Uniques.Muli = Drawing.Color.FromArgb(s.Colors.Uniques.Muli.R, CInt(xmlrd.Value), s.Colors.Uniques.Muli.B)
                                                                End Select
                                                            Case "B"
                                                                Select Case KnotenTextAttribute
                                                                    Case "Name"
                                                                        s.Colors.Uniques.Name = Drawing.Color.FromArgb(s.Colors.Uniques.Name.R, s.Colors.Uniques.Name.G, CInt(xmlrd.Value))
                                                                    Case "Type"
                                                                        s.Colors.Uniques.Type = Drawing.Color.FromArgb(s.Colors.Uniques.Type.R, s.Colors.Uniques.Type.G, CInt(xmlrd.Value))
                                                                    Case "Stats"
                                                                        s.Colors.Uniques.Stats = Drawing.Color.FromArgb(s.Colors.Uniques.Stats.R, s.Colors.Uniques.Stats.G, CInt(xmlrd.Value))
                                                                    Case "Muli"
                                                                        s.Colors.Uniques.Muli = Drawing.Color.FromArgb(s.Colors.Uniques.Muli.R, s.Colors.Uniques.Muli.G, CInt(xmlrd.Value))
                                                                End Select
                                                        End Select
                                                    ' The Sets, Rares, Magics, Graue, Weisse and Crafted
                                                    ' branches repeat the Uniques branch with their own
                                                    ' properties.
                                                    Case "Sets"
                                                        Select Case xmlrd.Name
                                                            Case "R"
                                                                Select Case KnotenTextAttribute
                                                                    Case "Name"
                                                                        s.Colors.Sets.Name = Drawing.Color.FromArgb(CInt(xmlrd.Value), s.Colors.Sets.Name.G, s.Colors.Sets.Name.B)
                                                                    Case "Type"
                                                                        s.Colors.Sets.Type = Drawing.Color.FromArgb(CInt(xmlrd.Value), s.Colors.Sets.Type.G, s.Colors.Sets.Type.B)
                                                                    Case "Stats"
                                                                        s.Colors.Sets.Stats = Drawing.Color.FromArgb(CInt(xmlrd.Value), s.Colors.Sets.Stats.G, s.Colors.Sets.Stats.B)
                                                                    Case "Muli"
                                                                        s.Colors.Sets.Muli = Drawing.Color.FromArgb(CInt(xmlrd.Value), s.Colors.Sets.Muli.G, s.Colors.Sets.Muli.B)
                                                                End Select
                                                            Case "G"
                                                                Select Case KnotenTextAttribute
                                                                    Case "Name"
                                                                        s.Colors.Sets.Name = Drawing.Color.FromArgb(s.Colors.Sets.Name.R, CInt(xmlrd.Value), s.Colors.Sets.Name.B)
                                                                    Case "Type"
                                                                        s.Colors.Sets.Type = Drawing.Color.FromArgb(s.Colors.Sets.Type.R, CInt(xmlrd.Value), s.Colors.Sets.Type.B)
                                                                    Case "Stats"
                                                                        s.Colors.Sets.Stats = Drawing.Color.FromArgb(s.Colors.Sets.Stats.R, CInt(xmlrd.Value), s.Colors.Sets.Stats.B)
                                                                    Case "Muli"
                                                                        s.Colors.Sets.Muli = Drawing.Color.FromArgb(s.Colors.Sets.Muli.R, CInt(xmlrd.Value), s.Colors.Sets.Muli.B)
                                                                End Select
                                                            Case "B"
                                                                Select Case KnotenTextAttribute
                                                                    Case "Name"
                                                                        s.Colors.Sets.Name = Drawing.Color.FromArgb(s.Colors.Sets.Name.R, s.Colors.Sets.Name.G, CInt(xmlrd.Value))
                                                                    Case "Type"
                                                                        s.Colors.Sets.Type = Drawing.Color.FromArgb(s.Colors.Sets.Type.R, s.Colors.Sets.Type.G, CInt(xmlrd.Value))
                                                                    Case "Stats"
                                                                        s.Colors.Sets.Stats = Drawing.Color.FromArgb(s.Colors.Sets.Stats.R, s.Colors.Sets.Stats.G, CInt(xmlrd.Value))
                                                                    Case "Muli"
                                                                        s.Colors.Sets.Muli = Drawing.Color.FromArgb(s.Colors.Sets.Muli.R, s.Colors.Sets.Muli.G, CInt(xmlrd.Value))
                                                                End Select
                                                        End Select


                                                    Case "Rares"
                                                        Select Case xmlrd.Name
                                                            Case "R"
                                                                Select Case KnotenTextAttribute
                                                                    Case "Name"
                                                                        s.Colors.Rares.Name = Drawing.Color.FromArgb(CInt(xmlrd.Value), s.Colors.Rares.Name.G, s.Colors.Rares.Name.B)
                                                                    Case "Type"
                                                                        s.Colors.Rares.Type = Drawing.Color.FromArgb(CInt(xmlrd.Value), s.Colors.Rares.Type.G, s.Colors.Rares.Type.B)
                                                                    Case "Stats"
                                                                        s.Colors.Rares.Stats = Drawing.Color.FromArgb(CInt(xmlrd.Value), s.Colors.Rares.Stats.G, s.Colors.Rares.Stats.B)
                                                                    Case "Muli"
                                                                        s.Colors.Rares.Muli = Drawing.Color.FromArgb(CInt(xmlrd.Value), s.Colors.Rares.Muli.G, s.Colors.Rares.Muli.B)
                                                                End Select
                                                            Case "G"
                                                                Select Case KnotenTextAttribute
                                                                    Case "Name"
                                                                        s.Colors.Rares.Name = Drawing.Color.FromArgb(s.Colors.Rares.Name.R, CInt(xmlrd.Value), s.Colors.Rares.Name.B)
                                                                    Case "Type"
                                                                        s.Colors.Rares.Type = Drawing.Color.FromArgb(s.Colors.Rares.Type.R, CInt(xmlrd.Value), s.Colors.Rares.Type.B)
                                                                    Case "Stats"
                                                                        s.Colors.Rares.Stats = Drawing.Color.FromArgb(s.Colors.Rares.Stats.R, CInt(xmlrd.Value), s.Colors.Rares.Stats.B)
                                                                    Case "Muli"
                                                                        s.Colors.Rares.Muli = Drawing.Color.FromArgb(s.Colors.Rares.Muli.R, CInt(xmlrd.Value), s.Colors.Rares.Muli.B)
                                                                End Select
                                                            Case "B"
                                                                Select Case KnotenTextAttribute
                                                                    Case "Name"
                                                                        s.Colors.Rares.Name = Drawing.Color.FromArgb(s.Colors.Rares.Name.R, s.Colors.Rares.Name.G, CInt(xmlrd.Value))
                                                                    Case "Type"
                                                                        s.Colors.Rares.Type = Drawing.Color.FromArgb(s.Colors.Rares.Type.R, s.Colors.Rares.Type.G, CInt(xmlrd.Value))
                                                                    Case "Stats"
                                                                        s.Colors.Rares.Stats = Drawing.Color.FromArgb(s.Colors.Rares.Stats.R, s.Colors.Rares.Stats.G, CInt(xmlrd.Value))
                                                                    Case "Muli"
                                                                        s.Colors.Rares.Muli = Drawing.Color.FromArgb(s.Colors.Rares.Muli.R, s.Colors.Rares.Muli.G, CInt(xmlrd.Value))
                                                                End Select
                                                        End Select

                                                    Case "Magics"
                                                        Select Case xmlrd.Name
                                                            Case "R"
                                                                Select Case KnotenTextAttribute
                                                                    Case "Name"
                                                                        s.Colors.Magics.Name = Drawing.Color.FromArgb(CInt(xmlrd.Value), s.Colors.Magics.Name.G, s.Colors.Magics.Name.B)
                                                                    Case "Type"
                                                                        s.Colors.Magics.Type = Drawing.Color.FromArgb(CInt(xmlrd.Value), s.Colors.Magics.Type.G, s.Colors.Magics.Type.B)
                                                                    Case "Stats"
                                                                        s.Colors.Magics.Stats = Drawing.Color.FromArgb(CInt(xmlrd.Value), s.Colors.Magics.Stats.G, s.Colors.Magics.Stats.B)
                                                                    Case "Muli"
                                                                        s.Colors.Magics.Muli = Drawing.Color.FromArgb(CInt(xmlrd.Value), s.Colors.Magics.Muli.G, s.Colors.Magics.Muli.B)
                                                                End Select
                                                            Case "G"
                                                                Select Case KnotenTextAttribute
                                                                    Case "Name"
                                                                        s.Colors.Magics.Name = Drawing.Color.FromArgb(s.Colors.Magics.Name.R, CInt(xmlrd.Value), s.Colors.Magics.Name.B)
                                                                    Case "Type"
                                                                        s.Colors.Magics.Type = Drawing.Color.FromArgb(s.Colors.Magics.Type.R, CInt(xmlrd.Value), s.Colors.Magics.Type.B)
                                                                    Case "Stats"
                                                                        s.Colors.Magics.Stats = Drawing.Color.FromArgb(s.Colors.Magics.Stats.R, CInt(xmlrd.Value), s.Colors.Magics.Stats.B)
                                                                    Case "Muli"
                                                                        s.Colors.Magics.Muli = Drawing.Color.FromArgb(s.Colors.Magics.Muli.R, CInt(xmlrd.Value), s.Colors.Magics.Muli.B)
                                                                End Select
                                                            Case "B"
                                                                Select Case KnotenTextAttribute
                                                                    Case "Name"
                                                                        s.Colors.Magics.Name = Drawing.Color.FromArgb(s.Colors.Magics.Name.R, s.Colors.Magics.Name.G, CInt(xmlrd.Value))
                                                                    Case "Type"
                                                                        s.Colors.Magics.Type = Drawing.Color.FromArgb(s.Colors.Magics.Type.R, s.Colors.Magics.Type.G, CInt(xmlrd.Value))
                                                                    Case "Stats"
                                                                        s.Colors.Magics.Stats = Drawing.Color.FromArgb(s.Colors.Magics.Stats.R, s.Colors.Magics.Stats.G, CInt(xmlrd.Value))
                                                                    Case "Muli"
                                                                        s.Colors.Magics.Muli = Drawing.Color.FromArgb(s.Colors.Magics.Muli.R, s.Colors.Magics.Muli.G, CInt(xmlrd.Value))
                                                                End Select
                                                        End Select

                                                    Case "Graue"
                                                        Select Case xmlrd.Name
                                                            Case "R"
                                                                Select Case KnotenTextAttribute
                                                                    Case "Name"
                                                                        s.Colors.Graue.Name = Drawing.Color.FromArgb(CInt(xmlrd.Value), s.Colors.Graue.Name.G, s.Colors.Graue.Name.B)
                                                                    Case "Type"
                                                                        s.Colors.Graue.Type = Drawing.Color.FromArgb(CInt(xmlrd.Value), s.Colors.Graue.Type.G, s.Colors.Graue.Type.B)
                                                                    Case "Stats"
                                                                        s.Colors.Graue.Stats = Drawing.Color.FromArgb(CInt(xmlrd.Value), s.Colors.Graue.Stats.G, s.Colors.Graue.Stats.B)
                                                                    Case "Muli"
                                                                        s.Colors.Graue.Muli = Drawing.Color.FromArgb(CInt(xmlrd.Value), s.Colors.Graue.Muli.G, s.Colors.Graue.Muli.B)
                                                                End Select
                                                            Case "G"
                                                                Select Case KnotenTextAttribute
                                                                    Case "Name"
                                                                        s.Colors.Graue.Name = Drawing.Color.FromArgb(s.Colors.Graue.Name.R, CInt(xmlrd.Value), s.Colors.Graue.Name.B)
                                                                    Case "Type"
                                                                        s.Colors.Graue.Type = Drawing.Color.FromArgb(s.Colors.Graue.Type.R, CInt(xmlrd.Value), s.Colors.Graue.Type.B)
                                                                    Case "Stats"
                                                                        s.Colors.Graue.Stats = Drawing.Color.FromArgb(s.Colors.Graue.Stats.R, CInt(xmlrd.Value), s.Colors.Graue.Stats.B)
                                                                    Case "Muli"
                                                                        s.Colors.Graue.Muli = Drawing.Color.FromArgb(s.Colors.Graue.Muli.R, CInt(xmlrd.Value), s.Colors.Graue.Muli.B)
                                                                End Select
                                                            Case "B"
                                                                Select Case KnotenTextAttribute
                                                                    Case "Name"
                                                                        s.Colors.Graue.Name = Drawing.Color.FromArgb(s.Colors.Graue.Name.R, s.Colors.Graue.Name.G, CInt(xmlrd.Value))
                                                                    Case "Type"
                                                                        s.Colors.Graue.Type = Drawing.Color.FromArgb(s.Colors.Graue.Type.R, s.Colors.Graue.Type.G, CInt(xmlrd.Value))
                                                                    Case "Stats"
                                                                        s.Colors.Graue.Stats = Drawing.Color.FromArgb(s.Colors.Graue.Stats.R, s.Colors.Graue.Stats.G, CInt(xmlrd.Value))
                                                                    Case "Muli"
                                                                        s.Colors.Graue.Muli = Drawing.Color.FromArgb(s.Colors.Graue.Muli.R, s.Colors.Graue.Muli.G, CInt(xmlrd.Value))
                                                                End Select
                                                        End Select

                                                    Case "Weisse"
                                                        Select Case xmlrd.Name
                                                            Case "R"
                                                                Select Case KnotenTextAttribute
                                                                    Case "Name"
                                                                        s.Colors.Weisse.Name = Drawing.Color.FromArgb(CInt(xmlrd.Value), s.Colors.Weisse.Name.G, s.Colors.Weisse.Name.B)
                                                                    Case "Type"
                                                                        s.Colors.Weisse.Type = Drawing.Color.FromArgb(CInt(xmlrd.Value), s.Colors.Weisse.Type.G, s.Colors.Weisse.Type.B)
                                                                    Case "Stats"
                                                                        s.Colors.Weisse.Stats = Drawing.Color.FromArgb(CInt(xmlrd.Value), s.Colors.Weisse.Stats.G, s.Colors.Weisse.Stats.B)
                                                                    Case "Muli"
                                                                        s.Colors.Weisse.Muli = Drawing.Color.FromArgb(CInt(xmlrd.Value), s.Colors.Weisse.Muli.G, s.Colors.Weisse.Muli.B)
                                                                End Select
                                                            Case "G"
                                                                Select Case KnotenTextAttribute
                                                                    Case "Name"
                                                                        s.Colors.Weisse.Name = Drawing.Color.FromArgb(s.Colors.Weisse.Name.R, CInt(xmlrd.Value), s.Colors.Weisse.Name.B)
                                                                    Case "Type"
                                                                        s.Colors.Weisse.Type = Drawing.Color.FromArgb(s.Colors.Weisse.Type.R, CInt(xmlrd.Value), s.Colors.Weisse.Type.B)
                                                                    Case "Stats"
                                                                        s.Colors.Weisse.Stats = Drawing.Color.FromArgb(s.Colors.Weisse.Stats.R, CInt(xmlrd.Value), s.Colors.Weisse.Stats.B)
                                                                    Case "Muli"
                                                                        s.Colors.Weisse.Muli = Drawing.Color.FromArgb(s.Colors.Weisse.Muli.R, CInt(xmlrd.Value), s.Colors.Weisse.Muli.B)
                                                                End Select
                                                            Case "B"
                                                                Select Case KnotenTextAttribute
                                                                    Case "Name"
                                                                        s.Colors.Weisse.Name = Drawing.Color.FromArgb(s.Colors.Weisse.Name.R, s.Colors.Weisse.Name.G, CInt(xmlrd.Value))
                                                                    Case "Type"
                                                                        s.Colors.Weisse.Type = Drawing.Color.FromArgb(s.Colors.Weisse.Type.R, s.Colors.Weisse.Type.G, CInt(xmlrd.Value))
                                                                    Case "Stats"
                                                                        s.Colors.Weisse.Stats = Drawing.Color.FromArgb(s.Colors.Weisse.Stats.R, s.Colors.Weisse.Stats.G, CInt(xmlrd.Value))
                                                                    Case "Muli"
                                                                        s.Colors.Weisse.Muli = Drawing.Color.FromArgb(s.Colors.Weisse.Muli.R, s.Colors.Weisse.Muli.G, CInt(xmlrd.Value))
                                                                End Select
                                                        End Select

                                                    Case "Crafted"
                                                        Select Case xmlrd.Name
                                                            Case "R"
                                                                Select Case KnotenTextAttribute
                                                                    Case "Name"
                                                                        s.Colors.Crafted.Name = Drawing.Color.FromArgb(CInt(xmlrd.Value), s.Colors.Crafted.Name.G, s.Colors.Crafted.Name.B)
                                                                    Case "Type"
                                                                        s.Colors.Crafted.Type = Drawing.Color.FromArgb(CInt(xmlrd.Value), s.Colors.Crafted.Type.G, s.Colors.Crafted.Type.B)
                                                                    Case "Stats"
                                                                        s.Colors.Crafted.Stats = Drawing.Color.FromArgb(CInt(xmlrd.Value), s.Colors.Crafted.Stats.G, s.Colors.Crafted.Stats.B)
                                                                    Case "Muli"
                                                                        s.Colors.Crafted.Muli = Drawing.Color.FromArgb(CInt(xmlrd.Value), s.Colors.Crafted.Muli.G, s.Colors.Crafted.Muli.B)
                                                                End Select
                                                            Case "G"
                                                                Select Case KnotenTextAttribute
                                                                    Case "Name"
                                                                        s.Colors.Crafted.Name = Drawing.Color.FromArgb(s.Colors.Crafted.Name.R, CInt(xmlrd.Value), s.Colors.Crafted.Name.B)
                                                                    Case "Type"
                                                                        s.Colors.Crafted.Type = Drawing.Color.FromArgb(s.Colors.Crafted.Type.R, CInt(xmlrd.Value), s.Colors.Crafted.Type.B)
                                                                    Case "Stats"
                                                                        s.Colors.Crafted.Stats = Drawing.Color.FromArgb(s.Colors.Crafted.Stats.R, CInt(xmlrd.Value), s.Colors.Crafted.Stats.B)
                                                                    Case "Muli"
                                                                        s.Colors.Crafted.Muli = Drawing.Color.FromArgb(s.Colors.Crafted.Muli.R, CInt(xmlrd.Value), s.Colors.Crafted.Muli.B)
                                                                End Select
                                                            Case "B"
                                                                Select Case KnotenTextAttribute
                                                                    Case "Name"
                                                                        s.Colors.Crafted.Name = Drawing.Color.FromArgb(s.Colors.Crafted.Name.R, s.Colors.Crafted.Name.G, CInt(xmlrd.Value))
                                                                    Case "Type"
                                                                        s.Colors.Crafted.Type = Drawing.Color.FromArgb(s.Colors.Crafted.Type.R, s.Colors.Crafted.Type.G, CInt(xmlrd.Value))
                                                                    Case "Stats"
                                                                        s.Colors.Crafted.Stats = Drawing.Color.FromArgb(s.Colors.Crafted.Stats.R, s.Colors.Crafted.Stats.G, CInt(xmlrd.Value))
                                                                    Case "Muli"
                                                                        s.Colors.Crafted.Muli = Drawing.Color.FromArgb(s.Colors.Crafted.Muli.R, s.Colors.Crafted.Muli.G, CInt(xmlrd.Value))
                                                                End Select
                                                        End Select

                                                    ' Allgemein uses Standard, Separatoren and Comment
                                                    ' as color names. Separatoren is the element
                                                    ' spelling, and its value is stored into the
                                                    ' Seperatoren property.
                                                    Case "Allgemein"
                                                        Select Case xmlrd.Name
                                                            Case "R"
                                                                Select Case KnotenTextAttribute
                                                                    Case "Standard"
                                                                        s.Colors.Allgemein.Standard = Drawing.Color.FromArgb(CInt(xmlrd.Value), s.Colors.Allgemein.Standard.G, s.Colors.Allgemein.Standard.B)
                                                                    Case "Separatoren"
                                                                        s.Colors.Allgemein.Seperatoren = Drawing.Color.FromArgb(CInt(xmlrd.Value), s.Colors.Allgemein.Seperatoren.G, s.Colors.Allgemein.Seperatoren.B)
                                                                    Case "Comment"
                                                                        s.Colors.Allgemein.Comment = Drawing.Color.FromArgb(CInt(xmlrd.Value), s.Colors.Allgemein.Comment.G, s.Colors.Allgemein.Comment.B)
                                                                End Select
                                                            Case "G"
                                                                Select Case KnotenTextAttribute
                                                                    Case "Standard"
                                                                        s.Colors.Allgemein.Standard = Drawing.Color.FromArgb(s.Colors.Allgemein.Standard.R, CInt(xmlrd.Value), s.Colors.Allgemein.Standard.B)
                                                                    Case "Separatoren"
                                                                        s.Colors.Allgemein.Seperatoren = Drawing.Color.FromArgb(s.Colors.Allgemein.Seperatoren.R, CInt(xmlrd.Value), s.Colors.Allgemein.Seperatoren.B)
                                                                    Case "Comment"
                                                                        s.Colors.Allgemein.Comment = Drawing.Color.FromArgb(s.Colors.Allgemein.Comment.R, CInt(xmlrd.Value), s.Colors.Allgemein.Comment.B)
                                                                End Select
                                                            Case "B"
                                                                Select Case KnotenTextAttribute
                                                                    Case "Standard"
                                                                        s.Colors.Allgemein.Standard = Drawing.Color.FromArgb(s.Colors.Allgemein.Standard.R, s.Colors.Allgemein.Standard.G, CInt(xmlrd.Value))
                                                                    Case "Separatoren"
                                                                        s.Colors.Allgemein.Seperatoren = Drawing.Color.FromArgb(s.Colors.Allgemein.Seperatoren.R, s.Colors.Allgemein.Seperatoren.G, CInt(xmlrd.Value))
                                                                    Case "Comment"
                                                                        s.Colors.Allgemein.Comment = Drawing.Color.FromArgb(s.Colors.Allgemein.Comment.R, s.Colors.Allgemein.Comment.G, CInt(xmlrd.Value))
                                                                End Select
                                                        End Select
                                                End Select
                                            Case "Layout"
                                                Select Case KnotenTextGZ
                                                    ' A Nothing group means the attribute belongs to the
                                                    ' outer Layout element, which carries the boolean
                                                    ' switches; CBool accepts the True and False text
                                                    ' the writer produces.
                                                    Case Nothing
                                                        Select Case xmlrd.Name
                                                            Case "LinkSetItems"
                                                                s.Layout.LinkSetItems = CBool(xmlrd.Value)
                                                            Case "LinkUniqueItems"
                                                                s.Layout.LinkUniqueItems = CBool(xmlrd.Value)
                                                            Case "SortItemsColor"
                                                                s.Layout.SortItemsColor = CBool(xmlrd.Value)
                                                            Case "SortItemsType"
                                                                s.Layout.SortItemsType = CBool(xmlrd.Value)
                                                            Case "Long2Short"
                                                                s.Layout.Long2Short = CBool(xmlrd.Value)
                                                            Case "NoVarStats"
                                                                s.Layout.NoVarStats = CBool(xmlrd.Value)
                                                            Case "LLPvP"
                                                                s.Layout.LLPvP = CBool(xmlrd.Value)
                                                            Case "Setnames"
                                                                s.Layout.Setnames = CBool(xmlrd.Value)
                                                            Case "SetNoGroupType"
                                                                s.Layout.SetNoGroupType = CBool(xmlrd.Value)
                                                        End Select
                                                    ' Per group, only StatsAlignment is read from
                                                    ' attributes; the template text arrives later as a
                                                    ' text node.
                                                    Case "Uniques"
                                                        Select Case xmlrd.Name
                                                            Case "StatsAlignment"
                                                                Select Case xmlrd.Value
                                                                    ' The Case values are compared as the text "0" and
                                                                    ' "1". Any other value leaves the alignment
                                                                    ' unchanged.
                                                                    Case 0
                                                                        s.Layout.LayoutUniques.StatsAlignment = clsShop.clsShop_Layout.clsShop_Layout_ColorSpezific.enuShop_Layout_ColorSpezific_StatsAlignment.nebeneinander
                                                                    Case 1
                                                                        s.Layout.LayoutUniques.StatsAlignment = clsShop.clsShop_Layout.clsShop_Layout_ColorSpezific.enuShop_Layout_ColorSpezific_StatsAlignment.uebereinander
                                                                End Select
                                                        End Select
                                                    Case "RWs"
                                                        Select Case xmlrd.Name
                                                            Case "StatsAlignment"
                                                                Select Case xmlrd.Value
                                                                    Case 0
                                                                        s.Layout.LayoutRWs.StatsAlignment = clsShop.clsShop_Layout.clsShop_Layout_ColorSpezific.enuShop_Layout_ColorSpezific_StatsAlignment.nebeneinander
                                                                    Case 1
                                                                        s.Layout.LayoutRWs.StatsAlignment = clsShop.clsShop_Layout.clsShop_Layout_ColorSpezific.enuShop_Layout_ColorSpezific_StatsAlignment.uebereinander
                                                                End Select
                                                        End Select
                                                    Case "Sets"
                                                        Select Case xmlrd.Name
                                                            Case "StatsAlignment"
                                                                Select Case xmlrd.Value
                                                                    Case 0
                                                                        s.Layout.LayoutSets.StatsAlignment = clsShop.clsShop_Layout.clsShop_Layout_ColorSpezific.enuShop_Layout_ColorSpezific_StatsAlignment.nebeneinander
                                                                    Case 1
                                                                        s.Layout.LayoutSets.StatsAlignment = clsShop.clsShop_Layout.clsShop_Layout_ColorSpezific.enuShop_Layout_ColorSpezific_StatsAlignment.uebereinander
                                                                End Select
                                                        End Select
                                                    Case "Rares"
                                                        Select Case xmlrd.Name
                                                            Case "StatsAlignment"
                                                                Select Case xmlrd.Value
                                                                    Case 0
                                                                        s.Layout.LayoutRares.StatsAlignment = clsShop.clsShop_Layout.clsShop_Layout_ColorSpezific.enuShop_Layout_ColorSpezific_StatsAlignment.nebeneinander
                                                                    Case 1
                                                                        s.Layout.LayoutRares.StatsAlignment = clsShop.clsShop_Layout.clsShop_Layout_ColorSpezific.enuShop_Layout_ColorSpezific_StatsAlignment.uebereinander
                                                                End Select
                                                        End Select
                                                    Case "Magics"
                                                        Select Case xmlrd.Name
                                                            Case "StatsAlignment"
                                                                Select Case xmlrd.Value
                                                                    Case 0
                                                                        s.Layout.LayoutMagics.StatsAlignment = clsShop.clsShop_Layout.clsShop_Layout_ColorSpezific.enuShop_Layout_ColorSpezific_StatsAlignment.nebeneinander
                                                                    Case 1
                                                                        s.Layout.LayoutMagics.StatsAlignment = clsShop.clsShop_Layout.clsShop_Layout_ColorSpezific.enuShop_Layout_ColorSpezific_StatsAlignment.uebereinander
                                                                End Select
                                                        End Select
                                                    Case "Graue"
                                                        Select Case xmlrd.Name
                                                            Case "StatsAlignment"
                                                                Select Case xmlrd.Value
                                                                    Case 0
                                                                        s.Layout.LayoutGraue.StatsAlignment = clsShop.clsShop_Layout.clsShop_Layout_ColorSpezific.enuShop_Layout_ColorSpezific_StatsAlignment.nebeneinander
                                                                    Case 1
                                                                        s.Layout.LayoutGraue.StatsAlignment = clsShop.clsShop_Layout.clsShop_Layout_ColorSpezific.enuShop_Layout_ColorSpezific_StatsAlignment.uebereinander
                                                                End Select
                                                        End Select
                                                    Case "Weisse"
                                                        Select Case xmlrd.Name
                                                            Case "StatsAlignment"
                                                                Select Case xmlrd.Value
                                                                    Case 0
                                                                        s.Layout.LayoutWeisse.StatsAlignment = clsShop.clsShop_Layout.clsShop_Layout_ColorSpezific.enuShop_Layout_ColorSpezific_StatsAlignment.nebeneinander
                                                                    Case 1
                                                                        s.Layout.LayoutWeisse.StatsAlignment = clsShop.clsShop_Layout.clsShop_Layout_ColorSpezific.enuShop_Layout_ColorSpezific_StatsAlignment.uebereinander
                                                                End Select
                                                        End Select
                                                    Case "Crafted"
                                                        Select Case xmlrd.Name
                                                            Case "StatsAlignment"
                                                                Select Case xmlrd.Value
                                                                    Case 0
                                                                        s.Layout.LayoutCrafted.StatsAlignment = clsShop.clsShop_Layout.clsShop_Layout_ColorSpezific.enuShop_Layout_ColorSpezific_StatsAlignment.nebeneinander
                                                                    Case 1
                                                                        s.Layout.LayoutCrafted.StatsAlignment = clsShop.clsShop_Layout.clsShop_Layout_ColorSpezific.enuShop_Layout_ColorSpezific_StatsAlignment.uebereinander
                                                                End Select
                                                        End Select
                                                End Select
                                            ' Items are matched through the ID attribute of each
                                            ' Item element.
                                            Case "Items"
                                                Select Case xmlrd.Name
                                                    Case "ID"
                                                        ' A linear search in clsItem.Items adds the first
                                                        ' item with an equal ID. An ID with no match is
                                                        ' dropped without notice.
                                                        For Each itm As clsItem In clsItem.Items
                                                            If itm.ID = CDbl(xmlrd.Value) Then
                                                                s.Items.Add(itm)
                                                                Exit For
                                                            End If
                                                        Next
                                                End Select
                                        End Select
                                End Select
                            Loop
                        End If
                    ' Only text inside a shop's Layout section is used, and it goes to the group
                    ' that was set last. Whitespace from the writer's indentation arrives as a
                    ' whitespace node, not as Text, so it does not overwrite templates. An empty
                    ' inner Layout element produces no text node and leaves that template
                    ' unchanged.
                    Case XmlNodeType.Text
                        If KnotenName = "Shop" Then
                            Select Case KnotenTextRS
                                Case "Layout"
                                    Select Case KnotenTextGZ
                                        Case "Uniques"
                                            s.Layout.LayoutUniques.Layout = xmlrd.Value
                                        Case "RWs"
                                            s.Layout.LayoutRWs.Layout = xmlrd.Value
                                        Case "Sets"
                                            s.Layout.LayoutSets.Layout = xmlrd.Value
                                        Case "Rares"
                                            s.Layout.LayoutRares.Layout = xmlrd.Value
                                        Case "Magics"
                                            s.Layout.LayoutMagics.Layout = xmlrd.Value
                                        Case "Graue"
                                            s.Layout.LayoutGraue.Layout = xmlrd.Value
                                        Case "Weisse"
                                            s.Layout.LayoutWeisse.Layout = xmlrd.Value
                                        Case "Crafted"
                                            s.Layout.LayoutCrafted.Layout = xmlrd.Value
                                    End Select
                            End Select
                        End If
                End Select
            Loop
        Finally
            ' Closing in Finally releases the file even when parsing fails.
            xmlrd.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Finds an open content of the given type, first in the dock panes and then among the MDI
    ''' children, and returns the first hit or Nothing. Only type names are compared, so a class
    ''' with the same name in another namespace would match as well, while a subclass would not.
    ''' </summary>
    Public Function GetForm(ByVal FormType As Type) As DockContent
        For Each pane As DockPane In Me.DPMain.Panes
            For Each ctl As Control In pane.Controls
                If ctl.GetType.Name = FormType.Name Then
                    Return CType(ctl, DockContent)
                End If
            Next
        Next
        ' Every MDI child is treated as a DockContent here, as in
        ' AllesSpeichernToolStripMenuItem_Click.
        For Each ctl As WeifenLuo.WinFormsUI.Docking.DockContent In Me.MdiChildren
            If ctl.GetType.Name = FormType.Name Then
                Return ctl
            End If
        Next


        Return Nothing
    End Function

    ''' <summary>
    ''' Works like GetForm(Type) but also requires the content's Shop.ID to equal ShopID.
    ''' </summary>
    Public Function GetForm(ByVal FormType As Type, ByVal ShopID As Integer) As DockContent
        For Each pane As DockPane In Me.DPMain.Panes
            For Each ctl As Control In pane.Controls
                ' Shop is read late-bound through CObj, so a content of the matching type must
                ' expose a Shop property holding a shop with an ID. AndAlso keeps Shop from being
                ' read on contents of other types.
                If ctl.GetType.Name = FormType.Name AndAlso CObj(ctl).Shop.ID = ShopID Then
                    Return CType(ctl, DockContent)
                End If
            Next
        Next
        For Each ctl As WeifenLuo.WinFormsUI.Docking.DockContent In Me.MdiChildren
            If ctl.GetType.Name = FormType.Name AndAlso CObj(ctl).Shop.ID = ShopID Then
                Return ctl
            End If
        Next

        Return Nothing

    End Function

#End Region

End Class
